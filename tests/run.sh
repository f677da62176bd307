#!/usr/bin/env bash
# Builds the solution and runs the tests under Mono and Xvfb; exits non-zero when a test fails.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build TypingTutor.slnx
packages=$(dotnet nuget locals global-packages --list | sed 's/^[^ ]* //')
cd tests/bin
HOME=$(mktemp -d) MONO_IOMAP=all xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" Tests.dll -parallel none
