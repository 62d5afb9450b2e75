''' <summary>
''' Computes the distinct rows of the table stored in My.Settings.DataTable_value, either over one
''' chosen column or over all columns, and shows them in the grid owned by frmDuplicatesDGV. Load
''' fills the list box with the stored table's column names. Apply builds a DataView and takes a
''' distinct table from it, keeping the first 100 rows (rb1), the first 500 (rb2) or every row
''' (rb3). It then styles and numbers the grid, sets the count label, saves the result back over the
''' setting and opens the grid form modally. The two check boxes switch each other off, and the
''' radio buttons pick the row cap.
''' </summary>
Public Class frmTopDuplicates
    Dim dt As DataTable, dv As DataView
    ''' <summary>
    ''' These fields hold the grid and label of the frmDuplicatesDGV default instance as they are
    ''' when this form is built. Apply fills them before that same instance is shown.
    ''' </summary>
    Dim dgv As DataGridView = frmDuplicatesDGV.dgv, lbl As Label = frmDuplicatesDGV.lbl
    Dim item1 As String = String.Empty


    Private Sub frmTopDuplicates_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmTopDuplicates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The table is read once here. Apply later replaces the setting, but it keeps working on
        ' this snapshot until the form loads again.
        dt = My.Settings.DataTable_value
        For Each column As DataColumn In dt.Columns
            clb1.Items.Add(column.ColumnName, False)
        Next

        clb1.CheckOnClick = True
        rb1.Checked = True
        cbAll.Checked = True
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click

        Dim cl1 As String = Nothing
        Dim cl2 As String = Nothing
        Dim cl3 As String = Nothing
        ' Apply does nothing when neither check box is ticked, because no inner branch matches.
        If cbSelectedColumn.Checked = True AndAlso clb1.SelectedItem Is Nothing Then Exit Sub

        If rb1.Checked = True Then
            If cbSelectedColumn.Checked = True Then
                ' The column comes from the highlighted item, not from a checkmark. With no item
                ' highlighted, Apply does nothing.
                cl1 = clb1.SelectedItem.ToString
                dv = New DataView(dt)

                ' Distinct is taken over all rows first, then the first 100 distinct rows are
                ' kept. An empty distinct result gives an empty table.
                dgv.DataSource = TakeRows(dv.ToTable(True, cl1), 100)
                setrownumber(dgv)
                ' The count is taken from the full distinct table, not the capped one. For
                ' example, 250 distinct values under rb1 show 100 rows, but the label reads "250
                ' unique row(s)".
                lbl.Text = CStr(dv.ToTable(True, cl1).Rows.Count) & " unique row(s)"
                ' The capped result replaces the stored table, and the next Load reads only these
                ' rows and their columns.
                My.Settings.DataTable_value = TakeRows(dv.ToTable(True, cl1), 100)
                My.Settings.Save()
                ' ShowDialog blocks here until the grid form is closed.
                frmDuplicatesDGV.ShowDialog(Me)
            ElseIf cbAll.Checked = True Then

                dv = New DataView(dt)
                dgv.DataSource = TakeRows(dv.ToTable(True), 100)
                setrownumber(dgv)
                lbl.Text = CStr(dv.ToTable(True).Rows.Count) & " unique row(s)"
                My.Settings.DataTable_value = TakeRows(dv.ToTable(True), 100)
                My.Settings.Save()
                frmDuplicatesDGV.ShowDialog(Me)
            End If
        ElseIf rb2.Checked = True Then
            If cbSelectedColumn.Checked = True Then

                cl2 = clb1.SelectedItem.ToString
                dv = New DataView(dt)
                dgv.DataSource = TakeRows(dv.ToTable(True, cl2), 500)
                setrownumber(dgv)
                lbl.Text = CStr(dv.ToTable(True, cl2).Rows.Count) & " unique row(s)"
                My.Settings.DataTable_value = TakeRows(dv.ToTable(True, cl2), 500)
                My.Settings.Save()
                frmDuplicatesDGV.ShowDialog(Me)
            ElseIf cbAll.Checked = True Then
                dv = New DataView(dt)
                dgv.DataSource = TakeRows(dv.ToTable(True), 500)
                setrownumber(dgv)
                lbl.Text = CStr(dv.ToTable(True).Rows.Count) & " unique row(s)"
                My.Settings.DataTable_value = TakeRows(dv.ToTable(True), 500)
                My.Settings.Save()
                frmDuplicatesDGV.ShowDialog(Me)
            End If
        ElseIf rb3.Checked = True Then
            If cbSelectedColumn.Checked = True Then

                cl3 = clb1.SelectedItem.ToString

                dv = New DataView(dt)

                ' rb3 applies no cap, so the grid, the label and the stored setting all get the
                ' full distinct table.
                dgv.DataSource = dv.ToTable(True, cl3)
                setrownumber(dgv)
                lbl.Text = CStr(dv.ToTable(True, cl3).Rows.Count) & " unique row(s)"
                My.Settings.DataTable_value = dv.ToTable(True, cl3)
                My.Settings.Save()
                frmDuplicatesDGV.ShowDialog(Me)

            ElseIf cbAll.Checked = True Then
                dv = New DataView(dt)
                dgv.DataSource = dv.ToTable(True)
                setrownumber(dgv)
                lbl.Text = CStr(dv.ToTable(True).Rows.Count) & " unique row(s)"
                My.Settings.DataTable_value = dv.ToTable(True)
                My.Settings.Save()
                frmDuplicatesDGV.ShowDialog(Me)

            End If
        End If

    End Sub


    ''' <summary>
    ''' Every checkmark is cleared whenever the highlighted item changes. Apply reads the highlight,
    ''' not the checkmarks.
    ''' </summary>
    Private Sub clb1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clb1.SelectedIndexChanged
        For i As Integer = 0 To clb1.Items.Count - 1
            clb1.SetItemChecked(i, False)
        Next
    End Sub

    ''' <summary>
    ''' Clone copies only the schema. Take yields rows in table order and stops early on a short
    ''' source, so 30 rows with count 100 give 30 rows. ImportRow copies each row's values into the
    ''' clone.
    ''' </summary>
    Private Function TakeRows(ByVal source As DataTable, ByVal count As Integer) As DataTable
        Dim result As DataTable = source.Clone()
        For Each row As DataRow In source.AsEnumerable().Take(count)
            result.ImportRow(row)
        Next
        Return result
    End Function

    Private Sub setrownumber(ByVal dgv As DataGridView)
        'code to properly dgv interface
        Dim sngFontSize As Single
        ' This header styling is partly replaced below, where the header colours are set again to
        ' white on black.
        Dim DgvStyle = dgv.ColumnHeadersDefaultCellStyle
        With DgvStyle
            .BackColor = Color.Navy
            .ForeColor = Color.White
            .Font = New Font(dgv.Font, FontStyle.Bold)
        End With
        DgvStyle = Nothing

        With dgv
            .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
            .ColumnHeadersHeight = 30
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            .GridColor = Color.Black
            .CellBorderStyle = My.Settings.BorderCell_User
            .BackgroundColor = Color.WhiteSmoke
            .ColumnHeadersDefaultCellStyle.ForeColor = Color.White
            .ColumnHeadersDefaultCellStyle.BackColor = Color.Black
            .RowHeadersDefaultCellStyle.BackColor = Color.Black
            .RowHeadersDefaultCellStyle.SelectionBackColor = Color.Empty
            .AllowUserToOrderColumns = True
            .DefaultCellStyle.SelectionBackColor = Color.Sienna
            .DefaultCellStyle.SelectionForeColor = Color.White
            ' Convert.ToSingle throws if the stored zoom string is not a number, and the grid is
            ' then left partly styled.
            sngFontSize = Convert.ToSingle(My.Settings.Str_Value_Zoom)
            .DefaultCellStyle.Font = New System.Drawing.Font(My.Settings.Font_User, sngFontSize, My.Settings.FontStyle_User)
            .DefaultCellStyle.ForeColor = My.Settings.FontColor_User
            .RowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row
            .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row1
        End With

        'code to set row number
        For Each row As DataGridViewRow In dgv.Rows
            ' Row headers show the 1-based position, so the first row is labelled "1". The same
            ' text is used as the tooltip.
            row.HeaderCell.Value = (row.Index + 1).ToString
            row.HeaderCell.ToolTipText = (row.Index + 1).ToString
        Next
        frmSelectionPanel.FitRows(dgv)
    End Sub

    Private Sub cbAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAll.CheckedChanged
        ' Only checking one box clears the other. Unchecking one does not tick the other, so both
        ' can end up off.
        If cbAll.Checked = True Then
            cbSelectedColumn.Checked = False
        End If
    End Sub

    Private Sub cbSelectedColumn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSelectedColumn.CheckedChanged
        ' This mirrors cbAll_CheckedChanged, so at most one of the two modes is ticked at a time.
        If cbSelectedColumn.Checked = True Then
            cbAll.Checked = False
        End If
    End Sub
End Class
