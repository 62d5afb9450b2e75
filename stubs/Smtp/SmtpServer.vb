' Stand-in for the mail server the program sends through (smtp.gmail.com:587): a small SMTP server on
' 127.0.0.1 that accepts any login and stores each message it is given, as sent, in a folder as
' <date-time>-<n>.eml. No TLS: run the program with the setting Smtp_Ssl = False against it.
' Run: mono SmtpStandIn.exe PORT FOLDER   (defaults 2525 and ./mail)
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class SmtpServer
    Public ReadOnly Port As Integer
    Public ReadOnly Folder As String
    Private ReadOnly listener As TcpListener
    Private count As Integer

    Public Shared Sub Main(args As String())
        Dim s As New SmtpServer(If(args.Length > 0, CInt(args(0)), 2525), If(args.Length > 1, args(1), "mail"))
        Console.WriteLine("SMTP stand-in on 127.0.0.1:" & s.Port & ", messages in " & s.Folder)
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ' Starts listening at once; port 0 takes a free port (read it from Port).
    Public Sub New(port As Integer, folder As String)
        Me.Folder = Path.GetFullPath(folder)
        Directory.CreateDirectory(Me.Folder)
        listener = New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Me.Port = CType(listener.LocalEndpoint, IPEndPoint).Port
        Dim t As New Thread(AddressOf AcceptLoop) With {.IsBackground = True}
        t.Start()
    End Sub

    Public Sub [Stop]()
        listener.Stop()
    End Sub

    Private Sub AcceptLoop()
        Try
            While True
                Dim c = listener.AcceptTcpClient()
                Dim t As New Thread(Sub() Serve(c)) With {.IsBackground = True}
                t.Start()
            End While
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Private Sub Serve(client As TcpClient)
        Using client
            Dim s = client.GetStream()
            Dim r As New StreamReader(s, Text.Encoding.UTF8)
            Dim w As New StreamWriter(s, New Text.UTF8Encoding(False)) With {.AutoFlush = True, .NewLine = vbCrLf}
            w.WriteLine("220 localhost SMTP stand-in")
            Do
                Dim line = r.ReadLine()
                If line Is Nothing Then Exit Do
                Dim cmd = line.Split(" "c)(0).ToUpperInvariant()
                Select Case cmd
                    Case "EHLO"
                        w.WriteLine("250-localhost")
                        w.WriteLine("250-AUTH PLAIN LOGIN")
                        w.WriteLine("250 8BITMIME")
                    Case "AUTH"
                        Dim p = line.Split(" "c)
                        If p(1).ToUpperInvariant() = "LOGIN" Then
                            If p.Length < 3 Then w.WriteLine("334 VXNlcm5hbWU6") : r.ReadLine()
                            w.WriteLine("334 UGFzc3dvcmQ6") : r.ReadLine()
                        ElseIf p.Length < 3 Then
                            w.WriteLine("334 ") : r.ReadLine()
                        End If
                        w.WriteLine("235 Authenticated")
                    ' DATA is accepted even when no MAIL or RCPT came before it, whereas a real
                    ' server replies 503 then.
                    Case "DATA"
                        w.WriteLine("354 End with <CRLF>.<CRLF>")
                        Dim msg As New Text.StringBuilder
                        Do
                            Dim l = r.ReadLine()
                            If l Is Nothing OrElse l = "." Then Exit Do
                            msg.Append(If(l.StartsWith(".."), l.Substring(1), l)).Append(vbCrLf)
                        Loop
                        Dim n = Interlocked.Increment(count)
                        File.WriteAllText(Path.Combine(Folder, Date.Now.ToString("yyyyMMdd-HHmmss") & "-" & n & ".eml"), msg.ToString())
                        w.WriteLine("250 Stored")
                    Case "QUIT"
                        w.WriteLine("221 Bye")
                        Exit Do
                    ' Any other command, such as MAIL, RCPT, RSET or an unknown one, gets 250
                    ' without a check, whereas a real SMTP server checks sender and recipients and
                    ' answers unknown commands with an error.
                    Case Else
                        w.WriteLine("250 OK")
                End Select
            Loop
        End Using
    End Sub
End Class
