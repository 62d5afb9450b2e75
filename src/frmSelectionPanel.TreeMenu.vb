' Handles the menu, toolbar and tree events of the selection form. Toolbar buttons are shown or
' hidden and their visibility is saved to My.Settings. The handlers drive the WebBrowser on the
' selected tcTables tab, zoom and restyle the grid on tcTabInsideTables' first page, and resize
' the input area against the split container spc1. The four trees Tree1, tree2, tree3 and tree4
' are chosen by TCTreev.SelectedIndex 0 to 3; selecting a node writes the table name and
' connection text into My.Settings, where later windows find them. Controls are reached through
' DirectCast on Controls.Item(0), so each tab page must hold its grid, browser or tree as its
' first control.
Imports Npgsql
Imports System.Resources
Imports System.Runtime.InteropServices
Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class frmSelectionPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each toggle in this group flips one toolbar button and writes the new state to its setting
    ''' in the same branch, so after every click the setting equals the button's Visible value.
    ''' </summary>
    Private Sub NewTaskToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NewTaskToolStripMenuItem.Click
        If NewToolStripButton.Visible = True Then
            NewToolStripButton.Visible = False
            My.Settings.NewTask_Visible = False
        Else
            NewToolStripButton.Visible = True
            My.Settings.NewTask_Visible = True
        End If
    End Sub

    Private Sub OpenSavedQueryToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenSavedQueryToolStripMenuItem.Click
        If OpenToolStripButton.Visible = True Then
            OpenToolStripButton.Visible = False
            My.Settings.Open_Visible = False
        Else
            OpenToolStripButton.Visible = True
            My.Settings.Open_Visible = True
        End If
    End Sub

    Private Sub SaveTableToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveTableToolStripMenuItem.Click
        If SaveToolStripButton.Visible = True Then
            SaveToolStripButton.Visible = False
            My.Settings.Save_Table_Visible = False
        Else
            SaveToolStripButton.Visible = True
            My.Settings.Save_Table_Visible = True
        End If
    End Sub


    Private Sub CheckForUpdatesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        If btnUpdatemenu.Visible = True Then
            btnUpdatemenu.Visible = False
            My.Settings.Check_Updates_Visible = False
        Else
            btnUpdatemenu.Visible = True
            My.Settings.Check_Updates_Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Opens the connection status window modally, owned by this form, so the selection panel is
    ''' blocked until it closes.
    ''' </summary>
    Private Sub ToolStripButton6_Click_1(sender As System.Object, e As System.EventArgs) Handles tsbCnnStatus.Click
        Dim form5 = New frmCnnSatus()

        form5.ShowDialog(Me)
    End Sub

    Private Sub SaveCurrentTableToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveCurrentTableToolStripMenuItem.Click
        ' This menu item and Save Changes both go through btnSave1's handler, so saving has a single code
        ' path; btnSave1.PerformClick did nothing while the ribbon showed another tab than Main.
        btnSave1_Click(sender, e)
    End Sub

    Private Sub SaveChangesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveChangesToolStripMenuItem.Click
        btnSave1_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Every browser handler expects the selected tcTables tab's first control to be a WebBrowser;
    ''' DirectCast throws otherwise, and only this handler swallows that exception.
    ''' </summary>
    Private Sub btnHome_Click(sender As System.Object, e As System.EventArgs) Handles btnHome.Click
        Try
            Dim d = DirectCast(tcTables.SelectedTab.Controls.Item(0), WebBrowser)
            d.Navigate("http://www.toolmaker.example/p/index.html")
            d.ScriptErrorsSuppressed = True
        Catch ex As Exception
        Finally

        End Try
    End Sub

    Private Sub btnBack_Click(sender As System.Object, e As System.EventArgs) Handles btnBack.Click
        Dim d = DirectCast(tcTables.SelectedTab.Controls.Item(0), WebBrowser)
        d.GoBack()
        d.ScriptErrorsSuppressed = True
    End Sub

    Private Sub btnForward_Click(sender As System.Object, e As System.EventArgs) Handles btnForward.Click
        Dim d = DirectCast(tcTables.SelectedTab.Controls.Item(0), WebBrowser)
        d.GoForward()
        d.ScriptErrorsSuppressed = True
    End Sub

    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        Dim d = DirectCast(tcTables.SelectedTab.Controls.Item(0), WebBrowser)
        d.Refresh()
        d.ScriptErrorsSuppressed = True

        ' Reads the page address right after the reload request and shows it in the cell content
        ' box.
        txtCellContent.Text = d.Url.ToString
    End Sub

    Private Sub btnBuscarWeb_Click(sender As System.Object, e As System.EventArgs)
        Dim d = DirectCast(tcTables.SelectedTab.Controls.Item(0), WebBrowser)
        ' EscapeDataString percent-encodes the search text before it is appended to the query, so
        ' "a b" is sent as "a%20b" and characters such as & or # cannot break the URL.
        d.Navigate("https://www.google.com/?hl=en#hl=en&q=" + Uri.EscapeDataString(txtSearchWord.Text))
        d.ScriptErrorsSuppressed = True
    End Sub

    Private Sub btnStop_Click(sender As System.Object, e As System.EventArgs) Handles btnStop.Click
        Dim d = DirectCast(tcTables.SelectedTab.Controls.Item(0), WebBrowser)
        d.Stop()
        d.ScriptErrorsSuppressed = True
    End Sub

    ''' <summary>
    ''' Resets the grid's selection and look and puts the word-search controls back in their
    ''' starting state: search button shown, clear button hidden, text emptied. Any error is shown
    ''' in a message box.
    ''' </summary>
    Private Sub refresh1()
        Try

            DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).ClearSelection()
            DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).Refresh()
            DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).GridColor = Color.Black

            btnClearAllWord.Visible = False
            btnSearchWord.Visible = True
            txtSearchWord.Clear()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnCustomSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnCustomSearch.Click
        ' new_dataset runs before the advanced search dialog is created, and the dialog is modal,
        ' so this handler resumes only after it closes.
        new_dataset()

        Dim form10 = New frmAdvancedSearch()
        form10.ShowDialog(Me)


    End Sub

    ''' <summary>
    ''' Both Find/Replace items open a new non-modal window on each click; nothing stops several
    ''' from being open at once.
    ''' </summary>
    Private Sub FindReplaceToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles FindReplaceToolStripMenuItem1.Click
        Dim from111 = New frmFindReplace()
        from111.Show()
    End Sub

    Private Sub FindReplaceToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FindReplaceToolStripMenuItem.Click

        Dim form11 = New frmFindReplace()
        form11.Show()

    End Sub

    ' Mono: a key pressed in the combo's text, Esc or Enter too, drops its selection, and the next table's load then
    ' selected the row count again and ran the handler below in the middle of that load.
    Private Sub cboRowPage_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboRowPage.KeyPress
        If e.KeyChar = ChrW(Keys.Escape) OrElse e.KeyChar = ChrW(Keys.Enter) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' The combo and Nud1 are disabled while the page number is nudged, so neither control can
    ''' start another change during the pause.
    ''' </summary>
    Private Sub cboRowPage_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboRowPage.SelectedIndexChanged
        ' The row count is stored as the chosen item: under Mono the Text is still empty while a bound combo selects.
        My.Settings.Str_Rows_Show = cboRowPage.SelectedItem.ToString

        Me.Cursor = Cursors.WaitCursor
        Nud1.Enabled = False

        cboRowPage.Enabled = False
        Me.Cursor = Cursors.Default

        btnSave1.BackColor = Color.White
        lblToolTips.Visible = False

        ' Nud1 must actually change value for its ValueChanged event to fire. From 3 it goes 3 →
        ' 1; from 1 the maximum is raised to 5000 and it goes 1 → 2, then back to 1 below, so in
        ' both cases at least one change event occurs.
        If Nud1.Value > 1 Then
            Nud1.Value = 1

        ElseIf Nud1.Value = 1 Then
            Nud1.Maximum = 5000
            Nud1.Value = 2

        End If

        ' Blocks the UI thread for one second between the nudge and the final reset to page 1.
        Threading.Thread.Sleep(1000)

        Nud1.Value = 1
        Nud1.Enabled = True
        cboRowPage.Enabled = True
    End Sub

#Region "zoom and magnifier"

    ''' <summary>
    ''' Runs on each scroll of the zoom bar; the bar's range is 6 to 30 points and its value becomes
    ''' the grid's font size.
    ''' </summary>
    Private Sub tbZoom_Scroll(sender As System.Object, e As System.EventArgs) Handles tbZoom.Scroll
        Me.Cursor = Cursors.Hand
        Dim cellSize As Integer
        cellSize = DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).DefaultCellStyle.Font.Size

        tbZoom.Minimum = 6
        tbZoom.Maximum = 30
        tbZoom.TickFrequency() = 50
        tbZoom.LargeChange() = 10
        tbZoom.SmallChange() = 10
        cellSize = tbZoom.Value

        Dim percent As Integer

        ' The percentage is taken against the 30-point maximum. For 15 the result is 15 * 100 / 30
        ' = 50, shown as "50 %"; for 8 the Double 26.67 is rounded on assignment to Integer,
        ' giving 27.
        percent = tbZoom.Value * 100 / 30
        lblPercentZoom.Text = percent.ToString("0") + " %"

        ' Settings are written to disk only when the zoom value differs from the stored one, so
        ' scrolling back and forth over the same stop does not save again.
        If My.Settings.Str_Value_Zoom <> tbZoom.Value Then

            My.Settings.Str_Value_Zoom = tbZoom.Value
            My.Settings.Save()

        End If

        '//set font size
        DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).DefaultCellStyle.Font = _
            New Font(My.Settings.Font_User, tbZoom.Value, My.Settings.FontStyle_User)

        ' The user's font name, style and colour from settings are kept and only the size follows
        ' the bar; FitRows then adjusts the rows to the saved RowHeight.
        DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).DefaultCellStyle.ForeColor = My.Settings.FontColor_User
        FitRows(DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView), My.Settings.RowHeight)

    End Sub

    ''' <summary>
    ''' Steps the grid font up by one point from its current size and stores the new size as a
    ''' string in the same setting the zoom bar uses.
    ''' </summary>
    Private Sub ZoomToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ZoomToolStripMenuItem1.Click
        Dim cellSize As Single

        cellSize = DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).DefaultCellStyle.Font.Size
        DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).DefaultCellStyle.Font = _
            New Font("Verdana", cellSize + 1, FontStyle.Regular)
        ' This menu path always uses Verdana Regular, not the user font from settings.
        My.Settings.Str_Value_Zoom = Convert.ToString(cellSize + 1)
        FitRows(DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView), My.Settings.RowHeight)
    End Sub

    ''' <summary>
    ''' Mirror of the zoom-in item: one point smaller, Verdana Regular, size saved as text.
    ''' </summary>
    Private Sub ZoomToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles ZoomToolStripMenuItem2.Click
        Dim cellSize As Single

        cellSize = DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).DefaultCellStyle.Font.Size
        DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).DefaultCellStyle.Font = _
            New Font("Verdana", cellSize - 1, FontStyle.Regular)
        My.Settings.Str_Value_Zoom = Convert.ToString(cellSize - 1)
        FitRows(DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView), My.Settings.RowHeight)

    End Sub

    ''' <summary>
    ''' Applies a chosen font to the selected cells, but only when the current cell is itself
    ''' selected; a missing current cell throws, and the inner Catch ignores it.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem7.Click
        Try

            Dim cell As DataGridViewCell
            Dim i As Integer

            Try

                Select Case tcTables.SelectedTab.Text

                    Case "Table 1"

                        If DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).CurrentCell.Selected = True Then

                            If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

                                ' The loop walks the selection from the end and gives the font to
                                ' every selected cell, not only the current one. Cells get a copy:
                                ' Mono's dialog disposes its own Font once it is changed again.
                                For i = DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).SelectedCells.Count - 1 To 0 Step -1
                                    cell = DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).SelectedCells.Item(i)
                                    cell.Style.Font = New Font(FontDialog1.Font, FontDialog1.Font.Style)
                                Next i

                            End If
                            Exit Sub
                        End If

                    ' Tabs other than "Table 1" get the same treatment, so the result does not
                    ' depend on the tab's caption.
                    Case Is <> "Table 1"

                        If DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).CurrentCell.Selected = True Then

                            If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

                                For i = DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).SelectedCells.Count - 1 To 0 Step -1
                                    cell = DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).SelectedCells.Item(i)
                                    cell.Style.Font = New Font(FontDialog1.Font, FontDialog1.Font.Style)
                                Next i

                            End If
                            Exit Sub
                        End If
                    Case Else
                        FontDialog1.Dispose()

                End Select

            Catch ex As Exception

            End Try
        Finally


        End Try

    End Sub

    ''' <summary>
    ''' A txtCellContent height of 40 marks the expanded state. Expanding grows the input panels by
    ''' 20 and moves spc1 down 20 while shrinking it by 20, so its bottom edge stays put. The height
    ''' check stops a second click from shifting spc1 again.
    ''' </summary>
    Private Sub btnExpandArea_Click(sender As System.Object, e As System.EventArgs) Handles btnExpandArea.Click

        If txtCellContent.Height <> 40 AndAlso DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).Visible Then

            pnlAreaInput.Size = New Size(pnlAreaInput.Width, 60)
            pnlAreaInputSmall.Size = New Size(pnlAreaInputSmall.Width, 55)
            txtCellContent.Size = New Size(txtCellContent.Width, 40)
            spc1.Location = New Point(22, spc1.Location.Y + 20)

            spc1.Size = New Size(spc1.Width, spc1.Height - 20)

            btnExpandArea.Visible = False
            btnCollapseArea.Visible = True
            ' Only when the tree is visible is the collapse button also moved to the top of its
            ' panel.
            btnCollapseArea.Location = New Point(btnCollapseArea.Location.X, 6)
        ElseIf txtCellContent.Height <> 40 AndAlso Not DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).Visible Then

            pnlAreaInput.Size = New Size(pnlAreaInput.Width, 60)
            pnlAreaInputSmall.Size = New Size(pnlAreaInputSmall.Width, 55)
            txtCellContent.Size = New Size(txtCellContent.Width, 40)
            spc1.Location = New Point(22, spc1.Location.Y + 20)

            spc1.Size = New Size(spc1.Width, spc1.Height - 20)

            btnExpandArea.Visible = False
            btnCollapseArea.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Reverses the expand step exactly: panels back to 40 and 36, the text box to 20, and spc1
    ''' moved up 20 while growing 20. It acts only when the area is currently expanded.
    ''' </summary>
    Private Sub btnCollapseArea_Click(sender As System.Object, e As System.EventArgs) Handles btnCollapseArea.Click

        If txtCellContent.Height = 40 AndAlso DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).Visible Then

            pnlAreaInput.Size = New Size(pnlAreaInput.Width, 40)
            pnlAreaInputSmall.Size = New Size(pnlAreaInputSmall.Width, 36)
            txtCellContent.Size = New Size(txtCellContent.Width, 20)
            spc1.Location = New Point(22, spc1.Location.Y - 20)
            spc1.Size = New Size(spc1.Width, spc1.Height + 20)

            btnCollapseArea.Visible = False
            btnExpandArea.Visible = True
        ElseIf txtCellContent.Height = 40 AndAlso Not DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).Visible Then

            pnlAreaInput.Size = New Size(pnlAreaInput.Width, 40)
            pnlAreaInputSmall.Size = New Size(pnlAreaInputSmall.Width, 36)
            txtCellContent.Size = New Size(txtCellContent.Width, 20)
            spc1.Location = New Point(22, spc1.Location.Y - 20)
            spc1.Size = New Size(spc1.Width, spc1.Height + 20)

            btnCollapseArea.Visible = False
            btnExpandArea.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Works through the same open and close buttons as the toolbar, so panel state, button
    ''' visibility and the input area stay in step; the menu check mark records which way it went.
    ''' </summary>
    Private Sub MaximizeTabToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MaximizeTabToolStripMenuItem.Click

        If tsTablesOpen.Visible = True Then

            Me.tsTablesOpen.PerformClick()
            MaximizeTabToolStripMenuItem.Checked = True

        Else

            Me.tsTablesClose.PerformClick()
            MaximizeTabToolStripMenuItem.Checked = False

        End If

    End Sub

    Private Sub InANewTabToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles InANewTabToolStripMenuItem.Click
        Try
            two_clicks_Tab()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Loading in the current tab is deferred to tmr2's Tick instead of being done here, the same
    ''' as pressing Enter in a tree.
    ''' </summary>
    Private Sub InCurrentTabToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles InCurrentTabToolStripMenuItem.Click

        tmr2.Start()

    End Sub

