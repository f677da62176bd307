Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Runs stubs/WebStandIn on a free port, serving the given folder, with the program's web requests
''' sent to it through WebRequest.DefaultWebProxy until disposed.
''' </summary>
Public Class WebStandIn
    Implements IDisposable

    Private ReadOnly server As Process
    Private ReadOnly oldProxy As IWebProxy = WebRequest.DefaultWebProxy

    Public Sub New(folder As String)
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../stubs/WebStandIn/bin/Debug/net48/WebStandIn.exe")
        server = Process.Start(New ProcessStartInfo("mono", $"""{exe}"" {port} ""{folder}""") With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
        server.StandardOutput.ReadLine()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WebRequest.DefaultWebProxy = oldProxy
        server.StandardInput.Close()
        If Not server.WaitForExit(5000) Then server.Kill()
        server.Dispose()
    End Sub
End Class
