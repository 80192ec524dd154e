' Stand-in for the web sites that Belledex names (www.webnav-home.example, www.weather.com), which
' can't be had here. It listens on a loopback port and answers the requests that come to it as a
' proxy (http_proxy): "GET http://host/path" serves the file <folder>/<host>/<path>, "/" serves
' index.html, and anything else is 404. Usage: SiteServer.exe <port> <folder>
Module SiteServer

    Sub Main(ByVal args() As String)
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Do
            Using client As Net.Sockets.TcpClient = listener.AcceptTcpClient(), stream As IO.Stream = client.GetStream()
                Try
                    Dim reader As New IO.StreamReader(stream)
                    Dim line As String = reader.ReadLine()
                    ' A connection that sends nothing only checks that the server is up.
                    If line Is Nothing Then Continue Do
                    Dim url As New Uri(line.Split(" "c)(1))
                    Do While reader.ReadLine() <> ""
                    Loop
                    Dim page As String = If(url.AbsolutePath = "/", "index.html", url.AbsolutePath.Substring(1))
                    Dim file As String = IO.Path.Combine(args(1), url.Host, page)
                    Dim status As String = "200 OK"
                    Dim body() As Byte
                    If IO.File.Exists(file) Then
                        body = IO.File.ReadAllBytes(file)
                    Else
                        status = "404 Not Found"
                        body = Text.Encoding.UTF8.GetBytes("<html><head><title>404 Not Found</title></head></html>")
                    End If
                    Dim head() As Byte = Text.Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf &
                        "Content-Type: text/html; charset=utf-8" & vbCrLf & "Content-Length: " & body.Length & vbCrLf &
                        "Connection: close" & vbCrLf & vbCrLf)
                    stream.Write(head, 0, head.Length)
                    stream.Write(body, 0, body.Length)
                Catch ex As Exception
                    Console.Error.WriteLine(ex.Message)
                End Try
            End Using
        Loop
    End Sub

End Module
