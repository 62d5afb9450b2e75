' Sets up the main selection window on load and keeps its controls in step with the stored
' settings and the current database connection. The load decrypts the saved connection and reads
' the schema and database name into hidden text boxes, which the other methods read as shared
' form-wide state. When no connection is stored, it shows the login dialog modally first and reads
' the settings again before opening the first view and starting the timers. tree_functions and
' tree_views query information_schema and rebuild one tab's tree as database, schema, a category
' with its count, then the names. The key handler maps shortcuts to grid editing, zoom, dialogs
' and tools, while the key-preview and command-key overrides change how keys reach the data grid
' and its editor.
Imports System.Net.NetworkInformation
Imports Npgsql

Partial Public Class frmSelectionPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the tree on the fourth tab of TCTreev with the functions of the schema in
    ''' txthideSchema. For a schema "public" holding 3 functions, the levels are the database name,
    ''' "public", "[Functions] (3)", then the 3 names. Any failure is swallowed after con is
    ''' disposed, so the tree can be left cleared or only partly built.
    ''' </summary>
    Private Sub tree_functions()
        Try
            ' The tab's first control must be a TreeView; another control, or fewer than four
            ' tabs, throws and lands in the Catch.
            Dim treeview1 As TreeView = CType(TCTreev.TabPages(3).Controls(0), TreeView)
            treeview1.ImageList = imglist
            treeview1.ImageIndex = 17
            treeview1.SelectedImageIndex = 16
            ' con and adap are form-level fields, so this replaces whatever connection and adapter
            ' they held before.
            con = New NpgsqlConnection(txthidecnn.Text)
            Dim mySchema As String = txthideSchema.Text.Replace(" ", "_")
            ' The schema is passed as a parameter, and the routine-type filter keeps procedures
            ' out; without ORDER BY, the names come back in no set order.
            Dim sql3 As String = "SELECT routine_name FROM information_schema.ROUTINES" & " " & "Where routine_schema = @schema" & " " & "AND ROUTINE_TYPE = 'FUNCTION'"
            con.Open()
            Dim cmd3 As New NpgsqlCommand(sql3, con)
            cmd3.Parameters.AddWithValue("@schema", txthideSchema.Text)
            Dim drd3 As NpgsqlDataReader = cmd3.ExecuteReader
            ' The tree is cleared only after the connection has opened and the query has run, so a
            ' failed open leaves the previous tree in place.
            treeview1.Nodes.Clear()

            Dim root2 As New TreeNode(txthidedb.Text)
            root2.ImageIndex = 5
            root2.SelectedImageIndex = 5
            treeview1.Nodes.Add(root2)

            'TREEVIEW NEW STRUCTURE
            Dim cnnCount As New NpgsqlConnection(txthidecnn.Text)
            ' The count runs on its own connection because con still has drd3 open, and Npgsql
            ' runs one command per connection at a time. Fill opens cnnCount itself and closes it
            ' again.
            Dim sqlc As String = "Select count(*) FROM information_schema.ROUTINES " & " " & "Where routine_schema = @schema" & " " & "AND ROUTINE_TYPE = 'FUNCTION'"
            adap = New NpgsqlDataAdapter(sqlc, cnnCount)
            adap.SelectCommand.Parameters.AddWithValue("@schema", txthideSchema.Text)
            Dim dsc As New DataSet
            Call adap.Fill(dsc)
            Dim NewcNode As New TreeNode(txthideSchema.Text)
            NewcNode.ImageIndex = 10
            NewcNode.SelectedImageIndex = 10
            treeview1.Nodes(0).Nodes.Add(NewcNode)

            ' count(*) always returns one row with one column, so Rows(0)(0) exists even for an
            ' empty schema, which gives "[Functions] (0)".
            Dim NewchNode As New TreeNode("[Functions]" & " (" & Convert.ToString(dsc.Tables(0).Rows(0)(0)) & ")")
            NewchNode.ImageIndex = 15
            NewchNode.SelectedImageIndex = 15
            treeview1.Nodes(0).Nodes(0).Nodes.Add(NewchNode)
            While drd3.Read() = True

                ' Every name is added with the same key "Tables" and the name as its text, so a
                ' lookup by that key finds only the first sibling.
                treeview1.Nodes(0).Nodes(0).Nodes(0).Nodes.Add("Tables", drd3(0))
            End While
            ' Closing con also ends the reader that is still open on it.
            con.Close()
            con.Dispose()

            ' Nodes(0).Nodes(0) is the schema node; expanding it shows the category line while the
            ' names below stay folded.
            treeview1.Nodes(0).Nodes(0).ForeColor = Color.DarkBlue
            treeview1.Nodes(0).Nodes(0).Expand()

            Dim a1 As Int32 = 0
            ' This walks the schema node's children, which is the single category node, so the
            ' colour and tooltip land on it and not on the names one level down.
            For Each d As TreeNode In treeview1.Nodes(0).Nodes(0).Nodes
                d.ForeColor = Color.Sienna
                d.ToolTipText = "Click twice to load selected table"
                a1 = a1 + 1
            Next

            treeview1.BackColor = Color.White
            treeview1 = Nothing
        Catch ex As Exception
            If con IsNot Nothing Then con.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Same build as tree_functions, but for views on the third tab, with the category "[Views]
    ''' (n)", icon 9 and the key "Views"; a failure is likewise swallowed after disposing con.
    ''' </summary>
    Private Sub tree_views()
        Try
            Dim treeview1 As TreeView = CType(TCTreev.TabPages(2).Controls(0), TreeView)
            treeview1.ImageList = imglist
            treeview1.ImageIndex = 17
            treeview1.SelectedImageIndex = 16
            con = New NpgsqlConnection(txthidecnn.Text)
            ' The table type 'VIEW' keeps base tables out, and the count query uses the same
            ' filter, so the number in the label matches the children added.
            Dim sql3 As String = " Select table_name from information_schema.tables Where table_schema = @schema" & " " & "AND table_type = 'VIEW'"
            con.Open()
            Dim cmd3 As New NpgsqlCommand(sql3, con)
            cmd3.Parameters.AddWithValue("@schema", txthideSchema.Text)
            Dim drd3 As NpgsqlDataReader = cmd3.ExecuteReader
            treeview1.Nodes.Clear()

            Dim root2 As New TreeNode(txthidedb.Text)
            root2.ImageIndex = 5
            root2.SelectedImageIndex = 5
            treeview1.Nodes.Add(root2)

            'TREEVIEW NEW STRUCTURE
            Dim cnnCount As New NpgsqlConnection(txthidecnn.Text)
            Dim sqlc As String = "Select count(*) from information_schema.tables Where table_schema = @schema" & " " & "AND table_type = 'VIEW'"
            adap = New NpgsqlDataAdapter(sqlc, cnnCount)
            adap.SelectCommand.Parameters.AddWithValue("@schema", txthideSchema.Text)
            Dim dsc As New DataSet
            Call adap.Fill(dsc)
            Dim NewcNode As New TreeNode(txthideSchema.Text)
            NewcNode.ImageIndex = 10
            NewcNode.SelectedImageIndex = 10
            treeview1.Nodes(0).Nodes.Add(NewcNode)

            Dim NewchNode As New TreeNode("[Views]" & " (" & Convert.ToString(dsc.Tables(0).Rows(0)(0)) & ")")
            NewchNode.ImageIndex = 9
            NewchNode.SelectedImageIndex = 9
            treeview1.Nodes(0).Nodes(0).Nodes.Add(NewchNode)
            While drd3.Read() = True

                treeview1.Nodes(0).Nodes(0).Nodes(0).Nodes.Add("Views", drd3(0))
            End While
            con.Close()
            con.Dispose()

            treeview1.Nodes(0).Nodes(0).ForeColor = Color.DarkBlue
            treeview1.Nodes(0).Nodes(0).Expand()

            Dim a1 As Int32 = 0
            For Each d As TreeNode In treeview1.Nodes(0).Nodes(0).Nodes
                d.ForeColor = Color.Sienna
                d.ToolTipText = "Click twice to load selected table"
                a1 = a1 + 1
            Next

            treeview1.BackColor = Color.White
            treeview1 = Nothing
        Catch ex As Exception
            If con IsNot Nothing Then con.Dispose()
        End Try
    End Sub
    'Customize Databases,Schemas and columns 
    Private Sub cbo_DrawItem(sender As Object, e As DrawItemEventArgs) Handles cboSelectdb.DrawItem
        ' Index is -1 when there is no item to draw, for example when the list is empty, and
        ' nothing is painted then.
        If e.Index <> -1 Then
            ' State is a flag set, so the Selected bit is tested by masking; an item that is both
            ' selected and focused still counts as selected.
            If ((e.State And DrawItemState.Selected) = DrawItemState.Selected) Then
                e.Graphics.FillRectangle(Brushes.WhiteSmoke, e.Bounds)
            Else
                e.Graphics.FillRectangle(Brushes.White, e.Bounds)
            End If

            ' Image 6 of imglist is drawn at the item's left edge, and the text starts 20 pixels
            ' further in to clear it.
            e.Graphics.DrawImage(imglist.Images(6), e.Bounds.Left, e.Bounds.Top)
            Dim [text] As String = CType(sender, ComboBox).Items(e.Index).ToString()
            ' A new font is made for each item and disposed right after drawing, so repeated
            ' repaints do not pile up GDI handles.
            Dim newFont As New Font("Arial", 8, FontStyle.Regular)
            e.Graphics.DrawString([text], newFont, Brushes.Black, e.Bounds.X + 20, e.Bounds.Top)
            newFont.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Ticks the menu item for each toolbar button that is visible. It only ever sets Checked to
    ''' True, so a hidden button leaves its item as it was. It reads the visibility applied from
    ''' My.Settings earlier in the load, so it must run after that.
    ''' </summary>
    Private Sub checked_on_off()
        'Next Usage of save menu button to user
        If SaveToolStripButton.Visible = True Then
            SaveTableToolStripMenuItem.Checked = True
        End If

        'Next Usage of new task menu button to user
        If NewToolStripButton.Visible = True Then
            NewTaskToolStripMenuItem.Checked = True
        End If

        'Next Usage of open menu button to user
        If OpenToolStripButton.Visible = True Then
            OpenSavedQueryToolStripMenuItem.Checked = True
        End If

        'Next Usage of update menu button to user
        If btnUpdatemenu.Visible = True Then
            CheckForUpdatesToolStripMenuItem.Checked = True
        End If
    End Sub
    'Load Login sql connection string
    Private Sub load_login_settings()
        ' The stored main connection string is kept encrypted; Decrypt gives the plain string that
        ' tree_functions and tree_views open with.
        Dim LoadText As String = Decrypt(My.Settings.Login_Main_Cnn, "wcmx7432")
        txthidecnn.Text = LoadText
        ' The table, schema, server and database names are stored unencrypted and copied as they
        ' are.
        txthidetable.Text = My.Settings.Login_Table_Cnn
        txthideSchema.Text = My.Settings.NoLogin_Schema
        txthidesv.Text = My.Settings.NoLogin_Server
        txthidedb.Text = My.Settings.NoLogin_Database
    End Sub

    ''' <summary>
    ''' Turns the table tools off as one set. Enabled_Buttons_LoadingTable switches the same
    ''' controls back on, so a control added to one list needs adding to the other.
    ''' </summary>
    Private Sub Disabled_Buttons_LoadingTable()
        ExcelFormatToolStripMenuItem1.Enabled = False
        SaveCurrentTableToolStripMenuItem.Enabled = False
        ToolStripMenuItem4.Enabled = False
        btnTableOfChanges.Enabled = False
        cboRowPage.Enabled = False
        btnSave1.Enabled = False
        tsddbDiscard.Enabled = False
        btnReload.Enabled = False
        RemoveRowsToolStripMenuItem.Enabled = False
        AddRowToolStripMenuItem.Enabled = False
        ToolStripMenuItem3.Enabled = False
        RemoveAllSelectedRowsToolStripMenuItem.Enabled = False
        btnFormatNull.Enabled = False
        btnOpenChart.Enabled = False
        btnOpenAdSearch.Enabled = False
        btnShowColumn.Enabled = False
        btnNewTable.Enabled = False
        btnDeleteTable.Enabled = False
        btnUpdateTable.Enabled = False
        btnExportExcel.Enabled = False
        btnImportCSV.Enabled = False
        btnChartData.Enabled = False
        btnFilter.Enabled = False
        btnFindReplace.Enabled = False
        tsVertical.Enabled = False
        btnRowInWindow.Enabled = False
        btnFloatingTable.Enabled = False
        btnFilterMain.Enabled = False
        btnShowColumn.Enabled = False
        pnlCalculation.Enabled = False
        pnlDuplicates.Enabled = False
        pnlColumnSort.Enabled = False
        btnCustomSearch.Enabled = False
        SaveToolStripButton.Enabled = False
        OpenToolStripButton.Enabled = False
        txtCellContent.Enabled = False
        ' The autosave timer is stopped, so nothing saves while the tools are off.
        Timersave.Enabled = False
        cmsDataCell.Enabled = False
        cmsColumnHeader.Enabled = False
        cmsTabTables.Enabled = False
        btnRowVisible.Enabled = False
        btnColHeaderVisible.Enabled = False
        btnAutoSizeColumns.Enabled = False
        btnFormatNull.Enabled = False
        bn1.Enabled = False
        btnNameColumn.Enabled = False
        btnNumericColumn.Enabled = False
        Nud1.Enabled = False
        AdvancedToolStripMenuItem1.Enabled = False
        AdvancedToolStripMenuItem.Enabled = False
        btnBackup.Enabled = False
        btnTopDuplicate.Enabled = False
        btnCalculation.Enabled = False
        btnOpenTSQL.Enabled = False
    End Sub

    Private Sub Enabled_Buttons_LoadingTable()

        ExcelFormatToolStripMenuItem1.Enabled = True
        SaveCurrentTableToolStripMenuItem.Enabled = True
        ToolStripMenuItem4.Enabled = True
        btnTableOfChanges.Enabled = True
        cboRowPage.Enabled = True
        btnSave1.Enabled = True
        tsddbDiscard.Enabled = True
        btnReload.Enabled = True
        RemoveRowsToolStripMenuItem.Enabled = True
        AddRowToolStripMenuItem.Enabled = True
        ToolStripMenuItem3.Enabled = True
        RemoveAllSelectedRowsToolStripMenuItem.Enabled = True
        btnFormatNull.Enabled = True
        btnOpenChart.Enabled = True
        btnOpenAdSearch.Enabled = True
        btnShowColumn.Enabled = True
        btnNewTable.Enabled = True
        btnDeleteTable.Enabled = True
        btnUpdateTable.Enabled = True
        btnExportExcel.Enabled = True
        btnImportCSV.Enabled = True
        btnChartData.Enabled = True
        btnFilter.Enabled = True
        btnFindReplace.Enabled = True
        tsVertical.Enabled = True
        btnRowInWindow.Enabled = True
        btnFloatingTable.Enabled = True
        btnFilterMain.Enabled = True
        btnShowColumn.Enabled = True
        pnlCalculation.Enabled = True
        pnlDuplicates.Enabled = True
        pnlColumnSort.Enabled = True
        btnCustomSearch.Enabled = True
        SaveToolStripButton.Enabled = True
        OpenToolStripButton.Enabled = True
        txtCellContent.Enabled = True
        ' Stopping the timer, setting the new interval and turning it on again from the setting
        ' restarts its count from zero; when autosave is off in the settings, it stays stopped.
        Timersave.Enabled = False
        Timersave.Interval = My.Settings.AutoSave_Time
        Timersave.Enabled = My.Settings.AutoSave_Enabled
        cmsDataCell.Enabled = True
        cmsColumnHeader.Enabled = True
        cmsTabTables.Enabled = True
        btnRowVisible.Enabled = True
        btnColHeaderVisible.Enabled = True
        btnAutoSizeColumns.Enabled = True
        btnFormatNull.Enabled = True
        bn1.Enabled = True
        btnNameColumn.Enabled = True
        btnNumericColumn.Enabled = True
        Nud1.Enabled = True
        AdvancedToolStripMenuItem1.Enabled = True
        AdvancedToolStripMenuItem.Enabled = True
        btnBackup.Enabled = True
        btnTopDuplicate.Enabled = True
        btnCalculation.Enabled = True
        btnOpenTSQL.Enabled = True
    End Sub

    'Form Loading
    Private Sub frmSelectionPanel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblNewFeatures.Text = "# New View for searches." & vbNewLine & "# New Menu to other tabs." & vbNewLine & "# New Insert data form." & vbNewLine & "# New Menu for user sessions." & vbNewLine & "# New Encrypted Connection." & vbNewLine & "# Improve Overview of changes." & vbNewLine & "# Improve Show Image."
        btnReconnection.Visible = False
        btnReconnection.BackColor = My.Settings.Frm_Color
        scWelcomeBottom.Panel2Collapsed = True
        lblToolTips.Visible = False

        'Help Document
        hp1.HelpNamespace = System.Windows.Forms.Application.StartupPath & "\dochelp.chm"
        hp1.SetHelpNavigator(Me, HelpNavigator.TableOfContents)
        nti1.Visible = False


        Nud1.Enabled = False
        lblAllcount2.Visible = False
        btnShowMenu.Visible = False

        pbSaving.Visible = False
        lblSumAvg.Visible = False

        ' Index 0 needs at least one network interface; the physical address of that first
        ' interface is kept in PeriodPc as text.
        Dim nics() As NetworkInterface = NetworkInterface.GetAllNetworkInterfaces()
        PeriodPc = nics(0).GetPhysicalAddress().ToString()

        'Show tooltip of each button
        tooltips()

        ' With nothing stored, txthidecnn stays empty, and the check further down then shows the
        ' login dialog.
        If My.Settings.Login_Main_Cnn <> "" Then
            'Load NoLogIn Connection string
            load_login_settings()
        End If

        Me.BackColor = My.Settings.Frm_Color
        pnlCount.BackColor = My.Settings.Frm_Color_Panel
        pnlPaging.BackColor = My.Settings.Frm_Color_Panel1
        ToolStrip1.BackColor = My.Settings.Frm_Strip_Color
        bn1.BackColor = My.Settings.Frm_Navigator_Color
        pnlAreaInput.BackColor = My.Settings.Color_PanelMain
        pnlSearchTree.BackColor = My.Settings.Color_PanelTree

        btnUpdatemenu.Visible = My.Settings.Check_Updates_Visible
        NewToolStripButton.Visible = My.Settings.NewTask_Visible
        OpenToolStripButton.Visible = My.Settings.Open_Visible
        SaveToolStripButton.Visible = My.Settings.Save_Table_Visible
        cboRowPage.Text = My.Settings.Str_Rows_Show

        'Load Zoom setting,save and trackbar of user
        Dim total As Integer = CInt(My.Settings.Str_Value_Zoom * 100 / 30)
        lblPercentZoom.Text = total.ToString("0") + " " + "%"
        ' Minimum and Maximum are set before Value because the TrackBar checks Value against the
        ' range already in place; a stored zoom outside 6 to 30 throws at that assignment.
        tbZoom.Minimum = 6
        tbZoom.Maximum = 30
        tbZoom.TickFrequency = 5
        tbZoom.Value = My.Settings.Str_Value_Zoom

        'Check if next usage of menu strip buttons True or False
        checked_on_off()

        btnBack.Visible = False
        btnForward.Visible = False
        btnHome.Visible = False
        btnRefresh.Visible = False
        btnWebWord.Visible = False
        btnStop.Visible = False
        btnCollapseArea.Visible = False

        'Hide close tables button
        tsTablesClose.Visible = False
        scMainChart.Panel1Collapsed = True

        scMainTabControl.Panel2Collapsed = True
        tcTables.Alignment = TabAlignment.Bottom
        tcTables.Font = New Font("Verdana", 8, FontStyle.Bold)
        tcTables.HotTrack = True
        tcTables.Multiline = False
        tcTables.ShowToolTips = True
        tcTables.Appearance = TabAppearance.Normal

        tsmiNewVersion.Visible = False
        ''Change size our tab
        tbcMenu.Padding = New Point(50, 5)
        tbcMenu.Alignment = TabAlignment.Top
        tbcMenu.Font = New Font("Verdana", 8, FontStyle.Bold)
        tbcMenu.HotTrack = True
        tbcMenu.Multiline = False
        tbcMenu.ShowToolTips = True
        tbcMenu.Appearance = TabAppearance.Normal
        tbcMenu.SelectedIndex = 1

        '==============================================================
        'Hide the progress and some textboxes.
        ProgressBar1.Visible = False
        txthideplatform.Visible = False
        txthidecnn.Visible = False
        txthidetable.Visible = False
        txthideSchema.Visible = False
        txthidesv.Visible = False
        txthidedb.Visible = False
        txthidesearch.Visible = False
        btnClearSearch.Visible = False
        txthidecustom.Visible = False
        ToolStripProgressBar1.Visible = False
        btnClearAllWord.Visible = False

        'Loading Header user color 
        lblshowuser.ForeColor = Color.DarkBlue

        '_______________________________________________________________
        'When Visible=false we need to call this two things:
        'Save position and other stuff
        For Each myForm In New Form() {Me}
            ' The array holds only this form, so the loop attaches the closing handler exactly
            ' once.
            AddHandler myForm.FormClosing, AddressOf frmSelectionPanel_FormClosing
        Next

        Dim ArrayNumbers1() As String = {50, 100, 250, 500, 750, 1000, 1500, 2000, 2500, 5000, 10000}
        ' The saved rows-per-page value comes first, so binding the list, which selects item 0,
        ' keeps the user's choice shown. The fixed entries follow even if one repeats it; a saved
        ' 100 appears twice. The numbers become strings through the String array.
        Dim myColumnCount2() As String = {My.Settings.Str_Rows_Show, 10, 20, 50, 100, 250, 500, 750, 1000, 2500, 5000, 10000}
        cboRowPage.DataSource = myColumnCount2.ToArray

        Dim Operatorandas() As String = {">", "<", "=", "<=", ">=", "<>"}

        ' An empty connection means no stored login. The form is shown first so the modal login
        ' has a visible owner, and the settings are read again once the dialog closes.
        If txthidecnn.Text = "" Then

            Me.Show()
            Dim x As New frmLogin
            x.ShowDialog(Me)
            ' From here on, both branches run the same start-up: Timer1, the two progress-bar
            ' colours, open_first, and tmr3 at 2000 ms.
            Me.Timer1.Start()
            Me.ChangeProgBarColor(Me.ProgressBar1,
                                  ProgressBarColor.Red)
            Me.ChangeProgBarColor(Me.pbSaving,
                                  ProgressBarColor.Yellow)
            ' Cancel leaves no stored login: the window stays empty until the user logs in.
            If My.Settings.Login_Main_Cnn <> "" Then
                load_login_settings()
            End If
            ' open_first runs even after a cancelled login, when the connection fields are still
            ' empty.
            open_first()

            tmr3.Interval = 2000
            tmr3.Start()

        Else

            Me.Timer1.Start()
            Me.ChangeProgBarColor(Me.ProgressBar1,
                                  ProgressBarColor.Red)
            Me.ChangeProgBarColor(Me.pbSaving,
                                  ProgressBarColor.Yellow)
            open_first()
            tmr3.Interval = 2000
            tmr3.Start()
        End If

        Me.Cursor = Cursors.Default

    End Sub
    'On Form User do a KeyDown action to use shortcuts
    Private Sub frmCustomerDetails_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        'Change server once time if user want to do that.
        If e.Control = True And e.Alt = True And e.KeyCode = Keys.D1 Then
            ' Branches are tested from the top, and only the first match runs, so a combination
            ' with Ctrl+Alt has to come before a looser Ctrl test on the same key.
            Try
                Dim result As DialogResult = MessageBox.Show("Do you want to change Server?", "Server connection", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = DialogResult.Yes Then
                    ' Changing the server or the database does the same thing: the login opens
                    ' modelessly, and this form is hidden, not closed, so it stays alive behind
                    ' it.
                    Dim log As New frmLogin
                    log.Show()
                    Me.Hide()
                End If
            Catch ex As Exception
            End Try

        ElseIf e.Control = True And e.Alt = True And e.KeyCode = Keys.D2 Then
            Try
                Dim result1 As DialogResult = MessageBox.Show("Do you want to change database?", "Server connection", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result1 = DialogResult.Yes Then
                    Dim log As New frmLogin
                    log.Show()
                    Me.Hide()
                End If
            Catch ex As Exception
            End Try

        ElseIf e.Control = True And e.Alt = True And e.KeyCode = Keys.E Then
            new_dataset()
            Dim xe As New frmExportOption
            xe.ShowDialog()


        ElseIf e.Alt = True And e.KeyCode = Keys.P Then
            ' Alt+P starts PowerShell with no arguments; the process runs on its own and is not
            ' tracked.
            Dim psi As String = "powershell.exe"
            System.Diagnostics.Process.Start(psi)


        ElseIf e.Alt = True And e.KeyCode = Keys.F2 Then
            Dim newchart As New frmchart
            newchart.Show()

        ElseIf e.KeyCode = Keys.F1 Then
            ' F1 leaves the handler with nothing done here.
            Exit Sub

        ElseIf e.Control = True And e.Alt = True And e.KeyCode = Keys.Q Then
            Dim nT As New frmTSQL
            nT.ShowDialog(Me)

        ElseIf e.Control = True And e.Alt = True And e.KeyCode = Keys.T Then
            add_table()

        ElseIf e.Control = True And e.Alt = True And e.KeyCode = Keys.R Then
            remove_table()

        ElseIf e.Control = True And e.KeyCode = Keys.V Then
            PasteData()

        ElseIf e.KeyCode = Keys.F1 Then
            add_brw()

        ElseIf e.Control = True And e.KeyCode = Keys.C Then
            cmsDataCell.Close()
            CopyToClipboard()

        ElseIf e.Control = True And e.KeyCode = Keys.V Then
            cmsDataCell.Close()
            PasteClipboardValue()

        ElseIf e.Control = True And e.KeyCode = Keys.D Then
            cmsDataCell.Close()
            ' The grid is the first control on the first inner tab, cast implicitly. Ctrl+D
            ' empties every selected cell through SetCellValue, so a value the column refuses is
            ' reported rather than thrown.
            Dim dgv As DataGridView = tcTabInsideTables.TabPages(0).Controls.Item(0)
            For Each c As DataGridViewCell In dgv.SelectedCells
                SetCellValue(c, String.Empty)
            Next

        ElseIf e.KeyCode = Keys.Delete Then
            Dim dgvR As DataGridView = tcTabInsideTables.TabPages(0).Controls.Item(0)
            If dgvR.SelectedCells.Count > 0 Then
                For Each c As DataGridViewCell In dgvR.SelectedCells
                    ' Delete writes back the value the cell type gives a new row, not an empty
                    ' string, and does nothing when no cell is selected.
                    SetCellValue(c, c.DefaultNewRowValue)
                Next
            End If

        ElseIf e.KeyCode = Keys.F5 Then
            two_clicks_Reload()

        ElseIf e.Control = True And e.KeyCode = Keys.S Then
            ' Ctrl+S only starts tmrMainSave; the save itself happens when that timer ticks.
            tmrMainSave.Start()

        ElseIf e.Control = True And e.KeyCode = Keys.F Then
            Dim newfind As New frmFindReplace
            newfind.Show()

        ElseIf e.Control = True And e.KeyCode = Keys.Add Then
            ' Zoom in raises the grid font by one point and stores it as the zoom setting. Size 10
            ' becomes 11 and is saved as 11, which the next load shows as 37 %. CInt rounds a
            ' fractional size, so 8.25 plus 1 is saved as 9.
            Dim dgv1 As DataGridView = tcTabInsideTables.TabPages(0).Controls.Item(0)
            Dim f As Single = dgv1.DefaultCellStyle.Font.Size
            dgv1.DefaultCellStyle.Font = New Font("Verdana", f + 1, FontStyle.Regular)
            My.Settings.Str_Value_Zoom = CInt(Convert.ToSingle(f + 1))
            FitRows(dgv1, My.Settings.RowHeight)
            ' Mono's grid would also take the key, Ctrl or not, and type "+" into the current cell.
            e.SuppressKeyPress = True

        ElseIf e.Control = True And e.KeyCode = Keys.Subtract Then
            ' Zoom out mirrors zoom in, one point down; the new size must stay above zero for the
            ' Font constructor.
            Dim dgv2 As DataGridView = tcTabInsideTables.TabPages(0).Controls.Item(0)
            Dim f As Single = dgv2.DefaultCellStyle.Font.Size
            dgv2.DefaultCellStyle.Font = New Font("Verdana", f - 1, FontStyle.Regular)
            My.Settings.Str_Value_Zoom = CInt(Convert.ToSingle(f - 1))
            FitRows(dgv2, My.Settings.RowHeight)
            e.SuppressKeyPress = True

        ElseIf e.Shift = True And e.KeyCode = Keys.F7 Then
            BrowserRowInWindowsToolStripMenuItem.PerformClick()

        ElseIf e.KeyCode = Keys.Escape And tsTablesClose.Visible = True Then
            ' Escape closes the table view only while its close button is shown.
            tsTablesClose.PerformClick()

        ElseIf e.Control = True And e.KeyCode = Keys.I Then
            LoadAnImageOnTheCellToolStripMenuItem.PerformClick()

        End If

    End Sub
    ' Mono: a value the column refuses is thrown here, not handed to DataError as on Windows, and its grid does not
    ' draw the cell again for the error text DataError sets.
    Private Sub SetCellValue(ByVal c As DataGridViewCell, ByVal value As Object)
        Try
            c.Value = value
        Catch ex As Exception
            ' Sending the error through dgv_DataError with the Commit context reports it the same
            ' way as a failed commit, with the cell's own column and row.
            dgv_DataError(c.DataGridView, New DataGridViewDataErrorEventArgs(ex, c.ColumnIndex, c.RowIndex, DataGridViewDataErrorContexts.Commit))
            c.DataGridView.InvalidateCell(c)
        End Try
    End Sub
    ' Mono: its grid begins a cell's edit on a key's release too (Windows' on a press only), so a shortcut whose Ctrl
    ' was let go first opened an editor: the grid is not given the release.
    Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
        ' &H101 is the key-up message. Base handling runs first, and a key-up aimed at a grid is
        ' then marked handled, while key-down still reaches the grid.
        Return MyBase.ProcessKeyPreview(m) OrElse (m.Msg = &H101 AndAlso TypeOf FromHandle(m.HWnd) Is DataGridView)
    End Function
    ' Tab, Enter or an arrow from an untyped editor: the editor is left first, then the key is given to the grid.
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        ' ed is set only when the key comes from a grid's editing control.
        Dim ed = TryCast(FromHandle(msg.HWnd), IDataGridViewEditingControl)
        ' The normal path is taken unless an editor is open, the key is Tab, Shift+Tab, Enter or
        ' one the editor would not use itself, and the cancel succeeds. CancelUntypedEdit is
        ' evaluated last, so an edit is cancelled only for such a key. Or-ing in Shift makes Tab
        ' and Shift+Tab compare equal.
        If ed Is Nothing OrElse Not ((keyData Or Keys.Shift) = (Keys.Shift Or Keys.Tab) OrElse keyData = Keys.Enter OrElse Not ed.EditingControlWantsInputKey(keyData, False)) OrElse Not CancelUntypedEdit(ed.EditingControlDataGridView) Then Return MyBase.ProcessCmdKey(msg, keyData)
        Dim g = ed.EditingControlDataGridView
        ' Focus moves to the grid first, so the key it then receives acts on the current cell;
        ' Tab, for example, moves to the next cell without parsing the old text.
        g.Focus()
        ' A copy of the message, addressed to the grid's handle, goes straight to its window
        ' target, so the grid handles it as its own key. Returning True stops the form passing the
        ' original on.
        g.WindowTarget.OnMessage(Message.Create(g.Handle, msg.Msg, msg.WParam, msg.LParam))
        Return True
    End Function
    ' Mono: its grid leaves a cell's editor by parsing the text, typed or not (Windows' leaves an untyped one without a
    ' write), and the "" of an empty number cell kept the current cell: an untyped editor is cancelled before a click
    ' or a key leaves it. False when no untyped editor is open.
    Private Function CancelUntypedEdit(g As DataGridView) As Boolean
        Dim ed = TryCast(g.EditingControl, IDataGridViewEditingControl)
        ' A changed value means the user typed, so that edit is left to the grid's normal commit.
        If ed Is Nothing OrElse ed.EditingControlValueChanged Then Return False
        g.CancelEdit()
        Return True
    End Function
    Private Sub Save_table_Binary()
        ' The current tab's tree must have a SelectedNode. Its text is kept both in the setting,
        ' for later sessions, and in txthidetable, for this one.
        My.Settings.Login_Table_Cnn = CType(TCTreev.SelectedTab.Controls(0), TreeView).SelectedNode.Text
        txthidetable.Text = CType(TCTreev.SelectedTab.Controls(0), TreeView).SelectedNode.Text
    End Sub

    Private Sub Fill_AllCombos_atload()

    End Sub

    Private Sub Fill_AllCombos()

    End Sub

End Class
