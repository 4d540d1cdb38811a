' Stub: stand-in for the update server that SpeekToTuto's update check downloads from (not the
' real server). It listens on 127.0.0.1 only and answers each GET with the file under its folder
' that the URL's path names, read on each request, or 404. The program reaches it through
' http_proxy=http://127.0.0.1:PORT, so a request carries the whole URL.
' Usage: mono UpdateServer.exe PORT FOLDER   (FOLDER: stubs/UpdateServer/www, or a copy of it)
Module UpdateServer

    Sub Main(ByVal args As String())
        Dim port As Integer = CInt(args(0))
        Dim folder As String = args(1)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("UpdateServer: 127.0.0.1:" & port & " -> " & folder)
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Answer(client.GetStream(), folder)
                Catch ex As Exception
                    Console.WriteLine("UpdateServer: " & ex.Message)
                End Try
            End Using
        Loop
    End Sub

    Private Sub Answer(ByVal stream As NetworkStream, ByVal folder As String)
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim target As String = reader.ReadLine().Split(" "c)(1)
        Do While reader.ReadLine() <> "" ' en-têtes ignorés
        Loop
        ' "GET http://host/2013/x.ini" (par le proxy) ou "GET /2013/x.ini"
        Dim urlPath As String = If(target.StartsWith("/"), target, New Uri(target).AbsolutePath)
        Dim file As String = Path.Combine(folder, Uri.UnescapeDataString(urlPath).TrimStart("/"c))
        Dim status As String = "200 OK"
        Dim body As Byte()
        If IO.File.Exists(file) Then
            body = IO.File.ReadAllBytes(file)
        Else
            status = "404 Not Found"
            body = Encoding.ASCII.GetBytes(status)
        End If
        Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(body, 0, body.Length)
    End Sub

End Module
