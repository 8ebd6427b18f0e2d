' Stand-in for the mail server mail.sample.example:587 that LinkForm_SendMail sends to.
' Answers SMTP with STARTTLS and AUTH LOGIN / PLAIN (any login is accepted) and writes each message
' it receives, as received, to a .eml file.
' Usage: mono MailServer.exe <folder for .eml files> <certificate .pfx> <its password>
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Authentication
Imports System.Security.Cryptography.X509Certificates
Imports System.Text

Module MailServer

    Private Folder As String
    Private Certificate As X509Certificate2

    Sub Main(args As String())
        Folder = args(0)
        Directory.CreateDirectory(Folder)
        Certificate = New X509Certificate2(args(1), args(2))
        Dim listener As New TcpListener(IPAddress.Loopback, 587)
        listener.Start()
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Serve(client.GetStream())
                Catch ex As Exception
                    Console.Error.WriteLine(ex.Message)
                End Try
            End Using
        Loop
    End Sub

    Private Sub Serve(stream As Stream)
        Dim reader As New StreamReader(stream)
        Reply(stream, "220 mail.sample.example ESMTP")
        Do
            Dim line As String = reader.ReadLine()
            If line Is Nothing Then Exit Sub
            Dim words() As String = line.Split(" "c)
            Select Case words(0).ToUpperInvariant()
                Case "EHLO"
                    Reply(stream, "250-mail.sample.example" & vbCrLf & "250-STARTTLS" & vbCrLf & "250 AUTH LOGIN PLAIN")
                Case "STARTTLS"
                    Reply(stream, "220 Ready to start TLS")
                    Dim ssl As New SslStream(stream)
                    ssl.AuthenticateAsServer(Certificate, False, SslProtocols.Tls Or SslProtocols.Tls11 Or SslProtocols.Tls12, False)
                    stream = ssl
                    reader = New StreamReader(ssl)
                Case "AUTH"
                    ' LOGIN asks for the user and the password; PLAIN without its answer asks once.
                    If words(1).ToUpperInvariant() = "LOGIN" Then
                        Reply(stream, "334 VXNlcm5hbWU6")
                        reader.ReadLine()
                        Reply(stream, "334 UGFzc3dvcmQ6")
                        reader.ReadLine()
                    ElseIf words.Length < 3 Then
                        Reply(stream, "334 ")
                        reader.ReadLine()
                    End If
                    Reply(stream, "235 Authentication succeeded")
                Case "DATA"
                    Reply(stream, "354 End data with <CR><LF>.<CR><LF>")
                    Dim message As New StringBuilder()
                    line = reader.ReadLine()
                    Do Until line = "."
                        ' A leading dot was doubled by the sender.
                        message.Append(If(line.StartsWith(".."), line.Substring(1), line)).Append(vbCrLf)
                        line = reader.ReadLine()
                    Loop
                    File.WriteAllText(Path.Combine(Folder, DateTime.Now.ToString("yyyyMMdd-HHmmss-fffffff") & ".eml"), message.ToString())
                    Reply(stream, "250 OK")
                Case "QUIT"
                    Reply(stream, "221 Bye")
                    Exit Sub
                ' Every other command, MAIL FROM and RCPT TO included, gets 250 OK with no check,
                ' and DATA is taken even without them; a real SMTP server rejects unknown commands
                ' and answers DATA before a recipient with 503.
                Case Else
                    Reply(stream, "250 OK")
            End Select
        Loop
    End Sub

    Private Sub Reply(stream As Stream, text As String)
        Dim bytes() As Byte = Encoding.ASCII.GetBytes(text & vbCrLf)
        stream.Write(bytes, 0, bytes.Length)
        stream.Flush()
    End Sub

End Module
