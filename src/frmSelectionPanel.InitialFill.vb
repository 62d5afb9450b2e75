Imports Npgsql
Imports System.Data
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading
Imports System.Data.OleDb
Imports System.Data.Sql
Imports RKLib.ExportData
Imports WindowsApplication1
Partial Public Class frmSelectionPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keys are reduced to the MD5 digest of their ASCII bytes, so any key string gives a fixed
    ''' 16-byte value. Characters outside ASCII are encoded as '?' first, so "é1" and "ü1" hash
    ''' alike.
    ''' </summary>
    Public Function MD5Hash(ByVal value As String) As Byte()
        Return MD5.ComputeHash(System.Text.Encoding.ASCII.GetBytes(value))
    End Function

    ''' <summary>
    ''' Encrypt and Decrypt form a pair. Both derive the key the same way from Keys and set it, with
    ''' ECB mode, on the shared DES object, so text round-trips only when the same Keys string is
    ''' passed to both. That object keeps whatever the latest call set. The cipher bytes come back
    ''' as Base64 text.
    ''' </summary>
    Public Function Encrypt(ByVal StringImput As String, ByVal Keys As String) As String
        Dim Deskey As Byte()
        Dim InputArray() As Byte
        Deskey = MD5Hash(Keys)
        DES.Key = Deskey
        DES.Mode = Security.Cryptography.CipherMode.ECB
        ' Input is read as ASCII, so non-ASCII characters come back from Decrypt as '?'.
        InputArray = System.Text.Encoding.ASCII.GetBytes(StringImput)
        Return Convert.ToBase64String(DES.CreateEncryptor().TransformFinalBlock(InputArray, 0, InputArray.Length))
    End Function

    ''' <summary>
    ''' Reverses Encrypt step by step: Base64 decode, decrypt, then ASCII decode. Text that is not
    ''' valid Base64 throws FormatException from Convert.FromBase64String, and nothing here catches
    ''' it.
    ''' </summary>
    Public Function Decrypt(ByVal EncryptedString As String, ByVal Keys As String) As String
        Dim Deskey As Byte()
        Dim InputArray() As Byte
        Deskey = MD5Hash(Keys)
        DES.Key = Deskey
        DES.Mode = Security.Cryptography.CipherMode.ECB
        InputArray = Convert.FromBase64String(EncryptedString)
        Return System.Text.Encoding.ASCII.GetString(DES.CreateDecryptor().TransformFinalBlock(InputArray, 0, InputArray.Length))
    End Function

#Region "Code of the Filter-Sort headers of the 1-st tab of Table"

    Private Sub dataGridView1_KeyDown(ByVal sender As Object,
                                           ByVal e As KeyEventArgs)
        ' Alt+Down or Alt+Up opens the auto-filter list of the current cell's column, as a click
        ' on the header button would. The grid is taken from the first inner tab, not from sender.
        If (e.Alt AndAlso ((e.KeyCode = Keys.Down) OrElse (e.KeyCode = Keys.Up))) Then
            ' TryCast gives Nothing when the column's header is an ordinary header cell, and the
            ' key then passes on to the grid unchanged.
            Dim headerCell As DataGridViewAutoFilterColumnHeaderCell = _
 TryCast(DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentCell.OwningColumn.HeaderCell,  _
  DataGridViewAutoFilterColumnHeaderCell)

            If (headerCell IsNot Nothing) Then
                ' Programmatically cause the header cell's drop-down list button to
                ' appear as if clicked.
                headerCell.ShowDropDownList()
                ' Marked handled so the grid does not process the key itself as well.
                e.Handled = True
            End If
        End If
    End Sub

    ' If a filter has been applied to the DataGridView, reports
    ' the filter status on some sort of status display, like a status bar.
    Private Sub dataGridView1_DataBindingComplete(ByVal sender As Object,
                                                       ByVal e As DataGridViewBindingCompleteEventArgs)

        ' GetFilterStatus gives an empty string when no filter is applied. The two count labels
        ' are swapped so that only one shows: lblAllCount without a filter, lblAllcount2 with the
        ' status text. Row numbers are redrawn in both cases, and any exception is swallowed.
        Try
            Dim filterStatus As String = DataGridViewAutoFilterColumnHeaderCell.GetFilterStatus(tcTabInsideTables.TabPages(0).Controls(0))
            If String.IsNullOrEmpty(filterStatus) Then
                lblAllcount2.Visible = False
                lblAllCount.Visible = True
                setrownumber(tcTabInsideTables.TabPages(0).Controls(0))
            Else
                lblAllCount.Visible = False
                lblAllcount2.Visible = True
                lblAllcount2.Text = filterStatus
                setrownumber(tcTabInsideTables.TabPages(0).Controls(0))
            End If
        Catch ex As Exception
        End Try

    End Sub
