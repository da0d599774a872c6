' Stand-in for the servers garneza talks to, which can't be had here: the HTTPS file hosts
' files.example and downloads.example, and the mail server smtp.gmail.com:587. stubs/server/start
' points those names at 127.0.0.1 and gives this server a certificate for them.
'   HTTPS, port 443: GET answers with the file of that name from the served folder (a query such
'   as ?dl=1 is dropped), 404 where there is none.
'   SMTP, port 587: EHLO, STARTTLS, AUTH LOGIN (accepted), MAIL, RCPT, DATA (each message is kept
'   as a file in the mail folder), QUIT.
' Usage: server.exe SERVED-FOLDER MAIL-FOLDER CERTIFICATE.pfx PASSWORD
Imports System.Net.Security
Imports System.Security.Authentication
Imports System.Security.Cryptography.X509Certificates

Module Server

    Private served, mail As String
    Private certificate As X509Certificate2

    Sub Main(args As String())
        served = args(0)
        mail = args(1)
        certificate = New X509Certificate2(args(2), args(3))
        Dim web As New Thread(Sub() Listen(443, AddressOf ServeWeb))
        web.Start()
        Listen(587, AddressOf ServeMail)
    End Sub

    Private Sub Listen(port As Integer, serve As Action(Of TcpClient))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("listening on " & port)
        While True
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Thread(
                Sub()
                    Try
                        serve(client)
                    Catch ex As Exception
                        Console.WriteLine(port & ": " & ex.Message)
                    Finally
                        client.Close()
                    End Try
                End Sub)
            worker.Start()
        End While
    End Sub

    Private Function Secure(stream As Stream) As SslStream
        Dim ssl As New SslStream(stream, False)
        ssl.AuthenticateAsServer(certificate, False, SslProtocols.Tls Or SslProtocols.Tls11 Or SslProtocols.Tls12, False)
        Return ssl
    End Function

    ''' <summary>
    ''' Reads one line ending in CRLF, without the ending; Nothing at the end of the stream.
    ''' </summary>
    Private Function ReadLine(stream As Stream) As String
        Dim bytes As New List(Of Byte)
        Do
            Dim b As Integer = stream.ReadByte()
            If b < 0 Then Return If(bytes.Count = 0, Nothing, Encoding.ASCII.GetString(bytes.ToArray()))
            If b = 10 Then Exit Do
            bytes.Add(CByte(b))
        Loop
        Return Encoding.ASCII.GetString(bytes.ToArray()).TrimEnd(ChrW(13))
    End Function

    Private Sub Send(stream As Stream, text As String)
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(text)
        stream.Write(bytes, 0, bytes.Length)
        stream.Flush()
    End Sub

    Private Sub ServeWeb(client As TcpClient)
        Using stream As SslStream = Secure(client.GetStream())
            Dim request As String() = ReadLine(stream).Split(" "c)
            While ReadLine(stream) <> ""
            End While
            Dim name As String = Uri.UnescapeDataString(request(1).Split("?"c)(0).TrimStart("/"c))
            Dim file As String = Path.Combine(served, name)
            Console.WriteLine("GET " & request(1))
            If request(0) <> "GET" OrElse name = "" OrElse name.Contains("..") OrElse Not IO.File.Exists(file) Then
                Send(stream, "HTTP/1.1 404 Not Found" & vbCrLf & "Content-Length: 0" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                Return
            End If
            Dim body As Byte() = IO.File.ReadAllBytes(file)
            Send(stream, "HTTP/1.1 200 OK" & vbCrLf & "Content-Type: application/octet-stream" & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            stream.Write(body, 0, body.Length)
            stream.Flush()
        End Using
    End Sub

    Private Sub ServeMail(client As TcpClient)
        Dim stream As Stream = client.GetStream()
        Send(stream, "220 smtp.gmail.com ESMTP stand-in" & vbCrLf)
        Dim secured As Boolean = False
        Dim message As New StringBuilder
        Do
            Dim line As String = ReadLine(stream)
            If line Is Nothing Then Return
            Dim command As String = line.Split(" "c)(0).ToUpperInvariant()
            Select Case command
                Case "EHLO", "HELO"
                    Send(stream, "250-smtp.gmail.com" & vbCrLf & If(secured, "250 AUTH LOGIN", "250 STARTTLS") & vbCrLf)
                Case "STARTTLS"
                    Send(stream, "220 Ready to start TLS" & vbCrLf)
                    stream = Secure(stream)
                    secured = True
                Case "AUTH"
                    Send(stream, "334 VXNlcm5hbWU6" & vbCrLf)
                    ReadLine(stream)
                    Send(stream, "334 UGFzc3dvcmQ6" & vbCrLf)
                    ReadLine(stream)
                    Send(stream, "235 Accepted" & vbCrLf)
                Case "MAIL", "RCPT"
                    message.AppendLine(line)
                    Send(stream, "250 OK" & vbCrLf)
                Case "DATA"
                    Send(stream, "354 End data with <CR><LF>.<CR><LF>" & vbCrLf)
                    message.AppendLine()
                    Do
                        line = ReadLine(stream)
                        If line Is Nothing OrElse line = "." Then Exit Do
                        message.AppendLine(If(line.StartsWith(".."), line.Substring(1), line))
                    Loop
                    Try
                        IO.File.WriteAllText(Path.Combine(mail, Date.Now.ToString("yyyyMMdd-HHmmss-fffffff") & ".eml"), message.ToString())
                        Send(stream, "250 Kept" & vbCrLf)
                    Catch ex As Exception
                        Send(stream, "451 Cannot keep the message" & vbCrLf)
                    End Try
                    message.Clear()
                Case "QUIT"
                    Send(stream, "221 Bye" & vbCrLf)
                    Return
                Case Else
                    Send(stream, "502 Not implemented" & vbCrLf)
            End Select
        Loop
    End Sub

End Module
