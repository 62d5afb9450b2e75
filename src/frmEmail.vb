' Collects a user's name, e-mail address and message, plus an optional single file, and sends them
' as an issue report over SMTP. Load disables the send button, and it becomes enabled once the
' body text changes while all three fields hold text. The attachment path chosen in
' btnAddAttach_Click is kept in Attach and read when sending. A successful send closes the form,
' while any failure is shown in a message box and the form stays open.
Imports System.Net
Imports System.Text
Imports System.Net.Mail
Public Class frmEmail
    ''' <summary>
    ''' Full path of the chosen attachment; empty means none, and choosing again replaces the
    ''' previous file.
    ''' </summary>
    Dim Attach As String = String.Empty
    ''' <summary>
    ''' Escape closes the form, the same as Cancel.
    ''' </summary>
    Private Sub key_down(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub btnSendMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendMail.Click
        ' Rechecked here because the send button, once enabled, stays enabled even if a field is
        ' later cleared.
        If txtUserEmail.Text = "" Or txtUserName.Text = "" Then
            MessageBox.Show("Name or e-mail are empty")
        ElseIf txtBodyMail.Text = "" Then
            MessageBox.Show("Nothing is written")
        Else
            Try

                Cursor = Cursors.WaitCursor

                ' Server, port and SSL come from application settings, while the sender and
                ' recipient address are fixed below.
                Dim sendMail As New SmtpClient(My.Settings.Smtp_Server, My.Settings.Smtp_Port)
                Dim mail As New MailMessage()

                sendMail.DeliveryMethod = SmtpDeliveryMethod.Network
                sendMail.Credentials = New NetworkCredential("helpdesk@mail.example", "<SMTP_PASSWORD>")
                sendMail.EnableSsl = My.Settings.Smtp_Ssl

                mail.From = New MailAddress("helpdesk@mail.example")
                mail.To.Add("helpdesk@mail.example")

                Dim array As String() = txtBodyMail.Text.Split(New Char() {" "c})
                Dim texto As String
                texto = Join(array, " ")

                ' Only the major part of the version is used, so 3.2.1 gives "Version 3".
                mail.Subject = String.Format("ELRANEX SQL - Report Issue - Version {0}", My.Application.Info.Version.Major)

                ' The user's name and e-mail follow the message on separate lines, each after a
                ' label.
                mail.Body = texto & vbCrLf & "User : " & txtUserName.Text & vbCrLf & "Mail : " & txtUserEmail.Text
                mail.BodyEncoding = Encoding.UTF8

                If Attach <> "" Then
                    Dim attachment As System.Net.Mail.Attachment
                    attachment = New System.Net.Mail.Attachment(Attach)
                    mail.Attachments.Add(attachment)
                End If
                ' Finally disposes the message and client even when Send throws, which releases
                ' the attachment file; the exception then reaches the outer Catch, which shows it
                ' and restores the cursor.
                Try
                    sendMail.Send(mail)
                Finally
                    mail.Dispose()
                    sendMail.Dispose()
                End Try

                MessageBox.Show("The mail has been sent successfully", "Send e-mail", MessageBoxButtons.OK, MessageBoxIcon.Information)

                mail.Dispose()
                txtBodyMail.Text = ""
                Me.Close()

                Cursor = Cursors.Default

            Catch ex As Exception
                MsgBox(ex.Message)
                Cursor = Cursors.Default
            End Try
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmEmail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        btnSendMail.Enabled = False
        txtUserName.Focus()
        lblPath.Text = "None"
    End Sub

    ''' <summary>
    ''' Runs on Click despite its name, attaching a non-empty rule to the body box; the two handlers
    ''' below do the same for the e-mail and name boxes.
    ''' </summary>
    Private Sub txtBodyMail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBodyMail.Click
        ValidatedFields.AssignValidation(txtBodyMail, ValidatedFields.ValidationType.Not_Null)

    End Sub

    Private Sub txtUserEmail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUserEmail.Click
        ValidatedFields.AssignValidation(txtUserEmail, ValidatedFields.ValidationType.Only_Email)
    End Sub

    Private Sub txtUserName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUserName.Click
        ValidatedFields.AssignValidation(Me.txtUserName, ValidatedFields.ValidationType.Not_Null)
    End Sub

    Private Sub txtBodyMail_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBodyMail.TextChanged
        ' This only enables the button; nothing here disables it again.
        If txtUserEmail.Text.Length > 0 AndAlso txtUserName.Text.Length > 0 AndAlso txtBodyMail.Text.Length > 0 Then
            btnSendMail.Enabled = True
        End If
    End Sub

    Private Sub btnAddAttach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAttach.Click
        Dim ofd As New OpenFileDialog
        Dim result As DialogResult = ofd.ShowDialog()
        ' Cancel returns early, so any earlier attachment and its label stay as they were.
        If result = Windows.Forms.DialogResult.Cancel Then Return

        Attach = ofd.FileName

        ' For example, "C:\logs\err.txt" gives idx 7 and the label "...\err.txt", with the
        ' separator kept ("/tmp/err.txt" gives ".../err.txt" under Mono).
        Dim idx As Integer = Attach.LastIndexOf(IO.Path.DirectorySeparatorChar)
        lblPath.Text = "..." & Attach.Substring(idx)
    End Sub
End Class