#End Region

#Region "-DataGridView and Tab Control as Property in order to be transpared in Filter-Sort of DataGrid "
    ''' <summary>
    ''' The getter always returns the grid on the first inner tab. The setter stores into addgv and
    ''' leaves that grid in place, so a value set here is not what the getter returns.
    ''' </summary>
    Public Property FndRep() As DataGridView
        'Faking-checking dataGridView1's value. So just return it.
        Get
            ' The Control is converted to DataGridView implicitly, and any other control type
            ' throws InvalidCastException.
            Return tcTabInsideTables.TabPages(0).Controls(0)
        End Get
        Set(ByVal value As DataGridView)
            'Thank you, I'll keep it.
            addgv = value
        End Set
    End Property
    ''' <summary>
    ''' Setting this replaces the tcTabInsideTables field, so every handler that reads
    ''' TabPages(0).Controls(0) then works on the given control.
    ''' </summary>
    Public Property tabImport() As TabControl
        Get
            Return tcTabInsideTables
        End Get
        Set(ByVal value As TabControl)
            'Thank you, I'll keep it.
            tcTabInsideTables = value
        End Set
    End Property

    ''' <summary>
    ''' This and the following properties hand form controls to other forms. A setter replaces only
    ''' the field: the control already placed on the form stays displayed, while this form's later
    ''' code uses the new object.
    ''' </summary>
    Public Property btn() As ToolStripMenuItem
        Get
            Return tsmiNewVersion
        End Get
        Set(ByVal value As ToolStripMenuItem)
            'Thank you, I'll keep it.
            tsmiNewVersion = value
        End Set
    End Property
    Public Property lblCount_Show() As Label
        Get
            Return lblAllcount2
        End Get
        Set(ByVal value As Label)
            'Thank you, I'll keep it.
            lblAllcount2 = value
        End Set
    End Property
    Public Property lblCount_Hide() As Label
        Get
            Return lblAllCount
        End Get
        Set(ByVal value As Label)
            'Thank you, I'll keep it.
            lblAllCount = value
        End Set
    End Property
    Public Property btnR() As Button
        Get
            Return btnReload
        End Get
        Set(ByVal value As Button)
            'Thank you, I'll keep it.
            btnReload = value
        End Set
    End Property
#End Region

#Region "-Saving changes before hiding the table from the view"
    ''' <summary>
    ''' Closing becomes hiding. update_counter sets e.Cancel to True on every path, its error path
    ''' included, so the form goes to the tray or stays open but is never closed from here.
    ''' </summary>
    Private Sub frmSelectionPanel_FormClosing(ByVal sender As Object,
                                          ByVal e As System.Windows.Forms.FormClosingEventArgs)
        Me.Cursor = Cursors.WaitCursor
        update_counter(e)
    End Sub
#End Region

#Region "--Submit changes-,take back row count of rows and Hide pannel so as user NOT to see data anymore"
    ''' <summary>
    ''' Ends pending edits, offers to save any changes held in ds, and then hides the form behind
    ''' the tray icon. Choosing Cancel in the prompt leaves the form shown with the changes still
    ''' pending.
    ''' </summary>
    Private Sub update_counter(ByVal e As System.Windows.Forms.FormClosingEventArgs)
        Try
            ' Mono: closing does not validate the grid, as Windows does, so its editor and row are ended here.
            TryCast(tcTabInsideTables?.TabPages(0).Controls(0), DataGridView)?.EndEdit()
            bn1.BindingSource?.EndEdit()
            ' GetChanges returns Nothing when no row was added, changed or deleted since the last
            ' AcceptChanges. In that case the prompt is skipped and the form hides at once.
            Dim pendingChanges As DataSet = ds.GetChanges()
            If pendingChanges IsNot Nothing Then
                Dim ans As System.Windows.Forms.DialogResult
                ans = MessageBox.Show("You made changes on table '" & txttableshow.Text & "'" & vbCrLf &
                                                "Would you like save them?",
                                                "Exit info", MessageBoxButtons.YesNoCancel, _
                                                MessageBoxIcon.Question)
                If ans = System.Windows.Forms.DialogResult.Yes Then
                    Dim savedRows As Integer
                    ' The command builder uses this SELECT to derive the insert, update and delete
                    ' SQL for the table named by txthideSchema and txthidetable. The connection is
                    ' disposed when the Using block ends, before the result message appears.
                    Using sql As New NpgsqlConnection(txthidecnn.Text)
                        cmd = New NpgsqlCommand("SELECT * FROM " & txthideSchema.Text & "." & txthidetable.Text, sql)
                        adap = New NpgsqlDataAdapter(cmd)
                        cmdbl = New NpgsqlCommandBuilder(adap)

                        ' Only the first matching state is handled, checked in the order Added,
                        ' Modified, Deleted. A change set with one new and one edited row takes
                        ' the Added branch, and only InsertCommand is assigned before Update runs.
                        If pendingChanges.GetChanges(DataRowState.Added) IsNot Nothing Then

                            adap.InsertCommand = cmdbl.GetInsertCommand
                            ' Update works on the table named "CustomTable" inside the change
                            ' copy, so ds must hold a table of that name. Otherwise Update throws,
                            ' and the outer Catch shows the message and cancels closing.
                            savedRows = adap.Update(pendingChanges, "CustomTable")
                            ' Update accepts changes only in the copy, so ds itself is accepted
                            ' here. Without this the same rows would be offered again on the next
                            ' close or save.
                            ds.AcceptChanges()
                            pendingChanges.Clear()

                        ElseIf pendingChanges.GetChanges(DataRowState.Modified) IsNot Nothing Then

                            adap.UpdateCommand = cmdbl.GetUpdateCommand
                            savedRows = adap.Update(pendingChanges, "CustomTable")
                            ds.AcceptChanges()
                            pendingChanges.Clear()
                        ElseIf pendingChanges.GetChanges(DataRowState.Deleted) IsNot Nothing Then

                            adap.DeleteCommand = cmdbl.GetDeleteCommand
                            savedRows = adap.Update(pendingChanges, "CustomTable")
                            ds.AcceptChanges()
                            pendingChanges.Clear()
                        End If
                    End Using
                    ' savedRows is the row count returned by Update, and it stays 0 if no branch
                    ' ran.
                    MsgBox("Your changes have been saved on the table '" & txthidetable.Text & "'" & vbCrLf & "Updated records: " & savedRows, MsgBoxStyle.Information, "Save info")
                    ' The window is minimized and hidden and the tray icon is shown, so a
                    ' double-click on nti1 brings it back.
                    Me.WindowState = FormWindowState.Minimized
                    Me.Visible = False
                    nti1.Visible = True
                    e.Cancel = True
                ElseIf ans = Windows.Forms.DialogResult.Cancel Then
                    Me.Cursor = Cursors.Default
                    e.Cancel = True
                Else
                    Me.WindowState = FormWindowState.Minimized
                    Me.Visible = False
                    nti1.Visible = True
                    e.Cancel = True
                End If
            Else
                Me.WindowState = FormWindowState.Minimized
                Me.Visible = False
                nti1.Visible = True
                e.Cancel = True
            End If

            Try
                ' Get_Ip.main runs on each path that reaches here, Cancel included. An exception
                ' from it leaves quietly, because e.Cancel is already set.
                Get_Ip.main()
            Catch ex As Exception
                Exit Sub
            End Try
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            e.Cancel = True
            MessageBox.Show(ex.Message, "Save info", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region

    Private Const PBM_SETSTATE As Integer = 1040
    ''' <summary>
    ''' The integer value of ProgressBar_Color is sent as the message's wParam to the bar's window
    ''' handle, with lParam 0.
    ''' </summary>
    Private Shared Sub ChangeProgBarColor(ByVal ProgressBar_Name As ProgressBar, ByVal ProgressBar_Color As ProgressBarColor)
        SendMessage(ProgressBar_Name.Handle, PBM_SETSTATE, CInt(ProgressBar_Color), 0)
    End Sub

#Region "--Fill datagrids with all informations of tables-"
    ''' <summary>
    ''' Rebuilds the main tab area for the schema selected in cboSelectdb: one outer tab holds a new
    ''' inner tab control, whose first page shows a column chart of column counts per table. The
    ''' table, view, procedure and function trees are then refreshed.
    ''' </summary>
    Private Sub open_after_first()
        Try
            tcTables.TabPages.Clear()

            ' A new inner tab control replaces the field, so later reads of
            ' tcTabInsideTables.TabPages(0).Controls(0) find the chart until a grid is placed on
            ' that page.
            tcTabInsideTables = New TabControl
            Dim tableTab As New TabPage()
            tableTab.Controls.Add(tcTabInsideTables)
            tcTabInsideTables.Dock = DockStyle.Fill
            tcTables.TabPages.Add(tableTab)
            tcTabInsideTables.TabPages.Clear()

            tcTabInsideTables.ImageList = imglist

            Dim tabPage2 As New TabPage()
            tabPage2.BackColor = Color.Transparent
            tcTabInsideTables.TabPages.Add(tabPage2)
            tcTabInsideTables.SelectedIndex = 0
            tabPage2.Text = "Overview of " & cboSelectdb.Text
            tcTabInsideTables.TabPages(0).ImageIndex = 12
            tcTabInsideTables.Appearance = TabAppearance.FlatButtons

            Dim linechart As New System.Windows.Forms.DataVisualization.Charting.Chart()
            tabPage2.Controls.Add(linechart)
            linechart.Dock = DockStyle.Fill
            Dim series As New DataVisualization.Charting.Series
            series.Name = "NORVEDEX"

            linechart.Series.Add(series)
            linechart.ChartAreas.Add("CArea")
            linechart.ChartAreas("CArea").BackColor = Color.Azure
            linechart.ChartAreas("CArea").ShadowColor = Color.Red
            linechart.ChartAreas("CArea").Area3DStyle.Enable3D = False

            'X AXIS:
            linechart.ChartAreas(0).AxisX.Title = "Tables"
            linechart.ChartAreas(0).AxisX.TitleFont = New System.Drawing.Font("Times New Roman", 12, FontStyle.Regular)
            linechart.ChartAreas(0).AxisX.LabelStyle.Font = New System.Drawing.Font("Times New Roman", 8, FontStyle.Regular)

            ' Strip lines repeat from the offset at each interval, so on X one is drawn at 10,
            ' 110, 210 and so on.
            linechart.ChartAreas(0).AxisX.StripLines.Add(New DataVisualization.Charting.StripLine())
            linechart.ChartAreas(0).AxisX.StripLines(0).Interval = 100
            linechart.ChartAreas(0).AxisX.StripLines(0).IntervalOffset = 10

            'Y AXIS:
            linechart.ChartAreas(0).AxisY.Title = "Columns"
            linechart.ChartAreas(0).AxisY.TitleFont = New System.Drawing.Font("Times New Roman", 12, FontStyle.Regular)
            linechart.ChartAreas(0).AxisY.StripLines.Add(New System.Windows.Forms.DataVisualization.Charting.StripLine())
            linechart.ChartAreas(0).AxisY.StripLines(0).BackColor = Color.FromArgb(80, 252, 180, 65)
            ' On Y a band 40 wide is drawn every 5000 starting at 50, covering 50 to 90, 5050 to
            ' 5090, and so on.
            linechart.ChartAreas(0).AxisY.StripLines(0).StripWidth = 40
            linechart.ChartAreas(0).AxisY.StripLines(0).Interval = 5000
            linechart.ChartAreas(0).AxisY.StripLines(0).IntervalOffset = 50
            ' Add Chart title
            With linechart.Titles.Add("Columns per table")
                .ForeColor = Color.RoyalBlue
                .BackColor = Color.Gainsboro
                .Font = New Font("Times New Roman", 12, FontStyle.Bold)
                .BorderColor = Color.Black
                .BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid

            End With
            con = New NpgsqlConnection(txthidecnn.Text)
            ' The left join gives one row per column of each base table, and count(*) counts those
            ' rows. A table with three columns gives 3, while a table with no columns still gives
            ' 1 from its null-extended row. Grouping uses the output name tab.
            Dim sqls As String = "Select t.table_name AS Tab, count(*) As Ro FROM information_schema.tables t left join information_schema.columns c on t.table_catalog = c.table_catalog and t.table_schema = c.table_schema and t.table_name = c.table_name Where t.table_schema = @schema and t.table_type = 'BASE TABLE' Group by tab"
            adap = New NpgsqlDataAdapter(sqls, con)
            ' SelectedItem is Nothing when no schema is chosen, so ToString throws and the Catch
            ' shows the message.
            adap.SelectCommand.Parameters.AddWithValue("@schema", cboSelectdb.SelectedItem.ToString)
            ' ds is replaced by a set holding only the "Chart" table. Changes pending in the
            ' previous ds are dropped, and the save paths then see no changes.
            ds = New DataSet
            con.Open()
            adap.Fill(ds, "Chart")
            linechart.DataSource = ds.Tables(0)
            con.Close()
            con.Dispose()
            linechart.Series(series.Name).ChartType = DataVisualization.Charting.SeriesChartType.Column
            linechart.Series(series.Name).ChartArea = "CArea"
            linechart.Series(series.Name).Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SemiTransparent
            linechart.Series(series.Name).YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
            linechart.Series(series.Name).IsValueShownAsLabel = True
            linechart.Series(series.Name).LabelForeColor = Color.DarkBlue
            ' Tab feeds the X labels and Ro the column heights, matching the aliases in the query.
            linechart.Series(series.Name).XValueMember = "Tab"
            linechart.Series(series.Name).YValueMembers = "Ro"

            ' The link reads "Sign in" when no user name was fetched.
            If lblshowuser.Text = "" Then
                llSignInOut.Text = "Sign in"
            Else
                llSignInOut.Text = "Sign out"
            End If
            txtColRow.Text = "C1R1"
            tcTables.SelectedTab.Text = "Start"
            ' The trees use txthideSchema, while the chart used cboSelectdb's selection, so both
            ' show the same schema only when the two agree.
            tree_tables()
            tree_views()
            tree_procedures()
            tree_functions()
        Catch ex As Exception
            ' con is a form field, and disposing it here covers a failure between Open and Dispose
            ' above.
            If con IsNot Nothing Then con.Dispose()
            MessageBox.Show(ex.Message, "Overview", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Startup fill: lists the catalog's schemas, reads the session user, sets the welcome state
    ''' and starts with an empty ds. Each query has its own Try, so a failed schema list does not
    ''' stop the user lookup.
    ''' </summary>
    Private Sub open_first()
        Me.Text = txthidesv.Text & " - " & "ELRANEX SQL for PostgreSQL"
        Try
            con = New NpgsqlConnection(txthidecnn.Text)
            Dim com As String = "Select distinct schema_name as SCHEMA from information_schema.schemata where catalog_name = @catalog"
            con.Open()
            Dim cmdSchemas As New NpgsqlCommand(com, con)
            cmdSchemas.Parameters.AddWithValue("@catalog", txthidedb.Text)
            Dim mydata As NpgsqlDataReader = cmdSchemas.ExecuteReader
            cboSelectdb.Items.Clear()
            cboSelectdb.DropDownStyle = ComboBoxStyle.DropDownList
            cboSelectdb.DrawMode = DrawMode.OwnerDrawFixed
            ' Items are owner-drawn, each row as tall as the image list's images.
            cboSelectdb.ItemHeight = imglist.ImageSize.Height
            Do While mydata.Read
                cboSelectdb.Items.Add(mydata.Item(0))
            Loop
            con.Close()
            con.Dispose()
        Catch ex As Exception
            If con IsNot Nothing Then con.Dispose()
        End Try
        Try
            con = New NpgsqlConnection(txthidecnn.Text)
            ' SELECT USER returns the current session user. The name fills lblshowuser, which
            ' open_after_first later checks to label the sign-in link.
            Dim peekuser As String = "SELECT USER as LoggedUser"
            cmd = New NpgsqlCommand(peekuser, con)
            con.Open()
            Dim peekR As NpgsqlDataReader = cmd.ExecuteReader
            If peekR.Read Then
                lblshowuser.Text = peekR.Item(0)
            End If
            llSignInOut.Text = "Sign out"
            con.Close()
            con.Dispose()
        Catch ex As Exception
            If con IsNot Nothing Then con.Dispose()
        End Try
        scWelcomeBottom.Panel2Collapsed = True
        tcTables.SelectedTab.Text = "Home"
        ' When the welcome setting is on, the first schema is selected if any was found. When it
        ' is off, the count label shows the welcome text instead.
        If My.Settings.Show_Welcome_Msg = True Then
            If cboSelectdb.Items.Count > 0 Then
                cboSelectdb.SelectedIndex = 0
                cboSelectdb.Text = txthidedb.Text
            End If
        Else
            lblAllCount.Text = "Welcome page on startup"
        End If
        Disabled_Buttons_LoadingTable()
        ' Cleared at start; btnFloatingTable writes the table name here before opening a floating
        ' table.
        My.Settings.Login_Table_Cnn = ""

        ' An empty ds makes GetChanges return Nothing, so closing before any table is loaded hides
        ' the form without a prompt.
        ds = New DataSet
    End Sub
#End Region

#Region "+Filling DataGrids+"

    ''' <summary>
    ''' Builds the table tree: the database name, then the schema, then a "[Tables] (n)" node whose
    ''' leaves are the table names. n comes from a separate COUNT query, so a schema with three base
    ''' tables shows "[Tables] (3)".
    ''' </summary>
    Private Sub tree_tables()
        Try
            ' The tree is the first control of TCTreev's first page. CType throws if it is not a
            ' TreeView, and the Catch ends the fill quietly.
            Dim treev2 As TreeView = CType(TCTreev.TabPages(0).Controls(0), TreeView)
            treev2.ImageList = imglist
            treev2.ImageIndex = 17
            treev2.SelectedImageIndex = 16
            con = New NpgsqlConnection(txthidecnn.Text)
            Dim datax As String = "SELECT table_name FROM information_schema.tables where table_schema = @schema AND table_type = 'BASE TABLE'"
            con.Open()
            Dim cmdTables As New NpgsqlCommand(datax, con)
            cmdTables.Parameters.AddWithValue("@schema", txthideSchema.Text)
            Dim dataxtree As NpgsqlDataReader = cmdTables.ExecuteReader
            treev2.Nodes.Clear()
            Dim parent2 As New TreeNode(txthidedb.Text)
            parent2.ImageIndex = 5
            parent2.SelectedImageIndex = 5
            treev2.Nodes.Add(parent2)
            ' con2 is never opened here. Fill opens a closed connection and closes it again, while
            ' the reader on con stays open meanwhile.
            Dim con2 As New NpgsqlConnection(txthidecnn.Text)
            Dim datax2 As String = "SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = @schema AND table_type = 'BASE TABLE'"
            adap = New NpgsqlDataAdapter(datax2, con2)
            adap.SelectCommand.Parameters.AddWithValue("@schema", txthideSchema.Text)
            Dim ds2 As New DataSet
            adap.Fill(ds2)
            Dim child2 As New TreeNode(txthideSchema.Text)
            child2.ImageIndex = 10
            child2.SelectedImageIndex = 10
            treev2.Nodes(0).Nodes.Add(child2)

            Dim child2B As New TreeNode("[Tables]" & " (" & Convert.ToString(ds2.Tables(0).Rows(0).Item(0)) & ")")
            child2B.ImageIndex = 17
            child2B.SelectedImageIndex = 17
            treev2.Nodes(0).Nodes(0).Nodes.Add(child2B)
            'Adds Table Nodes in schema node
            Do While dataxtree.Read
                ' Every leaf gets the key "Tables", so key lookups in this collection find only
                ' the first table.
                treev2.Nodes(0).Nodes(0).Nodes(0).Nodes.Add("Tables", dataxtree.Item(0))
            Loop
            con.Close()
            con.Dispose()
            treev2.Nodes(0).Nodes(0).ForeColor = Color.DarkBlue
            treev2.Nodes(0).Nodes(0).Expand()
            Dim counttable As Integer = 0
            ' The loop walks the schema node's children, which is the single "[Tables]" node. The
            ' colour and tooltip therefore go to that node, not to the table leaves.
            For Each node As TreeNode In treev2.Nodes(0).Nodes(0).Nodes
                node.ForeColor = Color.Sienna
                node.ToolTipText = "Click twice to load selected table"
                counttable += 1
            Next

            treev2.BackColor = Color.White
        Catch ex As Exception
            If con IsNot Nothing Then con.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Same tree shape as tree_tables, on TCTreev's second page. It lists routines of type
    ''' PROCEDURE in txthideSchema under a "[Procedures] (n)" node.
    ''' </summary>
    Private Sub tree_procedures()
        Try
            Dim treev5 As TreeView = CType(TCTreev.TabPages(1).Controls(0), TreeView)
            treev5.ImageList = imglist
            treev5.ImageIndex = 17
            treev5.SelectedImageIndex = 16
            con = New NpgsqlConnection(txthidecnn.Text)
            Dim sSchema As String = txthideSchema.Text.Replace(" ", "_")
            Dim datax As String = "SELECT routine_name FROM information_schema.ROUTINES Where routine_schema = @schema AND ROUTINE_TYPE = 'PROCEDURE'"
            con.Open()
            Dim cmdProcedures As New NpgsqlCommand(datax, con)
            cmdProcedures.Parameters.AddWithValue("@schema", txthideSchema.Text)
            Dim dataxtree As NpgsqlDataReader = cmdProcedures.ExecuteReader
            treev5.Nodes.Clear()
            Dim parent5 As New TreeNode(txthidedb.Text)
            parent5.ImageIndex = 5
            parent5.SelectedImageIndex = 5
            treev5.Nodes.Add(parent5)
            Dim con2 As New NpgsqlConnection(txthidecnn.Text)
            Dim datax2 As String = "Select count(*) FROM information_schema.ROUTINES  Where routine_schema = @schema AND ROUTINE_TYPE = 'PROCEDURE'"
            adap = New NpgsqlDataAdapter(datax2, con2)
            adap.SelectCommand.Parameters.AddWithValue("@schema", txthideSchema.Text)
            Dim ds2 As New DataSet
            adap.Fill(ds2)

            Dim child5 As New TreeNode(txthideSchema.Text)
            child5.ImageIndex = 10
            child5.SelectedImageIndex = 10
            treev5.Nodes(0).Nodes.Add(child5)
            Dim child5B As New TreeNode("[Procedures]" & " (" & Convert.ToString(ds2.Tables(0).Rows(0).Item(0)) & ")")
            child5B.ImageIndex = 7
            child5B.SelectedImageIndex = 7
            treev5.Nodes(0).Nodes(0).Nodes.Add(child5B)

            Do While dataxtree.Read
                ' Leaves reuse the key "Tables", as in tree_tables.
                treev5.Nodes(0).Nodes(0).Nodes(0).Nodes.Add("Tables", dataxtree.Item(0))
            Loop
            con.Close()
            con.Dispose()
            treev5.Nodes(0).Nodes(0).ForeColor = Color.DarkBlue
            treev5.Nodes(0).Nodes(0).Expand()
            Dim counttable As Integer = 0
            ' As in tree_tables, this loop reaches only the "[Procedures]" node.
            For Each node As TreeNode In treev5.Nodes(0).Nodes(0).Nodes
                node.ForeColor = Color.Sienna
                node.ToolTipText = "Click twice to load selected table"
                counttable += 1
            Next

            treev5.BackColor = Color.White
        Catch ex As Exception
            If con IsNot Nothing Then con.Dispose()
        End Try
    End Sub

#End Region

End Class
