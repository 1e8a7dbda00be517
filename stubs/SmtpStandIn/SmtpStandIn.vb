' Stand-in for Gmail's SMTP server, which cannot be reached here. It speaks what SmtpClient sends
' (EHLO, STARTTLS, AUTH, MAIL, RCPT, DATA, RSET, NOOP, QUIT) on 127.0.0.1 and stores each message that it
' receives as a .eml file in a folder: the envelope's sender and recipients as X-Envelope headers, then the
' message as it came. Any login is taken. make-cert.sh makes its certificate, which Mono here trusts.
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading

Public Module Server
    Private count As Integer

    ''' <summary>SmtpStandIn [port [folder [certificate.pfx]]]: serves until the process ends.</summary>
    Public Sub Main(args As String())
        Dim port = If(args.Length > 0, CInt(args(0)), 587)
        Dim folder = If(args.Length > 1, args(1), "mail")
        Dim pfx = If(args.Length > 2, args(2), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "smtp-localhost.pfx"))
        Start(port, folder, pfx).Join()
    End Sub

    ''' <summary>Listens on 127.0.0.1 in a background thread, one thread a connection.</summary>
    Public Function Start(port As Integer, folder As String, pfx As String) As Thread
        Directory.CreateDirectory(folder)
        Dim cert As New X509Certificate2(pfx, "")
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim t As New Thread(Sub()
                                Do
                                    Dim client = listener.AcceptTcpClient()
                                    Dim session As New Thread(Sub() Serve(client, folder, cert)) With {.IsBackground = True}
                                    session.Start()
                                Loop
                            End Sub) With {.IsBackground = True}
        t.Start()
        Return t
    End Function

    Private Sub Serve(client As TcpClient, folder As String, cert As X509Certificate2)
        Using client
            Dim stream As Stream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            Dim writer As New StreamWriter(stream, Encoding.ASCII) With {.NewLine = vbCrLf, .AutoFlush = True}
            Dim secure = False, from = "", rcpt As New List(Of String)
            writer.WriteLine("220 localhost ESMTP stand-in")
            Do
                Dim line = reader.ReadLine()
                If line Is Nothing Then Exit Do
                Dim verb = line.Split(" "c)(0).ToUpperInvariant()
                Select Case verb
                    Case "EHLO", "HELO"
                        writer.WriteLine("250-localhost")
                        writer.WriteLine(If(secure, "250-AUTH LOGIN PLAIN", "250-STARTTLS"))
                        writer.WriteLine("250 8BITMIME")
                    Case "STARTTLS"
                        writer.WriteLine("220 Ready to start TLS")
                        Dim ssl As New SslStream(stream)
                        ssl.AuthenticateAsServer(cert)
                        stream = ssl
                        reader = New StreamReader(stream, Encoding.ASCII)
                        writer = New StreamWriter(stream, Encoding.ASCII) With {.NewLine = vbCrLf, .AutoFlush = True}
                        secure = True
                    Case "AUTH"
                        Dim parts = line.Split(" "c)
                        If parts(1).ToUpperInvariant() = "LOGIN" Then
                            If parts.Length < 3 Then
                                writer.WriteLine("334 VXNlcm5hbWU6")
                                reader.ReadLine()
                            End If
                            writer.WriteLine("334 UGFzc3dvcmQ6")
                            reader.ReadLine()
                        ElseIf parts.Length < 3 Then
                            writer.WriteLine("334 ")
                            reader.ReadLine()
                        End If
                        writer.WriteLine("235 Authentication successful")
                    ' MAIL is accepted at any point in the session, even before STARTTLS or AUTH.
                    ' Gmail's server answers it with an error until TLS has started and the client
                    ' has logged in.
                    Case "MAIL"
                        from = line.Substring(line.IndexOf(":"c) + 1).Trim()
                        rcpt.Clear()
                        writer.WriteLine("250 OK")
                    Case "RCPT"
                        rcpt.Add(line.Substring(line.IndexOf(":"c) + 1).Trim())
                        writer.WriteLine("250 OK")
                    Case "DATA"
                        writer.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                        Dim message As New StringBuilder
                        message.AppendLine("X-Envelope-From: " & from)
                        message.AppendLine("X-Envelope-To: " & String.Join(", ", rcpt))
                        Do
                            Dim data = reader.ReadLine()
                            If data Is Nothing OrElse data = "." Then Exit Do
                            message.AppendLine(If(data.StartsWith(".."), data.Substring(1), data))
                        Loop
                        Dim n = Interlocked.Increment(count)
                        File.WriteAllText(Path.Combine(folder, $"{Now:yyyyMMdd-HHmmss}-{n}.eml"), message.ToString())
                        writer.WriteLine("250 OK: queued")
                    ' Here RSET only answers 250. The sender and recipients stay in place until
                    ' the next MAIL clears them, whereas SMTP's RSET discards the current
                    ' transaction.
                    Case "RSET", "NOOP"
                        writer.WriteLine("250 OK")
                    Case "QUIT"
                        writer.WriteLine("221 Bye")
                        Exit Do
                    Case Else
                        writer.WriteLine("502 Command not implemented")
                End Select
            Loop
        End Using
    End Sub
End Module
