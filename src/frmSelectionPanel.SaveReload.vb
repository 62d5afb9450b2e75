' Loads a PostgreSQL table into a rebuilt set of four grid tabs, pastes clipboard text into the
' data grid, writes grid edits back to the database, and handles the web browser tab events.
' two_clicks_Reload drives a load: it offers to save pending edits, recreates the Data, Columns,
' Constraints and Privileges tabs, then fills them from information_schema and from the table
' itself. The three save routines share one pattern: take ds.GetChanges(), build commands with an
' NpgsqlCommandBuilder over a SELECT of the same table, call Update on "CustomTable", then
' AcceptChanges on ds. They depend on the shared fields ds, adap and con, which each loader
' replaces, so Load_data_tab must run last for ds to hold the table data.
Imports Npgsql
Imports System.Threading

Partial Public Class frmSelectionPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the toolbar between browser mode and grid mode by the selected tab's text.
    ''' "Browser" is the text Done gives a tab that hosts a WebBrowser, which is why that tab's
    ''' first control can be cast to read its address. Both branches reset txtSearchWord to a light
    ''' gray italic hint that suits the mode.
    ''' </summary>
    Private Sub tab_selected1(sender As Object, e As EventArgs)
        If tcTables.SelectedTab.Text = "Browser" Then
            btnBack.Visible = True
            btnForward.Visible = True
            btnHome.Visible = True
            btnRefresh.Visible = True
            btnWebWord.Visible = True
            btnStop.Visible = True
            txtSearchWord.ForeColor = Color.LightGray
            txtSearchWord.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Italic)
            txtSearchWord.Text = "Search for web pages"
            txtColRow.Visible = False
            StatusStrip2.Visible = False
            txtCellContent.Text = DirectCast(tcTables.SelectedTab.Controls(0), WebBrowser).Url.ToString
        Else
            btnBack.Visible = False
            btnForward.Visible = False
            btnHome.Visible = False
            btnRefresh.Visible = False
            btnWebWord.Visible = False
            btnStop.Visible = False
            txtCellContent.Text = ""
            txtSearchWord.ForeColor = Color.LightGray
            txtSearchWord.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Italic)
            txtSearchWord.Text = "Search for words"
            txtColRow.Visible = True
            StatusStrip2.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Maximum is set before Value so that a new Value is never above the old Maximum, which would
    ''' throw. CurrentProgress is -1 once the download is complete.
    ''' </summary>
    Private Sub Loading(sender As Object, e As WebBrowserProgressChangedEventArgs)
        ToolStripProgressBar1.Visible = e.CurrentProgress >= 0
        If e.CurrentProgress < 0 Then Exit Sub
        ToolStripProgressBar1.Maximum = CInt(e.MaximumProgress)
        ToolStripProgressBar1.Value = CInt(e.CurrentProgress)
    End Sub

    ''' <summary>
    ''' Runs when a page finishes loading. Naming the parent tab "Browser" is what lets
    ''' tab_selected1 recognise it later. The address box is updated only when that tab is the one
    ''' shown, so a page that finishes in a background tab leaves the box alone.
    ''' </summary>
    Private Sub Done(sender As Object, e As WebBrowserDocumentCompletedEventArgs)
        Dim wbDone As WebBrowser = DirectCast(sender, WebBrowser)
        wbDone.Parent.Text = "Browser"
        If tcTables.SelectedTab Is wbDone.Parent Then
            txtCellContent.Text = wbDone.Url.ToString
        End If
    End Sub

    ' Paste Data into multiple data grid view cells
    Public Sub PasteData()
        ' Writes tab-separated clipboard text into the Data grid, starting at the current cell,
        ' with one line per row and one field per column. Example: the clipboard holds "a<TAB>b",
        ' a newline, then "c<TAB>d", and the current cell is at column 1, row 2 of a 3-row grid.
        ' Only 1 row remains from row 2 down, so one row is added. Then a and b go to columns 1
        ' and 2 of row 2, and c and d go to row 3. Any exception shows one format message and
        ' keeps the cells written so far.
        Try
            ' Trim drops leading and trailing whitespace, including the newline that spreadsheet
            ' copies end with, so no empty last line is produced.
            Dim tbuffer As String = Clipboard.GetText().Trim()
            ' Lines end with CR+LF or LF alone, so no value keeps a CR.
            Dim tlines() As String = tbuffer.Split(New String() {ControlChars.CrLf, ControlChars.Lf}, StringSplitOptions.None)
            Dim rowindex As Integer = DirectCast((tcTabInsideTables.TabPages(0).Controls(0)), DataGridView).CurrentCellAddress.Y
            Dim colindex As Integer = DirectCast((tcTabInsideTables.TabPages(0).Controls(0)), DataGridView).CurrentCellAddress.X ' 1st column selected
            Dim ttlDetails() As String

            ' When the lines outnumber the rows from the current one down, the missing rows are
            ' added through the grid's CurrencyManager, so they go into the bound list itself.
            ' EndCurrentEdit commits each new row before the next AddNew.
            If tlines.Length > (DirectCast((tcTabInsideTables.TabPages(0).Controls(0)), DataGridView).Rows.Count - rowindex) Then
                Dim tgrid As DataGridView = DirectCast((tcTabInsideTables.TabPages(0).Controls(0)), DataGridView)
                Dim tcm As CurrencyManager = DirectCast(tgrid.BindingContext(tgrid.DataSource, tgrid.DataMember), CurrencyManager)
                For ia As Integer = 1 To tlines.Length - (tgrid.Rows.Count - rowindex)
                    tcm.AddNew()
                    tcm.EndCurrentEdit()
                Next
            End If

            For ir As Integer = 0 To tlines.Length - 1
                ' Blank lines are skipped without advancing rowindex, so the next non-empty line
                ' fills the same row.
                If tlines(ir) <> "" Then
                    ttlDetails = tlines(ir).Split(vbTab)
                    Dim tcolindex As Integer = colindex
                    For iC As Integer = 0 To ttlDetails.Length - 1
                        ' If the number of added columns is greater than number of columns in the current datagridview then exit the for 
                        If tcolindex > DirectCast((tcTabInsideTables.TabPages(0).Controls(0)), DataGridView).ColumnCount - 1 Then
                            Exit For
                        End If

                        ' If the target row still lies past the grid's end, the whole paste stops
                        ' here and the remaining lines are dropped.
                        If rowindex > DirectCast((tcTabInsideTables.TabPages(0).Controls(0)), DataGridView).Rows.Count - 1 Then
                            Exit Sub
                        End If

                        With DirectCast((tcTabInsideTables.TabPages(0).Controls(0)), DataGridView).Item(tcolindex, rowindex)
                            ' Only leading whitespace is removed, so trailing spaces in a field
                            ' are kept.
                            .Value = ttlDetails(iC).TrimStart()
                        End With

                        tcolindex += 1
                    Next
                    rowindex += 1
                End If
            Next
        Catch ex As Exception
            MsgBox("The data you pasted is in the wrong format for the cell", MsgBoxStyle.OkOnly, "Copy-paste cell info")
        End Try
    End Sub
    ''' <summary>
    ''' Manual save. With no pending changes it only says so and clears the unsaved marker.
    ''' Otherwise the changed rows are written through commands generated from a SELECT of the
    ''' current schema and table. The catch below treats a "Dynamic SQL generation" error from that
    ''' generation as a table without a primary key.
    ''' </summary>
    Private Sub save_changes_table()
        Dim result As Integer
        Dim changestable As DataSet
        Try
            changestable = ds.GetChanges()
            If changestable Is Nothing Then
                MsgBox("No changes found!", MsgBoxStyle.Exclamation, "Save info")
                btnSave1.BackColor = Color.White
                lblToolTips.Visible = False
                Exit Sub
            Else
                Using cnn As NpgsqlConnection = New NpgsqlConnection(Me.txthidecnn.Text)
                    cmd = New NpgsqlCommand("SELECT * FROM " & Me.txthideSchema.Text & "." & Me.txthidetable.Text, cnn)
                    adap = New NpgsqlDataAdapter(cmd)
                    cmdbl = New NpgsqlCommandBuilder(adap)
                    ' The branches are tested in the order Added, Modified, Deleted, and Update
                    ' runs once, with the command for the first kind present. "CustomTable" is the
                    ' source table name that Load_data_tab filled, and the GetChanges copy keeps
                    ' that name. AcceptChanges on ds marks its rows unchanged, because Update only
                    ' accepts the rows of the copy; without it the same changes would be found
                    ' again on the next save.
                    If changestable.GetChanges(DataRowState.Added) IsNot Nothing Then
                        adap.InsertCommand = cmdbl.GetInsertCommand()
                        result = adap.Update(changestable, "CustomTable")
                        ds.AcceptChanges()
                        changestable.Clear()
                    ElseIf changestable.GetChanges(DataRowState.Modified) IsNot Nothing Then
                        adap.UpdateCommand = cmdbl.GetUpdateCommand()
                        result = adap.Update(changestable, "CustomTable")
                        ds.AcceptChanges()
                        changestable.Clear()
                    ElseIf changestable.GetChanges(DataRowState.Deleted) IsNot Nothing Then
                        adap.DeleteCommand = cmdbl.GetDeleteCommand()
                        result = adap.Update(changestable, "CustomTable")
                        ds.AcceptChanges()
                        changestable.Clear()
                    End If
                End Using
            End If

            ' Clears the unsaved marker, renumbers the rows and reloads the current page. The
            ' timer is stopped and restarted so that the next auto-save comes a full interval
            ' after this save.
            btnSave1.BackColor = Color.White
            lblToolTips.Visible = False
            setrownumber(DirectCast((tcTabInsideTables.TabPages(0).Controls(0)), DataGridView))
            all_handler()
            dataPerPage_Reload()
            Timersave.Enabled = False
            Timersave.Interval = My.Settings.AutoSave_Time
            Timersave.Enabled = My.Settings.AutoSave_Enabled

        Catch ex As Exception
            Dim msg As String = ex.Message
            ' This matches on the exception message text, and the prompt reports the cause as a
            ' missing primary key. Answering Yes opens frmPrimaryKey modally; this save is not
            ' retried.
            If msg.Contains("Dynamic SQL generation") Then
                Dim result1 As DialogResult
                result1 = MessageBox.Show("Changes made cannot be saved" & vbCrLf & "Cause: the table does not have a primary key column." & vbCrLf & "Do you want to add a primary key column to save changes in the future?", "Add a primary key Column", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                If result1 = Windows.Forms.DialogResult.Yes Then
                    Dim myform As New frmPrimaryKey
                    myform.ShowDialog(Me)
                Else
                    Exit Sub
                End If
            Else
                MsgBox("The table name '" & txttableshow.Text & "' could not be updated" & vbCrLf & "Cause : " & ex.Message, MsgBoxStyle.Exclamation, "Save info")
            End If
            Exit Sub
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Called before a reload replaces the grid, and asks whether to save pending changes. If the
    ''' user answers No, or there are no changes, it returns and the reload then discards the
    ''' changes. On failure the exception is rethrown, so two_clicks_Reload stops before rebuilding
    ''' the tabs and shows a second message.
    ''' </summary>
    Private Sub save_changes_table_atLoad()
        Dim result As Integer
        Dim changestable As DataSet
        Try
            ' Mono does not end the row the user is still in as the grid loses the focus, as Windows does.
            bn1.BindingSource?.EndEdit()
            changestable = ds.GetChanges()
            If changestable IsNot Nothing Then
                Dim result1 As DialogResult
                result1 = MessageBox.Show("Changes found in current table. Do you want to save them?", "Changes found", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result1 = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If

            ' Same save pattern as save_changes_table. result stays 0 when no branch matches.
            Using cnn As NpgsqlConnection = New NpgsqlConnection(Me.txthidecnn.Text)
                cmd = New NpgsqlCommand("SELECT * FROM " & Me.txthideSchema.Text & "." & Me.txthidetable.Text, cnn)
                adap = New NpgsqlDataAdapter(cmd)
                cmdbl = New NpgsqlCommandBuilder(adap)
                If changestable.GetChanges(DataRowState.Added) IsNot Nothing Then
                    adap.InsertCommand = cmdbl.GetInsertCommand()
                    result = adap.Update(changestable, "CustomTable")
                    ds.AcceptChanges()
                    changestable.Clear()
                ElseIf changestable.GetChanges(DataRowState.Modified) IsNot Nothing Then
                    adap.UpdateCommand = cmdbl.GetUpdateCommand()
                    result = adap.Update(changestable, "CustomTable")
                    ds.AcceptChanges()
                    changestable.Clear()
                ElseIf changestable.GetChanges(DataRowState.Deleted) IsNot Nothing Then
                    adap.DeleteCommand = cmdbl.GetDeleteCommand()
                    result = adap.Update(changestable, "CustomTable")
                    ds.AcceptChanges()
                    changestable.Clear()
                End If
            End Using

            ' result is the row count returned by the single Update call, so it counts rows of one
            ' change kind.
            MsgBox("Saved records: " & result, MsgBoxStyle.Information, "Save info")

        Catch ex As Exception
            MsgBox("Table could not be updated" & vbCrLf & "Cause : " & ex.Message, MsgBoxStyle.Exclamation, "Save info")
            Throw
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Timer-driven save. It runs without asking, and shows no message when there is nothing to
    ''' save.
    ''' </summary>
    Private Sub autosave_changes_table()
        Dim result As Integer ' Number of records that changed
        Dim changestable As DataSet
        Try
            ' Both EndEdit calls commit the cell and row still being edited, so the change is in
            ' ds before GetChanges looks for it. The null-conditional operators let this run when
            ' the tab control or the binding source is absent.
            TryCast(tcTabInsideTables?.TabPages(0).Controls(0), DataGridView)?.EndEdit()
            bn1.BindingSource?.EndEdit()
            changestable = ds.GetChanges()
            If changestable Is Nothing Then
                btnSave1.BackColor = Color.White
                lblToolTips.Visible = False
                Exit Sub
            Else
                Using cnn As NpgsqlConnection = New NpgsqlConnection(Me.txthidecnn.Text)
                    cmd = New NpgsqlCommand("SELECT * FROM " & Me.txthideSchema.Text & "." & Me.txthidetable.Text, cnn)
                    adap = New NpgsqlDataAdapter(cmd)
                    cmdbl = New NpgsqlCommandBuilder(adap)
                    If changestable.GetChanges(DataRowState.Added) IsNot Nothing Then
                        adap.InsertCommand = cmdbl.GetInsertCommand()
                        result = adap.Update(changestable, "CustomTable")
                        ds.AcceptChanges()
                        changestable.Clear()
                    ElseIf changestable.GetChanges(DataRowState.Modified) IsNot Nothing Then
                        adap.UpdateCommand = cmdbl.GetUpdateCommand()
                        result = adap.Update(changestable, "CustomTable")
                        ds.AcceptChanges()
                        changestable.Clear()
                    ElseIf changestable.GetChanges(DataRowState.Deleted) IsNot Nothing Then
                        adap.DeleteCommand = cmdbl.GetDeleteCommand()
                        result = adap.Update(changestable, "CustomTable")
                        ds.AcceptChanges()
                        changestable.Clear()
                    End If
                End Using
            End If

            btnSave1.BackColor = Color.White
            lblToolTips.Visible = False
            setrownumber(DirectCast((tcTabInsideTables.TabPages(0).Controls(0)), DataGridView))
            all_handler()
            dataPerPage_Reload()
            Timersave.Enabled = False
            Timersave.Interval = My.Settings.AutoSave_Time
            Timersave.Enabled = My.Settings.AutoSave_Enabled

        Catch ex As Exception
            MsgBox("Auto-save could not update table '" & txttableshow.Text & "'" & vbCrLf & "Cause : " & ex.Message, MsgBoxStyle.Exclamation, "Auto-Save info")
            ' Stopping the timer keeps a failing save from repeating on every tick. It starts
            ' again only when a later reload or manual save re-enables it from the settings.
            Timersave.Enabled = False
            Exit Sub
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Fills the Columns grid (tab index 1) with the table's entries from
    ''' INFORMATION_SCHEMA.COLUMNS, matched by table and schema name through parameters. It replaces
    ''' the shared ds and adap, which is why two_clicks_Reload calls Load_data_tab after it. Errors
    ''' are swallowed: the connection is disposed, the tab stays empty and the reload goes on.
    ''' </summary>
    Private Sub Load_Column_tab()
        Try
            con = New NpgsqlConnection(Me.txthidecnn.Text)
            Dim sqlcom = "Select  COLUMN_NAME AS NAME, DATA_TYPE AS DATA_TYPE, COLUMN_DEFAULT AS DEFAULT_VALUE, CHARACTER_MAXIMUM_LENGTH AS MAX_LENGTH, UDT_NAME AS UDT, ORDINAL_POSITION AS POSITION, IS_NULLABLE AS NULLABLE, IS_UPDATABLE AS UPDATABLE from INFORMATION_SCHEMA.COLUMNS  Where TABLE_NAME = @tablename AND TABLE_SCHEMA = @schemaname"
            con.Open()
            ds = New DataSet
            adap = New NpgsqlDataAdapter(sqlcom, con)
            adap.SelectCommand.Parameters.AddWithValue("@tablename", Me.txthidetable.Text)
            adap.SelectCommand.Parameters.AddWithValue("@schemaname", Me.txthideSchema.Text)
            adap.Fill(ds)
            con.Close()
            con.Dispose()
            Dim Columntable As New DataTable("CustomColumn")
            Columntable.Locale = System.Globalization.CultureInfo.InvariantCulture
            Columntable = ds.Tables(0)

            DirectCast((tcTabInsideTables.TabPages(1).Controls(0)), DataGridView).DataSource = Columntable
            setrownumber_ro(DirectCast((tcTabInsideTables.TabPages(1).Controls(0)), DataGridView))
        Catch ex As Exception
            If con IsNot Nothing Then con.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern for the Privileges grid (tab index 3), filled from
    ''' information_schema.role_table_grants; errors likewise leave the tab empty.
    ''' </summary>
    Private Sub load_privileges_tab()
        Try
            con = New NpgsqlConnection(Me.txthidecnn.Text)
            Dim sqlcom = "SELECT GRANTOR AS GRANTOR, GRANTEE AS GRANTEE, TABLE_CATALOG AS DATABASE, TABLE_NAME AS TABLE, PRIVILEGE_TYPE  AS TYPE, IS_GRANTABLE AS GRANTABLE, with_hierarchy as HIERARCHY FROM information_schema.role_table_grants WHERE Table_Name = @tablename AND Table_Schema = @schemaname"
            con.Open()
            ds = New DataSet
            adap = New NpgsqlDataAdapter(sqlcom, con)
            adap.SelectCommand.Parameters.AddWithValue("@tablename", Me.txthidetable.Text)
            adap.SelectCommand.Parameters.AddWithValue("@schemaname", Me.txthideSchema.Text)
            adap.Fill(ds)
            con.Close()
            con.Dispose()
            Dim Privilegestable As New DataTable("CustomPrivileges")
            Privilegestable = ds.Tables(0)
            Privilegestable.Locale = System.Globalization.CultureInfo.InvariantCulture
            DirectCast((tcTabInsideTables.TabPages(3).Controls(0)), DataGridView).DataSource = Privilegestable
            setrownumber_ro(DirectCast((tcTabInsideTables.TabPages(3).Controls(0)), DataGridView))
        Catch ex As Exception
            If con IsNot Nothing Then con.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern for the Constraints grid (tab index 2), filled from
    ''' information_schema.table_constraints.
    ''' </summary>
    Private Sub load_contraints_tab()
        Try
            con = New NpgsqlConnection(Me.txthidecnn.Text)
            Dim sqlcom = "SELECT TABLE_CATALOG AS DATABASE, TABLE_NAME AS TABLE, CONSTRAINT_NAME AS NAME, CONSTRAINT_TYPE AS TYPE, IS_DEFERRABLE AS DEFERRABLE FROM information_schema.table_constraints Where TABLE_NAME = @tablename AND TABLE_SCHEMA = @schemaname"
            con.Open()
            ds = New DataSet
            adap = New NpgsqlDataAdapter(sqlcom, con)
            adap.SelectCommand.Parameters.AddWithValue("@tablename", Me.txthidetable.Text)
            adap.SelectCommand.Parameters.AddWithValue("@schemaname", Me.txthideSchema.Text)
            adap.Fill(ds)
            con.Close()
            con.Dispose()
            Dim Constraintstable As New DataTable("CustomContraints")
            Constraintstable = ds.Tables(0)
            Constraintstable.Locale = System.Globalization.CultureInfo.InvariantCulture
            DirectCast((tcTabInsideTables.TabPages(2).Controls(0)), DataGridView).DataSource = Constraintstable
            setrownumber_ro(DirectCast((tcTabInsideTables.TabPages(2).Controls(0)), DataGridView))
        Catch ex As Exception
            If con IsNot Nothing Then con.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' This method catches no errors of its own, so its errors reach the "Error loading table"
    ''' message in two_clicks_Reload.
    ''' </summary>
    Private Sub Load_data_tab()
        Dim defaultRows As Integer

        ' The connection is opened before the Try, so a failed open propagates without the
        ' Finally. Inside the Try, the Finally disposes the connection on every path.
        con = New NpgsqlConnection(Me.txthidecnn.Text)
        Dim sqlcom = "Select * from " & txthideSchema.Text & "." & txthidetable.Text
        adap = New NpgsqlDataAdapter(sqlcom, con)
        ds = New DataSet
        con.Open()
        Try

            ' The page size comes from the saved setting through the combo box. Text that is not a
            ' number makes Convert.ToInt32 throw, which ends the load.
            cboRowPage.Text = My.Settings.Str_Rows_Show
            defaultRows = Convert.ToInt32(cboRowPage.Text)

            ' Only the first page is fetched: rows 0 to defaultRows - 1 go into a table named
            ' "CustomTable", the name the save routines pass to Update.
            adap.Fill(ds, 0, defaultRows, "CustomTable")
            My.Settings.Save_Ds_Test = ds
            dt = New DataTable
            dt = ds.Tables(0)
            dt.Locale = System.Globalization.CultureInfo.InvariantCulture
            DirectCast((tcTabInsideTables.TabPages(0).Controls(0)), DataGridView).DataSource = dt

            ' The grid is bound through a BindingSource shared with the navigator bn1, which
            ' replaces the direct binding made just above. The save routines' EndEdit and
            ' PasteData's CurrencyManager work through this binding.
            Dim bs As New BindingSource()
            bs.DataSource = dt
            bn1.BindingSource = bs
            DirectCast((tcTabInsideTables.TabPages(0).Controls(0)), DataGridView).DataSource = bs
            filter()
            ' Mono's grid makes no column for array types: bytea columns get their image column here.
            For Each c As DataColumn In dt.Columns
                ' Each image column is inserted at its DataColumn's ordinal so that it sits where
                ' that field falls in the table.
                If c.DataType Is GetType(Byte()) Then DirectCast((tcTabInsideTables.TabPages(0).Controls(0)), DataGridView).Columns.Insert(c.Ordinal, New DataGridViewImageColumn With {.Name = c.ColumnName, .DataPropertyName = c.ColumnName})
            Next

            setrownumber(DirectCast((tcTabInsideTables.TabPages(0).Controls(0)), DataGridView))
            btnSave1.BackColor = Color.White
            Me.lblToolTips.Visible = False
            ' A second, unpaged Fill is used only to count all rows for the label.
            Dim ds1 As New DataSet()
            adap.Fill(ds1)
            con.Close()
            con.Dispose()

            ' Example with a page size of 100: 250 rows give "1-100 of 250 rows fetched", 40 rows
            ' give "1-40 of 40", and an empty table gives "0-0 of 0".
            If ds1.Tables(0).Rows.Count <= defaultRows Then
                lblAllCount.Text = 1 & "-" & ds1.Tables(0).Rows.Count & " of " & ds1.Tables(0).Rows.Count & " rows fetched"
                Nud1.Value = 1
                Nud1.Enabled = True
                If ds1.Tables(0).Rows.Count = 0 Then
                    lblAllCount.Text = ds1.Tables(0).Rows.Count & "-" & ds1.Tables(0).Rows.Count & " of " & ds1.Tables(0).Rows.Count & " rows fetched"
                    Nud1.Value = 1
                End If
            Else
                lblAllCount.Text = 1 & "-" & defaultRows & " of " & ds1.Tables(0).Rows.Count & " rows fetched"
                Nud1.Enabled = True
                Nud1.Maximum = 5000
                Nud1.Value = 1
            End If
            ' The tree's selected node supplies the displayed name. two_clicks_Reload later
            ' overwrites it with txthidetable.
            txttableshow.Text = DirectCast(TCTreev.SelectedTab.Controls(0), TreeView).SelectedNode.Text
            txttableshow.ForeColor = Color.DarkBlue
        Finally
            con.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the table named in txthidetable into the selected outer tab. The order matters:
    ''' pending edits are offered for saving while the old grid and ds still exist, then the inner
    ''' tabs are rebuilt, then the loaders run with Load_data_tab last. Any exception from the
    ''' loaders, or a rethrown failed save, ends up in the catch at the bottom.
    ''' </summary>
    Private Sub two_clicks_Reload()
        Try

            ' Restarting the timer here also re-arms auto-save after a failure has stopped it.
            Timersave.Enabled = False
            Timersave.Interval = My.Settings.AutoSave_Time
            Timersave.Enabled = My.Settings.AutoSave_Enabled

            If tcTables.TabPages.Count > 0 Then
                ' Outer tabs whose text contains "(RO)" are not loaded into.
                If tcTables.SelectedTab.Text.Contains("(RO)") Then
                    MessageBox.Show("The selected tab is listed as read-only. Please choose a different tab.")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If

            Enabled_Buttons_LoadingTable()
            ' An empty txttableshow means no table has been loaded yet, so there is nothing to
            ' save.
            If txttableshow.Text <> "" Then
                save_changes_table_atLoad()
            End If

            ' Old pages are disposed, not just removed, so their grids and bindings are released
            ' before Clear.
            For p As Integer = tcTabInsideTables.TabPages.Count - 1 To 0 Step -1
                tcTabInsideTables.TabPages(p).Dispose()
            Next
            tcTabInsideTables.TabPages.Clear()
            tcTabInsideTables.ImageList = imglist
            ' The pages must keep the order Data, Columns, Constraints, Privileges, because the
            ' loaders, PasteData and the save routines reach each grid as TabPages(n).Controls(0).
            ' The ImageIndex values point into imglist.
            Dim tab1 As TabPage = New TabPage()
            tab1.BackColor = Color.Transparent
            tcTabInsideTables.TabPages.Add(tab1)
            Dim dataG As DataGridView = New DataGridView()
            tab1.Controls.Add(dataG)
            dataG.Dock = DockStyle.Fill
            dataG.BackgroundColor = Color.WhiteSmoke

            tcTabInsideTables.SelectedIndex = 0
            tab1.Text = "Data"
            tcTabInsideTables.TabPages(0).ImageIndex = 12

            Dim tab2 As TabPage = New TabPage()
            tab2.BackColor = Color.Transparent
            tcTabInsideTables.TabPages.Add(tab2)
            Dim dataG1 As DataGridView = New DataGridView()
            tab2.Controls.Add(dataG1)
            dataG1.Dock = DockStyle.Fill
            dataG1.BackgroundColor = Color.WhiteSmoke

            tab2.Text = "Columns"
            tcTabInsideTables.TabPages(1).ImageIndex = 13

            Dim tab3 As TabPage = New TabPage()
            tab3.BackColor = Color.Transparent
            tcTabInsideTables.TabPages.Add(tab3)
            Dim dataG2 As DataGridView = New DataGridView()
            tab3.Controls.Add(dataG2)
            dataG2.Dock = DockStyle.Fill
            dataG2.BackgroundColor = Color.WhiteSmoke

            tab3.Text = "Constraints"
            tcTabInsideTables.TabPages(2).ImageIndex = 7

            Dim tab4 As TabPage = New TabPage()
            tab4.BackColor = Color.Transparent
            tcTabInsideTables.TabPages.Add(tab4)
            Dim dataG3 As DataGridView = New DataGridView()
            tab4.Controls.Add(dataG3)
            dataG3.Dock = DockStyle.Fill
            dataG3.BackgroundColor = Color.WhiteSmoke

            tab4.Text = "Privileges"
            tcTabInsideTables.TabPages(3).ImageIndex = 14

            Dim gette As Integer = tcTables.TabPages.IndexOf(tcTables.SelectedTab) 'Get Index of Selected tab
            tcTables.SelectedIndex = gette
            tcTabInsideTables.Appearance = TabAppearance.FlatButtons

            txtSearchTree.Clear()

            ' Load_data_tab runs last so that the shared ds, adap and dt end up holding the table
            ' data the saves use.
            load_privileges_tab()
            load_contraints_tab()
            Load_Column_tab()
            Load_data_tab()

            Fill_AllCombos()
            all_handler()
            Nud1.Enabled = True
            ' Replaces the node text set by Load_data_tab and marks the name in a different color.
            ' A non-empty value here is what makes the next reload offer to save.
            txttableshow.Text = txthidetable.Text
            txttableshow.ForeColor = Color.Chocolate

            Dim countcol As Integer = 0
            ' Resets the colors and tag of every node under the first child of the tree's root, in
            ' the selected tree tab.
            For Each sn As TreeNode In DirectCast(TCTreev.SelectedTab.Controls(0), TreeView).Nodes(0).Nodes(0).Nodes
                sn.ForeColor = Color.DarkBlue
                sn.BackColor = Color.WhiteSmoke
                sn.Tag = "Select table"
                countcol = countcol + 1
            Next


            ' Checked again before the outer tab is renamed to the table name below.
            If tcTables.TabPages.Count > 0 Then
                If tcTables.SelectedTab.Text.Contains("(RO)") Then
                    MessageBox.Show("The selected tab is listed as read-only. Please choose a different tab.")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If

            tcTables.SelectedTab.Text = txthidetable.Text

            ' The sign-in link text follows whether a user name is shown.
            If lblshowuser.Text = "" Then
                llSignInOut.Text = "Sign in"
            Else
                llSignInOut.Text = "Sign out"
            End If

            ' Resets the column/row indicator to the first cell and collapses the chart panel and
            ' the second panel of the main split.
            txtColRow.Text = "C1R1"
            scMainChart.Panel1Collapsed = True
            scMainTabControl.Panel2Collapsed = True
        Catch ex As Exception
            MsgBox("Error loading table" & vbCrLf & "Cause: " & ex.Message.ToString, MsgBoxStyle.Exclamation, "Load table info")
        Finally
        End Try
    End Sub

End Class
