Imports Npgsql
Imports System.IO
Imports System.Globalization

Public Class frmCustomView
    ''' <summary>
    ''' Shared by all handlers: con is replaced on every query and closed in each Finally block,
    ''' while ds and dt are replaced by each search, so they only ever hold the latest result.
    ''' </summary>
    Dim adap As NpgsqlDataAdapter
    Dim con As NpgsqlConnection
    Dim ds As DataSet
    Dim cmdbl As NpgsqlCommandBuilder
    Dim dt As DataTable

    ''' <summary>
    ''' Closes the form when Escape is pressed; no other key is handled.
    ''' </summary>
    Private Sub Esc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Styles the grid from user settings and writes a 1-based row number into each row header; a
    ''' rebind recreates the rows and drops those header values, so this must run after every bind.
    ''' </summary>
    Private Sub setrownumber(ByVal dgv As DataGridView)
        Dim rowHeaderStyle As New DataGridViewCellStyle()
        rowHeaderStyle.BackColor = Color.Gainsboro
        rowHeaderStyle.Font = New Font("Verdana", 9, FontStyle.Bold)
        With dgv
            ' The black background and white text set further down change this same style object,
            ' so of its settings only the bold Verdana 9 font shows in the column headers.
            .ColumnHeadersDefaultCellStyle = rowHeaderStyle
            .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
            .ColumnHeadersHeight = 30
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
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
            ' The zoom setting becomes the cell font size in points; if it cannot be converted,
            ' the exception leaves this method and lands in the caller's Catch, after the grid has
            ' already been bound.
            Dim Stylezoom1 As Single = Convert.ToSingle(My.Settings.Str_Value_Zoom)
            .DefaultCellStyle.Font = New Font(My.Settings.Font_User, Stylezoom1, My.Settings.FontStyle_User)
            .DefaultCellStyle.ForeColor = My.Settings.FontColor_User
            .RowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row
            .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row1
        End With
        ' Header text is Index + 1, so the row at index 0 shows "1" and the row at index 9 shows
        ' "10"; the tooltip repeats the same number.
        For Each row As DataGridViewRow In dgv.Rows

            row.HeaderCell.Value = (row.Index + 1).ToString()
            row.HeaderCell.ToolTipText = (row.Index + 1).ToString()
        Next
    End Sub

    ''' <summary>
    ''' Must run before any query, because every connection and table reference in this form is read
    ''' from these hidden boxes, not from the settings directly.
    ''' </summary>
    Private Sub load_login_settings()
        txthidecnn.Text = My.Settings.Login_Main_Cnn
        txthidetable.Text = My.Settings.Login_Table_Cnn
    End Sub

    Private Sub frmCustomView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
        load_login_settings()
        ' The hidden boxes only carry state between handlers, such as the connection string, the
        ' table name and the last SQL text, so the user never sees them.
        txthidecnn.Visible = False
        txthideview.Visible = False
        txthidetable.Visible = False
        txthidetable1.Visible = False
        txthidesearch.Visible = False
        txthidecustom.Visible = False
        txthidecustom0.Visible = False
        txthidesearch.Visible = False
        txthide0.Visible = False
        ' These defaults select the first search branch: AND join, DISTINCT rows, no LIMIT;
        ' checking rbAll also fires its handler, which disables cbotop.
        rbNo.Checked = True
        rbAll.Checked = True
        rb1.Checked = True

        ' The integer literals are converted to strings, and the chosen text is appended unchanged
        ' after " Limit " in the limited search branches.
        Dim tt As String() = {10, 25, 50, 100, 150, 250, 500, 750, 1000, 1500, 2000, 3000, 5000, 100000}
        cbotop.DataSource = tt.ToArray

        ' Each operator goes between a column name and a quoted value, e.g. price, ">=", 10 gives
        ' price >= '10'.
        Dim t As String() = {">", "<", "=", ">=", "<=", "<>"}
        ' Each ToArray call makes a separate array, so the two operator combos keep independent
        ' selections; bound to one shared instance, they would move together through the same
        ' currency manager.
        cboFilter.DataSource = t.ToArray
        cboFilter1.DataSource = t.ToArray
        Dim o As String() = {"ASC", "DESC"}
        cboFilter2.DataSource = o.ToArray

        ' Called last because it needs the connection string and table name set by
        ' load_login_settings above.
        Fill_AllCombos_atload()
    End Sub

    ''' <summary>
    ''' Picks one of eight SQL shapes from three radio pairs: rb1/rb2 choose AND or OR between the
    ''' two conditions, rbNo/rbYes choose SELECT DISTINCT or a plain SELECT, and rbAll/rbOther
    ''' choose no limit or LIMIT from cbotop. If no branch matches, nothing runs and the grid keeps
    ''' its previous rows.
    ''' </summary>
    Private Sub btnAvSearch_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvSearch.Click
        Try
            If rb1.Checked = True AndAlso rbAll.Checked = True AndAlso rbNo.Checked = True Then
                con = New NpgsqlConnection(txthidecnn.Text)
                ' Trace: table items, price > 10, name = O'Neil, ordered by price DESC gives
                ' SELECT DISTINCT * FROM items WHERE price > '10' and name = 'O''Neil' ORDER BY
                ' price DESC. Doubling the quote keeps the value one literal, and PostgreSQL casts
                ' the quoted literal to the column's type. The table name, column names, operators
                ' and sort direction are inserted as typed.
                Dim tabla = ("SELECT DISTINCT * FROM " & txthidetable.Text & " WHERE " & cboCol1.Text & " " & cboFilter.Text & " '" & txtvalor.Text.Replace("'", "''") & "' and " & cboCol2.Text & " " & cboFilter1.Text & " '" & txtvalor1.Text.Replace("'", "''") & "'" & " ORDER BY " & cboCol3.Text & " " & cboFilter2.Text)
                con.Open()
                adap = New Npgsql.NpgsqlDataAdapter(tabla, con)
                ds = New DataSet
                dt = New DataTable
                ' ds is new, so Tables(0) below is the "CustomTable" just filled, with the columns
                ' the query returned.
                adap.Fill(ds, "CustomTable")
                con.Close()
                dt = ds.Tables(0)
                ' Sorting and filtering through the table's views use invariant-culture string
                ' comparison rather than the machine's culture.
                dt.Locale() = CultureInfo.InvariantCulture
                dgv1.DataSource() = dt


                ' The grid and the navigator share one BindingSource, so moving in either keeps
                ' the other's current row in step.
                Dim origen As New BindingSource
                origen.DataSource() = dt
                BindingNavigator1.BindingSource() = origen
                dgv1.DataSource() = origen
                setrownumber(Me.dgv1)
                ' Keeps the exact SQL just run; save_querytable writes this text and refuses to
                ' save while it is empty.
                txthidecustom.Text = tabla.ToString
            ElseIf rb2.Checked = True AndAlso rbAll.Checked = True AndAlso rbNo.Checked = True Then
                con = New NpgsqlConnection(txthidecnn.Text)
                Dim tabla = ("SELECT DISTINCT * FROM " & txthidetable.Text & " WHERE " & cboCol1.Text & " " & cboFilter.Text & " '" & txtvalor.Text.Replace("'", "''") & "' or " & cboCol2.Text & " " & cboFilter1.Text & " '" & txtvalor1.Text.Replace("'", "''") & "'" & " ORDER BY " & cboCol3.Text & " " & cboFilter2.Text)
                con.Open()
                adap = New Npgsql.NpgsqlDataAdapter(tabla, con)
                ds = New DataSet
                dt = New DataTable
                adap.Fill(ds, "CustomTable")
                con.Close()
                dt = ds.Tables(0)
                dt.Locale() = CultureInfo.InvariantCulture
                dgv1.DataSource() = dt
                Dim banana As New BindingSource
                banana.DataSource() = dt
                BindingNavigator1.BindingSource() = banana
                dgv1.DataSource() = banana
                setrownumber(Me.dgv1)
                txthidecustom.Text = tabla.ToString
            ElseIf rb1.Checked = True AndAlso rbOther.Checked = True AndAlso rbNo.Checked = True Then
                con = New NpgsqlConnection(txthidecnn.Text)
                Dim tabla = ("SELECT DISTINCT * FROM " & txthidetable.Text & " WHERE " & cboCol1.Text & " " & cboFilter.Text & " '" & txtvalor.Text.Replace("'", "''") & "' and " & cboCol2.Text & " " & cboFilter1.Text & " '" & txtvalor1.Text.Replace("'", "''") & "'" & " ORDER BY " & cboCol3.Text & " " & cboFilter2.Text & " Limit " & cbotop.Text)
                con.Open()
                adap = New Npgsql.NpgsqlDataAdapter(tabla, con)
                ds = New DataSet
                dt = New DataTable
                adap.Fill(ds, "CustomTable")
                con.Close()
                dt = ds.Tables(0)
                dt.Locale() = CultureInfo.InvariantCulture
                dgv1.DataSource() = dt
                Dim banana3 As New BindingSource
                banana3.DataSource() = dt
                BindingNavigator1.BindingSource() = banana3
                dgv1.DataSource() = banana3
                setrownumber(Me.dgv1)
                txthidecustom.Text = tabla.ToString
            ElseIf rb2.Checked = True AndAlso rbOther.Checked = True AndAlso rbNo.Checked = True Then
                con = New NpgsqlConnection(txthidecnn.Text)
                Dim tabla = ("SELECT DISTINCT * FROM " & txthidetable.Text & " WHERE " & cboCol1.Text & " " & cboFilter.Text & " '" & txtvalor.Text.Replace("'", "''") & "' or " & cboCol2.Text & " " & cboFilter1.Text & " '" & txtvalor1.Text.Replace("'", "''") & "'" & " ORDER BY " & cboCol3.Text & " " & cboFilter2.Text & " Limit " & cbotop.Text)
                con.Open()
                adap = New Npgsql.NpgsqlDataAdapter(tabla, con)
                ds = New DataSet
                dt = New DataTable
                adap.Fill(ds, "CustomTable")
                con.Close()
                dt = ds.Tables(0)
                dt.Locale() = CultureInfo.InvariantCulture
                dgv1.DataSource() = dt
                Dim banana4 As New BindingSource
                banana4.DataSource() = dt
                BindingNavigator1.BindingSource() = banana4
                dgv1.DataSource() = banana4
                setrownumber(Me.dgv1)
                txthidecustom.Text = tabla.ToString
            ElseIf rb1.Checked = True AndAlso rbAll.Checked = True AndAlso rbYes.Checked = True Then
                con = New NpgsqlConnection(txthidecnn.Text)
                Dim tabla = ("SELECT * FROM " & txthidetable.Text & " WHERE " & cboCol1.Text & " " & cboFilter.Text & " '" & txtvalor.Text.Replace("'", "''") & "' and " & cboCol2.Text & " " & cboFilter1.Text & " '" & txtvalor1.Text.Replace("'", "''") & "'" & " ORDER BY " & cboCol3.Text & " " & cboFilter2.Text)
                con.Open()
                adap = New Npgsql.NpgsqlDataAdapter(tabla, con)
                ds = New DataSet
                dt = New DataTable
                adap.Fill(ds, "CustomTable")
                con.Close()
                dt = ds.Tables(0)
                dt.Locale() = CultureInfo.InvariantCulture
                dgv1.DataSource() = dt
                Dim banana5 As New BindingSource
                banana5.DataSource() = dt
                BindingNavigator1.BindingSource() = banana5
                dgv1.DataSource() = banana5
                setrownumber(Me.dgv1)
                txthidecustom.Text = tabla.ToString
            ElseIf rb2.Checked = True AndAlso rbAll.Checked = True AndAlso rbYes.Checked = True Then
                con = New NpgsqlConnection(txthidecnn.Text)
                Dim tabla = ("SELECT * FROM " & txthidetable.Text & " WHERE " & cboCol1.Text & " " & cboFilter.Text & " '" & txtvalor.Text.Replace("'", "''") & "' or " & cboCol2.Text & " " & cboFilter1.Text & " '" & txtvalor1.Text.Replace("'", "''") & "'" & " ORDER BY " & cboCol3.Text & " " & cboFilter2.Text)
                con.Open()
                adap = New Npgsql.NpgsqlDataAdapter(tabla, con)
                ds = New DataSet
                dt = New DataTable
                adap.Fill(ds, "CustomTable")
                con.Close()
                dt = ds.Tables(0)
                dt.Locale() = CultureInfo.InvariantCulture
                dgv1.DataSource() = dt
                Dim banana2 As New BindingSource
                banana2.DataSource() = dt
                BindingNavigator1.BindingSource() = banana2
                dgv1.DataSource() = banana2
                setrownumber(Me.dgv1)
                txthidecustom.Text = tabla.ToString
            ElseIf rb1.Checked = True AndAlso rbOther.Checked = True AndAlso rbYes.Checked = True Then
                con = New NpgsqlConnection(txthidecnn.Text)
                Dim tabla = "SELECT * FROM " & txthidetable.Text & " WHERE " & cboCol1.Text & " " & cboFilter.Text & " '" & txtvalor.Text.Replace("'", "''") & "' and " & cboCol2.Text & " " & cboFilter1.Text & " '" & txtvalor1.Text.Replace("'", "''") & "'" & " ORDER BY " & cboCol3.Text & " " & cboFilter2.Text & " Limit " & cbotop.Text
                con.Open()
                adap = New Npgsql.NpgsqlDataAdapter(tabla, con)
                ds = New DataSet
                dt = New DataTable
                adap.Fill(ds, "CustomTable")
                con.Close()
                dt = ds.Tables(0)
                dt.Locale() = CultureInfo.InvariantCulture
                dgv1.DataSource() = dt
                Dim banana6 As New BindingSource
                banana6.DataSource() = dt
                BindingNavigator1.BindingSource() = banana6
                dgv1.DataSource() = banana6
                setrownumber(Me.dgv1)
                txthidecustom.Text = tabla.ToString
            ElseIf rb2.Checked = True AndAlso rbOther.Checked = True AndAlso rbYes.Checked = True Then
                con = New NpgsqlConnection(txthidecnn.Text)
                Dim tabla = "SELECT  * FROM " & txthidetable.Text & " WHERE " & cboCol1.Text & " " & cboFilter.Text & " '" & txtvalor.Text.Replace("'", "''") & "' or " & cboCol2.Text & " " & cboFilter1.Text & " '" & txtvalor1.Text.Replace("'", "''") & "'" & " ORDER BY " & cboCol3.Text & " " & cboFilter2.Text & " Limit " & cbotop.Text
                con.Open()
                adap = New Npgsql.NpgsqlDataAdapter(tabla, con)
                ds = New DataSet
                dt = New DataTable
                adap.Fill(ds, "CustomTable")
                con.Close()
                dt = ds.Tables(0)
                dt.Locale() = CultureInfo.InvariantCulture
                dgv1.DataSource() = dt
                Dim banana7 As New BindingSource
                banana7.DataSource() = dt
                BindingNavigator1.BindingSource() = banana7
                dgv1.DataSource() = banana7
                setrownumber(Me.dgv1)
                txthidecustom.Text = tabla.ToString
            End If
        Catch exp As Exception
            ' Covers connection failures, SQL errors from the built text and errors raised while
            ' styling the grid.
            MsgBox("Avdanced search cannot be performed" + vbNewLine + "Cause :" & exp.Message, MsgBoxStyle.Exclamation, "Advanced Search info")
        Finally
            ' Runs on success and on failure; closing an already closed ADO.NET connection has no
            ' effect, so the earlier Close calls do no harm.
            If con IsNot Nothing Then con.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Only checking rbAll disables the limit combo; unchecking it changes nothing here, because
    ''' rbOther's handler re-enables the combo.
    ''' </summary>
    Private Sub rbAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAll.CheckedChanged
        If rbAll.Checked = True Then
            cbotop.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Enables the limit combo and clears rbAll explicitly, so the search sees rbOther and not
    ''' rbAll when it picks a branch.
    ''' </summary>
    Private Sub rbOther_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOther.CheckedChanged
        If rbOther.Checked = True Then
            cbotop.Enabled = True
            rbAll.Checked = False
        End If
    End Sub

    Private Sub btnSaveSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveSearch.Click
        save_querytable()
    End Sub

    ''' <summary>
    ''' Copies the grid into a new DataSet, then writes it cell by cell into a new Excel workbook
    ''' through COM: the title goes in row 1, headers in row 2, and data from row 3 on. It returns
    ''' silently when the grid has no columns or no rows, or when the dialog is cancelled.
    ''' </summary>
    Private Sub faster_export()
        Dim oXL As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim oWB As Microsoft.Office.Interop.Excel.Workbook
        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim ColumnName As DataColumn
        Dim RowData As DataRow
        Dim columnheaderstyle As Microsoft.Office.Interop.Excel.Style
        Dim ColumnIndex As Integer
        Dim Rowindex As Integer
        Dim dst As System.IO.FileStream
        Dim s As DataSet
        Dim Check As Integer
        Try
            If dgv1.Columns.Count = 0 Or dgv1.Rows.Count = 0 Then
                Exit Sub
            Else
                Dim sdial As New SaveFileDialog()
                sdial.FileName = "ELRANEX SQL"
                sdial.DefaultExt = ".xlsx"
                sdial.Filter = "ELRANEX SQL (*.xlsx)|*.xlsx"
                sdial.RestoreDirectory = True
                If sdial.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
                Me.Cursor = Cursors.AppStarting

                ' Columns.Add(name) makes String columns, so cell values are stored as text; two
                ' headers with the same text raise an exception, which the Catch below reports.
                s = New DataSet
                s.Tables.Add()
                For Check = 0 To dgv1.ColumnCount - 1
                    s.Tables(0).Columns.Add(dgv1.Columns(Check).HeaderText)
                Next

                For Check = 0 To (dgv1.RowCount) - 1
                    RowData = s.Tables(0).NewRow
                    For ColumnIndex = 0 To dgv1.Columns.Count - 1
                        RowData(ColumnIndex) = dgv1.Rows(Check).Cells(ColumnIndex).Value
                    Next
                    s.Tables(0).Rows.Add(RowData)
                Next

                oXL = New Microsoft.Office.Interop.Excel.Application
                oWB = oXL.Workbooks.Add()
                oSheet = oWB.ActiveSheet()
                ' The workbook is brand new, so the "NewStyle" name cannot already exist; the
                ' header cells below refer to this style by that name.
                columnheaderstyle = oSheet.Application.ActiveWorkbook.Styles.Add("NewStyle")
                columnheaderstyle.Interior.Color = ColorTranslator.ToOle(Color.Gainsboro)

                With s.Tables(0)
                    ColumnIndex = 0
                    Rowindex = 0
                    For Each ColumnName In .Columns
                        ColumnIndex = ColumnIndex + 1
                        ' Headers go in sheet row 2, with the first DataTable column in column 1,
                        ' because Excel cells are 1-based.
                        oXL.Cells(2, ColumnIndex) = ColumnName.ColumnName
                        oXL.Cells(2, ColumnIndex).Style = "NewStyle"
                        oXL.Cells(2, ColumnIndex).Font.Size = 12
                        oXL.Cells(2, ColumnIndex).Font.Bold = True
                        oXL.Cells(2, ColumnIndex).Borders.Color = ColorTranslator.ToOle(Color.Blue)
                        ' The title cell is row 1, column 15; it gets the same value and format on
                        ' every pass of the loop.
                        oXL.Cells(1, 15).Font.Color = ColorTranslator.ToOle(Color.Chocolate)
                        oXL.Cells(1, 15).Font.Bold = True
                        oXL.Cells(1, 15).Font.Size = 20
                        oXL.Cells(1, 15).Value = "ELRANEX SQL - Export"
                    Next
                    For Each RowData In .Rows
                        Rowindex = Rowindex + 1
                        ColumnIndex = 0
                        For Each ColumnName In .Columns
                            ColumnIndex = ColumnIndex + 1
                            ' Data row k goes to sheet row k + 2, so the first data row lands in
                            ' row 3, under the headers.
                            oXL.Cells(Rowindex + 2, ColumnIndex) = RowData(ColumnName.ColumnName)
                        Next
                    Next
                End With
                oSheet.Columns.AutoFit()
                ' Opening the target for writing fails at once if the file is locked or the path
                ' cannot be written. Deleting it then means SaveAs writes a fresh file instead of
                ' finding an existing one.
                dst = System.IO.File.OpenWrite(sdial.FileName)
                dst.Close()
                If System.IO.File.Exists(sdial.FileName) Then
                    System.IO.File.Delete(sdial.FileName)
                End If
                oWB.SaveAs(sdial.FileName)
                oWB.Close(True)
                oXL.Quit()
                ' Releases the sheet, then the workbook, then the application, so no COM reference
                ' keeps Excel running after Quit.
                releaseObject(oSheet)
                releaseObject(oWB)
                releaseObject(oXL)
                oXL = Nothing
                GC.Collect()

                MsgBox("The current search has successfully been exported to " & sdial.FileName, MsgBoxStyle.Information, "Export info")
                Me.Cursor = Cursors.Default
            End If
        Catch ex As Exception
            MsgBox("Error exporting to Excel" + vbNewLine + "Cause : " & ex.Message, MsgBoxStyle.Exclamation, "Export info")
            Me.Cursor = Cursors.Default
            ' Alerts are turned off so that quitting with an unsaved workbook does not stop on a
            ' save prompt.
            If oXL IsNot Nothing Then
                oXL.DisplayAlerts = False
                oXL.Quit()
                releaseObject(oXL)
                oXL = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Decrements the COM wrapper's reference count and swallows any failure. obj is ByVal, so
    ''' setting it to Nothing clears only this copy, and callers clear their own variables.
    ''' </summary>
    Public Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing

        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the last SQL text exactly as generated or loaded; CreateText replaces an existing
    ''' file of the same name. A saved file holds one complete statement, which open_querytable runs
    ''' as-is.
    ''' </summary>
    Private Sub save_querytable()
        If txthidecustom.Text = "" Then
            MsgBox("Before saving, please perform a search", MsgBoxStyle.Information, "Save new search info")
            Exit Sub
        End If
        Try
            Dim savename1 As New SaveFileDialog()
            savename1.FileName = "Search1"
            savename1.DefaultExt = ".cfg"
            savename1.Filter = "ELRANEX SQL Search (*.cfg)|*.cfg"
            savename1.RestoreDirectory = True
            If savename1.ShowDialog() = DialogResult.OK Then
                Dim FILE_NAME As String = savename1.FileName
                Dim objWriter1 As System.IO.StreamWriter = System.IO.File.CreateText(FILE_NAME)
                objWriter1.Write(txthidecustom.Text.ToString)
                objWriter1.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the table's column names with a parameterized catalog query. Table and schema must
    ''' match the catalog spelling exactly, because the comparison is plain string equality; if they
    ''' do not match, no rows come back and the combos stay empty. The local ds and dt hide the
    ''' fields, so search results are not touched.
    ''' </summary>
    Private Sub Fill_AllCombos_atload()
        Try
            con = New NpgsqlConnection(txthidecnn.Text)
            Dim combocmd As String
            combocmd = "SELECT Column_Name FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = @tablename AND TABLE_SCHEMA = @schema"
            con.Open()
            Dim ds As New DataSet
            adap = New NpgsqlDataAdapter(combocmd, con)
            adap.SelectCommand.Parameters.AddWithValue("@tablename", txthidetable.Text)
            adap.SelectCommand.Parameters.AddWithValue("@schema", My.Settings.NoLogin_Schema)
            adap.Fill(ds, "cboview")
            Dim dt As DataTable = ds.Tables(0)
            ' Clearing first stops repeated calls from adding duplicate column names.
            cboCol1.Items.Clear()
            cboCol2.Items.Clear()
            cboCol3.Items.Clear()
            cboCol1.Text = ""
            cboCol2.Text = ""
            cboCol3.Text = ""
            ' Every combo gets the same list, from column 0, the only column the query selects.
            For Each r As DataRow In dt.Rows
                cboCol2.Items.Add(r(0))
                cboCol1.Items.Add(r(0))
                cboCol3.Items.Add(r(0))
            Next
        Catch ex As Exception
            MsgBox("Column names cannot be loaded" + vbNewLine + "Cause :" & ex.Message, MsgBoxStyle.Exclamation, "Advanced Search info")
        Finally
            If con IsNot Nothing Then con.Close()
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        faster_export()
    End Sub

    Private Sub btnOpenSaved_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenSaved.Click
        open_querytable()
    End Sub

    ''' <summary>
    ''' Reads a .cfg file into txthidecustom and runs its text as a query, binding the result the
    ''' same way a search does. Although several files can be selected, only FileName, the first
    ''' one, is read. Failures while reading the file are swallowed by the outer Catch.
    ''' </summary>
    Private Sub open_querytable()
        Try
            Dim openfile1 As New OpenFileDialog()
            With openfile1
                .FileName = ""
                .Filter = "Search files (*.cfg)|*.cfg"
                .Multiselect = True
            End With
            If openfile1.ShowDialog = Windows.Forms.DialogResult.OK Then
                If openfile1 IsNot Nothing Then
                    Using reader As New StreamReader(openfile1.FileName)
                        Dim totaldata As String
                        totaldata = reader.ReadToEnd
                        ' The loaded text replaces the previous SQL before it runs, so even a
                        ' failing query can be saved again unchanged.
                        txthidecustom.Text = totaldata.ToString
                    End Using
                End If
                Try
                    con = New NpgsqlConnection(txthidecnn.Text)
                    con.Open()
                    Dim strsearch As String
                    strsearch = txthidecustom.Text
                    ' A local adapter is used here, so the shared adap field still holds the last
                    ' search's adapter.
                    Dim adapsearch As NpgsqlDataAdapter = New NpgsqlDataAdapter(strsearch, con)
                    ds = New DataSet
                    adapsearch.Fill(ds, "CustomTable")
                    con.Close()
                    Dim dtsearch As DataTable = ds.Tables(0)
                    dtsearch.Locale() = CultureInfo.InvariantCulture
                    dgv1.DataSource() = dtsearch
                    Dim banana3 As New BindingSource
                    banana3.DataSource() = dtsearch
                    BindingNavigator1.BindingSource() = banana3
                    dgv1.DataSource() = banana3
                    setrownumber(Me.dgv1)
                Catch exp As Exception
                    MsgBox("Avdanced search cannot be performed" + vbNewLine + "Cause :" & exp.Message, MsgBoxStyle.Exclamation, "Advanced Search info")
                Finally
                    If con IsNot Nothing Then con.Close()
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
