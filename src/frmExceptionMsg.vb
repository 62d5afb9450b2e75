Public Class frmExceptionMsg


    Private Sub frmExceptionMsg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.BackColor = My.Settings.Frm_Color
        Try
            ' Shows whatever was last stored in ErrorEvent_Log; if reading it fails, the box stays
            ' empty.
            txtError.Text = My.Settings.ErrorEvent_Log
        Catch ex As Exception
            'Do nothing just catch message
        Finally
        End Try
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestart.Click
        Try
            ' Restart closes every form and starts a new instance. Under Mono, run in this dialog's loop it leaves
            ' the program's loop (and this instance) running, so it runs from that loop once the dialog has closed.
            frmSelectionPanel.BeginInvoke(New MethodInvoker(AddressOf Application.Restart))
            Me.Close()
        Catch ex As Exception
            'Do nothing just catch message
        Finally
        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            ' Under Mono ExitThread leaves the main form, and so the program, open, and here (a dialog) it would end only
            ' the dialog's loop: the main form is disposed once the program's loop runs again, which ends the program.
            ' A modal dialog the error came from is closed too, or its loop would run the Dispose and go on alone.
            For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x IsNot Me).ToList() : f.DialogResult = DialogResult.Cancel : Next
            frmSelectionPanel.BeginInvoke(New MethodInvoker(AddressOf frmSelectionPanel.Dispose))
            Me.Close()
        Catch ex As Exception
            'Do nothing just catch message
        Finally
        End Try

    End Sub

    Private Sub btnCheckForSolution_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckForSolution.Click
        Try
            Dim txt1 As String = "https://www.google.com/?hl=en#hl=en&q="
            Dim txt2 As String = My.Settings.ErrorEvent_Log
            Dim SearchKeyWord As String = txt1 & Uri.EscapeDataString(If(txt2, ""))
            ' Process.Start opens the URL through the shell's default browser; any failure is
            ' swallowed.
            System.Diagnostics.Process.Start(SearchKeyWord)

        Catch ex As Exception
            'Do nothing just catch message
        Finally
        End Try
    End Sub

    Private Sub btnIgnoreError_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIgnoreError.Click
        ' Closes only this dialog, so the program keeps running.
        Me.Close()

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim frmsend As New frmEmail
        ' Passing Me makes this dialog the owner, blocking it until the email form closes.
        frmsend.ShowDialog(Me)
    End Sub

    Private Sub btnShowError_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim smallsize As Integer = 200
            If Me.Height = smallsize Then
                Me.Height = smallsize + 150
            ElseIf Me.Height = smallsize + 150 Then
                Me.Height = smallsize
            End If
        Catch ex As Exception
            'Do nothing just catch message
        Finally
        End Try
    End Sub
End Class
