Imports SmtpStandIn

' Issue 9, jobs 22, 55 and 56: mail from the program reaches the Outlook stand-in's file or the SMTP
' stand-in, started here on a free loopback port with the mail settings pointed at it.
Public Class MailTests
    <Test>
    Public Sub ReportABugDeliversToSmtpServer()
        Dim server = StartServer()
        TestApp.StartMain()
        TestApp.AnswerMessageBoxes()
        TestApp.OnDialog(Of frmEmail)(Sub(f)
                                          f.txtUserName.Text = "Ann"
                                          f.txtUserEmail.Text = "ann@example.org"
                                          f.txtBodyMail.Text = "Grid freezes"
                                          f.BeginInvoke(Sub() f.btnSendMail.PerformClick())
                                      End Sub)
        TestApp.Main.ReportABugToolStripMenuItem.PerformClick()
        Dim mail = Message(server)
        StringAssert.Contains("Subject: ELRANEX SQL - Report Issue", mail)
        StringAssert.Contains("Grid freezes", Decoded(mail))
    End Sub

    <Test>
    Public Sub FeedbackDeliversToSmtpServer()
        Dim server = StartServer()
        TestApp.StartMain()
        TestApp.AnswerMessageBoxes()
        TestApp.OnDialog(Of frmFeedback)(Sub(f)
                                             f.rtb1.Text = "Nice tool"
                                             f.BeginInvoke(Sub() f.btnSend.PerformClick())
                                         End Sub)
        TestApp.Main.OpenFeedbackFormToolStripMenuItem.PerformClick()
        Dim mail = Message(server)
        StringAssert.Contains("Subject: ELRANEX SQL - Feedback", mail)
        StringAssert.Contains("Nice tool", Decoded(mail))
    End Sub

    Private Function StartServer() As SmtpServer
        Dim s As New SmtpServer(0, Path.Combine(Path.GetTempPath(), "h9_mail_" & Guid.NewGuid().ToString("N")))
        TestApp.Settings.Smtp_Server = "127.0.0.1"
        TestApp.Settings.Smtp_Port = s.Port
        TestApp.Settings.Smtp_Ssl = False
        Return s
    End Function

    ' The one message the server stored.
    Private Function Message(s As SmtpServer) As String
        s.Stop()
        Dim files = Directory.GetFiles(s.Folder)
        Assert.AreEqual(1, files.Length, "messages stored")
        Return File.ReadAllText(files(0))
    End Function

    ' The body parts of the message, decoded from base64 where they are so encoded.
    Private Function Decoded(mail As String) As String
        Dim all = mail
        For Each m As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(mail, "base64\r\n\r\n([A-Za-z0-9+/=\r\n]+)")
            all &= System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(m.Groups(1).Value))
        Next
        Return all
    End Function
End Class
