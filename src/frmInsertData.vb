Imports System.IO

''' <summary>
''' Dialog that appends rows read from a delimited file to dgvInsert. The flow is: choose a file,
''' which enables the delimiter group, tick one delimiter, then Apply.
''' </summary>
Public Class frmInsertData
    Dim bS As BindingSource = Nothing
    ''' <summary>
    ''' The grid is read from frmSelectionPanel.FndRep when this form is constructed, so imports go
    ''' to whichever grid it held at that moment, not one shown later.
    ''' </summary>
    Dim dgvInsert As DataGridView = frmSelectionPanel.FndRep
    ''' <summary>
    ''' Call the openfiledialog to load a file
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenFile.Click
        Dim openFile As New OpenFileDialog
        With openFile
            .FileName = ""
            .Filter = "Comma Separated File (*.csv)|*.csv|Text File (*.txt)|*.txt"
            .Multiselect = False
            .RestoreDirectory = True
            .CheckFileExists = True
            If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            Else
                txtInputFile.Text = openFile.FileName
            End If
            .Dispose()
        End With
        ' Enabling the group here is what lets btnApplyAction_Click run an import.
        gbDelimiter.Enabled = True
    End Sub

    ''' <summary>
    ''' Change the buddy of pointcsb to comma is checked
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cbDelComma_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbDelComma.CheckedChanged
        ' Only the checked transition clears the others. Clearing them raises their own
        ' CheckedChanged, which does nothing because they are then unchecked, so the handlers do
        ' not loop.
        If cbDelComma.Checked Then
            cbDelPoint.Checked = False
            cbDelTab.Checked = False
            cbDelSpace.Checked = False
            cbDelOther.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Change the buddy of pointcsb to tab is checked
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cbDelTab_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbDelTab.CheckedChanged
        If cbDelTab.Checked Then
            cbDelPoint.Checked = False
            cbDelComma.Checked = False
            cbDelSpace.Checked = False
            cbDelOther.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Change the buddy of pointcsb to point is checked
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cbDelPoint_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbDelPoint.CheckedChanged
        If cbDelPoint.Checked Then
            cbDelComma.Checked = False
            cbDelTab.Checked = False
            cbDelSpace.Checked = False
            cbDelOther.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Change the buddy of pointcsb to space is checked
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cbDelSpace_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbDelSpace.CheckedChanged
        If cbDelSpace.Checked Then
            cbDelPoint.Checked = False
            cbDelComma.Checked = False
            cbDelTab.Checked = False
            cbDelOther.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Change the buddy of pointcsb to other is checked
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cbDelOther_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbDelOther.CheckedChanged
        ' The custom delimiter box is editable only while Other is checked. Its text is passed
        ' unchanged to import_data, so a text of several characters acts as one separator.
        If cbDelOther.Checked Then
            txtCBOther.Enabled = True
            cbDelPoint.Checked = False
            cbDelComma.Checked = False
            cbDelSpace.Checked = False
            cbDelTab.Checked = False
        Else
            txtCBOther.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Apply the preferences given by the user
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnApplyAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApplyAction.Click
        Dim csv As Integer
        Dim txt As Integer

        If txtInputFile.Text = "" Then
            Exit Sub
        End If

        ' The match is case-sensitive and needs the extension after the first character, so
        ' "DATA.CSV" takes neither branch and Apply does nothing. ".csv" is tested first, so a
        ' path containing both goes to the CSV importers.
        txt = txtInputFile.Text.LastIndexOf(".txt")
        csv = txtInputFile.Text.LastIndexOf(".csv")
        ' The delimiter group is enabled only after a file has been chosen in btnOpenFile_Click,
        ' so Apply does nothing until then.
        If gbDelimiter.Enabled = True Then

            'CSV check
            If csv > 0 Then
                ' At most one box is checked because each handler clears the others. If the user
                ' unchecks the only checked box, no branch runs and nothing is imported.
                If cbDelComma.Checked = True Then
                    import_csv_coma()
                ElseIf cbDelPoint.Checked = True Then
                    import_csv_point_headers()
                ElseIf cbDelSpace.Checked = True Then
                    import_csv_space_headers()
                ElseIf cbDelTab.Checked = True Then
                    import_csv_space_headers()
                ElseIf cbDelOther.Checked = True Then
                    import_csv_other_headers()
                End If

                'TXT
            ElseIf txt > 0 Then
                If cbDelComma.Checked Then
                    import_txt_comma_header()
                ElseIf cbDelPoint.Checked Then
                    import_txt_Header_point()
                ElseIf cbDelTab.Checked Then
                    import_txt_space_header()
                ElseIf cbDelSpace.Checked Then
                    import_txt_space_header()
                ElseIf cbDelOther.Checked Then
                    import_txt_other_header()
                End If
            End If
            ' Under Mono AddNew leaves the position where it was (Windows moves it to the new row), so
            ' the last row read stays pending unless ended here; and Mono's grid adds a stray row for
            ' each new row ended, so it reads the list again before the next import counts its rows.
            bS.MoveLast()
            bS.EndEdit()
            bS.ResetBindings(False)
        End If
    End Sub

    ''' <summary>
    ''' Insert data receive from the file to the datagridview
    ''' This function handle csv file and it received filename 
    ''' as parameter, boolean whether the file contents the headers
    ''' as parameter, delimiter and the last parameter is the line
    ''' to start the insert in the datagridview'
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub import_csv_coma()
        'Local variable for the function
        Dim content_to_dt As DataTable
        Dim isHeader As Boolean
        Dim column_length As Integer
        Dim fix_row_counter As Integer
        Dim fix_column_counter As Integer
        Dim i As Integer
        Dim dgvCell As DataGridViewCell

        Try
            ' This returns before the cursor changes, so no reset is needed on this path.
            If txtInputFile.Text = "" Then
                MsgBox("No file was loaded")
                Exit Sub
            End If

            isHeader = False
            Me.Cursor = Cursors.WaitCursor
            'Import data from file to a temporary datatable
            content_to_dt = import_data(txtInputFile.Text, False, ",", CStr(0))

            ' Writing starts at the first added row, the binding's row count (the grid has no new-row
            ' placeholder under Mono). With 4 rows and a three-line file, rows 4, 5 and 6 are filled.
            column_length = bS.Count

            ' One binding row is added per file line before any cell is written, so the row
            ' indices used below must exist in dgvInsert by then. bS is assigned in
            ' frmInsertData_Load and is Nothing before it.
            For i = 0 To content_to_dt.Rows.Count - 1
                bS.AddNew()
            Next

            fix_row_counter = 0
            fix_column_counter = 0

            'Insert those data into the datagridview
            For fix_row_counter = 0 To content_to_dt.Rows.Count - 1
                For fix_column_counter = 0 To content_to_dt.Columns.Count - 1
                    ' Cells are addressed by the file's column position, so a file with more
                    ' columns than the grid throws. Rows added above and cells already written
                    ' stay in the grid.
                    dgvCell = dgvInsert.Rows(column_length).Cells(fix_column_counter)
                    dgvCell.Value = content_to_dt.Rows(fix_row_counter)(fix_column_counter)
                Next fix_column_counter
                column_length += 1
                fix_column_counter = 0
            Next fix_row_counter

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' Any failure from reading, splitting or writing ends up here. The import is not
            ' undone, and the cursor is reset on this path as well as after success.
            MsgBox("The file cannot be imported" & vbCrLf & _
                      "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Insert data receive from the file to the datagridview
    ''' This function handle csv file and it received filename 
    ''' as parameter, boolean whether the file contents the headers
    ''' as parameter, delimiter and the last parameter is the line
    ''' to start the insert in the datagridview'
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub import_csv_point_headers()
        'Local variable for the function
        Dim content_to_dt As DataTable
        Dim isHeader As Boolean
        Dim column_length As Integer
        Dim fix_row_counter As Integer
        Dim fix_column_counter As Integer
        Dim i As Integer
        Dim dgvCell As DataGridViewCell

        Try
            If txtInputFile.Text = "" Then
                MsgBox("No file was loaded")
                Exit Sub
            End If

            isHeader = False
            Me.Cursor = Cursors.WaitCursor
            'Import data from file to a temporary datatable
            content_to_dt = import_data(txtInputFile.Text, False, ".", CStr(0))

            ' Same steps as import_csv_coma with "." as the separator, so a decimal point inside a
            ' value also splits it into two fields.
            column_length = bS.Count

            For i = 0 To content_to_dt.Rows.Count - 1
                bS.AddNew()
            Next

            fix_row_counter = 0
            fix_column_counter = 0

            'Insert those data into the datagridview
            For fix_row_counter = 0 To content_to_dt.Rows.Count - 1
                For fix_column_counter = 0 To content_to_dt.Columns.Count - 1
                    dgvCell = dgvInsert.Rows(column_length).Cells(fix_column_counter)
                    dgvCell.Value = content_to_dt.Rows(fix_row_counter)(fix_column_counter)
                Next fix_column_counter
                column_length += 1
                fix_column_counter = 0
            Next fix_row_counter

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            MsgBox("The file cannot be imported" & vbCrLf & _
                      "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Insert data receive from the file to the datagridview
    ''' See import_data function for more information
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub import_csv_space_headers()
        'Local variable for the function
        Dim content_to_dt As DataTable
        Dim fix_row_counter As Integer
        Dim i_location As Integer
        Dim y_location As Integer
        Dim column_length As Integer
        Dim dgvCell As DataGridViewCell

        Try
            If txtInputFile.Text = "" Then
                MsgBox("No file was loaded")
                Exit Sub
            End If

            Me.Cursor = Cursors.AppStarting
            'Import data from file to a temporary datatable
            ' Tab shares this importer with Space, so it splits on the box that is checked.
            content_to_dt = import_data(txtInputFile.Text, False, If(cbDelTab.Checked, vbTab, " "), CStr(0))

            column_length = bS.Count

            For fix_row_counter = 0 To content_to_dt.Rows.Count - 1
                bS.AddNew()
            Next

            i_location = 0
            y_location = 0

            'Insert those data into the datagridview
            For i_location = 0 To content_to_dt.Rows.Count - 1
                For y_location = 0 To content_to_dt.Columns.Count - 1
                    dgvCell = dgvInsert.Rows(column_length).Cells(y_location)
                    dgvCell.Value = content_to_dt.Rows(i_location)(y_location)
                Next y_location
                column_length += 1
                y_location = 0
            Next i_location
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            MsgBox("The file cannot be imported" & vbCrLf & _
                      "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Insert data receive from the file to the datagridview
    ''' See import_data function for more information
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub import_csv_other_headers()
        'Local variable for the function
        Dim content_to_dt As DataTable
        Dim fix_row_counter As Integer
        Dim i_location As Integer
        Dim y_location As Integer
        Dim column_length As Integer
        Dim dgvCell As DataGridViewCell

        Try
            If txtInputFile.Text = "" Then
                MsgBox("No file was loaded")
                Exit Sub
            End If

            Me.Cursor = Cursors.AppStarting
            'Import data from file to a temporary datatable
            content_to_dt = import_data(txtInputFile.Text, False, txtCBOther.Text, CStr(0))
            column_length = bS.Count

            For fix_row_counter = 0 To content_to_dt.Rows.Count - 1
                bS.AddNew()
            Next

            i_location = 0
            y_location = 0

            'Insert those data into the datagridview
            For i_location = 0 To content_to_dt.Rows.Count - 1
                For y_location = 0 To content_to_dt.Columns.Count - 1
                    dgvCell = dgvInsert.Rows(column_length).Cells(y_location)
                    dgvCell.Value = content_to_dt.Rows(i_location)(y_location)
                Next y_location
                column_length += 1
                y_location = 0
            Next i_location
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            MsgBox("The file cannot be imported" & vbCrLf & _
                      "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Insert data receive from the file to the datagridview
    ''' This function handle csv file and it received filename 
    ''' as parameter, boolean whether the file contents the headers
    ''' as parameter, delimiter and the last parameter is the line
    ''' to start the insert in the datagridview'
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub import_txt_Header_point()
        'Local variable for the function
        Dim content_to_dt As DataTable
        Dim isHeader As Boolean
        Dim column_length As Integer
        Dim fix_row_counter As Integer
        Dim fix_column_counter As Integer
        Dim i As Integer
        Dim dgvCell As DataGridViewCell

        Try
            If txtInputFile.Text = "" Then
                MsgBox("No file was loaded")
                Exit Sub
            End If

            isHeader = False
            Me.Cursor = Cursors.WaitCursor
            'Import data from file to a temporary datatable
            content_to_dt = import_data(txtInputFile.Text, False, ".", CStr(0))

            column_length = bS.Count

            For i = 0 To content_to_dt.Rows.Count - 1
                bS.AddNew()
            Next

            fix_row_counter = 0
            fix_column_counter = 0

            'Insert those data into the datagridview
            For fix_row_counter = 0 To content_to_dt.Rows.Count - 1
                For fix_column_counter = 0 To content_to_dt.Columns.Count - 1
                    dgvCell = dgvInsert.Rows(column_length).Cells(fix_column_counter)
                    dgvCell.Value = content_to_dt.Rows(fix_row_counter)(fix_column_counter)
                Next fix_column_counter
                column_length += 1
                fix_column_counter = 0
            Next fix_row_counter

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            MsgBox("The file cannot be imported" & vbCrLf & _
                      "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Insert data receive from the file to the datagridview
    ''' This function handle csv file and it received filename 
    ''' as parameter, boolean whether the file contents the headers
    ''' as parameter, delimiter and the last parameter is the line
    ''' to start the insert in the datagridview'
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub import_txt_comma_header()
        'Local variable for the function
        Dim content_to_dt As DataTable
        Dim isHeader As Boolean
        Dim column_length As Integer
        Dim fix_row_counter As Integer
        Dim fix_column_counter As Integer
        Dim i As Integer
        Dim dgvCell As DataGridViewCell

        Try
            If txtInputFile.Text = "" Then
                MsgBox("No file was loaded")
                Exit Sub
            End If

            isHeader = False
            Me.Cursor = Cursors.WaitCursor
            'Import data from file to a temporary datatable
            content_to_dt = import_data(txtInputFile.Text, False, ",", CStr(0))

            column_length = bS.Count

            For i = 0 To content_to_dt.Rows.Count - 1
                bS.AddNew()
            Next

            fix_row_counter = 0
            fix_column_counter = 0

            'Insert those data into the datagridview
            For fix_row_counter = 0 To content_to_dt.Rows.Count - 1
                For fix_column_counter = 0 To content_to_dt.Columns.Count - 1
                    dgvCell = dgvInsert.Rows(column_length).Cells(fix_column_counter)
                    dgvCell.Value = content_to_dt.Rows(fix_row_counter)(fix_column_counter)
                Next fix_column_counter
                column_length += 1
                fix_column_counter = 0
            Next fix_row_counter

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            MsgBox("The file cannot be imported" & vbCrLf & _
                      "Cause : " & ex.Message, MsgBoxStyle.Exclamation, "Insert Data Error")
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Insert data receive from the file to the datagridview
    ''' This function handle csv file and it received filename 
    ''' as parameter, boolean whether the file contents the headers
    ''' as parameter, delimiter and the last parameter is the line
    ''' to start the insert in the datagridview'
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub import_txt_space_header()
        'Local variable for the function
        Dim content_to_dt As DataTable
        Dim isHeader As Boolean
        Dim column_length As Integer
        Dim fix_row_counter As Integer
        Dim fix_column_counter As Integer
        Dim i As Integer
        Dim dgvCell As DataGridViewCell

        Try
            If txtInputFile.Text = "" Then
                MsgBox("No file was loaded")
                Exit Sub
            End If

            isHeader = False
            Me.Cursor = Cursors.WaitCursor
            'Import data from file to a temporary datatable
            ' Tab shares this importer with Space, so it splits on the box that is checked.
            content_to_dt = import_data(txtInputFile.Text, False, If(cbDelTab.Checked, vbTab, " "), CStr(0))

            column_length = bS.Count

            For i = 0 To content_to_dt.Rows.Count - 1
                bS.AddNew()
            Next

            fix_row_counter = 0
            fix_column_counter = 0

            'Insert those data into the datagridview
            For fix_row_counter = 0 To content_to_dt.Rows.Count - 1
                For fix_column_counter = 0 To content_to_dt.Columns.Count - 1
                    dgvCell = dgvInsert.Rows(column_length).Cells(fix_column_counter)
                    dgvCell.Value = content_to_dt.Rows(fix_row_counter)(fix_column_counter)
                Next fix_column_counter
                column_length += 1
                fix_column_counter = 0
            Next fix_row_counter
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            MsgBox("The file cannot be imported" & vbCrLf & _
                      "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Insert data receive from the file to the datagridview
    ''' See import_data function for more information
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub import_txt_other_header()
        'Local variable for the function
        Dim content_to_dt As DataTable
        Dim fix_row_counter As Integer
        Dim i_location As Integer
        Dim y_location As Integer
        Dim column_length As Integer
        Dim dgvCell As DataGridViewCell

        Try
            If txtInputFile.Text = "" Then
                MsgBox("No file was loaded")
                Exit Sub
            End If

            Me.Cursor = Cursors.AppStarting
            'Import data from file to a temporary datatable
            content_to_dt = import_data(txtInputFile.Text, False, txtCBOther.Text, CStr(0))

            column_length = bS.Count

            For fix_row_counter = 0 To content_to_dt.Rows.Count - 1
                bS.AddNew()
            Next

            i_location = 0
            y_location = 0

            'Insert those data into the datagridview
            For i_location = 0 To content_to_dt.Rows.Count - 1
                For y_location = 0 To content_to_dt.Columns.Count - 1
                    dgvCell = dgvInsert.Rows(column_length).Cells(y_location)
                    dgvCell.Value = content_to_dt.Rows(i_location)(y_location)
                Next y_location
                column_length += 1
                y_location = 0
            Next i_location
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            MsgBox("The file cannot be imported" & vbCrLf & _
                      "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Read csv file and stock its data inside a datatable
    ''' Logically, in a CSV file the headers are always the first
    ''' row of the file but it can be disable if the user doesn't
    ''' want to add it inside the datagridview so the user have 
    ''' to specify it with a boolean variable.  This function require also 
    ''' the delimiter used in the file and lastly the line to insert data 
    ''' in a datagridview.
    ''' </summary>
    ''' <param name="filename"></param>
    ''' <param name="header"></param>
    ''' <param name="delimiter"></param>
    ''' <param name="rowNumber"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function import_data(ByVal filename As String, _
                         ByVal header As Boolean, _
                         ByVal delimiter As String, _
                         ByVal rowNumber As String) As DataTable
        'Local variable for the function
        Dim tableOfData As New DataTable        'DataTable which contains file content
        Dim tmpReadFile As StreamReader         'StreamReader to read the file
        Dim row As String                       'Variable for a row of data (file is read with stream)
        Dim record() As String                  'Variable for a row of data (row is split)
        Dim hdr As String
        Dim column_location As Integer          'Location of the colum (x)
        Dim drTmp2 As DataRow
        Dim l As String                         'Variable to separate all data in a row
        Dim t As String
        Dim u As String
        Dim splitHeader() As String
        Dim row_cursor As Integer
        Dim cell_cursor As Integer

        ' The whole file is read into memory at once. StreamReader detects a byte-order mark and
        ' otherwise reads UTF-8.
        tmpReadFile = New StreamReader(filename)
        row = tmpReadFile.ReadToEnd()
        tmpReadFile.Close()
        ' Lines end with CR+LF or LF alone. A trailing line break is dropped first, so it adds no
        ' empty row.
        record = row.TrimEnd(ControlChars.Cr, ControlChars.Lf).Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)

        'Count length of the entire file
        If record.Count = -1 Then
            Return Nothing
        End If

        column_location = 0

        ' Split always returns at least one element, so record(0) exists even for an empty file.
        ' The first line alone fixes the column count, e.g. "a,b,c" gives three columns for every
        ' row.
        hdr = CStr(record(0))                           'Determine location of headers
        ' StringSplitOptions.None keeps empty fields and there is no quote handling. "a,,b" gives
        ' three fields with the middle one empty, and a delimiter inside quotes still splits the
        ' field.
        splitHeader = hdr.Split(New String() {delimiter}, StringSplitOptions.None)     'Split headers of the file
        For Each l In splitHeader                       'Browse headers of the file
            If header = True Then                       'Add headers to datatable
                ' With headers the first line supplies the column names, so two equal header texts
                ' make Columns.Add throw.
                tableOfData.Columns.Add(l)
                tableOfData.Columns(column_location).Caption = l
            Else
                ' Without headers the names are zero-based and the captions one-based: three
                ' fields give names Column0 to Column2 with captions Column1 to Column3.
                tableOfData.Columns.Add(String.Format("Column{0}", column_location))
                tableOfData.Columns(column_location).Caption = String.Format("Column{0}", column_location + 1)
            End If
            column_location += 1
        Next l

        If header = True Then
            For row_cursor = 1 To record.Count - 1      ' I begin by the second line because of the headers
                drTmp2 = tableOfData.NewRow()           ' Create a new row in a datatable for each line of the file
                column_location = 0
                For Each t In record(row_cursor).Split(New String() {delimiter}, StringSplitOptions.None)   ' Split each data of the current row in the file
                    ' A line with more fields than the first line throws here once column_location
                    ' passes the last column. A line with fewer fields leaves the remaining
                    ' columns DBNull.
                    drTmp2(column_location) = t         ' Determine location inside of a datable and place data
                    column_location += 1                ' Jump for the next cursor in the datatable
                Next
                tableOfData.Rows.Add(drTmp2)            ' Add the current row to the datatable
            Next
        Else
            For cell_cursor = 0 To record.Count - 1     ' If the file dont have headers we call import_data with header = False so I begin at 0 for the first line
                drTmp2 = tableOfData.NewRow()
                column_location = 0
                For Each u In record(cell_cursor).Split(New String() {delimiter}, StringSplitOptions.None)
                    drTmp2(column_location) = u
                    column_location += 1
                Next
                tableOfData.Rows.Add(drTmp2)
            Next
        End If

        Return tableOfData
    End Function

    Private Sub frmInsertData_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' The help file path is rebuilt on each click from the application's startup folder.
        hp1.HelpNamespace = Application.StartupPath & "\dochelp.chm"
        Help.ShowHelp(Me, hp1.HelpNamespace, HelpNavigator.TopicId, "37")
    End Sub

    Private Sub frmInsertData_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Escape reaches this handler even when a child control has focus because KeyPreview is
        ' set on the form.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmInsertData_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The binding source comes from application settings. Every importer calls bS.AddNew, so
        ' they rely on this handler having run.
        bS = My.Settings.DataSourceBindingSource
        gbDelimiter.Enabled = False 'Disable the delimiter panel
    End Sub

End Class