#End Region

    ''' <summary>
    ''' The four trees map to TCTreev tabs 0 to 3 in this order; any other index does nothing.
    ''' </summary>
    Private Sub AlphabeticalOrderToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AlphabeticalOrderToolStripMenuItem.Click

        If TCTreev.SelectedIndex = 0 Then
            Tree1.Sort()

        ElseIf TCTreev.SelectedIndex = 1 Then
            tree2.Sort()

        ElseIf TCTreev.SelectedIndex = 2 Then
            tree3.Sort()

        ElseIf TCTreev.SelectedIndex = 3 Then
            tree4.Sort()

        End If

    End Sub

    Private Sub ComparatibleOrderToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ComparatibleOrderToolStripMenuItem.Click

        If TCTreev.SelectedIndex = 0 Then
            ' Setting TreeViewNodeSorter makes the tree re-sort its nodes at once with the given
            ' comparer.
            Tree1.TreeViewNodeSorter = New NodeSorter()

        ElseIf TCTreev.SelectedIndex = 1 Then
            tree2.TreeViewNodeSorter = New NodeSorter()

        ElseIf TCTreev.SelectedIndex = 2 Then
            tree3.TreeViewNodeSorter = New NodeSorter()

        ElseIf TCTreev.SelectedIndex = 3 Then
            tree4.TreeViewNodeSorter = New NodeSorter()

        End If

    End Sub

    ''' <summary>
    ''' Control.Refresh only repaints the tree; it does not reload its nodes. Reloading is done by
    ''' the Load Procedures/Views item.
    ''' </summary>
    Private Sub RefreshTreeviewToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RefreshTreeviewToolStripMenuItem.Click

        If TCTreev.SelectedIndex = 0 Then
            Tree1.Refresh()

        ElseIf TCTreev.SelectedIndex = 1 Then
            tree2.Refresh()

        ElseIf TCTreev.SelectedIndex = 2 Then
            tree3.Refresh()

        ElseIf TCTreev.SelectedIndex = 3 Then
            tree4.Refresh()

        End If

    End Sub

    Private Sub DisconnectToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DisconnectToolStripMenuItem.Click

        cnn_dialog_show()

    End Sub

    Private Sub TableInfoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TableInfoToolStripMenuItem.Click

        ' Opens nothing when no node is selected in the open tree tab.
        If DirectCast(TCTreev.SelectedTab.Controls(0), TreeView).SelectedNode Is Nothing Then Exit Sub
        If TCTreev.SelectedIndex = 0 Then

            ' The table name and the connection text are placed in My.Settings before frmTableInfo
            ' is created, and the connection text is replaced by its encrypted form in the same
            ' step.
            My.Settings.str_tableName_ColInfo = Tree1.SelectedNode.Text
            My.Settings.str_TableName_Cnn = txthidecnn.Text

            Dim encryptedCnn As String = Encrypt(My.Settings.str_TableName_Cnn, "YOUR_ENCRYPTION_KEY")
            My.Settings.str_TableName_Cnn = encryptedCnn

        ElseIf TCTreev.SelectedIndex = 1 Then

            My.Settings.str_tableName_ColInfo = tree2.SelectedNode.Text
            My.Settings.str_TableName_Cnn = txthidecnn.Text

            Dim encryptedCnn As String = Encrypt(My.Settings.str_TableName_Cnn, "YOUR_ENCRYPTION_KEY")
            My.Settings.str_TableName_Cnn = encryptedCnn

        ElseIf TCTreev.SelectedIndex = 2 Then

            My.Settings.str_tableName_ColInfo = tree3.SelectedNode.Text
            My.Settings.str_TableName_Cnn = txthidecnn.Text

            Dim encryptedCnn As String = Encrypt(My.Settings.str_TableName_Cnn, "YOUR_ENCRYPTION_KEY")
            My.Settings.str_TableName_Cnn = encryptedCnn

        End If

        Dim from11 = New frmTableInfo()
        from11.Show()

    End Sub

    ''' <summary>
    ''' Right clicks only: the context menu opens at the click point, relative to the tree that
    ''' raised the event.
    ''' </summary>
    Private Sub Treeview_MouseR(sender As Object, e As MouseEventArgs)

        If (e.Button = Windows.Forms.MouseButtons.Right) Then
            cmsTreeview.Show(DirectCast(sender, Control), e.Location)
        End If

    End Sub

    Private Sub RowInWindowToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Try

            ' Works only when the current cell is selected. The dataset, the current row's index
            ' and the first table are placed in My.Settings before the row window is created; any
            ' error is ignored.
            If DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).CurrentCell.Selected = True Then

                My.Settings.ds_Row_in_Windows = ds

                Dim int = DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).CurrentRow.Index
                My.Settings.int_Row_in_Window = int

                dt = ds.Tables(0)
                My.Settings.str_Row_in_Window = dt

                Dim frmSelectRowWIndow = New frmRownInWindow

                frmSelectRowWIndow.Show(Me)

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The progress bar is stepped from 1 to 100, with 25 ms per step (about 2.5 seconds on the UI
    ''' thread), before autosave_changes_table runs. tsddbMessage is hidden meanwhile and shown
    ''' again only if it was visible when the tick started.
    ''' </summary>
    Private Sub TimerClose_Tick(sender As System.Object, e As System.EventArgs) Handles Timersave.Tick
        'save changes in the opened tables

        If tsddbMessage.Visible = True Then
            pbSaving.Maximum = 100
            tsddbMessage.Visible = False
            pbSaving.Visible = True
            pbSaving.Value = 1
            While pbSaving.Value < 100
                pbSaving.Value += 1
                Threading.Thread.Sleep(25)

            End While
            autosave_changes_table()
            pbSaving.Visible = False
            tsddbMessage.Visible = True
            pbSaving.Value = 1

        Else
            pbSaving.Maximum = 100
            pbSaving.Visible = True
            pbSaving.Value = 1
            While pbSaving.Value < 100
                pbSaving.Value += 1
                Threading.Thread.Sleep(25)

            End While
            autosave_changes_table()
            pbSaving.Visible = False
            pbSaving.Value = 1

        End If

    End Sub


