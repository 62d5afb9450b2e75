' Loads a database table chosen in the tree into a set of four grid pages (Data, Columns,
' Constraints, Privileges), draws the two tab strips, and handles the data grid's cell menu and
' clipboard. two_clicks rebuilds the inner pages inside the current outer tab, while
' two_clicks_Tab adds a new outer tab holding a fresh inner TabControl and points the
' tcTabInsideTables field at it. Timer2_Tick counts a hidden progress bar up to 100 and only then
' calls two_clicks. Menu, copy and paste code all reach the data grid as
' tcTabInsideTables.TabPages(0).Controls(0), so they act on whichever inner control was built last
' and rely on the Data page staying first.
Imports System.Runtime.InteropServices
Imports Npgsql
Imports NpgsqlTypes


Partial Public Class frmSelectionPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads the selected table into the current outer tab. A tab marked "(RO)" is refused, and a
    ''' tree node whose text matches txthidedb or txthideSchema opens the connection-status dialog
    ''' instead. Each Exit Try skips the rest of the load, and any exception ends in the message box
    ''' at the bottom.
    ''' </summary>
    Private Sub two_clicks()
        Try
            ' Turning the timer off and back on restarts its countdown with the current interval
            ' setting; if AutoSave_Enabled is False it stays off.
            Timersave.Enabled = False
            Timersave.Interval = My.Settings.AutoSave_Time
            Timersave.Enabled = My.Settings.AutoSave_Enabled

            ' With no pages SelectedTab is Nothing, so reading its Text would throw.
            If tcTables.TabPages.Count > 0 Then 'If no table, don't check

                ' The loop near the end of this method adds " (RO)" to every tab except the one
                ' just loaded, so only that tab can be reloaded here.
                If tcTables.SelectedTab.Text.Contains("(RO)") Then
                    MessageBox.Show("The selected tab is listed as read-only. Please choose a different tab.")
                    ' Exit Try jumps past the cursor reset at the end of the Try block, so it is
                    ' done here.
                    Me.Cursor = Cursors.Default
                    Exit Try
                Else

                    ' The tree is taken to be the first control of the selected tree tab; a
                    ' SelectedNode of Nothing throws and lands in the Catch.
                    If CType(TCTreev.SelectedTab.Controls.Item(0), TreeView).SelectedNode.Text.Equals(Me.txthidedb.Text) Then
                        Dim frmCnnStatus As New frmCnnSatus
                        frmCnnStatus.ShowDialog(Me)
                        Exit Try

                    ElseIf CType(TCTreev.SelectedTab.Controls.Item(0), TreeView).SelectedNode.Text.Equals(Me.txthideSchema.Text) Then
                        Dim frmCnnStatus As New frmCnnSatus
                        frmCnnStatus.ShowDialog(Me)
                        Exit Try
                    End If

                End If

            End If

            ' The save step runs only when txttableshow holds text; two_clicks_Tab writes the
            ' loaded table's name there.
            Enabled_Buttons_LoadingTable()
            If Me.txttableshow.Text <> "" Then
                save_changes_table_atLoad()
            End If

            Dim datagrid1 As DataGridView
            Dim datagrid2 As DataGridView
            Dim datagrid3 As DataGridView
            Dim datagrid4 As DataGridView
            Dim m As Integer
            Dim index As Integer

            ' Going from the last page down keeps the remaining indices valid while each disposed
            ' page leaves the collection; Clear then empties whatever is left.
            For p As Integer = tcTabInsideTables.TabPages.Count - 1 To 0 Step -1
                tcTabInsideTables.TabPages(p).Dispose()
            Next
            tcTabInsideTables.TabPages.Clear()
            tcTabInsideTables.ImageList = imglist

            ' Page order is fixed: Data 0, Columns 1, Constraints 2, Privileges 3. The menu and
            ' clipboard code read the grid at page 0, control 0.
            Dim Page1 As TabPage = New TabPage
            Page1.BackColor = Color.Transparent
            tcTabInsideTables.TabPages.Add(Page1)
            datagrid1 = New DataGridView
            Page1.Controls.Add(datagrid1)
            datagrid1.Dock = DockStyle.Fill
            datagrid1.BackgroundColor = Color.WhiteSmoke
            ' Selecting index 0 while only the Data page exists makes it the page shown first.
            tcTabInsideTables.SelectedIndex = 0
            Page1.Text = "Data"
            tcTabInsideTables.TabPages.Item(0).ImageIndex = 12


            Dim Page2 As TabPage = New TabPage
            Page2.BackColor = Color.Transparent
            tcTabInsideTables.TabPages.Add(Page2)
            datagrid2 = New DataGridView
            Page2.Controls.Add(datagrid2)
            datagrid2.Dock = DockStyle.Fill
            datagrid2.BackgroundColor = Color.WhiteSmoke
            Page2.Text = "Columns"
            tcTabInsideTables.TabPages.Item(1).ImageIndex = 13


            Dim Page3 As TabPage = New TabPage
            Page3.BackColor = Color.Transparent
            tcTabInsideTables.TabPages.Add(Page3)
            datagrid3 = New DataGridView
            Page3.Controls.Add(datagrid3)
            datagrid3.Dock = DockStyle.Fill
            datagrid3.BackgroundColor = Color.WhiteSmoke
            Page3.Text = "Constraints"
            tcTabInsideTables.TabPages.Item(2).ImageIndex = 7


            Dim Page4 As TabPage = New TabPage
            Page4.BackColor = Color.Transparent
            tcTabInsideTables.TabPages.Add(Page4)
            datagrid4 = New DataGridView
            Page4.Controls.Add(datagrid4)
            datagrid4.Dock = DockStyle.Fill
            datagrid4.BackgroundColor = Color.WhiteSmoke
            Page4.Text = "Privileges"
            tcTabInsideTables.TabPages.Item(3).ImageIndex = 14


            index = tcTables.TabPages.IndexOf(tcTables.SelectedTab)
            tcTables.SelectedIndex = index
            tcTabInsideTables.Appearance = TabAppearance.FlatButtons


            Save_table_Binary()

            txtSearchWord.Clear()

            ' The loaders run only after all four pages and their grids exist.
            load_privileges_tab()
            load_contraints_tab()
            Load_Column_tab()
            Load_data_tab()
            Fill_AllCombos()
            all_handler()


            m = 0
            ' Only the nodes three levels down, under the first root's first child, are visited.
            ' Each gets Sienna on white and the tag "Select table". A tree without those first two
            ' levels throws here.
            For Each indexTables As TreeNode In CType(TCTreev.SelectedTab.Controls.Item(0), TreeView).Nodes(0).Nodes(0).Nodes
                indexTables.ForeColor = Color.Sienna
                indexTables.BackColor = Color.White
                indexTables.Tag = "Select table"
                m = m + 1
            Next
            ' This caption is replaced by txthidetable's text at the end of the next block when
            ' more than one tab is open.
            tcTables.SelectedTab.Text = CType(TCTreev.SelectedTab.Controls.Item(0), TreeView).SelectedNode.Text
            If lblshowuser.Text = "" Then
                llSignInOut.Text = "Sign in"
            Else
                llSignInOut.Text = "Sign out"
            End If


            txtColRow.Text = "C1R1"

            ' Every tab first gets exactly one " (RO)": an old marker is cut out and appended
            ' again, so it never doubles. The selected tab is then renamed without it. Example: "a
            ' (RO)" and "b", with b selected, become "a (RO)" and the text of txthidetable.
            If tcTables.TabPages.Count > 1 Then 'It only x, if there is more than 1 tabs
                For Each indexTabs As TabPage In tcTables.TabPages
                    If indexTabs.Text.Contains("(RO)") Then
                        Dim indexRO = indexTabs.Text.IndexOf("(RO)")
                        ' The marker must have one character before it (the space added below); at
                        ' index 0 the start would be -1 and Remove would throw.
                        indexTabs.Text = indexTabs.Text.Remove(indexRO - 1, 5) 'The 5, it is the lenght of " (RO)", the white character before RO's word
                        indexTabs.Text = indexTabs.Text & " (RO)"
                    Else
                        indexTabs.Text = indexTabs.Text & " (RO)"
                    End If
                Next
                tcTables.SelectedTab.Text = txthidetable.Text
            End If
            ' PerformClick raises the Click event of tsTablesOpen as if the user had clicked it.
            tsTablesOpen.PerformClick()
            Me.Cursor = Cursors.Default

            Me.scMainChart.Panel1Collapsed = True
            Me.scMainTabControl.Panel2Collapsed = True
        Catch ex As Exception
            ' Any failure in the steps above is reported here, and the steps after it are skipped.
            MsgBox("Error loading table" & vbNewLine & "Cause: " & ex.Message.ToString, MsgBoxStyle.Exclamation, "Load table info")
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Same checks and load as two_clicks, but the grids go into a new outer tab page. Because the
    ''' tcTabInsideTables field is replaced, the old inner control stays on its old page, and later
    ''' code works on the new one.
    ''' </summary>
    Private Sub two_clicks_Tab()
        Try
            Timersave.Enabled = False
            Timersave.Interval = My.Settings.AutoSave_Time
            Timersave.Enabled = My.Settings.AutoSave_Enabled

            If tcTables.TabPages.Count > 0 Then 'If no table, don't check

                If tcTables.SelectedTab.Text.Contains("(RO)") Then
                    MessageBox.Show("The selected tab is listed as read-only. Please choose a different tab.")
                    Me.Cursor = Cursors.Default
                    Exit Try
                Else
                    If CType(TCTreev.SelectedTab.Controls.Item(0), TreeView).SelectedNode.Text.Equals(Me.txthidedb.Text) Then
                        Dim frmCnnStatus As New frmCnnSatus
                        frmCnnStatus.ShowDialog(Me)
                        Exit Try

                    ElseIf CType(TCTreev.SelectedTab.Controls.Item(0), TreeView).SelectedNode.Text.Equals(Me.txthideSchema.Text) Then
                        Dim frmCnnStatus As New frmCnnSatus
                        frmCnnStatus.ShowDialog(Me)
                        Exit Try
                    End If
                End If

            End If

            Enabled_Buttons_LoadingTable()

            If Me.txttableshow.Text <> "" Then
                save_changes_table_atLoad()
            End If

            Dim datagrid1 As DataGridView
            Dim datagrid2 As DataGridView
            Dim datagrid3 As DataGridView
            Dim datagrid4 As DataGridView
            Dim m As Integer
            Dim index As Integer

            ' From here on every method reading tcTabInsideTables sees this new control, not the
            ' one on the previous outer tab.
            Me.tcTabInsideTables = New TabControl
            Dim PageMain As TabPage = New TabPage
            PageMain.Controls.Add(Me.tcTabInsideTables)
            tcTabInsideTables.Dock = DockStyle.Fill
            tcTables.TabPages.Add(PageMain)
            tcTabInsideTables.TabPages.Clear()
            tcTabInsideTables.ImageList = imglist

            Dim Page1 As TabPage = New TabPage
            Page1.BackColor = Color.Transparent
            tcTabInsideTables.TabPages.Add(Page1)
            datagrid1 = New DataGridView
            Page1.Controls.Add(datagrid1)
            datagrid1.Dock = DockStyle.Fill
            datagrid1.BackgroundColor = Color.WhiteSmoke
            tcTabInsideTables.SelectedIndex = 0
            Page1.Text = "Data"
            tcTabInsideTables.TabPages.Item(0).ImageIndex = 12

            Dim Page2 As TabPage = New TabPage
            Page2.BackColor = Color.Transparent
            tcTabInsideTables.TabPages.Add(Page2)
            datagrid2 = New DataGridView
            Page2.Controls.Add(datagrid2)
            datagrid2.Dock = DockStyle.Fill
            datagrid2.BackgroundColor = Color.WhiteSmoke
            Page2.Text = "Columns"
            tcTabInsideTables.TabPages.Item(1).ImageIndex = 13

            Dim Page3 As TabPage = New TabPage
            Page3.BackColor = Color.Transparent
            tcTabInsideTables.TabPages.Add(Page3)
            datagrid3 = New DataGridView
            Page3.Controls.Add(datagrid3)
            datagrid3.Dock = DockStyle.Fill
            datagrid3.BackgroundColor = Color.WhiteSmoke
            Page3.Text = "Constraints"
            tcTabInsideTables.TabPages.Item(2).ImageIndex = 7

            Dim Page4 As TabPage = New TabPage
            Page4.BackColor = Color.Transparent
            tcTabInsideTables.TabPages.Add(Page4)
            datagrid4 = New DataGridView
            Page4.Controls.Add(datagrid4)
            datagrid4.Dock = DockStyle.Fill
            datagrid4.BackgroundColor = Color.WhiteSmoke
            Page4.Text = "Privileges"
            tcTabInsideTables.TabPages.Item(3).ImageIndex = 14

            index = tcTables.TabPages.IndexOf(PageMain)
            ' This selects the page added above.
            tcTables.SelectedIndex = index
            tcTabInsideTables.Appearance = TabAppearance.FlatButtons

            Save_table_Binary()

            ' This variant clears txtSearchTree, while two_clicks clears txtSearchWord.
            txtSearchTree.Clear()

            load_privileges_tab()
            load_contraints_tab()
            Load_Column_tab()
            Load_data_tab()
            Fill_AllCombos()
            all_handler()

            ' This value is what the non-empty check before the save step tests on the next load.
            txttableshow.Text = Me.txthidetable.Text
            txttableshow.ForeColor = Color.Chocolate

            m = 0
            ' Same walk as in two_clicks, but with DarkBlue on WhiteSmoke.
            For Each indexTables As TreeNode In CType(TCTreev.SelectedTab.Controls.Item(0), TreeView).Nodes(0).Nodes(0).Nodes
                indexTables.ForeColor = Color.DarkBlue
                indexTables.BackColor = Color.WhiteSmoke
                indexTables.Tag = "Select table"
                m = m + 1
            Next
            tcTables.SelectedTab.Text = CType(TCTreev.SelectedTab.Controls.Item(0), TreeView).SelectedNode.Text
            If lblshowuser.Text = "" Then
                llSignInOut.Text = "Sign in"
            Else
                llSignInOut.Text = "Sign out"
            End If

            txtColRow.Text = "C1R1"

            If tcTables.TabPages.Count > 1 Then
                For Each indexTabs As TabPage In tcTables.TabPages
                    If indexTabs.Text.Contains("(RO)") Then
                        Dim indexRO = indexTabs.Text.IndexOf("(RO)")
                        indexTabs.Text = indexTabs.Text.Remove(indexRO - 1, 5) 'The 5, it is the lenght of " (RO)", the white character before RO's word
                        indexTabs.Text = indexTabs.Text & " (RO)"
                    Else
                        indexTabs.Text = indexTabs.Text & " (RO)"
                    End If
                Next
                ' The new page is the selected tab, so its caption is the one left without "
                ' (RO)".
                tcTables.SelectedTab.Text = txthidetable.Text
            End If
            tsTablesOpen.PerformClick()
            Me.scMainChart.Panel1Collapsed = True
            Me.scMainTabControl.Panel2Collapsed = True
            ' The cursor is reset after the panels collapse here, the reverse of the order in
            ' two_clicks.
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox("Error loading table" & vbNewLine & "Cause: " & ex.Message.ToString, MsgBoxStyle.Exclamation, "Load table info")
        Finally

        End Try
    End Sub


    ''' <summary>
    ''' Styles a grid as read-only with user-chosen font, colours and border, then writes 1-based
    ''' numbers into the row headers. Row index 0 shows "1". Rows added later stay unnumbered until
    ''' this runs again.
    ''' </summary>
    Private Sub setrownumber_ro(ByVal dgv As DataGridView)
        Dim headerstyle As New DataGridViewCellStyle()
        headerstyle.BackColor = Color.Gainsboro
        headerstyle.Font = New System.Drawing.Font("Verdana", 9, FontStyle.Bold)

        With dgv
            .ColumnHeadersDefaultCellStyle = headerstyle
            .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
            ' AutoResizeColumns sizes columns once from the cells now on screen, while
            ' AutoSizeRowsMode keeps resizing rows as they scroll into view.
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
            .ColumnHeadersHeight = 30
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .GridColor = Color.Black
            .CellBorderStyle = My.Settings.BorderCell_User
            .BackgroundColor = Color.WhiteSmoke
            .ReadOnly = True
            'Change BackColor of headers
            .ColumnHeadersDefaultCellStyle.ForeColor = Color.White
            .ColumnHeadersDefaultCellStyle.BackColor = Color.Black
            .RowHeadersDefaultCellStyle.BackColor = Color.Black
            .RowHeadersDefaultCellStyle.SelectionBackColor = Color.Empty
            ' Where no theme draws the headers (Mono), their black back color is drawn: the numbers are white on it.
            If Not Application.RenderWithVisualStyles Then .RowHeadersDefaultCellStyle.ForeColor = Color.White
            'Change the Width of RowHeadars
            .RowHeadersWidth = 30
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            'Change DataError
            .ShowRowErrors = True
            .AllowUserToOrderColumns = True
            'Select cell from datagrid
            .DefaultCellStyle.SelectionBackColor = Color.Sienna
            .DefaultCellStyle.SelectionForeColor = Color.White
            'Change Sice format
            Dim mySize As Single
            ' Convert.ToSingle parses the stored zoom text with the current culture; text that is
            ' not a number throws, and this method has no Catch.
            mySize = Convert.ToSingle(My.Settings.Str_Value_Zoom)
            .DefaultCellStyle.Font = New System.Drawing.Font(My.Settings.Font_User, mySize, My.Settings.FontStyle_User)
            .DefaultCellStyle.ForeColor = My.Settings.FontColor_User
            .RowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row
            .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row1
        End With
        ' Numbering comes from each row's current index, so sorting and rerunning renumbers the
        ' rows top to bottom.
        For Each row As DataGridViewRow In dgv.Rows
            row.HeaderCell.Value = (row.Index + 1).ToString
            row.HeaderCell.ToolTipText = (row.Index + 1).ToString
        Next
        FitRows(dgv)
    End Sub

    ''' <summary>
    ''' Each tick adds 5, so from 0 it takes 20 ticks to reach 100, when the timer stops and
    ''' two_clicks runs. Increment clamps at Maximum, so the value ends at exactly 100 and the Case
    ''' matches.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr2.Tick
        Me.Cursor = Cursors.WaitCursor
        ' The progress bar is hidden on every tick; the loading form, kept on top, is what the
        ' user sees.
        frmloadingTable.Visible = True
        frmloadingTable.TopMost = True

        ToolStripProgressBar1.Increment(5)
        ToolStripProgressBar1.Minimum = 0
        ToolStripProgressBar1.Maximum = 100

        ToolStripProgressBar1.Visible = False
        ToolStripProgressBar1.Size = New Size(130, 10)

        Select Case ToolStripProgressBar1.Value
            Case 100
                tmr2.Stop()
                two_clicks()
                Me.Cursor = Cursors.Default
                ' The reset to 0 makes the next start take another 20 ticks.
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Visible = False
                frmloadingTable.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Draws each tcTables tab header itself. The selected tab is white with Sienna text and grown
    ''' by 2 pixels on every side. Other tabs are Gainsboro with black text.
    ''' </summary>
    Private Sub TabControl2_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles tcTables.DrawItem
        Dim thisPage As TabPage = Me.tcTables.TabPages(e.Index)
        Dim thisRect As Rectangle = Me.tcTables.GetTabRect(e.Index)
        Dim linGrBrush As New SolidBrush(Color.Gainsboro)
        Dim fillBrush As New SolidBrush(Color.Black)
        Dim sf As New StringFormat
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center

        If (e.State And DrawItemState.Selected) <> 0 Then
            linGrBrush.Color = Color.White
            fillBrush.Color = Color.Sienna
            thisRect.Inflate(2, 2)
        End If

        ' For side tabs the drawing is turned about the tab's centre: 270 degrees on the left, 90
        ' on the right. The rectangle is rebuilt around the origin with width and height swapped.
        ' Example: a tab at (0,10) that is 20 wide and 80 tall has its centre at (10,50) and
        ' becomes (-40,-10,80,20), so the text runs along the tab.
        If (Me.tcTables.Alignment = TabAlignment.Left) Or _
                    (Me.tcTables.Alignment = TabAlignment.Right) Then
            Dim rotateAngle As Single = 90
            If (Me.tcTables.Alignment = TabAlignment.Left) Then rotateAngle = 270

            Dim cp As New PointF(thisRect.Left + (thisRect.Width \ 2), _
                                  thisRect.Top + (thisRect.Height \ 2))
            e.Graphics.TranslateTransform(cp.X, cp.Y)
            e.Graphics.RotateTransform(rotateAngle)
            thisRect = New Rectangle(-(thisRect.Height \ 2), -(thisRect.Width \ 2), _
                thisRect.Height, thisRect.Width)
        End If

        e.Graphics.FillRectangle(linGrBrush, thisRect)
        e.Graphics.DrawString(thisPage.Text, e.Font, fillBrush, thisRect, sf)
        ' Resetting the transform keeps the rotation from carrying into the next tab's drawing.
        e.Graphics.ResetTransform()

        linGrBrush.Dispose()
        fillBrush.Dispose()
    End Sub

    ''' <summary>
    ''' Same drawing as for tcTables. Unselected colours come from the DrawTab1_User and
    ''' DrawTab2_User settings instead of fixed ones.
    ''' </summary>
    Private Sub TabControl3_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles tbcMenu.DrawItem
        Dim thisPage As TabPage = Me.tbcMenu.TabPages(e.Index)
        Dim thisRect As Rectangle = Me.tbcMenu.GetTabRect(e.Index)

        Dim linGrBrush As New SolidBrush(My.Settings.DrawTab1_User)
        Dim fillBrush As New SolidBrush(My.Settings.DrawTab2_User)
        Dim sf As New StringFormat
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center


        If (e.State And DrawItemState.Selected) <> 0 Then
            linGrBrush.Color = Color.White
            fillBrush.Color = Color.Sienna
            thisRect.Inflate(2, 2)
        End If


        If (Me.tbcMenu.Alignment = TabAlignment.Left) Or _
                    (Me.tbcMenu.Alignment = TabAlignment.Right) Then
            Dim rotateAngle As Single = 90
            If (Me.tbcMenu.Alignment = TabAlignment.Left) Then rotateAngle = 270

            Dim cp As New PointF(thisRect.Left + (thisRect.Width \ 2), _
                                  thisRect.Top + (thisRect.Height \ 2))
            e.Graphics.TranslateTransform(cp.X, cp.Y)
            e.Graphics.RotateTransform(rotateAngle)
            thisRect = New Rectangle(-(thisRect.Height \ 2), -(thisRect.Width \ 2), _
                thisRect.Height, thisRect.Width)
        End If


        e.Graphics.FillRectangle(linGrBrush, thisRect)
        e.Graphics.DrawString(thisPage.Text, e.Font, fillBrush, thisRect, sf)
        e.Graphics.ResetTransform()

        linGrBrush.Dispose()
        fillBrush.Dispose()
    End Sub

    ''' <summary>
    ''' Runs the cmsDataCell item chosen on the data grid (page 0, control 0). Failures are shown in
    ''' a message box.
    ''' </summary>
    Private Sub contextmenu_click(ByVal sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs)

        Try
            Dim AddMyHeader As String = ""
            ' Mono opens the current cell's editor on the right-click; its old text would overwrite Paste / Delete.
            CType(tcTabInsideTables.TabPages.Item(0).Controls.Item(0), DataGridView).EndEdit()


            ' Nothing happens unless the current cell is selected. With no current cell the click
            ' ends here without a message.
            If CType(tcTabInsideTables.TabPages.Item(0).Controls.Item(0), DataGridView).CurrentCell Is Nothing Then Exit Try
            If CType(tcTabInsideTables.TabPages.Item(0).Controls.Item(0), DataGridView).CurrentCell.Selected Then

                ' Items are matched by their shown text, so renaming an item in the menu silently
                ' drops its action.
                Select Case e.ClickedItem.Text
                    Case "Copy"
                        Call CopyToClipboard()

                        cmsDataCell.Close()

                    Case "Paste"
                        Call PasteClipboardValue()

                        cmsDataCell.Close()
                    Case "Delete"

                        For Each cell As DataGridViewCell In CType(tcTabInsideTables.TabPages.Item(0).Controls.Item(0), DataGridView).SelectedCells
                            ' Writes DBNull.Value, the ADO.NET null marker, into each selected
                            ' cell; no rows are removed.
                            cell.Value = DBNull.Value
                        Next
                        cmsDataCell.Close()

                    Case "Import to ELRANEX SQL"
                        import_to_data()
                    Case "Move first row"
                        ' The move items act through the binding navigator's buttons, not on the
                        ' grid itself.
                        BindingNavigatorMoveFirstItem.PerformClick()
                    Case "Move last row"
                        BindingNavigatorMoveLastItem.PerformClick()

                End Select

            End If
        Catch ex As Exception
            MsgBox("Error running menu action" & vbNewLine & "Cause: " & ex.Message.ToString, MsgBoxStyle.Exclamation, "Data cell menu")
        End Try
    End Sub
    ''' <summary>
    ''' Attaches cmsDataCell to the data grid when the current cell is selected. Removing the
    ''' handler before adding it keeps exactly one subscription, so repeated clicks don't run a menu
    ''' action twice; RemoveHandler with nothing attached does nothing. A current cell is required,
    ''' since there is no Try here.
    ''' </summary>
    Private Sub MenuCell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If CType(tcTabInsideTables.TabPages.Item(0).Controls.Item(0), DataGridView).CurrentCell.Selected Then
            CType(tcTabInsideTables.TabPages.Item(0).Controls.Item(0), DataGridView).ContextMenuStrip = cmsDataCell
            RemoveHandler cmsDataCell.ItemClicked, AddressOf contextmenu_click
            AddHandler cmsDataCell.ItemClicked, AddressOf contextmenu_click

        End If
    End Sub

