' Drives a tabbed wizard that previews a CSV, text or XML file in dgv1Import and then writes it to
' PostgreSQL, either as a new table or appended to an existing base table of the configured
' schema. tcMain pages run 0 (file, delimiter, preview), 1 (new or existing table), 2 (table name
' and key) and 3 (summary in lv1 and Create), and choosing an existing table skips page 2.
' btnCreateTable_Click starts one of four timers, whose Tick handlers advance pbCreateTable one
' unit per tick and run the create and insert steps when the bar reaches fixed values. Every
' database call opens its own connection from the decrypted saved connection string, and the
' non-local cmd, adap and cmdb are reused by the create, insert and drop steps.
Imports Npgsql
Imports Npgsql.NpgsqlConnection
Imports System.Data
Imports System.IO
Imports System.Threading
Imports System.Math
' import_data and setrownumber are frmImportData's Shared members (frmImportData.vb).
Imports NORVEDEX.frmImportData


Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

#Region "Data Imports"

    ''' <summary>
    ''' Loads the chosen file into the preview, splitting fields on the text typed in txtCBOther;
    ''' the steps match import_txt_other_header, including the AppStarting cursor. An empty path
    ''' shows a message and returns before the cursor is touched, and any failure from import_data
    ''' is reported with its message while the cursor is still restored.
    ''' </summary>
    Private Sub import_csv_other_headers()
        Try
            If txtInputFile.Text = "" Then
                MsgBox("No file was loaded")
                Exit Sub
            End If
            Dim header As Boolean = False
            If cbColumnHeader.Checked = True Then
                header = True
            Else
                header = False
            End If
            Me.Cursor = Cursors.AppStarting
            ' Passes the path, the header flag, the delimiter text and nud1's start row, whose
            ' minimum is 1 while cbColumnHeader is checked.
            Dim dt As DataTable = import_data(txtInputFile.Text, header, txtCBOther.Text, System.Convert.ToInt32(nud1.Value.ToString))
            dgv1Import.DataSource = dt
            Dim bs1 As New BindingSource
            bs1.DataSource = dt
            bn1.BindingSource = bs1
            ' Rebinding through bs1, which bn1 also uses, replaces the direct DataTable binding
            ' just above and keeps the navigator's position and the grid's current row in step.
            dgv1Import.DataSource = bs1
            ' setrownumber runs after the final binding, so it works on the rows the user will
            ' see.
            setrownumber(dgv1Import)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox("The file cannot be imported" & vbNewLine & "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Preview loader for the full-stop delimiter: the same steps as the other loaders, with "."
    ''' passed as the separator and the wait cursor shown while import_data runs.
    ''' </summary>
    Private Sub import_txt_Header_point()
        Try
            If txtInputFile.Text = "" Then
                MsgBox("No file was loaded")
                Exit Sub
            End If
            ' header mirrors cbColumnHeader.Checked; import_data receives it together with nud1's
            ' start row.
            Dim header As Boolean = False
            If cbColumnHeader.Checked = True Then
                header = True
            Else
                header = False
            End If
            Me.Cursor = Cursors.WaitCursor
            Dim dt As DataTable = import_data(txtInputFile.Text, header, ".", System.Convert.ToInt32(nud1.Value.ToString))
            dgv1Import.DataSource = dt
            Dim bs1 As New BindingSource
            bs1.DataSource = dt
            bn1.BindingSource = bs1
            dgv1Import.DataSource = bs1
            setrownumber(dgv1Import)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox("The file cannot be imported" & vbNewLine & "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Preview loader for comma-separated files, chosen by btnGeneratePreview_Click when cbDelComma
    ''' is checked.
    ''' </summary>
    Private Sub import_txt_comma_header()
        Try
            If txtInputFile.Text = "" Then
                MsgBox("No file was loaded")
                Exit Sub
            End If

            Dim header As Boolean = False
            If cbColumnHeader.Checked = True Then
                header = True
            Else
                header = False
            End If

            Me.Cursor = Cursors.WaitCursor
            Dim dt As DataTable = import_data(txtInputFile.Text, header, ",", System.Convert.ToInt32(nud1.Value.ToString))
            dgv1Import.DataSource = dt
            Dim bs1 As New BindingSource
            bs1.DataSource = dt
            bn1.BindingSource = bs1
            ' The navigator and the grid share one BindingSource, so paging with bn1 moves the
            ' grid's current row.
            dgv1Import.DataSource = bs1
            setrownumber(dgv1Import)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox("The file cannot be imported" & vbNewLine & "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Preview loader for space-separated files; a single space character is the delimiter handed
    ''' to import_data.
    ''' </summary>
    Private Sub import_txt_space_header()
        Try
            If txtInputFile.Text = "" Then
                MsgBox("No file was loaded")
                Exit Sub
            End If

            Dim header As Boolean = False
            If cbColumnHeader.Checked = True Then
                header = True
            Else
                header = False
            End If

            Me.Cursor = Cursors.WaitCursor
            Dim dt As DataTable = import_data(txtInputFile.Text, header, " ", System.Convert.ToInt32(nud1.Value.ToString))
            dgv1Import.DataSource = dt
            Dim bs1 As New BindingSource
            bs1.DataSource = dt
            bn1.BindingSource = bs1
            dgv1Import.DataSource = bs1
            setrownumber(dgv1Import)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox("The file cannot be imported" & vbNewLine & "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Preview loader for the Other delimiter, taking the separator text from txtCBOther exactly as
    ''' typed.
    ''' </summary>
    Private Sub import_txt_other_header()
        Try
            If txtInputFile.Text = "" Then
                MsgBox("No file was loaded")
                Exit Sub
            End If

            Dim header As Boolean = False
            If cbColumnHeader.Checked = True Then
                header = True
            Else
                header = False
            End If
            Me.Cursor = Cursors.AppStarting
            Dim dt As DataTable = import_data(txtInputFile.Text, header, txtCBOther.Text, System.Convert.ToInt32(nud1.Value.ToString))
            dgv1Import.DataSource = dt
            Dim bs1 As New BindingSource
            bs1.DataSource = dt
            bn1.BindingSource = bs1
            dgv1Import.DataSource = bs1
            setrownumber(dgv1Import)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox("The file cannot be imported" & vbNewLine & "Cause : " & ex.Message)
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Next & Back and Enable or Disable Buttons of Tab 1"
    ''' <summary>
    ''' Returns from the table-choice page to the file page.
    ''' </summary>
    Private Sub btnBack1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack1.Click
        tcMain.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' btnBack is wired here too, so it closes the wizard instead of moving back a page.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click, btnBack.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Fills cboCurrentTables with the base tables (views excluded) of the schema saved in
    ''' NoLogin_Schema each time rb2 becomes checked, so the list reflects tables created by earlier
    ''' imports; unchecking rb2 disables the box and clears its text. The box is enabled even when
    ''' loading fails, showing whatever items it held before.
    ''' </summary>
    Private Sub rb2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb2.CheckedChanged
        If rb2.Checked = True Then
            Try
                Me.Cursor = Cursors.WaitCursor
                Dim sqlb_user As String = Decrypt(My.Settings.Login_Main_Cnn, "wcmx7432")
                Using cnn As New NpgsqlConnection
                    cnn.ConnectionString = sqlb_user
                    Dim sql_command = "SELECT table_name FROM information_schema.tables where table_schema = @schema AND table_type = 'BASE TABLE'"
                    cnn.Open()
                    Dim cmd = New NpgsqlCommand(sql_command, cnn)
                    ' The schema name is bound as a parameter rather than joined into the SQL
                    ' text.
                    cmd.Parameters.AddWithValue("@schema", My.Settings.NoLogin_Schema)
                    Using reader As NpgsqlDataReader = cmd.ExecuteReader
                        ' Old items are cleared only after the query has run, so a failed query
                        ' leaves the previous list in place.
                        Me.cboCurrentTables.Items.Clear()
                        While reader.Read()
                            ' Each item is the raw table_name value; tmr4_Tick later passes it to
                            ' insert_preview through ToString.
                            Me.cboCurrentTables.Items.Add(reader(0))
                        End While
                    End Using
                End Using
                Me.Cursor = Cursors.Default
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBox("The table list cannot be loaded" & vbNewLine & "Cause : " & ex.Message)
            End Try

            cboCurrentTables.Enabled = True
        Else
            cboCurrentTables.Enabled = False
            cboCurrentTables.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Page 1 validation: a preview with columns and rows is required. A new table (rb1) goes on to
    ''' the name and key page, while an existing table (rb2) needs a selection, has its summary
    ''' written to lv1 here and jumps straight to the summary page.
    ''' </summary>
    Private Sub btnNext1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext1.Click
        'Lets check if the import method control load data before continue else show an exception
        If dgv1Import.Columns.Count = 0 Or dgv1Import.Rows.Count = 0 Then
            lblMandatoryValidate.Visible = True
            Exit Sub
        ElseIf rb1.Checked = True Then
            'if the user select to create a new table like it, show the next page
            tcMain.SelectedIndex = 2
            lblMandatoryValidate.Visible = False
        ElseIf rb2.Checked = True Then
            'check if something is selected in the list view
            If cboCurrentTables.SelectedIndex = -1 Then
                lblMandatoryCurrentTables.Visible = True
                Exit Sub
            Else
                'list view implementation--------------'
                lv1.Items.Clear()
                ' Every summary row uses image 0 of imgList, which frmWizard_Load sets as lv1's
                ' small image list; the key row reads NA because appending creates no key.
                Dim lvdb As New ListViewItem("Database", 0)
                Dim user As New ListViewItem("Source format", 0)
                Dim pk As New ListViewItem("Primary Key", 0)
                Dim tname As New ListViewItem("Table name", 0)
                Dim ftname As New ListViewItem("File name", 0)
                lvdb.SubItems.Add(My.Settings.NoLogin_Database)
                user.SubItems.Add(My.Settings.Wizard_Import_Format)
                pk.SubItems.Add("NA")
                tname.SubItems.Add("Append data to " & cboCurrentTables.SelectedItem)
                ftname.SubItems.Add(txtInputFile.Text)
                lv1.Items.AddRange(New ListViewItem() {lvdb, user, pk, tname, ftname})
                'end of implementation-----------------'
                tcMain.SelectedIndex = 3
                lblMandatoryValidate.Visible = False
            End If
        End If
    End Sub
#End Region

#Region "Next & Back and Enable or Disable Buttons of Tab 2"
    ''' <summary>
    ''' Closes the wizard from the name and key page.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel3.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Back from the name and key page goes to the table-choice page.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack3.Click
        tcMain.SelectedIndex = 1
    End Sub
    ''' <summary>
    ''' Requires a table name, then rebuilds the lv1 summary from scratch and moves to page 3, so
    ''' going back and changing options replaces the old summary. The key row describes the choice:
    ''' rbKey2 uses grid column Nud2, counted from 1, rbKey1 a generated key and rbkey3 none.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext3.Click
        'we check if the variable "table name" contains something or not
        If txtTableName.Text = "" Then
            lblMandatoryable.Visible = True
            Exit Sub
        Else
            'we check if the check box is selected, if not we ask the user to check it
            If cbLet.Checked = True Then
                tcMain.SelectedIndex = 3
                lblMandatoryable.Visible = False
                'list view implementation--------------'
                lv1.Items.Clear()
                Dim lvdb As New ListViewItem("Database", 0)
                Dim user As New ListViewItem("Source Format", 0)
                Dim pk As New ListViewItem("Primay Key", 0)
                lvdb.SubItems.Add(My.Settings.NoLogin_Database)
                user.SubItems.Add(My.Settings.Wizard_Import_Format)
                'We check the Key options
                If rbKey2.Checked Then
                    pk.SubItems.Add("Add PK column " & Nud2.Value.ToString)
                ElseIf rbKey1.Checked = True Then
                    pk.SubItems.Add("Add PK programatically")
                ElseIf rbkey3.Checked = True Then
                    pk.SubItems.Add("Do not use PK")
                End If
                'End of the key options------------------------------

                If rb2.Checked = True Then
                    pk.SubItems.Add("Append data to " & cboCurrentTables.SelectedItem)
                End If
                Dim tname As New ListViewItem("Table name", 0)
                Dim ftname As New ListViewItem("File name", 0)
                tname.SubItems.Add(txtTableName.Text)
                ftname.SubItems.Add(txtInputFile.Text)
                lv1.Items.AddRange(New ListViewItem() {lvdb, user, pk, tname, ftname})
                'end of the list view implementation------------------------------
            Else
                lblMandatoryable.Visible = False
                Exit Sub
            End If
        End If

    End Sub
#End Region

#Region "Next & Back and Finish Button of Tab 3"
    ''' <summary>
    ''' Closes the wizard from the summary page.
    ''' </summary>
    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Back returns to the page the summary was reached from: page 2 for a new table, page 1 for an
    ''' existing table, because btnNext1_Click skips page 2 in that case.
    ''' </summary>
    Private Sub btnBack5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack5.Click
        If rb1.Checked = True Then
            tcMain.SelectedIndex = 2
            lblCongratulation.Visible = False
        ElseIf rb2.Checked = True Then
            tcMain.SelectedIndex = 1
            lblCongratulation.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Keeps cbLet checked: unchecking it sets it back, which raises this handler once more with
    ''' Checked True and ends there, so Button6_Click takes its Checked branch.
    ''' </summary>
    Private Sub cbLet_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLet.CheckedChanged
        If cbLet.Checked = False Then
            cbLet.Checked = True
        End If
    End Sub
#End Region

#Region "Create table and import data"
    ''' <summary>
    ''' Checks that a preview exists and, for a new table, that a name is set, then starts the timer
    ''' for the chosen path: tmr1 for a key on grid column Nud2 (rbKey2), tmr2 for a generated id
    ''' key (rbKey1), tmr3 for no key (rbkey3), and tmr4 to append to an existing table. The work
    ''' itself runs in the Tick handlers.
    ''' </summary>
    Private Sub btnCreateTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateTable.Click
        If dgv1Import.Columns.Count = 0 Or dgv1Import.Rows.Count = 0 Then
            MsgBox("No preview data has been imported", MsgBoxStyle.Exclamation, "Data import")
            Exit Sub
        ElseIf txtTableName.Text = "" AndAlso rb1.Checked = True Then
            MsgBox("Please select a table name!", MsgBoxStyle.Exclamation, "Data import")
            Exit Sub
        Else
            lblCongratulation.Visible = False
            'Create the table in the database and import data
            'NO LOGIN CASE---------------------'
            'Intermediate evaluation of the KEy:
            If rb1.Checked = True And rbKey2.Checked = True Then
                tmr1.Start()
            ElseIf (rb1.Checked = True And rbKey1.Checked = True) Then
                tmr2.Start()
            ElseIf (rb1.Checked = True And rbkey3.Checked = True) Then
                tmr3.Start()
            ElseIf rb2.Checked Then
                tmr4.Start()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs at the end of every Tick, after enable_button, so btnBack5 ends disabled and btnNew
    ''' enabled from the first tick on; btnNew_Click reverses both.
    ''' </summary>
    Private Sub finish_import()
        btnNew.Enabled = True
        btnBack5.Enabled = False
    End Sub
    ''' <summary>
    ''' Called at the start of every Tick; the wait cursor is set on both the tp5 page and the form.
    ''' </summary>
    Private Sub suspend_button()
        btnCancel5.Enabled = False
        btnBack5.Enabled = False
        btnCreateTable.Enabled = False
        tp5.Cursor = Cursors.WaitCursor
        Me.Cursor = Cursors.WaitCursor
    End Sub
    ''' <summary>
    ''' Undoes suspend_button; called at the end of every Tick and from the error paths.
    ''' </summary>
    Private Sub enable_button()
        btnCancel5.Enabled = True
        btnBack5.Enabled = True
        btnCreateTable.Enabled = True
        tp5.Cursor = Cursors.Default
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Creates the new table for the tmr1 path. The grid is copied into a DataTable whose columns
    ''' are added by name only, so each is of type String and get_type maps it to varchar(250). The
    ''' statement is built in mtxt1 with one line per column and a primary key on grid column Nud2.
    ''' A failure stops tmr1 and resets the progress display.
    ''' </summary>
    Private Sub create_table_schema()
        Dim dt As New DataSet
        dt.Tables.Add()
        For i As Integer = 0 To dgv1Import.ColumnCount - 1
            dt.Tables(0).Columns.Add(dgv1Import.Columns(i).HeaderText)
        Next

        For i As Integer = 0 To dgv1Import.RowCount - 1
            Dim dr As DataRow = dt.Tables(0).NewRow
            For j As Integer = 0 To dgv1Import.Columns.Count - 1
                dr(j) = dgv1Import.Rows(i).Cells(j).Value
            Next
            dt.Tables(0).Rows.Add(dr)
        Next
        Dim dtData As DataTable = dt.Tables(0)
        Try
            Dim cnnString = Decrypt(My.Settings.Login_Main_Cnn, "wcmx7432")
            Using cnn As New NpgsqlConnection(cnnString)
                cnn.Open()
                ' Example: table Staff, headers Name and Age and Nud2 = 2 give Create table
                ' "staff" ( "name" varchar(250), "age" varchar(250), Primary key ("age")), one
                ' item per line; the comma after the last column is needed because the key clause
                ' follows it.
                mtxt1.Text = "Create table " & quote_table_name(txtTableName.Text) & " (" & vbNewLine
                For Each column As DataColumn In dtData.Columns
                    Me.mtxt1.Text &= quote_identifier(column.ColumnName) & " " & get_type(column.DataType.FullName).ToString & "," & vbNewLine
                Next
                ' Nud2 counts from 1, so its value minus one is the column index;
                ' btnGeneratePreview_Click sets its maximum to the preview's column count.
                mtxt1.Text &= "Primary key (" & quote_identifier(dtData.Columns(CInt(Nud2.Value - 1)).ColumnName) & ")"
                mtxt1.Text &= ")"
                Dim mtxt1newtext As String = mtxt1.Text
                ' Splitting on the first character of Environment.NewLine and rejoining with the
                ' full newline keeps each break a line break; on Windows "a" CR LF "b" becomes "a"
                ' CR LF LF "b", and PostgreSQL reads the extra break as whitespace.
                Dim result() As String = mtxt1newtext.Split(CChar(Environment.NewLine))
                Dim FinalString As String = Join(result, Environment.NewLine)
                cmd = New NpgsqlCommand(FinalString, cnn)
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            ' Stopping tmr1 here means its later Tick cases, including the fill at 260, do not run
            ' for this attempt.
            tmr1.Stop()
            pbCreateTable.Visible = False
            pbCreateTable.Value = 0
            lblPbCreateTable.Visible = False
            pbLoad.Visible = False
            Me.Cursor = Cursors.Default
            enable_button()
            MsgBox("Error creating table, please check this error:" & vbNewLine & ex.Message.ToString, MsgBoxStyle.Critical, "Data import")
        End Try

    End Sub
    ''' <summary>
    ''' Inserts the preview into the table just made by create_table_schema. Every copied row is in
    ''' the Added state, so adap.Update inserts each one through the command NpgsqlCommandBuilder
    ''' derives from the SELECT * on the same table. The connection is not opened here; the data
    ''' adapter opens and closes it itself.
    ''' </summary>
    Private Sub fill_table_schema()
        Try
            Dim dt As New DataSet
            dt.Tables.Add()
            For i As Integer = 0 To dgv1Import.ColumnCount - 1
                dt.Tables(0).Columns.Add(dgv1Import.Columns(i).HeaderText)
            Next
            ' RowCount - 2 stops before the grid's last row; with 4 grid rows, indexes 0 to 2 are
            ' copied.
            For i As Integer = 0 To dgv1Import.RowCount - 2
                Dim dr As DataRow = dt.Tables(0).NewRow
                For j As Integer = 0 To dgv1Import.Columns.Count - 1
                    dr(j) = dgv1Import.Rows(i).Cells(j).Value
                Next
                dt.Tables(0).Rows.Add(dr)
            Next
            Dim dtData As DataTable = dt.Tables(0)
            Dim cnnString = Decrypt(My.Settings.Login_Main_Cnn, "wcmx7432")
            Using cnn As New NpgsqlConnection(cnnString)
                cmd = New NpgsqlCommand("SELECT * FROM " & quote_table_name(txtTableName.Text), cnn)
                adap = New NpgsqlDataAdapter(cmd)
                cmdb = New NpgsqlCommandBuilder(adap)
                adap.InsertCommand = cmdb.GetInsertCommand
                adap.Update(dtData)
            End Using
        Catch ex As Exception
            ' Stops tmr1 and resets the progress display before reporting, so no later Tick case
            ' runs.
            tmr1.Stop()
            pbCreateTable.Visible = False
            pbCreateTable.Value = 0
            lblPbCreateTable.Visible = False
            pbLoad.Visible = False
            Me.Cursor = Cursors.Default
            enable_button()
            MsgBox("Error updating table" & vbNewLine & "Cause: " & ex.Message.ToString, MsgBoxStyle.Critical, "Data import")
            ' Drops the table this run created, so a failed fill leaves no table behind. An error
            ' from the drop is reported and does not leave the Tick handler.
            Try
                Dim cnnString = Decrypt(My.Settings.Login_Main_Cnn, "wcmx7432")
                Using cnn As New NpgsqlConnection(cnnString)
                    cnn.Open()
                    cmd = New NpgsqlCommand("Drop table " & quote_table_name(txtTableName.Text), cnn)
                    cmd.ExecuteNonQuery()
                    MsgBox("All changes were rolled back", MsgBoxStyle.Critical, "Data import")
                End Using
            Catch dropEx As Exception
                MsgBox("The table could not be removed" & vbNewLine & "Cause: " & dropEx.Message.ToString, MsgBoxStyle.Critical, "Data import")
            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Quotes a column or table name for PostgreSQL: the name is lower-cased and embedded double
    ''' quotes are doubled, so My "Col" becomes "my ""col""". Lower-casing makes the quoted name
    ''' match the same name written unquoted, which PostgreSQL folds to lower case.
    ''' </summary>
    Private Function quote_identifier(ByVal name As String) As String
        Return """" & name.ToLowerInvariant().Replace("""", """""") & """"
    End Function

    ''' <summary>
    ''' Quotes each dot-separated part on its own after trimming spaces, so Sales. Orders becomes
    ''' "sales"."orders" and is read as schema and table; a name without a dot becomes a single
    ''' quoted identifier.
    ''' </summary>
    Private Function quote_table_name(ByVal name As String) As String
        Dim parts() As String = name.Split("."c)
        For i As Integer = 0 To parts.Length - 1
            parts(i) = quote_identifier(parts(i).Trim())
        Next
        Return String.Join(".", parts)
    End Function

    ''' <summary>
    ''' Maps a .NET type's full name to the column type text of the CREATE statement; any type not
    ''' listed, such as System.DateTime, falls back to int. create_table_schema passes only String
    ''' columns, so there it always yields varchar(250).
    ''' </summary>
    Private Function get_type(ByVal type As String) As String

        Select Case type
            Case "System.Decimal"
                type = "decimal(2, 18)"
            Case "System.String"
                type = "varchar(250)"
            Case "System.Int32"
                type = "int"
            Case "System.Int16"
                type = "smallint"
            Case "System.Boolean"
                type = "bit"
            Case Else
                type = "int"
        End Select

        Return type

    End Function

    ''' <summary>
    ''' Drives the tmr1 import. Each tick advances pbCreateTable by one and the bar's value selects
    ''' the step: labels at 10, 80 and 140, create_table_schema at 110, fill_table_schema at 260,
    ''' and at 300 the timer stops, the bar resets and lblCongratulation appears. Other values only
    ''' advance the bar, and the half-second Sleep calls block the UI thread during those steps.
    ''' </summary>
    Private Sub tmr1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr1.Tick
        pbCreateTable.Increment(1)
        pbCreateTable.Minimum = 0
        ' With Maximum 300, Increment stops at 300, so the final case is reached exactly.
        pbCreateTable.Maximum = 300
        pbCreateTable.Visible = True
        lblPbCreateTable.Visible = True
        pbLoad.Visible = True
        ' Each tick also ends with enable_button and finish_import, so between ticks the buttons
        ' stay in the state those two leave.
        suspend_button()
        Select Case pbCreateTable.Value
            Case 10
                lblPbCreateTable.Text = "Getting data from preview ... "
                Threading.Thread.Sleep(500)
            Case 60
                lblPbCreateTable.Text = ""
            Case 80
                lblPbCreateTable.Text = "Creating table and columns ... "
                Threading.Thread.Sleep(500)
            Case 110
                create_table_schema()
                lblPbCreateTable.Text = ""
            Case 140
                lblPbCreateTable.Text = "Updating content of table ... "
                Threading.Thread.Sleep(500)
            Case 250
                lblPbCreateTable.Text = ""
            Case 260
                ' Runs only if the create at 110 did not stop tmr1; a failure here drops the new
                ' table inside fill_table_schema.
                fill_table_schema()
                lblPbCreateTable.Text = "Finishing import ... "
                Threading.Thread.Sleep(500)
            Case 300
                ' Value is reset to 0 so the next import starts the bar from the beginning.
                tmr1.Stop()
                pbCreateTable.Visible = False
                pbCreateTable.Value = 0
                lblPbCreateTable.Visible = False
                pbLoad.Visible = False
                lblCongratulation.Visible = True
        End Select
        enable_button()
        finish_import()
    End Sub

    ''' <summary>
    ''' Same steps as tmr1_Tick, but the table is created at 80 and filled at 140. tmr3 (new table
    ''' without a key) runs the same steps: create_table_schema_Timer2 adds the key only for rbKey1.
    ''' </summary>
    Private Sub tmr2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr2.Tick, tmr3.Tick
        pbCreateTable.Increment(1)
        pbCreateTable.Minimum = 0
        pbCreateTable.Maximum = 300
        pbCreateTable.Visible = True
        lblPbCreateTable.Visible = True
        pbLoad.Visible = True
        suspend_button()
        ' The create runs at 80 and the insert at 140; a failure in either calls stop_import,
        ' which stops both tmr2 and tmr3, so the later cases do not run.
        Select Case pbCreateTable.Value
            Case 10
                lblPbCreateTable.Text = "Getting data from preview ... "
                Threading.Thread.Sleep(500)
            Case 60
                lblPbCreateTable.Text = ""
            Case 80
                lblPbCreateTable.Text = "Creating table and columns ... "
                Threading.Thread.Sleep(500)
                create_table_schema_Timer2()
            Case 120
                lblPbCreateTable.Text = ""
            Case 140
                lblPbCreateTable.Text = "Updating content of table ... "
                Threading.Thread.Sleep(500)
                fill_table_schema_Timer2()
            Case 250
                lblPbCreateTable.Text = ""
            Case 260
                lblPbCreateTable.Text = "Finishing import ... "
                Threading.Thread.Sleep(500)
            Case 300
                ' Both timers are stopped because this handler serves both and only one of them
                ' was started.
                tmr2.Stop()
                tmr3.Stop()
                pbCreateTable.Visible = False
                pbCreateTable.Value = 0
                lblPbCreateTable.Visible = False
                pbLoad.Visible = False
                lblCongratulation.Visible = True
        End Select
        enable_button()
        finish_import()
    End Sub
#End Region

#Region "Tab 1: form, source file, delimiter and preview"
    ''' <summary>
    ''' Sets the wizard's starting state: a new table with a generated key, header row on, page 0,
    ''' and lv1 laid out as two detail columns with the shared image list. Setting
    ''' cbColumnHeader.Checked raises cbColumnHeader_CheckedChanged when the value changes, which
    ''' also sets nud1's minimum.
    ''' </summary>
    Private Sub frmWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
        ' The code only ever shows these when needed; mtxt1 holds the CREATE statement.
        For Each c As Control In New Control() {lblMandatoryDelimiter, lblMandatorySourceData, lblMandatoryValidate, lblMandatoryCurrentTables, lblMandatoryable, lblCongratulation, lblPbCreateTable, pbCreateTable, pbLoad, mtxt1}
            c.Visible = False
        Next
        cboCurrentTables.Enabled = False
        txtCBOther.Enabled = False
        btnNew.Enabled = False
        rb1.Checked = True
        cbLet.Checked = True
        rbKey1.Checked = True
        cbColumnHeader.Checked = True
        ' Nud2 is a 1-based column number.
        Nud2.Minimum = 1
        With lv1
            .View = View.Details
            .SmallImageList = imgList
            .Columns.Add("Item", 110)
            .Columns.Add("Value", 200)
        End With
        tcMain.SelectedIndex = 0
    End Sub

    Private Sub frmWizard_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Once started, the import cannot be cancelled.
        If e.KeyCode = Keys.Escape AndAlso Not (tmr1.Enabled Or tmr2.Enabled Or tmr3.Enabled Or tmr4.Enabled) Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Points hp1 at dochelp.chm in the application's startup folder each time and opens it.
    ''' </summary>
    Private Sub frmWizard_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        hp1.HelpNamespace = Application.StartupPath & "\dochelp.chm"
        Help.ShowHelp(Me, hp1.HelpNamespace)
    End Sub

    ' The format buttons only choose the file; Generate Preview reads it.
    Private Sub btnImportFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportCSV.Click, btnImportText.Click, btnXML.Click
        ' The clicked button picks the format: btnXML gives XML, btnImportText TXT and anything
        ' else CSV; the filter then shows only that extension, for example TXT files
        ' (*.txt)|*.txt.
        Dim format As String = If(sender Is btnXML, "XML", If(sender Is btnImportText, "TXT", "CSV"))
        Dim ofd As New OpenFileDialog
        ofd.Filter = format & " files (*." & format.ToLower & ")|*." & format.ToLower
        ofd.RestoreDirectory = True
        If ofd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        txtInputFile.Text = ofd.FileName
        ' The format is saved in settings, where the lv1 summary reads it.
        My.Settings.Wizard_Import_Format = format
        ' Disabling gbDelimiter also marks the file as XML: btnNext_Click then skips the delimiter
        ' check and btnGeneratePreview_Click reads XML.
        gbDelimiter.Enabled = format <> "XML"
        gbStartRow.Enabled = format <> "XML"
        lblMandatorySourceData.Visible = False
        ' A new file invalidates any earlier preview.
        clear_preview()
    End Sub

    ''' <summary>
    ''' Page 0 validation: a file is required, and unless the file is XML a delimiter must be
    ''' chosen, Other counting only with text in txtCBOther.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If txtInputFile.Text = "" Then
            lblMandatorySourceData.Visible = True
            Exit Sub
        End If
        If gbDelimiter.Enabled AndAlso Not (cbDelComma.Checked Or cbDelPoint.Checked Or cbDelTab.Checked Or cbDelSpace.Checked Or (cbDelOther.Checked And txtCBOther.Text <> "")) Then
            lblMandatoryDelimiter.Visible = True
            Exit Sub
        End If
        lblMandatorySourceData.Visible = False
        lblMandatoryDelimiter.Visible = False
        tcMain.SelectedIndex = 1
    End Sub

    ' Exactly one delimiter stays checked.
    Private Sub cbDel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDelComma.CheckedChanged, cbDelPoint.CheckedChanged, cbDelTab.CheckedChanged, cbDelSpace.CheckedChanged, cbDelOther.CheckedChanged
        ' sender is an Object, so Checked is resolved at run time. Unchecking the other boxes
        ' raises this handler again for each with Checked False, which only updates txtCBOther and
        ' clears the preview; unchecking the checked box itself leaves none checked, which
        ' btnNext_Click reports.
        If sender.Checked Then
            For Each cb As CheckBox In New CheckBox() {cbDelComma, cbDelPoint, cbDelTab, cbDelSpace, cbDelOther}
                If cb IsNot sender Then cb.Checked = False
            Next
            lblMandatoryDelimiter.Visible = False
        End If
        txtCBOther.Enabled = cbDelOther.Checked
        clear_preview()
    End Sub

    ' import_data starts reading at line nud1 either way, so with a header the data starts at 1.
    Private Sub cbColumnHeader_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbColumnHeader.CheckedChanged
        ' Example: checking the header sets nud1 to 1 and unchecking it sets 0; clearing the
        ' preview forces a new one with the new settings.
        nud1.Minimum = If(cbColumnHeader.Checked, 1, 0)
        nud1.Value = nud1.Minimum
        clear_preview()
    End Sub

    ''' <summary>
    ''' Unbinding grid and navigator empties the preview, so btnNext1_Click and btnCreateTable_Click
    ''' refuse to continue until Generate Preview runs again.
    ''' </summary>
    Private Sub clear_preview()
        dgv1Import.DataSource = Nothing
        bn1.BindingSource = Nothing
    End Sub

    ''' <summary>
    ''' Builds the preview from the current settings. Comma, full stop, space and Other go to their
    ''' loaders; tab-delimited text is read here through import_data with vbTab, and XML
    ''' (gbDelimiter disabled) is read into a DataSet whose first table is shown. Nud2's range is
    ''' then fitted to the new column count.
    ''' </summary>
    Private Sub btnGeneratePreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneratePreview.Click
        clear_preview()
        If gbDelimiter.Enabled AndAlso Not cbDelTab.Checked Then
            If cbDelComma.Checked Then import_txt_comma_header()
            If cbDelPoint.Checked Then import_txt_Header_point()
            If cbDelSpace.Checked Then import_txt_space_header()
            If cbDelOther.Checked Then import_txt_other_header()
        Else
            ' XML, and Tab, which has no loader of its own above.
            Try
                Dim dt As DataTable
                If gbDelimiter.Enabled Then
                    dt = import_data(txtInputFile.Text, cbColumnHeader.Checked, vbTab, System.Convert.ToInt32(nud1.Value))
                Else
                    Dim ds As New DataSet
                    Dim xmlSettings As New System.Xml.XmlReaderSettings()
                    ' DTDs are ignored and no resolver is set, so reading the file resolves no
                    ' external resources.
                    xmlSettings.DtdProcessing = System.Xml.DtdProcessing.Ignore
                    xmlSettings.XmlResolver = Nothing
                    Using xmlRead As System.Xml.XmlReader = System.Xml.XmlReader.Create(txtInputFile.Text, xmlSettings)
                        ds.ReadXml(xmlRead)
                    End Using
                    ' Only the first table the DataSet inferred from the XML is previewed; a file
                    ' that yields none raises an error, which the Catch reports.
                    dt = ds.Tables(0)
                End If
                Dim bs1 As New BindingSource
                bs1.DataSource = dt
                bn1.BindingSource = bs1
                dgv1Import.DataSource = bs1
                setrownumber(dgv1Import)
            Catch ex As Exception
                MsgBox("The file cannot be imported" & vbNewLine & "Cause : " & ex.Message)
            End Try
        End If
        lblMandatoryValidate.Visible = False
        ' Max keeps the maximum at least 1, matching Nud2's minimum even after a failed preview;
        ' with 5 columns Nud2 runs 1 to 5 and create_table_schema reads index 0 to 4.
        Nud2.Maximum = Max(1, dgv1Import.ColumnCount)
    End Sub

    ''' <summary>
    ''' Resets for another import: file, name, summary and preview are cleared and page 0 shown,
    ''' while delimiter, header and key choices stay as they were.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        txtInputFile.Text = ""
        txtTableName.Text = ""
        lv1.Items.Clear()
        clear_preview()
        lblCongratulation.Visible = False
        btnBack5.Enabled = True
        btnNew.Enabled = False
        tcMain.SelectedIndex = 0
    End Sub
#End Region

#Region "Import without a key column, with a generated key, or into an existing table"
    ' The saved connection is decrypted by the main window's Decrypt (frmSelectionPanel.InitialFill.vb).
    Private Function Decrypt(ByVal EncryptedString As String, ByVal Keys As String) As String
        Return frmSelectionPanel.Decrypt(EncryptedString, Keys)
    End Function

    ' New table for tmr2 and tmr3: the grid's columns, and for rbKey1 first a generated key column "id".
    Private Sub create_table_schema_Timer2()
        Try
            Dim cols As New List(Of String)
            ' Example: table Staff with rbKey1 and headers Name and Age gives Create table "staff"
            ' ("id" bigserial Primary key, "name" varchar(250), "age" varchar(250)); for tmr3 the
            ' id part is left out. A header that is itself id, in any case, repeats the column
            ' name, which PostgreSQL rejects, and the Catch reports it.
            If rbKey1.Checked Then cols.Add(quote_identifier("id") & " bigserial Primary key")
            For Each c As DataGridViewColumn In dgv1Import.Columns
                cols.Add(quote_identifier(c.HeaderText) & " varchar(250)")
            Next
            mtxt1.Text = "Create table " & quote_table_name(txtTableName.Text) & " (" & String.Join(", ", cols) & ")"
            Using cnn As New NpgsqlConnection(Decrypt(My.Settings.Login_Main_Cnn, "wcmx7432"))
                cnn.Open()
                cmd = New NpgsqlCommand(mtxt1.Text, cnn)
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            ' stop_import stops tmr2 and tmr3 here, so the insert step at 140 does not run after a
            ' failed create.
            stop_import()
            MsgBox("Error creating table, please check this error:" & vbNewLine & ex.Message.ToString, MsgBoxStyle.Critical, "Data import")
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the preview into the table just created for tmr2 or tmr3; on failure the import
    ''' stops and the table is dropped.
    ''' </summary>
    Private Sub fill_table_schema_Timer2()
        Try
            insert_preview(txtTableName.Text)
        Catch ex As Exception
            stop_import()
            MsgBox("Error updating table" & vbNewLine & "Cause: " & ex.Message.ToString, MsgBoxStyle.Critical, "Data import")
            ' This run created the table, so dropping it leaves nothing behind.
            Using cnn As New NpgsqlConnection(Decrypt(My.Settings.Login_Main_Cnn, "wcmx7432"))
                cnn.Open()
                cmd = New NpgsqlCommand("Drop table " & quote_table_name(txtTableName.Text), cnn)
                cmd.ExecuteNonQuery()
                MsgBox("All changes were rolled back", MsgBoxStyle.Critical, "Data import")
            End Using
        End Try
    End Sub

    ' Inserts the preview rows (all but the grid's new row) into the grid's columns of table, so a
    ' generated key or any other column of the table is left to its default. The rows take the
    ' table's column types, so text from the file fills typed columns of an existing table.
    Private Sub insert_preview(ByVal table As String)
        Dim cols As New List(Of String)
        For Each c As DataGridViewColumn In dgv1Import.Columns
            cols.Add(quote_identifier(c.HeaderText))
        Next
        Using cnn As New NpgsqlConnection(Decrypt(My.Settings.Login_Main_Cnn, "wcmx7432"))
            ' WHERE false returns no rows, but Fill still gives dtData the selected columns with
            ' the table's types, in grid order, and gives the command builder a single table to
            ' write its INSERT for.
            adap = New NpgsqlDataAdapter("SELECT " & String.Join(", ", cols) & " FROM " & quote_table_name(table) & " WHERE false", cnn)
            cmdb = New NpgsqlCommandBuilder(adap)
            Dim dtData As New DataTable
            adap.Fill(dtData)
            For i As Integer = 0 To dgv1Import.RowCount - 2
                Dim dr As DataRow = dtData.NewRow
                For j As Integer = 0 To cols.Count - 1
                    ' Cells go in by position, so grid column j fills the j-th selected column.
                    ' Example: appending to a table whose age column is integer, a cell "42" is
                    ' stored as 42, while a cell that cannot be converted throws and the caller's
                    ' Catch reports it.
                    dr(j) = dgv1Import.Rows(i).Cells(j).Value
                Next
                dtData.Rows.Add(dr)
            Next
            adap.InsertCommand = cmdb.GetInsertCommand
            ' The adapter opens the connection itself for Fill and Update; every new row is Added,
            ' so Update inserts each one.
            adap.Update(dtData)
        End Using
    End Sub

    ''' <summary>
    ''' Shared error and finish path for tmr2, tmr3 and tmr4: stops all three, hides and resets the
    ''' bar and re-enables the buttons, while the tmr1 path resets itself inside its own methods.
    ''' </summary>
    Private Sub stop_import()
        tmr2.Stop()
        tmr3.Stop()
        tmr4.Stop()
        pbCreateTable.Visible = False
        pbCreateTable.Value = 0
        lblPbCreateTable.Visible = False
        pbLoad.Visible = False
        enable_button()
    End Sub

    ''' <summary>
    ''' Same steps as tmr2_Tick for appending to the table chosen in cboCurrentTables: nothing is
    ''' created, and on failure nothing is dropped.
    ''' </summary>
    Private Sub tmr4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr4.Tick
        pbCreateTable.Increment(1)
        pbCreateTable.Minimum = 0
        pbCreateTable.Maximum = 300
        pbCreateTable.Visible = True
        lblPbCreateTable.Visible = True
        pbLoad.Visible = True
        suspend_button()
        ' Only 10, 140, 260 and 300 act here; the append happens at 140, and a failure there stops
        ' tmr4 through stop_import, so 300 is not reached and no congratulation appears.
        Select Case pbCreateTable.Value
            Case 10
                lblPbCreateTable.Text = "Getting data from preview ... "
                Threading.Thread.Sleep(500)
            Case 140
                lblPbCreateTable.Text = "Updating content of table ... "
                Threading.Thread.Sleep(500)
                Try
                    ' The selected name passes through quote_table_name, so it is lower-cased and
                    ' split at dots before use.
                    insert_preview(cboCurrentTables.SelectedItem.ToString)
                Catch ex As Exception
                    stop_import()
                    MsgBox("Error updating table" & vbNewLine & "Cause: " & ex.Message.ToString, MsgBoxStyle.Critical, "Data import")
                End Try
            Case 260
                lblPbCreateTable.Text = "Finishing import ... "
            Case 300
                ' stop_import also resets the bar, so the next import starts from 0.
                stop_import()
                lblCongratulation.Visible = True
        End Select
        enable_button()
        finish_import()
    End Sub
#End Region

End Class
