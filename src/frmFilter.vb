' Lets the user re-sort the data grid on the selected tab of frmSelectionPanel.tabImport by
' checked columns, then restyles and renumbers it. On load, two checked lists are filled with the
' column names of a DataTable kept in My.Settings. The cb1/cb2 pair chooses ascending or
' descending and enables the matching list. Every sort or reset goes through setrownumber, so the
' grid's look and row numbers are refreshed after rows move. The column list index is used
' directly as the grid column index.
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms

Public Class frmFilter
    ''' <summary>
    ''' Escape closes the form from the form-level KeyDown event.
    ''' </summary>
    Private Sub key_me(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Table whose column order fills both lists; btnApply_Click assumes the grid's columns are in
    ''' this same order.
    ''' </summary>
    Dim dt As DataTable
    Private Sub frmFilter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackColor = My.Settings.Frm_Color
        dt = My.Settings.DataTable_value
        ' Both lists get the same names in the same order, so index i means the same column in
        ' clb1, clb2 and the grid.
        For Each column As DataColumn In dt.Columns
            clb1.Items.Add(column.ColumnName, False)
        Next

        For Each column As DataColumn In dt.Columns
            clb2.Items.Add(column.ColumnName, False)
        Next

        clb1.CheckOnClick = True
        clb2.CheckOnClick = True

    End Sub

    ''' <summary>
    ''' Checking cb2 clears cb1 and leaves only clb1, the descending list, usable. Unchecking it
    ''' changes nothing else.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb2.CheckedChanged
        If cb2.CheckState = CheckState.Checked Then
            cb1.CheckState = CheckState.Unchecked
            clb2.Enabled = False
            clb1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the cb2 handler: cb1 leaves only clb2, the ascending list, usable.
    ''' </summary>
    Private Sub cb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb1.CheckedChanged
        If cb1.CheckState = CheckState.Checked Then
            cb2.CheckState = CheckState.Unchecked
            clb1.Enabled = False
            clb2.Enabled = True
        End If
    End Sub



    ''' <summary>
    ''' Only the list enabled by the checked box is read; with neither box checked nothing happens.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        With frmSelectionPanel.tabImport
            If cb2.Checked = True Then

                ' Each checked item triggers its own single-column sort, so when several are
                ' checked the highest index decides the final order. For example, checking items 1
                ' and 3 ends sorted by grid column 3.
                For i = 0 To clb1.Items.Count - 1
                    If clb1.GetItemCheckState(i) = CheckState.Checked Then


                        ' The grid is taken as the first control on the selected tab; another
                        ' control type there makes CType throw.
                        CType(.SelectedTab.Controls(0), DataGridView).Sort(CType(.SelectedTab.Controls(0), DataGridView).Columns.Item(i), System.ComponentModel.ListSortDirection.Descending)
                        setrownumber(CType(.SelectedTab.Controls(0), DataGridView))
                    End If

                Next
            ElseIf cb1.Checked = True Then

                For i = 0 To clb2.Items.Count - 1
                    If clb2.GetItemCheckState(i) = CheckState.Checked Then


                        CType(.SelectedTab.Controls(0), DataGridView).Sort(CType(.SelectedTab.Controls(0), DataGridView).Columns.Item(i), System.ComponentModel.ListSortDirection.Ascending)
                        setrownumber(CType(.SelectedTab.Controls(0), DataGridView))
                    End If

                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Row header text depends on row positions, so this must run after every sort.
    ''' </summary>
    Private Sub setrownumber(ByVal dgv As DataGridView)

        Dim stl As New DataGridViewCellStyle
        With stl
            .BackColor = Color.Gainsboro
            .Font = New Font("Verdana", 9, FontStyle.Bold)
        End With
        With dgv

            .ColumnHeadersDefaultCellStyle = stl
            .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
            .ColumnHeadersHeight = 30
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .GridColor = Color.Black
            .CellBorderStyle = My.Settings.BorderCell_User
            .BackgroundColor = Color.WhiteSmoke
            ' ColumnHeadersDefaultCellStyle now points to stl, so these lines change stl itself
            ' and override its Gainsboro back colour with black.
            .ColumnHeadersDefaultCellStyle.ForeColor = Color.White
            .ColumnHeadersDefaultCellStyle.BackColor = Color.Black
            .RowHeadersDefaultCellStyle.BackColor = Color.Black
            .RowHeadersDefaultCellStyle.SelectionBackColor = Color.Empty
            .AllowUserToOrderColumns = True
            .DefaultCellStyle.SelectionBackColor = Color.Sienna
            .DefaultCellStyle.SelectionForeColor = Color.White
            Dim fnt As String = My.Settings.Str_Value_Zoom
            ' The zoom setting is stored as text; Convert.ToSingle throws if it is not a number in
            ' the current culture.
            Dim fntvl As Single = Convert.ToSingle(fnt)
            .DefaultCellStyle.Font = New Font(My.Settings.Font_User, fntvl, My.Settings.FontStyle_User)
            .DefaultCellStyle.ForeColor = My.Settings.FontColor_User
            .RowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row
            .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row1
        End With

        ' Headers are 1-based: the row at index 0 shows "1".
        For Each row As DataGridViewRow In dgv.Rows
            row.HeaderCell.Value = (row.Index + 1).ToString

            row.HeaderCell.ToolTipText = (row.Index + 1).ToString
        Next

    End Sub

    ''' <summary>
    ''' Any change of selection unchecks every item in clb1.
    ''' </summary>
    Private Sub clb1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clb1.SelectedIndexChanged

        For i = 0 To clb1.Items.Count - 1


            clb1.SetItemChecked(i, False)

        Next
    End Sub

    ''' <summary>
    ''' sort is never assigned before use, so it holds the enum's default, Ascending. The grid is
    ''' therefore re-sorted ascending on its current sort column, and that column's glyph is
    ''' cleared.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearFilters.Click
        Dim sort As System.ComponentModel.ListSortDirection
        Dim OldColumn As DataGridViewColumn
        With frmSelectionPanel.tabImport

            ' SortedColumn is Nothing when the grid is not sorted. Sort then throws, and the empty
            ' Catch turns the click into a no-op.
            OldColumn = CType(.SelectedTab.Controls(0), DataGridView).SortedColumn
            Try
                CType(.SelectedTab.Controls(0), DataGridView).Sort(OldColumn, sort)
                If sort = System.ComponentModel.ListSortDirection.Ascending Then
                    OldColumn.HeaderCell.SortGlyphDirection = System.Windows.Forms.SortOrder.None
                    OldColumn.SortMode = DataGridViewColumnSortMode.Automatic
                    sort = System.ComponentModel.ListSortDirection.Descending
                    setrownumber(CType(.SelectedTab.Controls(0), DataGridView))
                ElseIf sort = System.ComponentModel.ListSortDirection.Descending Then
                    OldColumn.HeaderCell.SortGlyphDirection = System.Windows.Forms.SortOrder.None
                    OldColumn.SortMode = DataGridViewColumnSortMode.Automatic
                    sort = System.ComponentModel.ListSortDirection.Ascending
                    setrownumber(CType(.SelectedTab.Controls(0), DataGridView))
                End If
            Catch ex As Exception

            End Try
        End With
    End Sub

    ''' <summary>
    ''' Same rule as clb1: a change of selection clears every check in clb2.
    ''' </summary>
    Private Sub clb2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clb2.SelectedIndexChanged

        For i = 0 To clb2.Items.Count - 1

            clb2.SetItemChecked(i, False)

        Next
    End Sub
End Class
