''' <summary>
''' Adds empty rows to the table behind the main window's grid: one row at the end, nudCount rows at
''' the end, or one row at position nudPos. The radio buttons choose the action and lblStatus
''' describes it. Afterwards every row header of FndRep is renumbered.
''' </summary>
Public Class frmAddRow

    ''' <summary>
    ''' Both fields are read when the form is constructed, so the main grid and the saved
    ''' BindingSource must exist before then.
    ''' </summary>
    Dim val As DataGridView = frmSelectionPanel.FndRep
    Dim s As BindingSource = My.Settings.DataSourceBindingSource

    Private Sub rbAddEnd_CheckedChanged(sender As Object, e As EventArgs) Handles rbAddEnd.CheckedChanged
        If rbAddEnd.Checked Then lblStatus.Text = "Action: Add one row at the end"
    End Sub

    Private Sub rbAddN_CheckedChanged(sender As Object, e As EventArgs) Handles rbAddN.CheckedChanged, nudCount.ValueChanged
        If rbAddN.Checked Then lblStatus.Text = "Action: Add " & nudCount.Value & " rows at the end"
    End Sub

    Private Sub rbInsertAt_CheckedChanged(sender As Object, e As EventArgs) Handles rbInsertAt.CheckedChanged, nudPos.ValueChanged
        If rbInsertAt.Checked Then lblStatus.Text = "Action: Insert a row at position: " & nudPos.Value
    End Sub

    Private Sub cbAllow_CheckedChanged(sender As Object, e As EventArgs) Handles cbAllow.CheckedChanged
        ' Like frmRemoveRow, the check box reports the binding's AllowNew state.
        If s.AllowNew = True Then
            cbAllow.Checked = True
            cbAllow.Text = "Allow Add Row State: OK"
        Else
            cbAllow.Text = "Allow Add Row State: Not OK"
        End If
    End Sub

    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        Try
            ' s.List must be a DataView. Any exception still closes the form through Finally and
            ' then propagates.
            Dim t As DataTable = CType(s.List, DataView).Table
            If rbAddEnd.Checked Then
                t.Rows.Add(t.NewRow())
            ElseIf rbAddN.Checked Then
                For i As Integer = 1 To CInt(nudCount.Value)
                    t.Rows.Add(t.NewRow())
                Next
            ElseIf rbInsertAt.Checked Then
                ' nudPos counts from 1, so position 1 becomes row index 0.
                t.Rows.InsertAt(t.NewRow(), CInt(nudPos.Value) - 1)
            End If
            ' Inserted rows shift every later row, so all headers are numbered again from 1.
            For i As Integer = 0 To val.Rows.Count - 1
                val.Rows(i).HeaderCell.Value = (i + 1).ToString
            Next
        Finally
            Me.Close()
        End Try
    End Sub

    Private Sub frmMy_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmAddRow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
        cbAllow.Checked = True
        ' The extra slot allows inserting just after the last row. For example, 10 rows give a
        ' maximum of 11, which is index 10.
        nudPos.Maximum = s.Count + 1
    End Sub
End Class
