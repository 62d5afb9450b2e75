' Handles two form events: selecting the second filter tab (index 1) shows the count label, any
' other tab hides it, and Escape closes the form.
Imports System.Data.SqlClient


Partial Public Class frmAdvancedSearch
    Inherits System.Windows.Forms.Form


    Private Sub tb1_SelectedTabpage(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbFilters.SelectedIndexChanged

        If tbFilters.SelectedIndex = 1 Then
            lblCountDv.Visible = True
            ' Each time tab 1 is selected, this overwrites whatever count the label showed before.
            lblCountDv.Text = "No record(s) found"
        Else
            lblCountDv.Visible = False
        End If

    End Sub

    Private Sub esc_keyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()

    End Sub

End Class
