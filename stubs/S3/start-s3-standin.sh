#!/bin/sh
# Stands in for Amazon S3, where UpdateApplicationProgressBarForm lists bucket "ixraliatyping",
# prefix "Ixralia_Typing_Application_Files", and downloads each file: starts moto's S3 server on
# 127.0.0.1 in the background, creates the bucket and uploads the files of FOLDER under the prefix.
# Usage: start-s3-standin.sh FOLDER [PORT, default 4566]
# Prints moto's process id; run the tutor with AWS_ENDPOINT_URL_S3=http://127.0.0.1:PORT.
set -e
folder=${1:?usage: start-s3-standin.sh FOLDER [PORT]}
port=${2:-4566}
endpoint=http://127.0.0.1:$port
export AWS_ACCESS_KEY_ID=test AWS_SECRET_ACCESS_KEY=test AWS_DEFAULT_REGION=us-east-1
python3 -m moto.server -H 127.0.0.1 -p "$port" > "${TMPDIR:-/tmp}/moto-s3-$port.log" 2>&1 &
pid=$!
until curl -s -o /dev/null "$endpoint/moto-api/"; do
  kill -0 "$pid" 2>/dev/null || { echo "moto did not start, see ${TMPDIR:-/tmp}/moto-s3-$port.log" >&2; exit 1; }
  sleep 0.5
done
aws --endpoint-url "$endpoint" s3 mb s3://ixraliatyping > /dev/null
aws --endpoint-url "$endpoint" s3 cp --recursive --only-show-errors "$folder" s3://ixraliatyping/Ixralia_Typing_Application_Files/
echo "$pid"
