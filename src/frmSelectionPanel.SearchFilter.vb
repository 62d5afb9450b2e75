' Handles the selection panel's search and view actions. It filters and resets node highlighting
' in the tree of the selected tree tab, and highlights grid cells that contain a search term. When
' a database is picked, it rebuilds and stores the encrypted connection string. It also toggles
' the layout, the header text, the column order and the sort. Most handlers reach the grid as the
' first control of the first page of tcTabInsideTables, and they pass data to other forms through
' My.Settings (DataTable_value, Login_Table_Cnn, DataSourceBindingSource) before showing them.
' Filtering depends on filter() having bound the grid through a BindingSource with auto-filter
' header cells; RemoveFilter and setrownumber then act on that same grid.
Imports System.ComponentModel
Imports Npgsql
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Resources

Partial Public Class frmSelectionPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typing text runs FindInTreeView over the children of the root's first child in the selected
    ''' tab's tree. Tabs 1 and 3 are read through SelectedTab and tabs 0 and 2 through a fixed page
    ''' index, which is the same page when that index is selected. Emptying the box resets colours
    ''' one level deeper instead. Any exception is swallowed, for example from a tree with fewer
    ''' levels than the path expects, leaving the buttons as they were.
    ''' </summary>
    Private Sub txtSearchTree_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchTree.TextChanged
        Try
            ' While there is text, the search button is hidden and the clear button shown, so the
            ' pair always shows exactly one of them.
            If txtSearchTree.TextLength >= 1 Then
                If TCTreev.SelectedIndex = 0 Then
                    FindInTreeView(DirectCast(TCTreev.TabPages(0).Controls(0), TreeView).Nodes(0).Nodes(0).Nodes, txtSearchTree.Text)
                    btnClearSearch.Visible = True
                    btnSearchTree.Visible = False
                ElseIf TCTreev.SelectedIndex = 1 Or TCTreev.SelectedIndex = 3 Then
                    FindInTreeView(DirectCast(TCTreev.SelectedTab.Controls(0), TreeView).Nodes(0).Nodes(0).Nodes, txtSearchTree.Text)
                    btnClearSearch.Visible = True
                    btnSearchTree.Visible = False
                ElseIf TCTreev.SelectedIndex = 2 Then
                    FindInTreeView(DirectCast(TCTreev.TabPages(2).Controls(0), TreeView).Nodes(0).Nodes(0).Nodes, txtSearchTree.Text)
                    btnClearSearch.Visible = True
                    btnSearchTree.Visible = False
                End If

            ElseIf txtSearchTree.TextLength = 0 Then
                ' The reset walks the children of the first node in the searched collection. Each
                ' leaf goes back to black on white with the "Select table" tag, and its parent,
                ' always that same first node, is set to Sienna on every pass.
                If TCTreev.SelectedIndex = 0 Then
                    btnClearSearch.Visible = False
                    btnSearchTree.Visible = True
                    Dim i As Integer = 0
                    For Each item As TreeNode In DirectCast(TCTreev.TabPages(0).Controls(0), TreeView).Nodes(0).Nodes(0).Nodes(0).Nodes
                        item.ForeColor = Color.Black
                        item.BackColor = Color.White
                        item.Parent.ForeColor = Color.Sienna
                        item.Tag = "Select table"
                        i = i + 1

                    Next
                ElseIf TCTreev.SelectedIndex = 1 Or TCTreev.SelectedIndex = 3 Then
                    btnClearSearch.Visible = False
                    btnSearchTree.Visible = True
                    Dim i As Integer = 0
                    For Each item As TreeNode In DirectCast(TCTreev.SelectedTab.Controls(0), TreeView).Nodes(0).Nodes(0).Nodes(0).Nodes
                        item.ForeColor = Color.Black
                        item.BackColor = Color.White
                        item.Parent.ForeColor = Color.Sienna
                        item.Tag = "Select table"
                        i = i + 1

                    Next
                ElseIf TCTreev.SelectedIndex = 2 Then
                    btnClearSearch.Visible = False
                    btnSearchTree.Visible = True
                    Dim i As Integer = 0
                    For Each item As TreeNode In DirectCast(TCTreev.TabPages(2).Controls(0), TreeView).Nodes(0).Nodes(0).Nodes(0).Nodes
                        item.ForeColor = Color.Black
                        ' Tab 2's leaves get a WhiteSmoke background rather than White, unlike
                        ' tabs 0, 1 and 3.
                        item.BackColor = Color.WhiteSmoke
                        item.Parent.ForeColor = Color.Sienna
                        item.Tag = "Select table"
                        i = i + 1

                    Next
                End If


            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Resets the searched collection itself (one level above the leaves reset in
    ''' txtSearchTree_TextChanged) on whichever tree tab is selected, giving it Sienna on white and
    ''' the "Select table" tag. Errors are swallowed.
    ''' </summary>
    Private Sub btnClearSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearSearch.Click
        Try
            Dim i As Integer = 0
            For Each item As TreeNode In DirectCast(TCTreev.SelectedTab.Controls(0), TreeView).Nodes(0).Nodes(0).Nodes
                item.ForeColor = Color.Sienna
                item.BackColor = Color.White
                item.Tag = "Select table"
                i = i + 1
            Next

            ' Clearing raises txtSearchTree_TextChanged with empty text, so the leaf level is
            ' reset as well and the buttons are set there too.
            txtSearchTree.Clear()
            btnClearSearch.Visible = False
            btnSearchTree.Visible = True

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnShowColumn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowColumn.Click
        showHide()

    End Sub


    ''' <summary>
    ''' Selects every cell whose text contains the term, ignoring case, so the grid's multi-cell
    ''' selection acts as the highlight. An empty box does nothing. A cell whose Value is Nothing
    ''' throws at ToString; the empty Catch then ends the scan at that cell, and matches found
    ''' before it stay selected.
    ''' </summary>
    Private Sub btnSearchWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchWord.Click
        Try
            If txtSearchWord.Text <> "" Then
                Dim searchText As String = txtSearchWord.Text
                Dim l As Integer = 0
                Dim k As Integer = 0
                ' Earlier selections are cleared first, so only this search's matches end up
                ' selected.
                DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).ClearSelection()
                DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Refresh()

                btnSearchWord.Visible = False
                btnClearAllWord.Visible = True

                For Each x As DataGridViewRow In DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows


                    For Each y As DataGridViewColumn In DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns
                        ' l and k track the row and column positions alongside the two For Each
                        ' loops, and k returns to 0 after each row. For example, the third column
                        ' of the second row reads Rows(1).Cells(2).
                        Dim cell As DataGridViewCell = DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(l).Cells(k)
                        ' Both sides are lowercased, so "Ab" matches a cell holding "cab".
                        If cell.Value.ToString.ToLower.Contains(searchText.ToLower) Then
                            cell.Selected = True
                        End If
                        k = k + 1
                    Next
                    k = 0



                    l = l + 1
                Next
            End If

        Catch ex As Exception

        Finally


        End Try
    End Sub


    ''' <summary>
    ''' Runs a web search for the term in the WebBrowser that is the first control of the selected
    ''' tcTables tab. An empty term still navigates. Script errors are suppressed only after
    ''' Navigate has been called.
    ''' </summary>
    Private Sub btnWebWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWebWord.Click
        Dim searchTerm As String = txtSearchWord.Text
        ' The term is escaped into the query string, so characters such as & and # stay in it.
        DirectCast(tcTables.SelectedTab.Controls(0), WebBrowser).Navigate("https://www.google.com/?hl=en#hl=en&q=" + Uri.EscapeDataString(searchTerm))
        DirectCast(tcTables.SelectedTab.Controls(0), WebBrowser).ScriptErrorsSuppressed = True
    End Sub

    ''' <summary>
    ''' Undoes a word search by clearing the selection, restoring a black grid colour and showing
    ''' the search button again. Unlike most handlers here, any error is shown to the user.
    ''' </summary>
    Private Sub btnClearAllWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAllWord.Click
        Try
            DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).ClearSelection()
            DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Refresh()
            DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).GridColor = Color.Black
            btnClearAllWord.Visible = False
            btnSearchWord.Visible = True
            ' Clearing the text also raises txtSearchWord_TextChanged, which sets the same button
            ' state.
            txtSearchWord.Clear()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Emptying the box by hand restores the search button but leaves any highlighted cells
    ''' selected.
    ''' </summary>
    Private Sub txtSearchWord_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchWord.TextChanged
        If txtSearchWord.TextLength = 0 Then
            btnClearAllWord.Visible = False
            btnSearchWord.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Every click empties the box, including a term already typed, and switches it to regular
    ''' black 9-point Verdana whatever its previous style.
    ''' </summary>
    Private Sub txtSearchWord_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchWord.Click
        txtSearchWord.Clear()
        txtSearchWord.Font = New Font("Verdana", 9, FontStyle.Regular)
        txtSearchWord.ForeColor = Color.Black

    End Sub

    Private Sub btnSave1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave1.Click

        ' Nothing is saved here; the save runs when the timer ticks. The grid's current row is
        ' committed first, as Windows does when the grid loses focus to this button; Mono does not.
        CType(CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).DataSource, BindingSource).EndEdit()
        tmrMainSave.Start()

    End Sub

    ''' <summary>
    ''' Puts the panel in its state for a freshly chosen database: enables the import, new-table and
    ''' TSQL buttons, closes open table tabs, collapses the chart and right-hand panels, and shows
    ''' the table half of the welcome split.
    ''' </summary>
    Private Sub Selecting_cbo()

        btnSave1.BackColor = Color.White
        lblToolTips.Visible = False
        btnImportCSV.Enabled = True
        btnNewTable.Enabled = True
        btnOpenTSQL.Enabled = True
        ' PerformClick runs the close handler immediately, so the tabs are closed before the
        ' panels are rearranged.
        tsTablesClose.PerformClick()
        scMainChart.Panel1Collapsed = True
        scMainTabControl.Panel2Collapsed = True
        ' Mono does not open the other panel when one collapses, so the table panel is opened here.
        scWelcomeBottom.Panel2Collapsed = False
        scWelcomeBottom.Panel1Collapsed = True

        ' Any earlier subscription is removed first, so tab_selected_treeview runs once per selection.
        RemoveHandler TCTreev.Selected, AddressOf tab_selected_treeview
        AddHandler TCTreev.Selected, AddressOf tab_selected_treeview

    End Sub


    ''' <summary>
    ''' Stores the chosen schema in settings. It then builds the connection string from the stored
    ''' server and database parts, adding the decrypted user and password parts only when a password
    ''' exists, and saves it encrypted. Finally it prepares the UI for loading tables from the new
    ''' selection.
    ''' </summary>
    Private Sub cboSelectdb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSelectdb.SelectedIndexChanged
        Me.Cursor = Cursors.WaitCursor
        txttableshow.Text = ""
        Nud1.Enabled = False
        My.Settings.NoLogin_Schema = cboSelectdb.SelectedItem.ToString
        txthideSchema.Text = My.Settings.NoLogin_Schema

        Dim value As String = Decrypt(My.Settings.Login_Password_Cnn, "ujmx6072")

        Try
            ' An empty decrypted password means the string is just server + database. Otherwise
            ' the user part and then the password part are appended. The parts are joined with no
            ' separator, so each stored part must carry its own.
            If value = String.Empty Then
                My.Settings.Login_Main_Cnn = My.Settings.Login_Server_Cnn + My.Settings.Login_Database_Cnn
                txthidecnn.Text = My.Settings.Login_Server_Cnn + My.Settings.Login_Database_Cnn

                ''Encrypt the connection string
                Dim CryptedConnectionMethod As String = Encrypt(My.Settings.Login_Main_Cnn, "wcmx7432")
                ' Settings keep only the encrypted string, while txthidecnn holds the plain one.
                My.Settings.Login_Main_Cnn = CryptedConnectionMethod
                My.Settings.Save()
            Else
                Dim value2 As String = Decrypt(My.Settings.Login_User_Cnn, "ntcpx8502")

                My.Settings.Login_Main_Cnn = My.Settings.Login_Server_Cnn + My.Settings.Login_Database_Cnn + value2 + value
                txthidecnn.Text = My.Settings.Login_Server_Cnn + My.Settings.Login_Database_Cnn + value2 + value

                ''Encrypt the connection string
                Dim CryptedConnectionMethod As String = Encrypt(My.Settings.Login_Main_Cnn, "wcmx7432")
                My.Settings.Login_Main_Cnn = CryptedConnectionMethod
                My.Settings.Save()

            End If

        Catch ex As Exception
            MessageBox.Show("Error loading database, please check this error: ", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

        ' TmrAfterFirst ticks on the UI thread, so its handler cannot run until this handler has
        ' returned, after the buttons are disabled and the panels reset.
        TmrAfterFirst.Start()
        Disabled_Buttons_LoadingTable()
        Selecting_cbo()

        ' Cleared so that no table chosen under the previous database remains selected in
        ' settings.
        My.Settings.Login_Table_Cnn = ""

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Hands the current table to frmFilter through DataTable_value, because the form reads it from
    ''' settings; it is shown without blocking this one. The next two handlers do the same.
    ''' </summary>
    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)

        My.Settings.DataTable_value = dt
        Dim Measures As New frmFilter
        Measures.Show()


    End Sub

    Private Sub SortInWindowsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        My.Settings.DataTable_value = dt
        Dim Measures As New frmFilter
        Measures.Show()

    End Sub


    Private Sub btnSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        My.Settings.DataTable_value = dt
        Dim Measures As New frmFilter
        Measures.Show()


    End Sub

    ''' <summary>
    ''' new_dataset prepares the data to export. If it throws, the user is told nothing is loaded
    ''' and the export dialog is not opened.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportExcel.Click


        Try
            new_dataset()

        Catch ex As Exception
            MessageBox.Show("No data loaded", "Export error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub

        End Try

        Dim open As New frmExportOption
        open.ShowDialog()


    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportCSV.Click

        ' The import wizard is modal, so this form waits until it closes.
        Dim wizardForm As New frmWizard
        wizardForm.ShowDialog()

    End Sub

    Private Sub FullScreenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FullScreenToolStripMenuItem.Click
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub ExtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtToolStripMenuItem.Click
        ' A height of 40 is taken as the expanded state of the cell content area.
        If txtCellContent.Height <> 40 Then
            btnExpandArea.PerformClick()
        Else
            btnCollapseArea.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Removes any auto-filter from the grid's bound data, then resizes the columns and renumbers
    ''' the rows for the rows that are now visible.
    ''' </summary>
    Private Sub btnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        DataGridViewAutoFilterColumnHeaderCell.RemoveFilter(DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView))
        DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).AutoResizeColumns()
        setrownumber(DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView))
    End Sub

    ''' <summary>
    ''' Binds the "CustomTable" table of ds through one new BindingSource shared by the navigator
    ''' bn1, the grid and My.Settings, so all three move together. It then turns every column header
    ''' into an auto-filter header. Call it after ds is filled, since it reads ds.Tables(0).
    ''' </summary>
    Private Sub filter()
        Dim bs As New BindingSource(ds, "CustomTable")
        bn1.BindingSource = bs

        My.Settings.DataSourceBindingSource = bs
        My.Settings.DataTable_value = ds.Tables(0)

        DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).DataSource = bs

        If DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).DataSource IsNot Nothing Then
            For Each column As DataGridViewColumn In DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns
                ' Each auto-filter header is built from the column's existing header cell.
                column.HeaderCell = New DataGridViewAutoFilterColumnHeaderCell(column.HeaderCell)
            Next
            DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).AutoResizeColumns()

            AddHandler DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).DataBindingComplete, AddressOf dataGridView1_DataBindingComplete
            ' Mono raises DataBindingComplete only when the source is set, not when a filter resets the list.
            AddHandler bs.ListChanged, Sub(s, ev) If ev.ListChangedType = System.ComponentModel.ListChangedType.Reset Then dataGridView1_DataBindingComplete(s, Nothing)
            ' Mono's grid, when its current row is deleted, leaves its current cell's address and the binding a row
            ' past the row it then shows current: that row is made current again.
            AddHandler bs.ListChanged, Sub(s, ev)
                                           ' After a row deletion, if the grid's current cell
                                           ' address points at a different row than the current
                                           ' cell's RowIndex, the current cell is cleared and set
                                           ' again. Clearing it first makes the reassignment a
                                           ' real change of current cell.
                                           Dim c = DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentCell
                                           If ev.ListChangedType <> System.ComponentModel.ListChangedType.ItemDeleted OrElse c Is Nothing OrElse c.DataGridView.CurrentCellAddress.Y = c.RowIndex Then Return
                                           c.DataGridView.CurrentCell = Nothing
                                           c.DataGridView.CurrentCell = c
                                       End Sub

            AddHandler DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).KeyDown, AddressOf dataGridView1_KeyDown

        End If

    End Sub


    ''' <summary>
    ''' Rebinds with auto-filter headers, then numbers the rows of the new binding.
    ''' </summary>
    Private Sub FilterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterToolStripMenuItem.Click

        filter()

        setrownumber(DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView))

    End Sub

    Private Sub SwapFirstColumnWithLastToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwapFirstColumnWithLastToolStripMenuItem.Click
        Dim columns As DataGridViewColumnCollection = DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns

        ' Read from Visible and DisplayIndex: Mono's GetFirstColumn/GetLastColumn return Nothing.
        Dim firstVisibleColumn As DataGridViewColumn =
            columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).First()

        ' Only visible columns count, ordered by display position. With no visible column, First
        ' raises InvalidOperationException, which this handler does not catch.
        Dim lastVisibleColumn As DataGridViewColumn =
            columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).Last()

        Dim newFirstColumnIndex As Integer = 0


        ' The first column's position is saved before it is overwritten. With visible display
        ' indexes 0 to 4, the column at 0 moves to 4 and the one at 4 moves to 0.
        newFirstColumnIndex = firstVisibleColumn.DisplayIndex

        firstVisibleColumn.DisplayIndex = lastVisibleColumn.DisplayIndex
        lastVisibleColumn.DisplayIndex = newFirstColumnIndex

    End Sub

    ''' <summary>
    ''' Same steps as btnFilter: remove the filter, resize the columns, renumber the rows.
    ''' </summary>
    Private Sub btnFilterMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilterMain.Click

        DataGridViewAutoFilterColumnHeaderCell.RemoveFilter(DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView))
        DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).AutoResizeColumns()
        setrownumber(DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView))
    End Sub

    ''' <summary>
    ''' new_dataset runs before the modal search form opens; unlike the export handler, an exception
    ''' from it is not caught here.
    ''' </summary>
    Private Sub btnOpenAdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenAdSearch.Click
        new_dataset()
        Dim adSearchForm As New frmAdvancedSearch
        adSearchForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Restores the header text to dt's column names by position, so it assumes the grid columns
    ''' follow dt's column order. An error stops the loop silently, leaving later headers unchanged.
    ''' </summary>
    Private Sub ColumnNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColumnNameToolStripMenuItem.Click
        Try

            For colmCounter = 0 To DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns.Count - 1

                DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns(colmCounter).HeaderText = dt.Columns(colmCounter).ColumnName

            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Numbers headers from 1: the column at index 0 becomes "Column 1".
    ''' </summary>
    Private Sub ColumnNumberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColumnNumberToolStripMenuItem.Click
        For Each column As DataGridViewColumn In DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns
            column.HeaderText = "Column " & (column.Index + 1)
        Next

    End Sub
    ''' <summary>
    ''' Opens the auto-save timer settings as a dialog owned by this form, the same as
    ''' btnAutoSaving.
    ''' </summary>
    Private Sub linklblSaving_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim timerSave As New frmTimerSave
        timerSave.ShowDialog(Me)
    End Sub

    Private Sub btnAutoSaving_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoSaving.Click
        Dim timerSave As New frmTimerSave
        timerSave.ShowDialog(Me)
    End Sub

    Private Sub InFloatingTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InFloatingTabToolStripMenuItem.Click

        ' Opens nothing when no node is selected in the open tree tab.
        If DirectCast(TCTreev.SelectedTab.Controls(0), TreeView).SelectedNode Is Nothing Then Exit Sub
        ' The selected node's text is passed through Login_Table_Cnn as the table for
        ' frmFloatTable to open.
        My.Settings.Login_Table_Cnn = DirectCast(TCTreev.SelectedTab.Controls(0), TreeView).SelectedNode.Text
        Dim frmFloating As New frmFloatTable
        frmFloating.Show()

    End Sub

    Private Sub OpenInFloatingTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenInFloatingTabToolStripMenuItem.Click
        ' Opens the table currently named in txthidetable in a floating window, handing it over
        ' through Login_Table_Cnn.
        My.Settings.Login_Table_Cnn = txthidetable.Text
        Dim frmFloating As New frmFloatTable
        frmFloating.Show()

    End Sub

    Private Sub ServerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ServerToolStripMenuItem.Click

        cnn_dialog_show()

    End Sub

    Private Sub LinkLabel2_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' The wait cursor stays while the modal dialog is open and is reset when it closes.
        Me.Cursor = Cursors.WaitCursor

        Dim frmupdate = New frmvalidate()
        frmupdate.ShowDialog(Me)

        Me.Cursor = Cursors.Default
    End Sub
    Private Sub btnFindReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindReplace.Click

        Dim frmfindr As New frmFindReplace
        frmfindr.Show()

    End Sub
    Private Sub btnCustomParameter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomParameter.Click
        Dim frmlogin As New frmSettings
        frmlogin.ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' direction is never assigned before use, so it holds Ascending (0). The grid is sorted
    ''' ascending on its sorted column, then the glyph is cleared and the column returns to
    ''' automatic sorting. With no sorted column, SortedColumn is Nothing and Sort throws, which is
    ''' swallowed and leaves the grid unchanged.
    ''' </summary>
    Private Sub ClearAllSortToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearAllSortToolStripMenuItem.Click

        Dim selectedColumn As DataGridViewColumn = DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SortedColumn
        Dim direction As ListSortDirection

        Try
            DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Sort(selectedColumn, direction)

            If direction = ListSortDirection.Ascending Then
                selectedColumn.HeaderCell.SortGlyphDirection = SortOrder.None
                selectedColumn.SortMode = DataGridViewColumnSortMode.Automatic
                direction = ListSortDirection.Descending
                setrownumber(DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView))
            ElseIf direction = ListSortDirection.Descending Then
                selectedColumn.HeaderCell.SortGlyphDirection = SortOrder.None
                selectedColumn.SortMode = DataGridViewColumnSortMode.Automatic
                direction = ListSortDirection.Ascending
                setrownumber(DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView))
            End If

        Catch ex As Exception

        End Try


    End Sub


    Private Sub btnRemoveDuplicates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveDuplicates.Click

        ' The current table is handed over through settings, and the form is shown modeless and
        ' owned by this one.
        My.Settings.DataTable_value = dt

        Dim Measures As New frmRemoveDuplicates
        Measures.Show(Me)


    End Sub
    ''' <summary>
    ''' Hiding the menu strip moves the controls below it up by 110 pixels (the two labels by 109)
    ''' and makes spc1 115 pixels taller. btnShowMenu applies the exact opposite, so a hide followed
    ''' by a show restores the layout. For example, pnlAreaInput at Y=150 moves to Y=40.
    ''' </summary>
    Private Sub btnhideMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnhideMenu.Click
        tbcMenu.Visible = False
        btnShowMenu.Visible = True
        btnhideMenu.Visible = False

        pnlAreaInput.Location = New Point(pnlAreaInput.Location.X, pnlAreaInput.Location.Y - 110)

        lblCurrentDB.Location = New Point(lblCurrentDB.Location.X, lblCurrentDB.Location.Y - 110)
        lblDatabase.Location = New Point(lblDatabase.Location.X, lblDatabase.Location.Y - 109)
        cboSelectdb.Location = New Point(cboSelectdb.Location.X, cboSelectdb.Location.Y - 110)
        txttableshow.Location = New Point(txttableshow.Location.X, txttableshow.Location.Y - 109)
        spc1.Location = New Point(spc1.Location.X, spc1.Location.Y - 110)

        spc1.Height += 115

    End Sub


    ''' <summary>
    ''' Inverse of btnhideMenu_Click. Calling it twice in a row without a hide between would push
    ''' the controls down twice.
    ''' </summary>
    Private Sub btnShowMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowMenu.Click
        tbcMenu.Visible = True
        btnhideMenu.Visible = True
        btnShowMenu.Visible = False
        pnlAreaInput.Location = New Point(pnlAreaInput.Location.X, pnlAreaInput.Location.Y + 110)

        lblCurrentDB.Location = New Point(lblCurrentDB.Location.X, lblCurrentDB.Location.Y + 110)
        lblDatabase.Location = New Point(lblDatabase.Location.X, lblDatabase.Location.Y + 109)
        cboSelectdb.Location = New Point(cboSelectdb.Location.X, cboSelectdb.Location.Y + 110)
        txttableshow.Location = New Point(txttableshow.Location.X, txttableshow.Location.Y + 109)
        spc1.Location = New Point(spc1.Location.X, spc1.Location.Y + 110)

        spc1.Height -= 115


    End Sub


    ''' <summary>
    ''' Toggles the row headers, then runs btnFilterMain's handler, which removes the filter,
    ''' resizes the columns and renumbers the rows.
    ''' </summary>
    Private Sub btnRowVisible_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRowVisible.Click

        If DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).RowHeadersVisible = True Then
            DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).RowHeadersVisible = False
            btnFilterMain.PerformClick()
        Else
            DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).RowHeadersVisible = True
            btnFilterMain.PerformClick()
        End If


    End Sub

    ''' <summary>
    ''' Same numbering as ColumnNumberToolStripMenuItem, with any error swallowed.
    ''' </summary>
    Private Sub btnNumericColumn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNumericColumn.Click
        Try
            For Each column As DataGridViewColumn In DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns
                column.HeaderText = "Column " & (column.Index + 1)
            Next

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same renaming as ColumnNameToolStripMenuItem: headers take dt's column names by position,
    ''' and any error ends the loop silently.
    ''' </summary>
    Private Sub btnNameColumn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNameColumn.Click
        Try
            For colmCounter = 0 To DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns.Count
                DirectCast(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns(colmCounter).HeaderText = dt.Columns(colmCounter).ColumnName
            Next


        Catch ex As Exception

        End Try
    End Sub


End Class
