''' <summary>
''' An information dialog with no state of its own. It takes the saved form colour on load and
''' closes through btnClose or Escape.
''' </summary>
Public Class frmActivationInfo

    Private Sub frmActivationInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmActivationInfo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