#Region "Copy, Paste"
    ''' <summary>
    ''' Copies the selected cells of the data grid with GetClipboardContent, which gives the grid's
    ''' own clipboard formats. A busy clipboard raises ExternalException, whose message is written
    ''' to the grid's Text. Any other exception falls to the empty outer Catch, so the copy ends
    ''' with no message.
    ''' </summary>
    Private Sub CopyToClipboard()
        Try
            cmsDataCell.Close()

            Dim selectedCellCount As Integer = CType(tcTabInsideTables.TabPages.Item(0).Controls.Item(0), DataGridView).GetCellCount(DataGridViewElementStates.Selected)
            If selectedCellCount > 0 Then
                Try
                    Clipboard.SetDataObject(CType(tcTabInsideTables.TabPages.Item(0).Controls.Item(0), DataGridView).GetClipboardContent())
                    CType(tcTabInsideTables.TabPages.Item(0).Controls.Item(0), DataGridView).CurrentCell = CType(Clipboard.GetDataObject, DataGridViewCell)
                Catch ex As ExternalException
                    CType(tcTabInsideTables.TabPages.Item(0).Controls.Item(0), DataGridView).Text = "The Clipboard could not be accessed. Please try again."
                End Try
            End If
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Pastes clipboard text as a block whose top-left corner is the top-left of the selection.
    ''' Cells that would fall past the last column or last row are skipped, never added. Example:
    ''' "a&lt;TAB&gt;b" pasted at column 2 of a three-column grid sets only column 2 to "a".
    ''' </summary>
    Private Sub PasteClipboardValue()
        cmsDataCell.Close()
        If ( _
              CType(tcTabInsideTables.TabPages.Item(0).Controls.Item(0), DataGridView).SelectedCells.Count = 0 _
        ) Then
            MessageBox.Show("Please select a cell", "Paste", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        Dim startCell As DataGridViewCell = GetStartCell(CType(tcTabInsideTables.TabPages.Item(0).Controls.Item(0), DataGridView))
        ' With no text on the clipboard GetText gives "", which parses to a single empty field, so
        ' the start cell is set to "".
        Dim clipboardValue As Dictionary(Of Integer, Dictionary(Of Integer, String)) = ClipBoardValues(Clipboard.GetText())
        Dim iRowIndex As Integer = startCell.RowIndex

        ' Target row and column advance by position in the parsed data, one step per line and per
        ' field.
        For Each rowClipBoard As Integer In clipboardValue.Keys
            Dim iColIndex As Integer = startCell.ColumnIndex
            For Each cellClipBoard As Integer In clipboardValue(rowClipBoard).Keys
                If iColIndex <= CType(tcTabInsideTables.TabPages.Item(0).Controls.Item(0), DataGridView).Columns.Count - 1 AndAlso iRowIndex <= CType(tcTabInsideTables.TabPages.Item(0).Controls.Item(0), DataGridView).Rows.Count - 1 Then
                    Dim cell As DataGridViewCell = CType(tcTabInsideTables.TabPages.Item(0).Controls.Item(0), DataGridView).Item(iColIndex, iRowIndex)
                    cell.Value = clipboardValue(rowClipBoard)(cellClipBoard)
                End If

                iColIndex += 1
            Next

            iRowIndex += 1
        Next
    End Sub


    ''' <summary>
    ''' Finds the smallest row index and smallest column index among the selected cells, each on its
    ''' own. Starting from the last row and column means any selected cell can lower them. For cells
    ''' at (column 3, row 1) and (column 1, row 4) the result is (column 1, row 1), which need not
    ''' be selected itself. Returns Nothing when no cell is selected.
    ''' </summary>
    Private Function GetStartCell(ByVal dgView As DataGridView) As DataGridViewCell
        If dgView.SelectedCells.Count = 0 Then
            Return Nothing
        End If

        Dim rowIndex As Integer = dgView.Rows.Count - 1
        Dim colIndex As Integer = dgView.Columns.Count - 1

        For Each dgvCell As DataGridViewCell In dgView.SelectedCells
            If dgvCell.RowIndex < rowIndex Then
                rowIndex = dgvCell.RowIndex
            End If
            If dgvCell.ColumnIndex < colIndex Then
                colIndex = dgvCell.ColumnIndex
            End If
        Next

        Return dgView(colIndex, rowIndex)
    End Function

    ''' <summary>
    ''' Turns tab-separated clipboard text into line number to field number to text, both counted
    ''' from 0. Example: "1&lt;TAB&gt;2&lt;CR&gt;&lt;LF&gt;3&lt;CR&gt;&lt;LF&gt;" becomes
    ''' {0:{0:"1",1:"2"}, 1:{0:"3"}}.
    ''' </summary>
    Private Function ClipBoardValues(ByVal clipboardValue As [String]) As Dictionary(Of Integer, Dictionary(Of Integer, [String]))
        Dim copyValues As New Dictionary(Of Integer, Dictionary(Of Integer, [String]))()

        ' Trimming trailing CR and LF first keeps a final line break from adding an empty last
        ' row. Only CRLF and LF end a line; a lone CR stays inside the field text.
        Dim lines As String() = clipboardValue.TrimEnd(ControlChars.Cr, ControlChars.Lf).Split(New String() {ControlChars.CrLf, ControlChars.Lf}, StringSplitOptions.None)

        For i As Integer = 0 To lines.Length - 1
            copyValues(i) = New Dictionary(Of Integer, [String])()
            Dim lineContent As String() = lines(i).Split(New [Char]() {ControlChars.Tab})

            If lineContent.Length = 0 Then
                copyValues(i)(0) = [String].Empty
            Else
                For j As Integer = 0 To lineContent.Length - 1
                    copyValues(i)(j) = lineContent(j)
                Next
            End If
        Next

        Return copyValues
    End Function
#End Region

End Class
