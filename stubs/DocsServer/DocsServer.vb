' Stand-in for the docs server (docs.example, documentation.example, downloads.example), which
' cannot be reached here. It listens on 127.0.0.1 at the given port and serves the files of the
' given folder by the path of each requested address, whatever the host, answering 404 for what
' is missing. The program reaches it through http_proxy=http://127.0.0.1:PORT.
Module DocsServer

    Sub Main(args As String())
        Dim folder As String = Path.GetFullPath(args(0))
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(1)))
        listener.Start()
        Console.WriteLine("Serving " & folder & " at 127.0.0.1:" & args(1))
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Threading.ThreadPool.QueueUserWorkItem(Sub()
                                                       Try
                                                           Answer(client, folder)
                                                       Catch gone As IOException ' the client closed its connection before the answer
                                                       End Try
                                                   End Sub)
        Loop
    End Sub

    Private Sub Answer(client As TcpClient, folder As String)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            ' A proxied request names the whole address: GET http://docs.example/Help/x.txt HTTP/1.1
            Dim requestLine As String = reader.ReadLine()
            If requestLine Is Nothing Then Return ' closed before it asked for anything
            Dim address As String = requestLine.Split(" "c)(1)
            Do While reader.ReadLine() <> ""
            Loop
            Dim requested As String = New Uri(New Uri("http://localhost"), address).AbsolutePath
            Dim file As String = Path.Combine(folder, Uri.UnescapeDataString(requested).TrimStart("/"c))
            Dim status As String = "200 OK"
            Dim body As Byte()
            If IO.File.Exists(file) Then
                body = IO.File.ReadAllBytes(file)
            Else
                status = "404 Not Found"
                body = Encoding.ASCII.GetBytes("Not found: " & requested)
            End If
            Console.WriteLine(status & " " & address)
            Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            stream.Write(head, 0, head.Length)
            stream.Write(body, 0, body.Length)
        End Using
    End Sub

End Module
