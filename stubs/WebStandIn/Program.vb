' Stands in for the web servers the tutor reaches over plain http: www.google.com (its internet
' check), worldtimeapi.org (the current time in Asia/Kolkata) and the download hosts, which are
' served from a local folder. The tutor reaches it through the http_proxy environment variable.
' Usage: WebStandIn.exe [port, default 8765] [folder to serve, default the current one]
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Program
    Dim folder As String = "."

    Sub Main(args As String())
        Dim port = If(args.Length > 0, CInt(args(0)), 8765)
        If args.Length > 1 Then folder = args(1)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & port)
        ' Stops when standard input closes; Ctrl+C ends the process as usual.
        Dim inputWatcher As New Thread(Sub()
                                           Do While Console.In.ReadLine() IsNot Nothing
                                           Loop
                                           listener.Stop()
                                       End Sub) With {.IsBackground = True}
        inputWatcher.Start()
        Try
            Do
                Dim connection = listener.AcceptTcpClient()
                Task.Run(Sub() Serve(connection))
            Loop
        Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
        End Try
    End Sub

    ' Takes "GET http://host/path HTTP/1.1" (proxy style) or "GET /path HTTP/1.1" with a Host header.
    Sub Serve(connection As TcpClient)
        Using connection
            Dim stream = connection.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            Dim target = reader.ReadLine().Split(" "c)(1)
            Dim host = "localhost"
            Dim header = reader.ReadLine()
            Do While header <> ""
                If header.StartsWith("Host:", StringComparison.OrdinalIgnoreCase) Then host = header.Substring(5).Trim()
                header = reader.ReadLine()
            Loop
            Dim url = If(target.StartsWith("http://", StringComparison.OrdinalIgnoreCase), New Uri(target), New Uri("http://" & host & target))
            If url.Host = "www.google.com" Then
                Reply(stream, "200 OK", "text/html", Encoding.ASCII.GetBytes("<html><body>online</body></html>"))
            ElseIf url.Host = "worldtimeapi.org" AndAlso url.AbsolutePath = "/api/timezone/Asia/Kolkata" Then
                Dim time = KolkataNow().ToString("yyyy-MM-dd'T'HH:mm:ss.fffzzz", CultureInfo.InvariantCulture)
                Reply(stream, "200 OK", "application/json", Encoding.ASCII.GetBytes("{""datetime"":""" & time & """}"))
            Else
                Dim file = Path.Combine(folder, Path.GetFileName(Uri.UnescapeDataString(url.Segments.Last())))
                If IO.File.Exists(file) Then
                    Reply(stream, "200 OK", "application/octet-stream", IO.File.ReadAllBytes(file))
                Else
                    Reply(stream, "404 Not Found", "text/plain", Encoding.ASCII.GetBytes("not found"))
                End If
            End If
        End Using
    End Sub

    Function KolkataNow() As DateTimeOffset
        Try
            Return TimeZoneInfo.ConvertTime(DateTimeOffset.UtcNow, TimeZoneInfo.FindSystemTimeZoneById("Asia/Kolkata"))
        Catch ex As TimeZoneNotFoundException
            Return DateTimeOffset.UtcNow.ToOffset(New TimeSpan(5, 30, 0))
        End Try
    End Function

    Sub Reply(stream As Stream, status As String, contentType As String, body As Byte())
        Dim head = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: " & contentType & vbCrLf &
                                           "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(body, 0, body.Length)
    End Sub
End Module
