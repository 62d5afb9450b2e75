''' <summary>
''' Removes rows from the binding source shared through settings in one of four modes: the current
''' row, one row at a one-based position, all rows, or an inclusive one-based range. Each radio
''' handler enables only the inputs its mode needs and writes the action to the status label. The
''' range button clears the other three itself, and each of those clears it. Apply runs the chosen
''' removal inside Try/Finally, so the form closes even when a removal throws.
''' </summary>
Public Class frmRemoveRow

    Dim val As DataGridView = frmSelectionPanel.FndRep
    Dim s As BindingSource = My.Settings.DataSourceBindingSource

    Private Sub rbAllowRemove_CheckedChanged(sender As Object, e As EventArgs) Handles rbRemoveCurrent.CheckedChanged
        If rbRemoveCurrent.Checked Then
            lblStatus.Text = "Action: Remove current row"
            nudat.Enabled = False
            lblPosition.Enabled = False
            ' The range button is cleared explicitly here, which makes its handler disable the
            ' From and To inputs.
            rbBetween.Checked = False
        End If
    End Sub

    Private Sub rbRemoveAt_CheckedChanged(sender As Object, e As EventArgs) Handles rbRemoveAt.CheckedChanged
        If rbRemoveAt.Checked Then
            lblStatus.Text = "Action: Remove a row at position: " & nudat.Value
            nudat.Enabled = True
            lblPosition.Enabled = True
            rbBetween.Checked = False
        End If
    End Sub

    Private Sub rbRemoveAll_CheckedChanged(sender As Object, e As EventArgs) Handles rbRemoveAll.CheckedChanged
        If rbRemoveAll.Checked Then
            lblStatus.Text = "Action: Remove all rows"
            nudat.Enabled = False
            lblPosition.Enabled = False
            rbBetween.Checked = False
        End If
    End Sub

    Private Sub cbAllow_CheckedChanged(sender As Object, e As EventArgs) Handles cbAllow.CheckedChanged

        ' The check state follows AllowRemove, not the click: when removal is allowed the box is
        ' forced back to checked, otherwise only its text changes.
        If s.AllowRemove = True Then
            cbAllow.Checked = True
            cbAllow.Text = "Allow Remove Row State: OK"
        Else
            cbAllow.Text = "Allow Remove Row State: Not OK"
        End If
    End Sub

    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        If rbRemoveCurrent.Checked Then
            Try
                s.RemoveCurrent()
            Finally
                Me.Close()
            End Try

        ElseIf rbRemoveAt.Checked Then
            Try
                ' The position is one-based, so a value of 1 removes index 0.
                s.RemoveAt(nudat.Value - 1)
            Finally
                Me.Close()
            End Try
        Else
            If rbRemoveAll.Checked Then
                Try
                    ' Count is read once when the loop starts, and index 0 is removed on each
                    ' pass; with 3 rows the passes are i = 0, 1, 2, which empties the list.
                    For i As Integer = 0 To s.Count - 1
                        s.RemoveAt(0)
                    Next
                Finally
                    Me.Close()
                End Try

            ElseIf rbBetween.Checked Then
                Try
                    ' The loop walks backward so that a removal never shifts an index still to be
                    ' visited, and the upper end is clamped to Count; From=2, To=10, Count=5
                    ' removes indexes 4, 3, 2, 1.
                    For i As Integer = Math.Min(nudTo.Value, s.Count) - 1 To nudFrom.Value - 1 Step -1
                        s.RemoveAt(i)
                    Next
                Finally
                    Me.Close()
                End Try
            End If
        End If
    End Sub

    Private Sub frmMy_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmRemoveRow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbAllow.Checked = True
        nudat.Enabled = False
        lblPosition.Enabled = False
        lblfrom.Enabled = False
        lblTo.Enabled = False
        nudFrom.Enabled = False
        nudTo.Enabled = False
    End Sub

    Private Sub nudat_ValueChanged(sender As Object, e As EventArgs) Handles nudat.ValueChanged
        ' The bounds are reset on every value change and keep the position between 1 and the row
        ' count.
        nudat.Maximum = s.Count - 1 + 1
        nudat.Minimum = 1
        lblStatus.Text = "Action: Remove a row at position: " & nudat.Value
    End Sub

    Private Sub rbBetween_CheckedChanged(sender As Object, e As EventArgs) Handles rbBetween.CheckedChanged
        If rbBetween.Checked Then
            lblfrom.Enabled = True
            lblTo.Enabled = True
            nudFrom.Enabled = True
            nudTo.Enabled = True
            rbRemoveCurrent.Checked = False
            rbRemoveAt.Checked = False
            rbRemoveAll.Checked = False
            lblStatus.Text = "Action: Remove row between " & nudFrom.Value & " and " & nudTo.Value
        Else
            lblfrom.Enabled = False
            lblTo.Enabled = False
            nudFrom.Enabled = False
            nudTo.Enabled = False
        End If
    End Sub

    Private Sub nudFrom_ValueChanged(sender As Object, e As EventArgs) Handles nudFrom.ValueChanged
        If nudFrom.Value > nudTo.Value Then
            ' To is raised to match From so the range never runs backward.
            nudTo.Value = nudFrom.Value
        End If
        lblStatus.Text = "Action: Remove row between " & nudFrom.Value & " and " & nudTo.Value
    End Sub

    Private Sub nudTo_ValueChanged(sender As Object, e As EventArgs) Handles nudTo.ValueChanged
        If nudFrom.Value > nudTo.Value Then
            ' A To below From is pushed back up to From.
            nudTo.Value = nudFrom.Value
        End If
        lblStatus.Text = "Action: Remove row between " & nudFrom.Value & " and " & nudTo.Value
    End Sub
End Class