#Region "Cell mouse event in tables"

    ''' <summary>
    ''' Reads the node from the tree on the selected TCTreev tab, not from sender, and stores its
    ''' text and the connection text for later windows.
    ''' </summary>
    Private Sub tree1_AfterSelect_1(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles Tree1.AfterSelect

        My.Settings.str_tableName_ColInfo = DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).SelectedNode.Text
        My.Settings.str_TableName_Cnn = txthidecnn.Text

        ' Removing before adding keeps exactly one subscription per tree. RemoveHandler does
        ' nothing when none exists, and without it every new selection would add another copy,
        ' firing the menu and double-click handlers several times.
        RemoveHandler DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).MouseClick, AddressOf Treeview_MouseR
        RemoveHandler DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).MouseDoubleClick, AddressOf tree_MouseDown
        AddHandler DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).MouseClick, AddressOf Treeview_MouseR
        AddHandler DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).MouseDoubleClick, AddressOf tree_MouseDown


    End Sub

    ''' <summary>
    ''' Same steps as Tree1's handler, for the second tree tab.
    ''' </summary>
    Private Sub tree2_AfterSelect(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles tree2.AfterSelect
        My.Settings.str_tableName_ColInfo = DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).SelectedNode.Text
        My.Settings.str_TableName_Cnn = txthidecnn.Text

        RemoveHandler DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).MouseClick, AddressOf Treeview_MouseR
        RemoveHandler DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).MouseDoubleClick, AddressOf tree_MouseDown
        AddHandler DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).MouseClick, AddressOf Treeview_MouseR
        AddHandler DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).MouseDoubleClick, AddressOf tree_MouseDown

    End Sub

    ''' <summary>
    ''' Same steps as Tree1's handler, for the third tree tab.
    ''' </summary>
    Private Sub tree3_AfterSelect(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles tree3.AfterSelect
        My.Settings.str_tableName_ColInfo = DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).SelectedNode.Text
        My.Settings.str_TableName_Cnn = txthidecnn.Text


        RemoveHandler DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).MouseClick, AddressOf Treeview_MouseR
        RemoveHandler DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).MouseDoubleClick, AddressOf tree_MouseDown
        AddHandler DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).MouseClick, AddressOf Treeview_MouseR
        AddHandler DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).MouseDoubleClick, AddressOf tree_MouseDown

    End Sub

    ''' <summary>
    ''' Same steps as Tree1's handler, for the fourth tree tab.
    ''' </summary>
    Private Sub tree4_AfterSelect(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles tree4.AfterSelect
        My.Settings.str_tableName_ColInfo = DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).SelectedNode.Text
        My.Settings.str_TableName_Cnn = txthidecnn.Text


        RemoveHandler DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).MouseClick, AddressOf Treeview_MouseR
        RemoveHandler DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).MouseDoubleClick, AddressOf tree_MouseDown
        AddHandler DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).MouseClick, AddressOf Treeview_MouseR
        AddHandler DirectCast(TCTreev.SelectedTab.Controls.Item(0), TreeView).MouseDoubleClick, AddressOf tree_MouseDown

    End Sub


#End Region

#Region "Keydown event in tables"


    ''' <summary>
    ''' Enter in any of the four trees only starts tmr2, so opening the selected item follows the
    ''' same path as the In Current Tab menu item.
    ''' </summary>
    Private Sub treeview3_keydown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Tree1.KeyDown
        If e.KeyCode = Keys.Enter Then
            tmr2.Start()

        End If
    End Sub

    Private Sub treeview2_keydown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tree2.KeyDown
        If e.KeyCode = Keys.Enter Then
            tmr2.Start()

        End If
    End Sub

    Private Sub treeview1_keydown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tree3.KeyDown
        If e.KeyCode = Keys.Enter Then
            tmr2.Start()

        End If
    End Sub

    Private Sub tree4_keydown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tree4.KeyDown
        If e.KeyCode = Keys.Enter Then
            tmr2.Start()

        End If
    End Sub

#End Region

    ''' <summary>
    ''' Reloads the content of the selected tree tab: tables, procedures, views or functions for
    ''' indexes 0 to 3.
    ''' </summary>
    Private Sub LoadProceduresViewsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LoadProceduresViewsToolStripMenuItem.Click

        If TCTreev.SelectedIndex = 0 Then
            tree_tables()


        ElseIf TCTreev.SelectedIndex = 1 Then
            tree_procedures()


        ElseIf TCTreev.SelectedIndex = 2 Then
            tree_views()


        ElseIf TCTreev.SelectedIndex = 3 Then
            tree_functions()

        End If

    End Sub

    Private Sub OpenAdvancedSearchToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

        Dim customViewForm = New frmCustomView()

        customViewForm.Show()

    End Sub

    ''' <summary>
    ''' Restyles whole selected rows, but only when the current row is selected. The outer loop
    ''' picks a cell position within each row and the inner loop walks the selected rows from the
    ''' end.
    ''' </summary>
    Private Sub ToolStripMenuItem12_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem12.Click

        Try
            Dim cell As DataGridViewCell
            Dim i, rowIdx As Integer

            Try

                Select Case tcTables.SelectedTab.Text


                    Case Else

                        If DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).CurrentRow.Selected = True Then

                            If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

                                For i = DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).SelectedCells.Count - 1 To 0 Step -1

                                    For rowIdx = DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).SelectedRows.Count - 1 To 0 Step -1
                                        cell = DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).SelectedRows.Item(rowIdx).Cells.Item(i)
                                        ' A copy, as for the cell font: Mono's dialog disposes its own.
                                        cell.Style.Font = New Font(FontDialog1.Font, FontDialog1.Font.Style)
                                    Next rowIdx
                                Next i

                            End If

                        End If

                        FontDialog1.Dispose()


                End Select

            Catch ex As Exception

            End Try
        Finally


        End Try

    End Sub


    ''' <summary>
    ''' Walks the selected rows from the last to the first, so removing one does not shift the
    ''' positions of those not yet visited. Any exception, such as removing the uncommitted new row,
    ''' is swallowed and the loop stops there.
    ''' </summary>
    Private Sub RemoveAllSelectedRowsToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs)

        Try

            For j As Integer = DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).SelectedRows.Count - 1 To 0 Step -1

                DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).Rows.Remove(DirectCast(tcTabInsideTables.TabPages(0).Controls.Item(0), DataGridView).SelectedRows.Item(j))

            Next


        Catch ex As Exception

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Collapsing Panel1 gives the whole split container to the tables. The open and close buttons
    ''' swap visibility, and the input area is collapsed if it was expanded.
    ''' </summary>
    Private Sub tsTablesOpen_Click(sender As System.Object, e As System.EventArgs) Handles tsTablesOpen.Click
        spc1.Panel1Collapsed = True

        tsTablesOpen.Visible = False
        tsTablesClose.Visible = True
        btnCollapseArea.PerformClick()
    End Sub

    ''' <summary>
    ''' Undoes the maximize: Panel1 is shown again, the buttons swap back, and the input area is
    ''' collapsed as well.
    ''' </summary>
    Private Sub tsTablesClose_Click(sender As System.Object, e As System.EventArgs) Handles tsTablesClose.Click
        spc1.Panel1Collapsed = False

        tsTablesOpen.Visible = True
        tsTablesClose.Visible = False
        btnCollapseArea.PerformClick()
    End Sub

#Region "Advanced search treeview table"

    ''' <summary>
    ''' Each click empties the search box, including text the user typed, and restores the normal
    ''' Arial 9 black style.
    ''' </summary>
    Private Sub txtSearchTree_click(sender As System.Object, e As System.EventArgs) Handles txtSearchTree.Click

        txtSearchTree.Text = ""
        txtSearchTree.Font = New Font("Arial", 9, FontStyle.Regular)
        txtSearchTree.ForeColor = Color.Black

    End Sub

#End Region

End Class
