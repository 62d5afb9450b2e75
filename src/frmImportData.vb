#Region "Imports"
'=============================================================================================================


Imports Npgsql
Imports System.IO
#End Region

''' <summary>
''' Loads a delimited .csv/.txt file or an XML file into a preview grid, then copies that preview
''' into a new PostgreSQL table through Npgsql. The import buttons pick a delimiter from the
''' checkboxes and call a file-specific handler. That handler runs import_data, binds the resulting
''' DataTable to dgv1Import through a BindingSource, and formats the grid with setrownumber. Table
''' creation is driven by TimerPB: btnCreateTable_Click only starts the timer, and the tick handler
''' calls create_table_schema and then fill_table_schema at fixed progress values. Both of those
''' rebuild a DataTable from the grid and connect with the connection string in the hidden
''' txthidecnn box, so load_login_settings must run first.
''' </summary>
Public Class frmImportData
    Private con As NpgsqlConnection
    ''' <summary>
    ''' Set in fill_table_schema together with cmdb, which derives the INSERT statement from the
    ''' adapter's SELECT.
    ''' </summary>
    Private adap As NpgsqlDataAdapter
    Private dset As DataSet
    ''' <summary>
    ''' Reassigned by create_table_schema and fill_table_schema for each statement they run, so it
    ''' holds whichever command ran last.
    ''' </summary>
    Private cmd As NpgsqlCommand
    Private cmdb As NpgsqlCommandBuilder
#Region "Changement de la couleur de process bar "
    ''' <summary>
    ''' Each value is passed unchanged as wParam of the message in ChangeProgBarColor, so the
    ''' numbers must match progress-bar states the control understands.
    ''' </summary>
    Public Enum ProgressBarColor
        Green = 1
        Red = 2
        Yellow = 3
    End Enum
    'Change Progressbar color (Change the State !!!)
    Public Declare Auto Function SendMessage Lib "user32.dll" Alias "SendMessage" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
#End Region

#Region "Load setting"
    '--------------------------------------------------------------------------------------------------------
    'chargement de chaine de connexion
    Private Sub load_login_settings()
        ' Only txthidecnn is read later in this form, as the Npgsql connection string for
        ' creating, filling and dropping the table.
        txthidecnn.Text = My.Settings.Login_Main_Cnn
        txthidedb.Text = My.Settings.NoLogin_Database
        txthidesv.Text = My.Settings.NoLogin_Server
    End Sub
    'changement color prograss bar
    Private Shared Sub ChangeProgBarColor(ByVal ProgressBar_Name As ProgressBar, ByVal ProgressBar_Color As ProgressBarColor)
        ' Sends message &H410 to the bar's window with the enum value as wParam. Reading Handle
        ' creates the control's window if needed, so this works from the Load handler before the
        ' form is shown.
        SendMessage(ProgressBar_Name.Handle, &H410, ProgressBar_Color, 0)
    End Sub
    '--------------------------------------------------------------------------------------------------------
#End Region

    Private Sub Me_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmImportData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.NumericUpDown1.Minimum = 1
        Me.NumericUpDown1.Maximum = 10000
        Me.NumericUpDown1.Value = 1
        Me.NumericUpDown2.Minimum = 1
        Me.NumericUpDown2.Maximum = 100
        Me.NumericUpDown2.Value = 1

        Me.BackColor = My.Settings.Frm_Color
        Me.txthidecnn.Visible = False
        Me.txthidedb.Visible = False
        Me.txthidesv.Visible = False
        ' mtxt1 stays hidden because it is only a scratch buffer for the CREATE TABLE text.
        Me.mtxt1.Visible = False
        Me.txtTableFileName.Visible = False
        Me.pbCreateTable.Visible = False
        Me.pbLoad.Visible = False
        Me.gbTable.Visible = False
        ' Comma is the default delimiter, and header import starts on;
        ' cbHeaderImport_CheckedChanged_1 keeps it on.
        Me.cbDelComma.Checked = True
        Me.cbHeaderImport.Checked = True
        Me.txtCBOther.Enabled = False
        'Chargement de la cahine de connexion
        load_login_settings()
        'Changement de la couleur de process bar (Change the State !!!)
        ChangeProgBarColor(pbCreateTable, ProgressBarColor.Red) 'Change the color of progressbar
    End Sub

