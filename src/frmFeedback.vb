' Lets the user send feedback text either straight from the program over SMTP or through the
' system's default mail client. On load the text box is filled with a template that includes the
' license state and the Windows user name, which the user then edits. The send button builds a
' MailMessage from the text and sends it with an SmtpClient configured from the settings. The
' send-as button packs the same text into an escaped mailto link instead. Either path closes the
' form once it succeeds and leaves it open with the text intact when it fails.
Imports System.Net.Mail
Imports System.Net
Imports System.Windows.Forms
Imports System.Text

Public Class frmFeedback

    ''' <summary>
    ''' Set on load to "Trial" or "Activated" from the activation setting, then written into the
    ''' template.
    ''' </summary>
    Friend valid As String
    Friend UserWindows As String
    Private Sub me_keydown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmHelpDoc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.Copy_Activated_Validation = False Then
            valid = "Trial"
        Else
            valid = "Activated"
        End If
        UserWindows = Environment.UserName
        ' The template stays editable, so the license line and user name can be changed before
        ' sending.
        rtb1.Text = "Hello," & vbNewLine & vbNewLine & "I want to give some feedback on ELRANEX SQL." & vbNewLine & vbNewLine & "Problems" & vbNewLine & vbNewLine & "Additional ideas And requests" & vbNewLine & vbNewLine & "My system details (OS etc):" & vbNewLine & vbNewLine & "License: " & valid & vbNewLine & vbNewLine & "Regards, " + vbNewLine + UserWindows
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click

        Dim temp As String
        Dim temp2() As String
        Dim text As String
        Dim mail As MailMessage
        Dim smtp As SmtpClient
        Dim Ex As Exception

        ' Only a completely empty box is rejected; whitespace-only text still goes through.
        If rtb1.Text = "" Then
            MessageBox.Show("Text is empty")
            Exit Sub
        End If
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' Server, port and SSL come from settings, so the destination changes without touching
            ' this code.
            smtp = New SmtpClient(My.Settings.Smtp_Server, My.Settings.Smtp_Port)
            mail = New MailMessage

            smtp.DeliveryMethod = SmtpDeliveryMethod.Network
            smtp.Credentials = New NetworkCredential("sender@mailbox.example", "YOUR_SMTP_PASSWORD")
            smtp.EnableSsl = My.Settings.Smtp_Ssl
            mail.From = New MailAddress("sender@mailbox.example")
            mail.To.Add("sender@mailbox.example")

            temp = rtb1.Text
            ' CChar keeps only the first character of Environment.NewLine, so the text is split on
            ' that character and rejoined with the full newline sequence.
            temp2 = temp.Split(CChar(Environment.NewLine))
            text = Join(temp2, Environment.NewLine)
            mail.Subject = "ELRANEX SQL - Feedback"
            mail.Body = text
            mail.BodyEncoding = Encoding.UTF8

            smtp.Send(mail)
            MessageBox.Show("The feedback has been sent successfully", "Send feedback", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Me.Cursor = System.Windows.Forms.Cursors.Default
            ' The form closes only after Send returns without throwing.
            Me.Close()
        Catch Ex
            MsgBox(Ex.Message.ToString)
            Me.Cursor = System.Windows.Forms.Cursors.Default
        Finally
            ' If a constructor throws, mail or smtp was never assigned, so these Nothing checks
            ' avoid a second exception.
            If mail IsNot Nothing Then mail.Dispose()
            If smtp IsNot Nothing Then smtp.Dispose()
        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSendAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendAs.Click

        Dim address As String
        Dim temp As String
        Dim temp2() As String
        Dim text As String
        Dim subj As String
        Dim tolink As String
        Dim Ex As Exception

        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            address = "feedback@product.example"
            subj = "Feedback - ELRANEX SQL"
            temp = rtb1.Text
            temp2 = temp.Split(CChar(Environment.NewLine))
            text = Join(temp2, Environment.NewLine)
            ' EscapeDataString percent-encodes spaces and line breaks, for example a space becomes
            ' %20, so the subject and body survive inside the URI.
            tolink = "mailto:" + address + "?subject=" + Uri.EscapeDataString(subj) + "&body=" + Uri.EscapeDataString(text)

            ' The default mail handler opens the message for the user, so this program never sends
            ' it.
            Process.Start(tolink)

            Me.Cursor = System.Windows.Forms.Cursors.Default
            Me.Close()
        Catch Ex
            MsgBox(Ex.Message.ToString)
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
End Class
