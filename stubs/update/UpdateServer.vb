'Stand-in for the program's update server, which these machines cannot reach.
'UpdateServer.exe PORT [FOLDER]: an HTTP server on 127.0.0.1:PORT. Named as the proxy in http_proxy, it gets
'the program's requests for its update addresses, whatever their host, and answers each with the file at the
'address's path below FOLDER (default: this program's folder, which holds version\ and this program), or 404.
'Started with no arguments, it stands for the downloaded update that the program starts.
Module UpdateServer

    Sub Main(ByVal args As String())
        If args.Length = 0 Then
            MsgBox("ダウンロードした更新プログラム (スタンドイン) が起動しました。" + vbNewLine + System.Reflection.Assembly.GetEntryAssembly().Location, MsgBoxStyle.Information, "UpdateServer")
            Exit Sub
        End If
        Dim folder As String = If(args.Length > 1, args(1), AppDomain.CurrentDomain.BaseDirectory)
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("update server stand-in on 127.0.0.1:" & args(0) & ", serving " & folder)
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Answer(client.GetStream(), folder)
            End Using
        Loop
    End Sub

    Private Sub Answer(ByVal stream As NetworkStream, ByVal folder As String)
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim requestLine As String = reader.ReadLine()
        Do While Not String.IsNullOrEmpty(reader.ReadLine())
        Loop
        If requestLine Is Nothing Then Exit Sub
        Dim target As String = requestLine.Split(" "c)(1)
        If Not target.StartsWith("/") Then target = New Uri(target).AbsolutePath
        Dim file As String = Path.Combine(folder, Uri.UnescapeDataString(target).TrimStart("/"c))
        Dim found As Boolean = IO.File.Exists(file)
        Console.WriteLine(requestLine & " -> " & If(found, file, "404"))
        Dim body As Byte() = If(found, IO.File.ReadAllBytes(file), Encoding.ASCII.GetBytes("Not Found"))
        Dim head As String = If(found, "200 OK", "404 Not Found")
        Dim header As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & head & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(header, 0, header.Length)
        stream.Write(body, 0, body.Length)
    End Sub

End Module