#Region "CSV and TXT import"

    Private Sub btnImportCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportCSV.Click
        Try
            ' Hides the table-creation group; each handler shows it again only after a preview
            ' binds successfully.
            Me.gbTable.Visible = False

            'Import .CSV delimiter as (Comma)

            If cbDelComma.Checked = True Then
                ' Checkboxes are tested in a fixed order (comma, point, space, tab, other), and
                ' the first checked one wins. Checking comma clears only point, so a tab box left
                ' checked alongside comma is ignored here.
                import_csv_coma_headers()
                Exit Sub
            End If

            'Import .csv delimiter as (Point .)
            If cbDelPoint.Checked = True Then
                import_csv_point_headers()
                Exit Sub
            End If
            'Import .csv delimiter as (Space)
            If cbDelSpace.Checked = True Then
                import_csv_space_headers()
                Exit Sub
            End If
            'Import .csv delimiter as (Tab)
            If cbDelTab.Checked = True Then
                ' Tab shares the space handler, which itself picks vbTab when cbDelTab is checked.
                import_csv_space_headers()
                Exit Sub
            End If
            'Import .csv delimiter as (Other)
            If cbDelOther.Checked = True Then
                import_csv_other_headers()
                Exit Sub
            End If
            ' Reached only when no delimiter box is checked, e.g. after unchecking comma with
            ' nothing else selected.
            MsgBox("Select at least one delimiter", MsgBoxStyle.Exclamation, "Import info")
            Exit Sub
        Catch ex As Exception
            MsgBox("Import cannot be performed" & (Chr(13) & Chr(10)) & "Cause : " & ex.Message, MsgBoxStyle.Critical, "Import info")
        End Try
    End Sub

    Private Sub btnImportText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportText.Click
        Try
            Me.gbTable.Visible = False
            'Import .txt delimiter as (Comma)
            If cbDelComma.Checked = True Then
                ' Same dispatch as the .csv button, except tab is tested before space; either way
                ' import_txt_space_header resolves the actual character from cbDelTab.
                import_txt_comma_header()
                Exit Sub
            End If

            'Import .txt delimiter as (Point .)
            If cbDelPoint.Checked = True Then
                import_txt_Header_point()
                Exit Sub
            End If
            'Import .txt delimiter as (Tab)
            If cbDelTab.Checked = True Then
                import_txt_space_header()
                Exit Sub
            End If
            'Import .txt delimiter as (Space)
            If cbDelSpace.Checked = True Then
                import_txt_space_header()
                Exit Sub
            End If
            'Import .txt delimiter as (Other)
            If cbDelOther.Checked = True Then
                import_txt_other_header()
                Exit Sub
            End If
            MsgBox("Select at least one delimiter", MsgBoxStyle.Exclamation, "Import info")
            Exit Sub
        Catch ex As Exception
            MsgBox("Import cannot be performed" & (Chr(13) & Chr(10)) & "Cause : " & ex.Message, MsgBoxStyle.Critical, "Import info")
        End Try
    End Sub
#End Region

