''' <summary>
''' Asks the name of a new saved view. The callers save the view after this dialog closes and read
''' the name from My.Settings.ViewName, so the dialog closes only through OK with a name.
''' </summary>
Public Class frmAddNameView

    Private Sub frmAddNameView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
        btnOK.Enabled = False
    End Sub

    Private Sub txtName_TextChanged(sender As Object, e As EventArgs) Handles txtName.TextChanged
        btnOK.Enabled = txtName.Text.Trim() <> ""
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        My.Settings.ViewName = txtName.Text.Trim()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
