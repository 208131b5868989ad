'Stand-in for the program's update server, which these machines cannot reach.
'UpdateServer.exe PORT [FOLDER]: an HTTPS server on 127.0.0.1:PORT. Named as the proxy in http_proxy, it gets
'the program's CONNECT for its update addresses, speaks TLS as updates.example with the certificate that its
'build made (updates.example.pfx), and answers each request with the file at the address's path below FOLDER
'(default: this program's folder, which holds version\ and this program), or 404. Plain HTTP is refused.
'Started with no arguments, it stands for the downloaded update that the program starts.
Module UpdateServer

    Sub Main(ByVal args As String())
        If args.Length = 0 Then
            MsgBox("ダウンロードした更新プログラム (スタンドイン) が起動しました。" + vbNewLine + System.Reflection.Assembly.GetEntryAssembly().Location, MsgBoxStyle.Information, "UpdateServer")
            Exit Sub
        End If
        Dim folder As String = If(args.Length > 1, args(1), AppDomain.CurrentDomain.BaseDirectory)
        Dim certificate As New X509Certificate2(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "updates.example.pfx"), "")
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("update server stand-in on 127.0.0.1:" & args(0) & ", serving " & folder)
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Dim requestLine As String = ReadRequest(client.GetStream())
                Console.WriteLine(requestLine)
                Try
                    If requestLine IsNot Nothing AndAlso requestLine.StartsWith("CONNECT ") Then
                        Reply(client.GetStream(), "200 Connection Established", Nothing)
                        Using tls As New SslStream(client.GetStream())
                            tls.AuthenticateAsServer(certificate)
                            Answer(tls, folder)
                        End Using
                    Else
                        Reply(client.GetStream(), "403 Forbidden", Encoding.ASCII.GetBytes("HTTPS only"))
                    End If
                Catch ex As Exception
                    Console.WriteLine(ex.Message)
                End Try
            End Using
        Loop
    End Sub

    'Reads a request's line and headers; returns its line.
    Private Function ReadRequest(ByVal stream As Stream) As String
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim requestLine As String = reader.ReadLine()
        Do While Not String.IsNullOrEmpty(reader.ReadLine())
        Loop
        Return requestLine
    End Function

    Private Sub Answer(ByVal stream As Stream, ByVal folder As String)
        Dim requestLine As String = ReadRequest(stream)
        If requestLine Is Nothing Then Exit Sub
        Dim target As String = requestLine.Split(" "c)(1)
        Dim file As String = Path.Combine(folder, Uri.UnescapeDataString(target).TrimStart("/"c))
        Dim found As Boolean = IO.File.Exists(file)
        Console.WriteLine(requestLine & " -> " & If(found, file, "404"))
        Reply(stream, If(found, "200 OK", "404 Not Found"), If(found, IO.File.ReadAllBytes(file), Encoding.ASCII.GetBytes("Not Found")))
    End Sub

    Private Sub Reply(ByVal stream As Stream, ByVal status As String, ByVal body As Byte())
        Dim header As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & If(body Is Nothing, "", "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf) & vbCrLf)
        stream.Write(header, 0, header.Length)
        If body IsNot Nothing Then stream.Write(body, 0, body.Length)
    End Sub

End Module
