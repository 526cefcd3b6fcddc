' Stand-in for the product's servers app.example and news.example, which can't be had here.
' aria2c reaches it as its proxy (all-proxy in aria2.conf): it answers CONNECT, takes TLS on the
' same connection with a self-signed certificate made by openssl at start, and answers each GET
' with the file <folder>/<host>/<path>, or 404.
' Usage: mono UpdateServer.exe PORT FOLDER
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates

Module UpdateServer

    Sub Main(args As String())
        Dim folder = args(1)
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        Dim certificate = MakeCertificate()
        listener.Start()
        Console.WriteLine("update-server stand-in: 127.0.0.1:" & args(0) & " serves " & folder)
        Do
            Using client = listener.AcceptTcpClient()
                Try
                    Serve(client.GetStream(), certificate, folder)
                Catch ex As Exception
                    Console.WriteLine("update-server stand-in: " & ex.Message)
                End Try
            End Using
        Loop
    End Sub

    Function MakeCertificate() As X509Certificate2
        Dim dir = Path.Combine(Path.GetTempPath(), "update-server-" & Process.GetCurrentProcess().Id)
        Directory.CreateDirectory(dir)
        Openssl(dir, "req -x509 -newkey rsa:2048 -nodes -days 2 -subj /CN=app.example -keyout key.pem -out cert.pem")
        ' Mono reads PKCS#12 only with these algorithms.
        Openssl(dir, "pkcs12 -export -inkey key.pem -in cert.pem -out cert.pfx -passout pass: -certpbe PBE-SHA1-3DES -keypbe PBE-SHA1-3DES -macalg sha1")
        Dim certificate As New X509Certificate2(Path.Combine(dir, "cert.pfx"), "")
        Directory.Delete(dir, True)
        Return certificate
    End Function

    Sub Openssl(dir As String, arguments As String)
        Dim start As New ProcessStartInfo("openssl", arguments) With {.WorkingDirectory = dir, .UseShellExecute = False, .RedirectStandardError = True}
        Using p = Process.Start(start)
            p.StandardError.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New Exception("openssl " & arguments & " failed")
        End Using
    End Sub

    Sub Serve(stream As NetworkStream, certificate As X509Certificate2, folder As String)
        Dim head = ReadHead(stream)
        If head Is Nothing Then Return ' a bare connection: the start script's check that it listens
        ' CONNECT host:443 HTTP/1.1
        Dim host = head(0).Split(" "c)(1).Split(":"c)(0)
        Write(stream, "HTTP/1.1 200 Connection established" & vbCrLf & vbCrLf)
        Using tls As New SslStream(stream)
            tls.AuthenticateAsServer(certificate)
            Dim target = ReadHead(tls)(0).Split(" "c)(1)
            Dim file = Path.Combine(folder, host, target.TrimStart("/"c))
            If System.IO.File.Exists(file) Then
                Dim body = System.IO.File.ReadAllBytes(file)
                Write(tls, "HTTP/1.1 200 OK" & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                tls.Write(body, 0, body.Length)
            Else
                Write(tls, "HTTP/1.1 404 Not Found" & vbCrLf & "Content-Length: 0" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            End If
            Console.WriteLine("update-server stand-in: " & host & target)
            tls.Flush()
        End Using
    End Sub

    ' The request line and headers, up to the blank line, or Nothing when the connection closes
    ' first; read byte by byte so that nothing of the TLS handshake after a CONNECT is taken.
    Function ReadHead(stream As Stream) As String()
        Dim head As New Text.StringBuilder()
        Do Until head.ToString().EndsWith(vbCrLf & vbCrLf)
            Dim b = stream.ReadByte()
            If b < 0 Then Return Nothing
            head.Append(ChrW(b))
        Loop
        Return head.ToString().Split({vbCrLf}, StringSplitOptions.None)
    End Function

    Sub Write(stream As Stream, text As String)
        Dim bytes = System.Text.Encoding.ASCII.GetBytes(text)
        stream.Write(bytes, 0, bytes.Length)
    End Sub

End Module