#Region "Import .Cvs"
    Private Sub import_csv_coma_headers()
        Try
            Dim ofd As New OpenFileDialog

            With ofd
                .FileName = ""
                .Filter = "Comma Separated File (*.csv)|*.csv"
                ' Multiselect allows several files to be picked, but only ofd.FileName, the first
                ' selected file, is imported.
                .Multiselect = True
                .RestoreDirectory = True
            End With

            ' Cancel returns before the cursor changes, leaving the current preview as it was.
            If ofd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

            Me.Cursor = Cursors.AppStarting
            ' Passes header True and NumericUpDown1 as the first data line; the ToString round
            ' trip still yields an Int32 between 1 and 10000.
            Dim data As DataTable = import_data(ofd.FileName, True, ",", Convert.ToInt32(NumericUpDown1.Value.ToString))
            ' The grid is bound to the table first, then rebound through bs so the navigator bn1
            ' and the grid share one current position.
            dgv1Import.DataSource = data

            Dim bs As New BindingSource
            bs.DataSource = data
            bn1.BindingSource = bs
            dgv1Import.DataSource = bs

            ' Here setrownumber runs after the final binding, so the numbers land on the rows
            ' bound through bs.
            setrownumber(Me.dgv1Import)
            txtTableFileName.Text = ofd.FileName
            MsgBox("Data preview has been successfully imported", MsgBoxStyle.Information, "Data import")
            Me.Cursor = Cursors.Default
            Me.gbTable.Visible = True
        Catch ex As Exception
            MsgBox("The file cannot be imported" & (Chr(13) & Chr(10)) & "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
    End Sub
    Private Sub import_csv_point_headers()
        Try
            Dim ofd As New OpenFileDialog
            With ofd
                .FileName = ""
                .Filter = "Comma Separated File (*.csv)|*.csv"
                .Multiselect = True
                .RestoreDirectory = True
            End With

            If ofd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

            Me.Cursor = Cursors.AppStarting
            ' Splitting on "." also cuts decimal numbers such as 3.5 into two fields; a line with
            ' more fields than the header makes import_data throw, and the Catch below reports it.
            Dim data As DataTable = import_data(ofd.FileName, True, ".", Convert.ToInt32(NumericUpDown1.Value.ToString))
            dgv1Import.DataSource = data

            ' Calls setrownumber once per grid row; each call restyles and renumbers the whole
            ' grid, so the result equals one call, and an empty grid gets no formatting.
            For Each dgvr As DataGridViewRow In dgv1Import.Rows
                If dgv1Import.RowCount > 0 Then
                    Call setrownumber(Me.dgv1Import)
                End If
            Next
            Dim bs As New BindingSource
            bs.DataSource = data
            bn1.BindingSource = bs
            dgv1Import.DataSource = bs
            txtTableFileName.Text = ofd.FileName
            MsgBox("Data preview has been successfully imported", MsgBoxStyle.Information, "Data import")
            Me.Cursor = Cursors.Default
            Me.gbTable.Visible = True
        Catch ex As Exception
            MsgBox("The file cannot be imported" & (Chr(13) & Chr(10)) & "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
    End Sub
    Private Sub import_csv_space_headers()
        Try
            Dim ofd As New OpenFileDialog
            With ofd
                .FileName = ""
                .Filter = "Comma Separated File (*.csv)|*.csv"
                .Multiselect = True
                .RestoreDirectory = True
            End With

            If ofd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

            Me.Cursor = Cursors.AppStarting
            ' The same handler serves both the space and tab boxes. vbTab is used when cbDelTab is
            ' checked, otherwise a single space, so two adjacent spaces produce an empty field
            ' between them.
            Dim data As DataTable = import_data(ofd.FileName, True, If(cbDelTab.Checked, vbTab, " "), Convert.ToInt32(NumericUpDown1.Value.ToString))
            dgv1Import.DataSource = data
            For Each dgvr As DataGridViewRow In dgv1Import.Rows
                If dgv1Import.RowCount > 0 Then
                    Call setrownumber(Me.dgv1Import)
                End If
            Next
            Dim bs As New BindingSource
            bs.DataSource = data
            bn1.BindingSource = bs
            dgv1Import.DataSource = bs
            txtTableFileName.Text = ofd.FileName
            MsgBox("Data preview has been successfully imported", MsgBoxStyle.Information, "Data import")
            Me.Cursor = Cursors.Default
            Me.gbTable.Visible = True
        Catch ex As Exception
            MsgBox("The file cannot be imported" & (Chr(13) & Chr(10)) & "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
    End Sub
    Private Sub import_csv_other_headers()
        Try
            Dim ofd As New OpenFileDialog
            With ofd
                .FileName = ""
                .Filter = "Comma Separated File (*.csv)|*.csv"
                .Multiselect = True
                .RestoreDirectory = True
            End With
            If ofd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Me.Cursor = Cursors.AppStarting
            ' txtCBOther.Text is used as the whole separator and may hold several characters; it
            ' is only enabled while cbDelOther is checked.
            Dim data As DataTable = import_data(ofd.FileName, True, txtCBOther.Text, Convert.ToInt32(NumericUpDown1.Value.ToString))
            dgv1Import.DataSource = data
            For Each dgvr As DataGridViewRow In dgv1Import.Rows
                If dgv1Import.RowCount > 0 Then
                    Call setrownumber(Me.dgv1Import)
                End If
            Next
            Dim bs As New BindingSource
            bs.DataSource = data
            bn1.BindingSource = bs
            dgv1Import.DataSource = bs
            txtTableFileName.Text = ofd.FileName
            MsgBox("Data preview has been successfully imported", MsgBoxStyle.Information, "Data import")
            Me.Cursor = Cursors.Default
            Me.gbTable.Visible = True
        Catch ex As Exception
            MsgBox("The file cannot be imported" & (Chr(13) & Chr(10)) & "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
    End Sub

#End Region

#Region "Import .Txt"
    Private Sub import_txt_Header_point()
        Try
            Dim ofd As New OpenFileDialog
            With ofd
                .FileName = ""
                .Filter = "Text files (*.txt)|*.txt"
                .Multiselect = True
                .RestoreDirectory = True
            End With

            If ofd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

            Me.Cursor = Cursors.AppStarting
            ' Same flow as the .csv handlers; only the file filter differs.
            Dim data As DataTable = import_data(ofd.FileName, True, ".", Convert.ToInt32(NumericUpDown1.Value.ToString))

            dgv1Import.DataSource = data
            For Each dgvr As DataGridViewRow In Me.dgv1Import.Rows
                If dgv1Import.RowCount > 0 Then
                    Call setrownumber(Me.dgv1Import)
                End If
            Next

            Dim bs As New BindingSource
            bs.DataSource = data
            bn1.BindingSource = bs
            dgv1Import.DataSource = bs
            txtTableFileName.Text = ofd.FileName
            MsgBox("Data preview has been successfully imported", MsgBoxStyle.Information, "Data import")
            Me.Cursor = Cursors.Default
            Me.gbTable.Visible = True
        Catch ex As Exception
            MsgBox("The file cannot be imported" & (Chr(13) & Chr(10)) & "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
    End Sub
    Private Sub import_txt_comma_header()
        Try
            Dim ofd As New OpenFileDialog
            With ofd
                .FileName = ""
                .Filter = "Text files (*.txt)|*.txt"
                .Multiselect = True
                .RestoreDirectory = True
            End With

            If ofd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

            Me.Cursor = Cursors.AppStarting

            ' Text files use the same import_data parsing as .csv, so the extension does not
            ' change how lines or fields are read.
            Dim data As DataTable = import_data(ofd.FileName, True, ",", Convert.ToInt32(NumericUpDown1.Value.ToString))

            dgv1Import.DataSource = data
            For Each dgvr As DataGridViewRow In Me.dgv1Import.Rows
                If dgv1Import.RowCount > 0 Then
                    Call setrownumber(Me.dgv1Import)
                End If
            Next

            Dim bs As New BindingSource
            bs.DataSource = data
            bn1.BindingSource = bs
            dgv1Import.DataSource = bs
            txtTableFileName.Text = ofd.FileName

            MsgBox("Data preview has been successfully imported", MsgBoxStyle.Information, "Data import")
            Me.Cursor = Cursors.Default
            Me.gbTable.Visible = True
        Catch ex As Exception
            MsgBox("The file cannot be imported" & (Chr(13) & Chr(10)) & "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
    End Sub
    Private Sub import_txt_space_header()
        Try
            Dim ofd As New OpenFileDialog
            With ofd
                .FileName = ""
                .Filter = "Text files (*.txt)|*.txt"
                .Multiselect = True
                .RestoreDirectory = True
            End With

            If ofd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

            Me.Cursor = Cursors.AppStarting
            ' Like import_csv_space_headers, the delimiter is chosen here from cbDelTab rather
            ' than from which button led here.
            Dim data As DataTable = import_data(ofd.FileName, True, If(cbDelTab.Checked, vbTab, " "), Convert.ToInt32(NumericUpDown1.Value.ToString))
            dgv1Import.DataSource = data
            For Each dgvr As DataGridViewRow In Me.dgv1Import.Rows
                If dgv1Import.RowCount > 0 Then
                    Call setrownumber(Me.dgv1Import)
                End If
            Next

            Dim bs As New BindingSource
            bs.DataSource = data
            bn1.BindingSource = bs
            dgv1Import.DataSource = bs
            txtTableFileName.Text = ofd.FileName
            MsgBox("Data preview has been successfully imported", MsgBoxStyle.Information, "Data import")
            Me.Cursor = Cursors.Default
            Me.gbTable.Visible = True
        Catch ex As Exception
            MsgBox("The file cannot be imported" & (Chr(13) & Chr(10)) & "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
    End Sub
    Private Sub import_txt_other_header()
        Try
            Dim ofd As New OpenFileDialog
            With ofd
                .FileName = ""
                .Filter = "Text files (*.txt)|*.txt"
                .Multiselect = True
                .RestoreDirectory = True
            End With

            If ofd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

            Me.Cursor = Cursors.AppStarting
            ' An empty txtCBOther passes an empty separator to String.Split inside import_data.
            Dim data As DataTable = import_data(ofd.FileName, True, txtCBOther.Text, Convert.ToInt32(NumericUpDown1.Value.ToString))
            dgv1Import.DataSource = data
            For Each dgvr As DataGridViewRow In dgv1Import.Rows
                If dgv1Import.RowCount > 0 Then
                    Call setrownumber(Me.dgv1Import)
                End If
            Next

            Dim bs As New BindingSource
            bs.DataSource = data
            bn1.BindingSource = bs
            dgv1Import.DataSource = bs
            txtTableFileName.Text = ofd.FileName
            MsgBox("Data preview has been successfully imported", MsgBoxStyle.Information, "Data import")
            Me.Cursor = Cursors.Default
            Me.gbTable.Visible = True
        Catch ex As Exception
            MsgBox("The file cannot be imported" & (Chr(13) & Chr(10)) & "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
    End Sub
#End Region

#Region "Function of import data "
    Public Shared Function import_data(filename As String, header As Boolean, delimiter As String, firstRow As Integer) As DataTable
        Dim res As DataTable = New DataTable()
        Dim cnt As Integer
        Dim strFullFile As String
        ' StreamReader detects a byte-order mark and otherwise decodes the file as UTF-8.
        Using reader As StreamReader = New StreamReader(filename)
            strFullFile = reader.ReadToEnd()
        End Using
        ' Splits on both CRLF and bare LF, so either line ending works; a lone CR is not treated
        ' as a line break.
        Dim rowsAll() As String = strFullFile.Split(New String() {vbCrLf, vbLf}, System.StringSplitOptions.None)
        If rowsAll.Count = -1 Then
            Return Nothing
        End If
        cnt = 0

        ' Column names come from the first line split on the same delimiter. Columns.Add throws on
        ' a duplicate name, and an empty header field receives an automatic name such as Column1.
        For Each hc As String In rowsAll(0).Split(New String() {delimiter}, System.StringSplitOptions.None)
            If (header) Then
                res.Columns.Add(hc)
                res.Columns(cnt).Caption = hc
            Else
                ' Without a header, names are 0-based and captions 1-based: three fields give
                ' names Column0 to Column2 and captions Column1 to Column3.
                res.Columns.Add(String.Format("Column{0}", cnt))
                res.Columns(cnt).Caption = String.Format("Column{0}", cnt + 1)
            End If

            cnt += 1
        Next

        If (header) Then
            ' The bound skips a trailing empty line. For "a,b\r\n1,2\r\n3,4\r\n", rowsAll is
            ' {"a,b","1,2","3,4",""} with Count 4 and an empty last entry, so with firstRow 1 the
            ' loop runs r from 1 to 2. With firstRow 5 the loop adds no rows.
            For r As Integer = firstRow To rowsAll.Count - If(rowsAll(rowsAll.Count - 1) = "", 2, 1) Step 1
                Dim row As DataRow = res.NewRow()
                cnt = 0
                For Each item As String In rowsAll(r).Split(New String() {delimiter}, System.StringSplitOptions.None)
                    ' A line with fewer fields leaves the remaining columns DBNull. A line with
                    ' more fields than the header fails on row(cnt) and aborts the whole import,
                    ' and a blank middle line becomes a row with one empty string.
                    row(cnt) = item
                    cnt += 1
                Next
                res.Rows.Add(row)
            Next

        Else
            ' Same row loop as the header branch, also starting at firstRow.
            For r2 As Integer = firstRow To rowsAll.Count - If(rowsAll(rowsAll.Count - 1) = "", 2, 1) Step 1
                Dim row2 As DataRow = res.NewRow()
                cnt = 0
                For Each item As String In rowsAll(r2).Split(New String() {delimiter}, System.StringSplitOptions.None)
                    row2(cnt) = item
                    cnt += 1
                Next
                res.Rows.Add(row2)
            Next

        End If

        Return res
    End Function

    ''' <summary>
    ''' Comma and point clear only each other; tab, space and other clear the remaining boxes in
    ''' their own handlers.
    ''' </summary>
    Private Sub cbCommaImport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDelComma.CheckedChanged
        If cbDelComma.Checked = True Then
            cbDelPoint.Checked = False
        End If
    End Sub

    Private Sub cbPointImport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDelPoint.CheckedChanged

        If cbDelPoint.Checked = True Then
            cbDelComma.Checked = False
        End If
    End Sub
#End Region

#Region "Set row number visible"
    ''' <summary>
    ''' Applies fixed header styles plus the user's My.Settings colors and font to the grid, then
    ''' writes each row's number into its row header; every preview load calls it.
    ''' </summary>
    Friend Shared Sub setrownumber(ByVal dgv As DataGridView)
        Dim gridViewCellStyle As DataGridViewCellStyle = New DataGridViewCellStyle()
        gridViewCellStyle.BackColor = Color.Gainsboro
        gridViewCellStyle.Font = New Font("Verdana", 9, FontStyle.Bold)
        With dgv
            .ColumnHeadersDefaultCellStyle = gridViewCellStyle
            ' Sizes columns to the cells currently on screen, so a wider value further down can
            ' still be cut off.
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
            ''''''''''''Define fon, color and font Style'''''''''''''''''''''''''''''''''''

            Dim Valuezoom As Single
            ' Str_Value_Zoom is parsed with the current culture; a non-numeric setting throws
            ' here, and the calling import's Catch reports the file as not imported.
            Valuezoom = Convert.ToSingle(My.Settings.Str_Value_Zoom)
            .DefaultCellStyle.Font = New Font(My.Settings.Font_User, Valuezoom, My.Settings.FontStyle_User)
            .DefaultCellStyle.ForeColor = My.Settings.FontColor_User
            ''''''''''' Define color of row and alternating row'''''''''''''''''''''''''''
            .RowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row
            .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row1
        End With

        For Each dgvr As DataGridViewRow In dgv.Rows

            ' Index + 1 turns the 0-based row index into the shown number, and the tooltip repeats
            ' it.
            dgvr.HeaderCell.Value = (dgvr.Index + 1).ToString
            dgvr.HeaderCell.ToolTipText = (dgvr.Index + 1).ToString
        Next
    End Sub
#End Region

#Region "Import data into table "
    ''' <summary>
    ''' Each tick adds 2, so the value passes every even number and meets each Case exactly once,
    ''' 100 ticks from 0 to 200. create_table_schema runs at 90 and fill_table_schema at 190, so
    ''' creation always precedes filling; a failed creation stops the timer and resets it to 0
    ''' before 190.
    ''' </summary>
    Private Sub TimerPB_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPB.Tick
        Me.Cursor = Cursors.WaitCursor
        pbCreateTable.Increment(2)
        pbCreateTable.UseWaitCursor = True
        ' Minimum and Maximum are set after the first Increment, so that first step is clamped by
        ' the designer's maximum.
        pbCreateTable.Minimum = 0
        pbCreateTable.Maximum = 200
        pbCreateTable.Visible = True
        pbLoad.Visible = True
        lblPbCreateTable.Visible = True
        ' Only the listed values change the label; ticks in between leave the previous text
        ' showing.
        Select Case pbCreateTable.Value
            Case 10
                lblPbCreateTable.Text = "Getting data from preview ... "
            Case 40
                lblPbCreateTable.Text = ""
            Case 60
                lblPbCreateTable.Text = "Creating table and columns ... "
            Case 90
                create_table_schema()
                lblPbCreateTable.Text = ""
            Case 120
                lblPbCreateTable.Text = "Updating content of table ... "
            Case 160
                lblPbCreateTable.Text = ""
            Case 190
                fill_table_schema()
                lblPbCreateTable.Text = "Finishing import ... "
            Case 200
                TimerPB.Stop()
                pbCreateTable.Visible = False
                pbCreateTable.Value = 0
                lblPbCreateTable.Visible = False
                pbLoad.Visible = False

                ' Not reached when fill_table_schema fails, because its Catch stops the timer at
                ' 190.
                MsgBox("Data have been imported to table '" & Me.txtTableName.Text & "'", MsgBoxStyle.Information, "Data import")
        End Select
        Me.Cursor = Cursors.Default
    End Sub
    'Get type of column table in postgresql
    Private Function get_type(type As String) As String
        ' Keys are lower-cased .NET type names passed by create_table_schema, with unknown names
        ' falling back to int. Because that method adds columns without a type, every column
        ' arrives as "string" and becomes varchar(5000).
        Select Case type
            Case "decimal"
                type = "decimal(2, 18)"
            Case "string"
                type = "varchar(5000)"
            Case "int32"
                type = "int"
            Case "int16"
                type = "smallint"
            Case "boolean"
                type = "bit"
            Case Else
                type = "int"
        End Select

        Return type
    End Function

    'Column name as a PostgreSQL identifier, folded to lower case like an unquoted name
    Private Function quote_column_name(name As String) As String
        ' Example: First "Name" becomes "first ""name""" in the SQL text.
        Return """" & name.ToLowerInvariant().Replace("""", """""") & """"
    End Function

    Private Sub btnCreateTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateTable.Click
        ' Either an empty column list or an empty grid stops here before the timer starts.
        If Me.dgv1Import.Columns.Count = 0 Or Me.dgv1Import.Rows.Count = 0 Then
            MsgBox("No preview data has been imported", MsgBoxStyle.Exclamation, "Data import")
            Exit Sub
        End If
        If Me.txtTableName.Text = "" Then
            MsgBox("Please select a table name!", MsgBoxStyle.Exclamation, "Data import")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' The actual work happens in TimerPB_Tick; this handler returns at once with the wait
        ' cursor set.
        Me.TimerPB.Start()
    End Sub

    ''' <summary>
    ''' Copies the grid into a fresh DataTable, builds a CREATE TABLE statement in the hidden mtxt1,
    ''' and executes it on a new connection; on error it stops the timer so filling never starts.
    ''' </summary>
    Private Sub create_table_schema()
        Dim dsrow As DataRow
        Dim data As DataSet = New DataSet()
        data.Tables.Add()
        For j As Integer = 0 To Me.dgv1Import.ColumnCount - 1 Step 1
            ' Each grid header text becomes a DataTable column name, which then becomes a SQL
            ' column name.
            data.Tables(0).Columns.Add(Me.dgv1Import.Columns.Item(j).HeaderText)
        Next

        For z As Integer = 0 To (Me.dgv1Import.RowCount) - 1 Step 1
            dsrow = data.Tables(0).NewRow()
            For j As Integer = 0 To Me.dgv1Import.Columns.Count - 1 Step 1
                dsrow.Item(j) = Me.dgv1Import.Rows(z).Cells(j).Value
            Next
            data.Tables(0).Rows.Add(dsrow)
        Next

        Dim tab As DataTable = data.Tables(0)
        Try
            Using connect As NpgsqlConnection = New NpgsqlConnection(Me.txthidecnn.Text)
                connect.Open()
                ' The table name is inserted as typed, without quoting, so PostgreSQL folds it to
                ' lower case and it must be a valid identifier; fill_table_schema and the drop use
                ' it the same way.
                Me.mtxt1.Text = "Create table " & Me.txtTableName.Text & " (" + Chr(13) & Chr(10)
                For Each column As DataColumn In tab.Columns
                    ' Each column adds a line such as "name" varchar(5000), followed by a comma
                    ' and CRLF.
                    Me.mtxt1.Text = (mtxt1.Text & quote_column_name(column.ColumnName) & " " & Me.get_type(column.DataType.Name.ToLower()).ToString & "," + Chr(13) & Chr(10))
                Next column
                ' NumericUpDown2 is 1-based, so value 1 selects tab.Columns(0); a value above the
                ' column count throws here, and the Catch stops the import.
                Me.mtxt1.Text = (mtxt1.Text & "Primary key (" & quote_column_name(tab.Columns(Convert.ToInt32(NumericUpDown2.Value - 1)).ColumnName) & "),")
                Dim ss = Me.mtxt1.Text
                ' Removes the final comma and closes the parenthesis. With columns id and name and
                ' key 1, the text ends in Primary key ("id"), and Remove cuts from that last
                ' comma, leaving Primary key ("id")).
                Dim postion2 As Integer = ss.LastIndexOf(",")
                Dim postion As Integer = ss.LastIndexOf(")")
                If postion2 = -1 Then
                    If postion = -1 Then
                        Me.mtxt1.Text = (mtxt1.Text & ")")
                    End If
                Else
                    Me.mtxt1.Text = ss.Remove(postion2)
                    Me.mtxt1.Text = (mtxt1.Text & ")")
                End If
                Dim chaine As String = Me.mtxt1.Text
                Dim items() As String = chaine.Split(New Char() {Environment.NewLine})
                Dim ch2 As String = Join(items, Environment.NewLine)

                cmd = New NpgsqlCommand(ch2, connect)
                ' Runs the DDL on the connection opened above; the Using block closes it even when
                ' this throws.
                cmd.ExecuteNonQuery()

            End Using
        Catch ex As Exception
            ' Stopping and resetting the bar here is what keeps TimerPB_Tick from later calling
            ' fill_table_schema for a table that was never created.
            Me.TimerPB.Stop()
            Me.pbCreateTable.Visible = False
            Me.pbCreateTable.Value = 0
            Me.lblPbCreateTable.Visible = False
            Me.pbLoad.Visible = False
            Me.Cursor = Cursors.Default
            MsgBox("Error creating table, please check this error: " & (Chr(13) & Chr(10)) & ex.Message.ToString, MsgBoxStyle.Critical, "Data import")
        End Try

    End Sub

    ''' <summary>
    ''' Copies the grid rows into a new DataTable and lets an NpgsqlDataAdapter insert them into the
    ''' table just created; if that fails, it drops the table again.
    ''' </summary>
    Private Sub fill_table_schema()
        Try

            Dim dsrow As DataRow
            Dim data As DataSet = New DataSet()
            data.Tables.Add()
            For j As Integer = 0 To Me.dgv1Import.ColumnCount - 1 Step 1
                data.Tables(0).Columns.Add(Me.dgv1Import.Columns.Item(j).HeaderText)
            Next

            ' Stops at RowCount - 2, so the grid's final row is not copied, whereas
            ' create_table_schema runs to RowCount - 1.
            For z As Integer = 0 To (Me.dgv1Import.RowCount) - 2 Step 1
                dsrow = data.Tables(0).NewRow()
                For j As Integer = 0 To Me.dgv1Import.Columns.Count - 1 Step 1
                    dsrow.Item(j) = Me.dgv1Import.Rows(z).Cells(j).Value
                Next
                ' Rows.Add leaves each row in the Added state, which is what makes adap.Update
                ' send an INSERT for it.
                data.Tables(0).Rows.Add(dsrow)
            Next

            Dim tab As DataTable = data.Tables(0)

            Using connect As NpgsqlConnection = New NpgsqlConnection(Me.txthidecnn.Text)
                ' The SELECT gives the command builder the table's column list from which it
                ' derives the INSERT; the table name is concatenated unquoted, matching the CREATE
                ' statement.
                Me.cmd = New NpgsqlCommand("SELECT * FROM " + Me.txtTableName.Text, connect)
                Me.adap = New NpgsqlDataAdapter(Me.cmd)
                Me.cmdb = New NpgsqlCommandBuilder(Me.adap)
                Me.adap.InsertCommand = cmdb.GetInsertCommand()
                ' The connection is never opened explicitly; the adapter opens and closes it
                ' itself around Update.
                Me.adap.Update(tab)
            End Using
        Catch ex As Exception
            Me.TimerPB.Stop()
            Me.pbCreateTable.Visible = False
            Me.pbCreateTable.Value = 0
            Me.lblPbCreateTable.Visible = False
            Me.pbLoad.Visible = False
            MsgBox("Error importing table, please check this error: " & (Chr(13) & Chr(10)) & ex.Message.ToString, MsgBoxStyle.Critical, "Data import")
            ' Drops the table created at tick 90 so a failed fill does not leave an empty or
            ' partly filled table. A failure to drop is reported in its own message and does not
            ' escape this method.
            Try
                Using connect As NpgsqlConnection = New NpgsqlConnection(Me.txthidecnn.Text)
                    connect.Open()
                    Me.cmd = New NpgsqlCommand("Drop table " + Me.txtTableName.Text, connect)
                    Me.cmd.ExecuteNonQuery()
                    MsgBox("Dropping created table, rolling back process", MsgBoxStyle.Critical, "Data import")
                End Using
            Catch ex2 As Exception
                MsgBox("The created table could not be dropped: " & (Chr(13) & Chr(10)) & ex2.Message, MsgBoxStyle.Critical, "Data import")
            End Try
            ' The timer stays stopped at 190, so the completion message at 200 never appears.
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Delimiters management"
    ''' <summary>
    ''' Tab, space and other each clear the other four boxes; those unchecks fire the other
    ''' handlers, which act only when checked, except other, which disables txtCBOther.
    ''' </summary>
    Private Sub cbTab_CheckedChanged(sender As Object, e As System.EventArgs) Handles cbDelTab.CheckedChanged
        If cbDelTab.Checked = True Then
            cbDelPoint.Checked = False
            cbDelComma.Checked = False
            cbDelSpace.Checked = False
            cbDelOther.Checked = False
        End If
    End Sub

    Private Sub cbSpace_CheckedChanged(sender As Object, e As System.EventArgs) Handles cbDelSpace.CheckedChanged
        If cbDelSpace.Checked = True Then
            cbDelPoint.Checked = False
            cbDelComma.Checked = False
            cbDelTab.Checked = False
            cbDelOther.Checked = False
        End If
    End Sub

    Private Sub cbOther_CheckedChanged(sender As Object, e As System.EventArgs) Handles cbDelOther.CheckedChanged
        If cbDelOther.Checked = True Then
            txtCBOther.Enabled = True
            cbDelPoint.Checked = False
            cbDelComma.Checked = False
            cbDelSpace.Checked = False
            cbDelTab.Checked = False
        Else
            txtCBOther.Enabled = False
        End If
    End Sub
#End Region

#Region "Header management"
    Private Sub cbHeaderImport_CheckedChanged_1(sender As Object, e As System.EventArgs) Handles cbHeaderImport.CheckedChanged
        ' Re-checks the box whenever it is cleared, so it always shows on, matching the True every
        ' handler passes to import_data.
        If cbHeaderImport.Checked = False Then
            cbHeaderImport.Checked = True
        End If
    End Sub
#End Region

#Region "XML case"
    ''' <summary>
    ''' Loads an XML file into a DataSet whose schema ReadXml infers from the elements, then
    ''' previews its first table. Nested elements can yield several tables, but only Tables(0) is
    ''' shown and later copied.
    ''' </summary>
    Private Sub btnXML_Click(sender As System.Object, e As System.EventArgs) Handles btnXML.Click
        Try
            Me.gbTable.Visible = False

            Dim ofd As New OpenFileDialog
            With ofd
                .FileName = ""
                .Filter = "XML files (*.xml)|*.xml"
                .Multiselect = True
                .RestoreDirectory = True
            End With

            If ofd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

            Me.Cursor = Cursors.AppStarting

            Dim sp As New DataSet()
            Dim xmlSettings As New System.Xml.XmlReaderSettings()
            ' DTDs are ignored and no resolver is set, so reading does not fetch external entities
            ' or resources named in the file.
            xmlSettings.DtdProcessing = System.Xml.DtdProcessing.Ignore
            xmlSettings.XmlResolver = Nothing
            Using xmlRead As System.Xml.XmlReader = System.Xml.XmlReader.Create(ofd.FileName, xmlSettings)
                sp.ReadXml(xmlRead)
            End Using
            ' Tables(0) throws when the XML yields no table, and the Catch below reports it.
            dgv1Import.DataSource = sp.Tables(0)
            Call setrownumber(Me.dgv1Import)


            Dim bs As New BindingSource
            bs.DataSource = sp.Tables(0)
            bn1.BindingSource = bs
            dgv1Import.DataSource = bs
            txtTableFileName.Text = ofd.FileName
            MsgBox("Data preview has been successfully loaded", MsgBoxStyle.Information, "Data import")
            Me.Cursor = Cursors.Default
            Me.gbTable.Visible = True
            ' Unlike the delimited imports, this also makes btnCreateTable visible.
            Me.btnCreateTable.Visible = True
        Catch ex As Exception
            MsgBox("The file cannot be imported" & (Chr(13) & Chr(10)) & "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

    End Sub
#End Region


End Class
