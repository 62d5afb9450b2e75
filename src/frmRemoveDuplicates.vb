''' <summary>
''' Reads the table stored in My.Settings.DataTable_value, lists its columns in clb1, and on Apply
''' acts on the radio choice. The choices are: count the repeated values in one column, show the
''' distinct values of one column, or show the distinct whole rows. Results go into grid and label
''' fields that belong to frmDuplicatesDGV. setrownumber styles that grid, the result is saved back
''' into settings, and that form is then shown modally. The handlers for clb1 and rb3 keep at most
''' one column ticked, and keep none when whole rows are compared.
''' </summary>
Public Class frmRemoveDuplicates
    Dim dt As DataTable
    ''' <summary>
    ''' These fields point at controls on the default instance of frmDuplicatesDGV, so filling them
    ''' here fills the form that ShowDialog opens later.
    ''' </summary>
    Dim dgv As DataGridView = frmDuplicatesDGV.dgv
    Dim lbl As Label = frmDuplicatesDGV.lbl
    Dim dv As DataView

    Private Sub Me_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmRemoveDuplicates_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
        ' Every later handler reads dt, so the list and all results depend on this load having run
        ' first.
        dt = My.Settings.DataTable_value
        For Each column As DataColumn In dt.Columns
            clb1.Items.Add(column.ColumnName, False)
        Next
        clb1.CheckOnClick = True
        rb1.Checked = True
    End Sub

    Private Sub cb1_CheckedChanged(sender As Object, e As EventArgs) Handles cb1.CheckedChanged
        If cb1.CheckState = CheckState.Checked Then
            Try
                clb1.Items.Clear()
                For Each column As DataColumn In dt.Columns
                    ' Ordinal is zero-based, so the first column is listed as "Column 1". These
                    ' labels are not column names, which is why Apply refuses to run while cb1 is
                    ' checked.
                    clb1.Items.Add("Column " & column.Ordinal + 1, False)
                Next
            Catch ex As Exception
            End Try
        Else
            Try
                clb1.Items.Clear()
                For Each column As DataColumn In dt.Columns
                    clb1.Items.Add(column.ColumnName, False)
                Next
            Catch ex As Exception
            End Try
        End If
    End Sub


    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        Try
            Dim strColumn As String = Nothing
            Dim strColumn1 As String = Nothing
            Dim strColumn2 As String = Nothing

            If cb1.Checked = True Then
                MsgBox("Unselect column number first", MsgBoxStyle.Information, "Duplicate entries info")
                Exit Sub
            Else

                If rb1.Checked = True Then
                    For i As Integer = 0 To clb1.Items.Count - 1
                        ' GetSelected tests the highlighted item, not the tick. When one item is
                        ' highlighted, only one message is shown.
                        If clb1.GetSelected(i) = True Then
                            strColumn = clb1.SelectedItem.ToString
                            dv = New DataView(dt)
                            ' ToTable(True, cols) keeps one row per distinct value of the named
                            ' column. For example, 10 rows with 7 distinct values report 3
                            ' duplicates.
                            MessageBox.Show("Duplicates found: " & dt.Rows.Count - dv.ToTable(True, {strColumn}).Rows.Count, "Search for duplicates", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Next
                ElseIf rb2.Checked = True Then
                    For i As Integer = 0 To clb1.Items.Count - 1
                        If clb1.GetItemChecked(i) Then
                            ' The loop tests the tick, but the column name is read from the
                            ' highlighted item.
                            strColumn1 = clb1.SelectedItem.ToString
                            dv = New DataView(dt)
                            dgv.DataSource = dv.ToTable(True, {strColumn1})
                            setrownumber(dgv)
                            ' Worked through the formula: 10 table rows and 7 grid rows give 10 -
                            ' 7 + 1 = 4.
                            lbl.Text = dt.Rows.Count - dgv.Rows.Count + 1 & " duplicate row(s)"
                            ' This replaces the stored table with the one-column distinct result,
                            ' so later loads of this form start from that reduced table.
                            My.Settings.DataTable_value = dv.ToTable(True, {strColumn1})
                            My.Settings.Save()
                            frmDuplicatesDGV.ShowDialog(Me)
                        End If
                    Next
                ElseIf rb3.Checked = True Then
                    If clb1.SelectedItem IsNot Nothing Then
                        strColumn2 = clb1.SelectedItem.ToString
                    End If
                    dv = New DataView(dt)
                    ' With no column list, ToTable(True) compares all columns and keeps one copy
                    ' of each fully identical row.
                    dgv.DataSource = dv.ToTable(True)
                    setrownumber(dgv)
                    lbl.Text = dv.ToTable(True).Rows.Count & " displayed row(s)"
                    ' This is the same whole-row distinct table, stored so the next load sees it.
                    My.Settings.DataTable_value = dv.ToTable(True)
                    My.Settings.Save()
                    frmDuplicatesDGV.ShowDialog(Me)
                End If
            End If

        Catch ex As Exception
            ' Any failure in the branches above, including conversion of the zoom setting inside
            ' setrownumber, ends here as a message box.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub clb1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles clb1.SelectedIndexChanged
        ' Mono: raised after the click's tick, so the clicked item keeps its own.
        For i As Integer = 0 To clb1.Items.Count - 1 'uncheck all others
            ' Only the selected item may stay ticked, so at most one column is ever checked.
            If i <> clb1.SelectedIndex Then clb1.SetItemChecked(i, False)
        Next
    End Sub

    ''' <summary>
    ''' Later assignments win, so the header colours set in this first block are replaced by the
    ''' black background at 119.
    ''' </summary>
    Private Sub setrownumber(ByVal dgv As DataGridView)                     'set row number code as row header and with new format
        With dgv.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Navy
            .ForeColor = Color.White
            .Font = New Font(dgv.Font, FontStyle.Bold)
        End With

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
            ' The zoom setting is stored as text and becomes the cell font size; text that is not
            ' numeric throws here.
            Dim sngPrm As Single = Convert.ToSingle(My.Settings.Str_Value_Zoom)
            .DefaultCellStyle.Font = New System.Drawing.Font(My.Settings.Font_User, sngPrm, My.Settings.FontStyle_User)
            .DefaultCellStyle.ForeColor = My.Settings.FontColor_User
            .RowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row
            .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row1
        End With

        For Each row As DataGridViewRow In dgv.Rows
            ' Row indexes are zero-based, so headers and tooltips read 1, 2, 3 and so on.
            row.HeaderCell.Value = (row.Index + 1).ToString
            row.HeaderCell.ToolTipText = (row.Index + 1).ToString
        Next
        frmSelectionPanel.FitRows(dgv)
    End Sub

    Private Sub rb3_CheckedChanged(sender As Object, e As EventArgs) Handles rb3.CheckedChanged
        If rb3.Checked Then
            ' Whole-row comparison ignores column choice, so the list is disabled and cleared.
            ' Choosing another option enables it again.
            clb1.Enabled = False
            For i As Integer = 0 To clb1.Items.Count - 1 'uncheck all
                clb1.SetItemChecked(i, False)
            Next
        Else
            clb1.Enabled = True
        End If
    End Sub
End Class
