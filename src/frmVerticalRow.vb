''' <summary>
''' Shows the dataset stored in settings turned on its side, so that each source column becomes a
''' grid row and each record becomes a grid column. On load, FlipDataSet builds the transposed
''' tables and only the first one is bound to the grid. setrownumber_ro then styles the grid as
''' read-only from user settings and numbers the row headers. Escape closes the form.
''' </summary>
Public Class frmVerticalRow


    Private Sub Me_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then

            Me.Close()
            Exit Sub
        End If
    End Sub
    Private Sub frmVerticalRow_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.Cursor = Cursors.WaitCursor
        ' Tables(0) assumes the stored dataset has at least one table; any further flipped tables
        ' are built but never shown.
        dgv1.DataSource = FlipDataSet(My.Settings.ds_Row_in_Windows).Tables(0)
        setrownumber_ro(dgv1)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Column 0 of each new table holds the original column names, and column k holds record k. For
    ''' example, a table with 3 columns and 2 rows becomes 3 rows with the columns "Column Name",
    ''' "Record 1" and "Record 2".
    ''' </summary>
    Public Function FlipDataSet(ByVal my_DataSet As DataSet) As DataSet
        Dim nDataSet As New DataSet
        Dim dtOriginal As DataTable
        Dim dtUpSide As DataTable
        Dim drUpSide As DataRow
        For Each dtOriginal In my_DataSet.Tables
            dtUpSide = New DataTable
            dtUpSide.Columns.Add("Column Name")
            ' Columns added by name only are typed as String, so every value is stored as text
            ' after the flip.
            For index As Integer = 1 To dtOriginal.Rows.Count
                dtUpSide.Columns.Add("Record " & CStr(index))
            Next

            For col As Integer = 0 To dtOriginal.Columns.Count - 1
                drUpSide = dtUpSide.NewRow()
                drUpSide(0) = dtOriginal.Columns(col).ToString
                For row As Integer = 1 To dtOriginal.Rows.Count
                    ' The index is shifted by one because cell 0 already holds the column name.
                    drUpSide(row) = dtOriginal.Rows(row - 1).Item(col)
                Next
                dtUpSide.Rows.Add(drUpSide)
            Next
            nDataSet.Tables.Add(dtUpSide)
        Next
        Return nDataSet
    End Function
    Private Sub setrownumber_ro(ByVal dgv As DataGridView)
        Dim max As Integer
        With dgv.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Navy
            .ForeColor = Color.White
            .SelectionBackColor = Color.Empty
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
            .ReadOnly = True
            .RowHeadersDefaultCellStyle.BackColor = Color.Black
            .RowHeadersDefaultCellStyle.SelectionBackColor = Color.Empty
            .RowHeadersWidth = 30
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            .ShowRowErrors = True
            .AllowUserToOrderColumns = True
            .DefaultCellStyle.SelectionBackColor = Color.Sienna
            .DefaultCellStyle.SelectionForeColor = Color.White
            Dim Str_Value_Zoom As Single = Convert.ToSingle(My.Settings.Str_Value_Zoom)
            .DefaultCellStyle.Font = New System.Drawing.Font(My.Settings.Font_User, Str_Value_Zoom, My.Settings.FontStyle_User)
            .DefaultCellStyle.ForeColor = My.Settings.FontColor_User
            .RowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row
            .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row1
        End With
        ' Only the last row can be the placeholder for a new record, so only it gets a blank
        ' header and the "(New)" tooltip.
        max = dgv.Rows.Count - 1
        For Each row As DataGridViewRow In dgv.Rows
            ' Headers count from 1, while Index counts from 0.
            row.HeaderCell.Value = (row.Index + 1).ToString
            row.HeaderCell.ToolTipText = (row.Index + 1).ToString
            row.MinimumHeight = 20
            If row.Index = max AndAlso row.IsNewRow Then
                row.HeaderCell.Value = ""
                row.HeaderCell.ToolTipText = "(New)"
            End If
        Next
        frmSelectionPanel.FitRows(dgv, 30)
    End Sub
End Class
