' Handles the selection panel's grids, table tabs, search keys, tooltips, cell colouring and
' embedded browser pages. The outer TabControl tcTables holds one page per table or browser. Each
' table page holds an inner TabControl, and the field tcTabInsideTables is kept pointing at the
' inner control of the current table page, so the colour handlers and row removal find its grid at
' TabPages(0).Controls(0). setrownumber styles a grid, commits a pending navigator row, numbers
' the row headers and then calls FitRows to set row heights. The key handlers treat a selected
' page captioned "Browser" as holding a WebBrowser as its first control, and add_brw builds such
' pages.
Imports Npgsql
Imports System.Drawing.Image
Imports System.Threading
Imports System.Drawing
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Partial Public Class frmSelectionPanel
    Inherits System.Windows.Forms.Form
#Region "Method Find word recursively in TreeNodeCollection"
    ''' <summary>
    ''' Walks the collection depth-first and repaints every node it visits: matches are drawn orange
    ''' on white text's black, and all other nodes are reset to white, so an earlier highlight is
    ''' cleared in the same pass. Any exception ends the walk silently.
    ''' </summary>
    Private Sub FindInTreeView(ByVal tncoll As TreeNodeCollection, ByVal strNode As String)
        Try
            For Each tn As TreeNode In tncoll
                ' Case-insensitive prefix test. An empty strNode matches every node, because every
                ' string starts with the empty string.
                If tn.Text.ToLower.StartsWith(strNode.ToLower) Then
                    tn.ForeColor = Color.Black
                    tn.BackColor = Color.Orange
                    ' SelectedNode is set on each match in turn, so the last match in depth-first
                    ' order ends up selected. With matches "Alpha" and then its child "Alps",
                    ' "Alps" stays selected.
                    tn.TreeView.SelectedNode = tn
                Else
                    tn.ForeColor = Color.Black
                    tn.BackColor = Color.White

                End If

                ' Recursion also searches the children of nodes that did not match; a node with no
                ' children ends its branch.
                FindInTreeView(tn.Nodes, strNode)
            Next
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "About, loading"
    'Timer 
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick adds 8, and ProgressBar.Increment clamps at Maximum: after 12 ticks the value
        ' is 96, and the 13th tick reaches 100 instead of 104, so the equality test below is met.
        ProgressBar1.Increment(8)
        ProgressBar1.UseWaitCursor = True
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        ' The search controls stay hidden on every tick until the bar is full.
        txtSearchWord.Visible = False
        pnlAreaInputSmall.Visible = False
        btnClearAllWord.Visible = False
        btnSearchWord.Visible = False

        ProgressBar1.Visible = True
        Dim n As Integer = ProgressBar1.Value

        ' Only an exact 100 stops the timer; the clamp in Increment makes sure this is reached.
        If n = 100 Then
            Timer1.Stop()
            ProgressBar1.Visible = False
            txtSearchWord.Visible = True
            btnSearchWord.Visible = True
            pnlAreaInputSmall.Visible = True
        End If

    End Sub
#End Region
#Region "Search triggers"
    ''' <summary>
    ''' Escape in the tree search box clears the search through btnClearSearch.
    ''' </summary>
    Private Sub esc_txtsearchtree(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchTree.KeyDown

        If e.KeyCode = Keys.Escape Then
            ' PerformClick runs btnClearSearch's own Click handler, so the clearing logic lives in
            ' one place.
            btnClearSearch.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Shares txtSearchWord.KeyDown with Search_keydown; both handlers run for each key, and this
    ''' one acts only on Escape.
    ''' </summary>
    Private Sub esc_txtsearch(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchWord.KeyDown

        If e.KeyCode = Keys.Escape Then
            txtSearchWord.Clear()
        End If
    End Sub

    ''' <summary>
    ''' On Enter, a browser tab first gets a web search, and btnWebWord is clicked whichever tab is
    ''' selected.
    ''' </summary>
    Private Sub Search_keydown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchWord.KeyDown
        If e.KeyCode = Keys.Enter Then
            If tcTables.SelectedTab.Text = "Browser" Then
                ' Uri.EscapeDataString percent-encodes the query text, so "a b&c" becomes
                ' "a%20b%26c" and cannot break the query string.
                CType(tcTables.SelectedTab.Controls(0), WebBrowser).Navigate("https://www.google.com/?hl=en#hl=en&q=" & Uri.EscapeDataString(btnSearchWord.Text))
                CType(tcTables.SelectedTab.Controls(0), WebBrowser).ScriptErrorsSuppressed = True
            End If
            ' Runs on every Enter, after any navigation above.
            btnWebWord.PerformClick()
        End If

    End Sub


#End Region
    ''' <summary>
    ''' Escape empties the cell editor box; Enter is handled in txtCellContent_ENTER, which shares
    ''' this KeyDown event.
    ''' </summary>
    Private Sub txtCellContent_ESC(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCellContent.KeyDown
        If e.KeyCode = Keys.Escape Then
            txtCellContent.Clear()
        End If
    End Sub
    Private Sub txtCellContent_ENTER(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCellContent.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' SuppressKeyPress keeps the Enter from reaching the text box, so no newline or beep
            ' follows.
            e.SuppressKeyPress = True
            ' Advances the binding navigator to the next record, as a form-style Enter would.
            BindingNavigatorMoveNextItem.PerformClick()
            If tcTables.SelectedTab.Text = "Browser" Then
                ' On a browser tab, the box's text is used as the address to open.
                CType(tcTables.SelectedTab.Controls(0), WebBrowser).Navigate(txtCellContent.Text)
                CType(tcTables.SelectedTab.Controls(0), WebBrowser).ScriptErrorsSuppressed = True
            End If
        End If
    End Sub
#Region "Tooltip"
    ''' <summary>
    ''' Called only because tt1.OwnerDraw is set in tooltips. The back fill uses the system Info
    ''' brush, then the border and text are drawn over it.
    ''' </summary>
    Private Sub toolTip1_Draw(ByVal sender As Object, ByVal e As DrawToolTipEventArgs) Handles tt1.Draw
        ' Draw the background
        e.Graphics.FillRectangle(SystemBrushes.Info, e.Bounds)
        ' Draw the ToolTip text
        e.DrawBorder()
        ' The text is centred in both directions inside the tip, and full-width characters are not
        ' split across lines.
        Dim tFormat As TextFormatFlags = TextFormatFlags.HorizontalCenter Or _
            TextFormatFlags.NoFullWidthCharacterBreak Or TextFormatFlags.VerticalCenter
        e.DrawText(tFormat)
    End Sub
    ''' <summary>
    ''' Configures the shared tooltip and gives each toolbar button its tip. Each text follows the
    ''' same layout: title with shortcut, one-line description, a rule line, and a pointer to F1
    ''' help.
    ''' </summary>
    Private Sub tooltips()
        ' Delays are in milliseconds: a tip appears after 1 s, stays 8 s, and reappears 0.8 s
        ' after moving to another control.
        tt1.AutoPopDelay = 8000
        tt1.InitialDelay = 1000
        tt1.ReshowDelay = 800
        tt1.ForeColor = Color.DarkBlue
        ' Without OwnerDraw the Draw event would not fire and toolTip1_Draw's centred layout would
        ' not be used.
        tt1.OwnerDraw = True
        ' ShowAlways lets tips appear even when the form is not the active window.
        tt1.ShowAlways = True

        tt1.SetToolTip(btnSave1, "Save function (CTRL+S)" & vbCrLf & "Saves your changes made on the current table." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnReload, "Reload function (F5)" & vbCrLf & "Loads latest changes made on the current table." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnAddUser, "Add user function" & vbCrLf & "Creates a new user on the current server and changes its password or privileges." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnDeleteUser, "Delete user function" & vbCrLf & "Deletes a user on the current server." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnAddDb, "Add Database function" & vbCrLf & "Adds new database to the current server." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnDeleteDb, "Delete Database function" & vbCrLf & "Deletes database on the current server." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnSearchWord, "Search function" & vbCrLf & "Searches whole word for each cell on current table." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnClearAllWord, "Refresh search function" & vbCrLf & "Refreshes any search performed on current table." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnNewTable, "Add table function" & vbCrLf & "Adds a new table to the current database and enables you to select how many columns and their data type" & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnDeleteTable, "Delete table function" & vbCrLf & "Deletes a table on the current database." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnUpdateTable, "Update table function" & vbCrLf & "Updates by adding, removing or changing a single column or multiple columns on the current table." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnExportExcel, "Export function (CTRL+ATL+E)" & vbCrLf & "Enables you to export data in various format files." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnImportCSV, "Import function" & vbCrLf & "Enables you to import data in various format files." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnAbout, "About Button" & vbCrLf & "Enables you to know some details of the program." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnELearning, "E-Learning Button (F1)" & vbCrLf & "Enables you to open the help form where you can find a helpful article about the features." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnRefreshDatabase, "Refresh Database" & vbCrLf & "Allows you to refresh all items within the combobox when you add a new database" & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnFilterMain, "Clear Filter" & vbCrLf & "Enables you to clear all filters when a filter is applied" & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnNumericColumn, "Column Number" & vbCrLf & "Displays the column number on the header's column" & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnNameColumn, "Column Name" & vbCrLf & "Displays the column name on the header's column" & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnColHeaderVisible, "Show/Hide Column" & vbCrLf & "Enables you to show or hide all header columns" & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnRowVisible, "Show/Hide Row" & vbCrLf & "Enables you to show or hide all header rows" & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnOpenChart, "Open Chart" & vbCrLf & "Enables you to open the chart form where you can visualize graphically the data of the current table" & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnFormatNull, "Find Null" & vbCrLf & "Enables you to find all null values or empty cells on the current table" & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnAutoSizeColumns, "Resize column" & vbCrLf & "Enables you to resize all columns and rows" & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnTableOfChanges, "Table of Changes" & vbCrLf & "Enables you to get an overview of changes already made on the table" & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnOpenAdSearch, "Advanced Search" & vbCrLf & "Enables you to perform an advanced search and then export its results" & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnOpenTSQL, "T-SQL Form" & vbCrLf & "Enables you to make SQL queries in SQL language" & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnFloatingTable, "Floating Table" & vbCrLf & "Enables you to load the currrent table in a new window" & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnRowInWindow, "Edit Row in Window" & vbCrLf & "Enables you to visualize a particular row in a new window and then edit it." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnCalculation, "Calculation Form" & vbCrLf & "Enables you to make advanced calculation if the selected column has a numeric like data type." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnTopDuplicate, "Duplicate entries" & vbCrLf & "Enables you to search for duplicates values and consider how many row(s) to display." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnRemoveDuplicates, "Duplicate entries" & vbCrLf & "Enables you to search for duplicates values." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnAutoSaving, "Auto-save feature" & vbCrLf & "Enables you to set the time for saving a table everytime it is loaded." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnCustomParameter, "Draw Grid" & vbCrLf & "Enables you to draw the grid by selecting color's line, color's row, font, size and more." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnCustomSearch, "Custom Search" & vbCrLf & "Enables you to generate an advanced search and then save it as a view." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnShowColumn, "Show/Hide columns" & vbCrLf & "Enables you to show/hide columns from the grid and their cell values." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")
        tt1.SetToolTip(btnProxySet, "Proxy server" & vbCrLf & "Enables you to set up a proxy server when you need to connect to the aplication's server." & vbCrLf & "____________________________________________" & vbCrLf & "For more help, please press F1")

    End Sub
#End Region
#Region "Format Grid"
    ''' <summary>
    ''' Styles the given grid, numbers its row headers, sets row heights through FitRows, and builds
    ''' column tooltips from the dt table. It is called again after row deletion to renumber.
    ''' </summary>
    Private Sub setrownumber(ByVal dgv As DataGridView)
        Dim dgcs As New DataGridViewCellStyle
        dgcs.BackColor = Color.Gainsboro
        dgcs.Font = New Font("Verdana", 9, FontStyle.Bold)

        ' A row the navigator added is committed here, where each add ends, and the grid reads its
        ' rows again: Mono's grid shows a row a second time when it is committed later.
        Dim bsAdded = TryCast(dgv.DataSource, BindingSource)
        ' A pending row is recognised as the last item of the BindingSource whose DataRowView is
        ' still new, meaning it has not yet been committed. An empty source or a grid not bound
        ' through a BindingSource skips the step.
        If bsAdded IsNot Nothing AndAlso bsAdded.Count > 0 AndAlso DirectCast(bsAdded(bsAdded.Count - 1), DataRowView).IsNew Then
            Dim added = bsAdded(bsAdded.Count - 1)
            ' The pending row is made current first because EndEdit commits the current item's
            ' edit.
            bsAdded.Position = bsAdded.Count - 1
            bsAdded.EndEdit()
            ' ResetBindings(False) rereads the values only, since the column layout has not
            ' changed.
            bsAdded.ResetBindings(False)
            ' On a sorted grid the committed row takes its sorted place, and stays the current row there.
            bsAdded.Position = bsAdded.IndexOf(added)
        End If

        With dgv
            .ColumnHeadersDefaultCellStyle = dgcs
            .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.ColumnHeader)
            ' The row auto-size mode is set to None again further down, and that later value is
            ' the one kept, so rows keep the heights FitRows gives them.
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
            .ColumnHeadersHeight = 22
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            .GridColor = Color.Black
            .CellBorderStyle = My.Settings.BorderCell_User
            .BackgroundColor = Color.WhiteSmoke
            ' VirtualMode is switched on while the grid stays bound through DataSource.
            .VirtualMode = True
            ' Mono's grid, entering its own new row, cancels the edit of the row above and the row it
            ' adds there; under Mono rows are added through the menus.
            .AllowUserToAddRows = Type.GetType("Mono.Runtime") Is Nothing

            .ColumnHeadersDefaultCellStyle.ForeColor = Color.White
            .ColumnHeadersDefaultCellStyle.BackColor = Color.Black
            .RowHeadersDefaultCellStyle.BackColor = Color.Black
            .RowHeadersDefaultCellStyle.SelectionBackColor = Color.Empty
            ' Where no theme draws the headers (Mono), their black back color is drawn: the numbers are white on it.
            If Not Application.RenderWithVisualStyles Then .RowHeadersDefaultCellStyle.ForeColor = Color.White

            ' Row headers are fixed at 70 pixels and cannot be resized, leaving room for numbers
            ' and the word "New".
            .RowHeadersWidth = 70
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            .ShowRowErrors = True
            .AllowUserToOrderColumns = False
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            .AllowUserToResizeRows = False
            .DefaultCellStyle.SelectionBackColor = Color.Sienna
            .DefaultCellStyle.SelectionForeColor = Color.White
            Dim szEditor As Single
            ' The zoom setting is stored as text and converted to a font size. A value that does
            ' not parse throws here, and setrownumber has no handler of its own, so the exception
            ' reaches its caller.
            szEditor = Convert.ToSingle(My.Settings.Str_Value_Zoom)
            .DefaultCellStyle.Font = New Font(My.Settings.Font_User, szEditor, My.Settings.FontStyle_User)
            .DefaultCellStyle.ForeColor = My.Settings.FontColor_User
            .RowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row
            .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row1
        End With
        ' The grid's new-row placeholder; -1 where it has none.
        Dim rowno As Integer = dgv.NewRowIndex
        For Each row As DataGridViewRow In dgv.Rows
            ' Header numbers are 1-based: the row at index 0 shows "1". They are plain text, so
            ' they must be rewritten whenever rows move or are removed.
            row.HeaderCell.Value = (row.Index + 1).ToString()
            row.HeaderCell.ToolTipText = (row.Index + 1).ToString()
            ' Rows cannot be dragged or auto-sized below the stored setting; FitRows sets their height.
            row.MinimumHeight = CInt(My.Settings.RowHeight)
            ' The placeholder row gets the label "New" instead of a number. When NewRowIndex is
            ' -1, no row matches.
            If row.Index = rowno Then
                row.HeaderCell.Value = "New"
                row.HeaderCell.ToolTipText = "Add New Row"
            End If
        Next
        ' Called after MinimumHeight is set on every row, so the heights FitRows assigns respect
        ' the stored minimum.
        FitRows(dgv, My.Settings.RowHeight)

        For i As Integer = 0 To dgv.Columns.Count - 1
            ' Grid column i is described from column i of dt, so the grid's columns must line up
            ' with dt's columns by position. Position is shown 1-based from the DataColumn
            ' ordinal.
            dgv.Columns(i).ToolTipText = "Name: " & dt.Columns(i).ColumnName.ToString & vbCrLf & "Datatype: " & dt.Columns(i).DataType.Name & vbCrLf & "Position: " & CStr(dt.Columns(i).Ordinal + 1) & vbCrLf & "Allow null: " & CStr(dt.Columns(i).AllowDBNull)
        Next

    End Sub

    ' Rows are the given height (a row's default of 22 where none is given) or, where more, a line of the cells' font
    ' with the cell's borders and padding (6 pixels), rows bound later too, and are drawn again: Mono's grid draws no
    ' text in a row its whole line does not fit (Windows' draws it clipped), and repaints for no change of
    ' DefaultCellStyle.
    Friend Shared Sub FitRows(ByVal dgv As DataGridView, Optional ByVal height As Integer = 22)
        ' The template height is the larger of the requested height and the font height plus 6.
        ' With a 15-pixel font and the default 22, 15+6=21 gives 22; with a 20-pixel font, 26 is
        ' used. Setting the template first also covers rows bound later.
        dgv.RowTemplate.Height = Math.Max(height, dgv.DefaultCellStyle.Font.Height + 6)
        For Each row As DataGridViewRow In dgv.Rows
            row.Height = dgv.RowTemplate.Height
        Next
        dgv.Invalidate()
    End Sub

#End Region
#Region "Tab Functions"
    'remove one tab
    Private Sub RemoveTableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Closes the selected outer tab through remove_table, which keeps at least one tab.
        Call remove_table()

    End Sub
    'remove row
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Deletion goes through the binding navigator, so it acts on its current record.
        BindingNavigatorDeleteItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Appends an outer tab holding a new inner TabControl with one inner page and an empty grid.
    ''' Nothing happens while tcTables has no pages, and any exception is swallowed.
    ''' </summary>
    Private Sub add_table()
        Try
            ' A TabControl's Controls collection holds its TabPages, so this counts the open
            ' pages.
            If tcTables.Controls.Count >= 1 Then
                'for new tab
                tcTabInsideTables = New TabControl
                'add a new datagridview into the tabpage
                Dim Tabpage As New TabPage
                Tabpage.BackColor = Color.Transparent
                tcTables.TabPages.Add(Tabpage)
                ' tcTabInsideTables now refers to the new page's inner control, so the colour
                ' handlers act on this new grid until the selection code changes the field.
                Tabpage.Controls.Add(tcTabInsideTables)
                tcTabInsideTables.Dock = DockStyle.Fill
                tcTabInsideTables.ImageList = imglist


                Dim tabpage_inside As TabPage = New TabPage
                tabpage_inside.BackColor = Color.Transparent
                tcTabInsideTables.TabPages.Add(tabpage_inside)
                ' The grid is the first control of the first inner page, which is the position the
                ' colour handlers and RemoveRows look up.
                Dim dgv As New DataGridView
                tabpage_inside.Controls.Add(dgv)
                dgv.Dock = DockStyle.Fill
                dgv.BackgroundColor = Color.WhiteSmoke
                tcTabInsideTables.SelectedIndex = 0
                tabpage_inside.Text = "No Data Loaded"
                tcTabInsideTables.TabPages(0).ImageIndex = 7
                'tab that has been created is selected
                Dim nt As Integer = tcTables.TabPages.IndexOf(tcTables.SelectedTab)
                ' Selects the page one index after the page selected before the add.
                tcTables.SelectedIndex = nt + 1
            End If
        Catch ex As Exception

        End Try
    End Sub
    'remove a tab
    Private Sub remove_table()
        Try

            ' nt is the selected page's index, or -1 when no page is selected.
            Dim nt As Integer = tcTables.TabPages.IndexOf(tcTables.SelectedTab)
            ' The last remaining page is never removed.
            If tcTables.Controls.Count > 1 Then
                If nt = 0 Then
                    tcTables.Controls.RemoveAt(nt)
                    tcTables.SelectedIndex = 0
                Else
                    ' Moving the selection before removing the page makes it land on the left
                    ' neighbour. Removing the first page instead leaves index 0 selected, which is
                    ' then the former second page.
                    tcTables.SelectedIndex = (nt - 1)
                    tcTables.Controls.RemoveAt(nt)
                End If
                ' Points the shared field at the newly selected page's inner TabControl. The cast
                ' requires that page's first control to be a TabControl; otherwise the empty Catch
                ' ends the method before the field is changed.
                tcTabInsideTables = DirectCast(tcTables.SelectedTab.Controls(0), TabControl)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub remove_others_tabs()
        Try
            ' Every page but the selected one (p) is removed, from the highest index down.
            Dim nt As Integer = tcTables.Controls.Count - 1
            ' The selected page's index is read before any removal. Pages after it are removed
            ' first, so its own index is still valid when the loop reaches the pages before it.
            Dim p As Integer = tcTables.TabPages.IndexOf(tcTables.SelectedTab)
            ' Going from the highest index down means a removal only shifts pages already handled.
            ' With 4 pages and p=1, indices 3, 2 and 0 are removed in that order, and the one page
            ' left is the selected one.
            For i As Integer = nt To 0 Step -1
                If i <> p Then tcTables.Controls.RemoveAt(i)
            Next


        Catch ex As Exception

        End Try
    End Sub

#End Region
#Region "Chart"
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Each call creates and shows a new, modeless chart window.
        Dim frm As New frmchart
        frm.Show()
    End Sub
#End Region
#Region "Color Cell, Color Grid"
    ''' <summary>
    ''' Paints the back colour of every selected cell in the current table's grid, but only when its
    ''' current cell is part of the selection. With no current cell, the property access throws and
    ''' the empty Catch ends the handler.
    ''' </summary>
    Private Sub BackcolorCellToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackcolorCellToolStripMenuItem.Click
        Try
            Dim row, k As Integer
            Dim dgc As DataGridViewCell
            Try
                Dim tabAct As String = tcTables.SelectedTab.Text

                If CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentCell.Selected = True Then
                    If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' Each selected cell gets the chosen colour in its own Style, so it stays
                        ' with that cell and overrides the row defaults set in setrownumber.
                        For k = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells.Count - 1 To 0 Step -1
                            dgc = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells(k)
                            dgc.Style.BackColor = ColorDialog1.Color
                        Next
                    End If
                Else
                End If
                ' The dialog is disposed after each use, whether or not a colour was chosen.
                ColorDialog1.Dispose()
            Catch ex As Exception
            End Try

        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Sets the fore (text) colour of the selected cells. Both branches of the caption test below
    ''' do the same work on the same grid, so the tab caption makes no difference to the result.
    ''' </summary>
    Private Sub BackcolorRowToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackcolorRowToolStripMenuItem.Click
        Try
            Dim row, k As Integer
            Dim dgc As DataGridViewCell, dgc1 As DataGridViewCell
            Try
                Dim tabAct As String = tcTables.SelectedTab.Text
                If tabAct = "Table 1" Then
                    If CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentCell.Selected = True Then
                        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                            For k = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells.Count - 1 To 0 Step -1
                                dgc = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells(k)
                                dgc.Style.ForeColor = ColorDialog1.Color
                            Next
                        End If
                    Else
                    End If
                Else
                    If tabAct <> "Table 1" Then
                        If CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentCell.Selected = True Then
                            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                                For k = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells.Count - 1 To 0 Step -1
                                    dgc1 = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells(k)
                                    dgc1.Style.ForeColor = ColorDialog1.Color
                                Next
                            End If
                        Else
                        End If

                    Else
                        ColorDialog1.Dispose()
                    End If
                End If

            Catch ex As Exception
            End Try

        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Paints the back colour of every cell in every selected row. It runs only when the current
    ''' row is itself selected.
    ''' </summary>
    Private Sub BackcolorRowToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackcolorRowToolStripMenuItem2.Click
        Try
            Dim row, k As Integer
            Dim dgc As DataGridViewCell
            Try
                Dim tabAct As String = tcTables.SelectedTab.Text
                Dim intColumn As Integer
                If CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentRow.Selected = True Then
                    If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' The outer loop covers the columns and the inner loop covers the selected
                        ' rows: 3 columns and 2 selected rows give 6 cells coloured.
                        For k = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns.Count - 1 To 0 Step -1
                            For intColumn = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedRows.Count - 1 To 0 Step -1
                                dgc = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedRows(intColumn).Cells(k)
                                dgc.Style.BackColor = ColorDialog1.Color
                            Next
                        Next
                    End If
                Else
                End If
                ColorDialog1.Dispose()

            Catch ex As Exception
            End Try

        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Same row-wide walk as BackcolorRowToolStripMenuItem2_Click, but it sets the text colour
    ''' instead of the back colour.
    ''' </summary>
    Private Sub WordColorRowToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WordColorRowToolStripMenuItem.Click
        Try
            Dim row, k As Integer
            Dim dgc As DataGridViewCell
            Try
                Dim tabAct As String = tcTables.SelectedTab.Text
                Dim intColumn As Integer
                If CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentRow.Selected = True Then
                    If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                        For k = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns.Count - 1 To 0 Step -1
                            For intColumn = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedRows.Count - 1 To 0 Step -1
                                dgc = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedRows(intColumn).Cells(k)
                                dgc.Style.ForeColor = ColorDialog1.Color
                            Next
                        Next
                    End If
                Else
                End If
                ColorDialog1.Dispose()
            Catch ex As Exception
            End Try

        Finally
        End Try
    End Sub


    ''' <summary>
    ''' Changes the grid's background colour. Both branches of the caption test assign it the same
    ''' way.
    ''' </summary>
    Private Sub BackcolorGridToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackcolorGridToolStripMenuItem.Click
        Try
            Try
                Dim tabAct As String = tcTables.SelectedTab.Text
                If tabAct = "Table 1" Then
                    If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' BackgroundColor only paints the grid area not covered by rows or
                        ' columns; cell colours are left as they are.
                        CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).BackgroundColor = ColorDialog1.Color
                    End If
                Else

                    If tabAct <> "Table 1" Then
                        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                            CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).BackgroundColor = ColorDialog1.Color
                        End If
                    Else
                        ColorDialog1.Dispose()
                    End If
                End If

            Catch ex As Exception
            End Try

        Finally
        End Try
    End Sub

    ''' <summary>
    ''' This removes the current row through the binding navigator, then renumbers the headers.
    ''' </summary>
    Private Sub RemoveRowsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveRowsToolStripMenuItem.Click
        Try
            BindingNavigatorDeleteItem.PerformClick()
            ' Renumbering is needed because the header numbers are stored per row. It also commits
            ' a pending new row and resets row heights.
            setrownumber(CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView))
        Catch ex As Exception

        End Try
    End Sub

#End Region
#Region "Browser"
    ''' <summary>
    ''' Creates a page with a docked WebBrowser, shows the navigation buttons and hides the
    ''' table-only status controls. The page is added and opened only if tcTables already has at
    ''' least one page.
    ''' </summary>
    Private Sub add_brw()
        Try
            Dim wb As WebBrowser
            Dim Tabpage As New TabPage
            wb = New WebBrowser()
            Tabpage.Controls.Add(wb)
            If tcTables.Controls.Count >= 1 Then
                btnBack.Visible = True
                btnForward.Visible = True
                btnHome.Visible = True
                btnRefresh.Visible = True
                btnWebWord.Visible = True
                btnStop.Visible = True
                ' Grey italic text in the search box works as a hint for web searching.
                txtSearchWord.ForeColor = Color.LightGray
                txtSearchWord.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Italic)
                txtSearchWord.Text = "Search for web pages"
                txtColRow.Visible = False
                StatusStrip2.Visible = False

                wb.Dock = DockStyle.Fill


                tcTables.TabPages.Add(Tabpage)
                tcTables.SelectedTab = Tabpage
                wb.Navigate("http://www.productsite.example/p/index.html")
                ' The selected page was set to the new page just above, so its first control is
                ' wb.
                CType(tcTables.SelectedTab.Controls(0), WebBrowser).ScriptErrorsSuppressed = True
                ' Each new browser gets its own completion and progress handlers.
                AddHandler wb.DocumentCompleted, AddressOf Done
                AddHandler wb.ProgressChanged, AddressOf Loading
                ' Any earlier SelectedIndexChanged subscription is removed first, so tab_selected1
                ' runs once per tab change.
                RemoveHandler tcTables.SelectedIndexChanged, AddressOf tab_selected1
                AddHandler tcTables.SelectedIndexChanged, AddressOf tab_selected1
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region


End Class
