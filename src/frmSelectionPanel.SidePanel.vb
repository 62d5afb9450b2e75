' Manages the table-browsing form: a collapsible right-hand panel for choosing visible columns and
' a sort column, a transposed view of the loaded rows, discarding pending edits, menu items that
' open other forms, and reloading one page of a PostgreSQL table. Everything acts on the form
' fields ds, dt, adap and con and on the grid reached as
' tcTabInsideTables.TabPages(0).Controls(0). dataPerPage_Reload rebuilds the inner tabs and
' creates that grid, then dataPagePerRows fills ds and dt and binds them to it, so the other
' handlers assume that sequence has run. Datasets reach other forms through My.Settings values set
' just before those forms are shown.
Imports Npgsql
Imports System.Net.Mail
Imports System.Drawing.Printing


Partial Public Class frmSelectionPanel
    Inherits System.Windows.Forms.Form

#Region "Side Right"
    'Load datatable and set the columns available to be hidden in the checklist
    Private Sub showHide()
        ' Toggles the side panel: opening it rebuilds the column list below, while closing it
        ' returns at once and leaves the list as it was.
        If scMainTabControl.Panel2Collapsed Then
            scMainTabControl.Panel2Collapsed = False
            ' Mono does not open Panel1 when Panel2 collapses; the sort panel may have collapsed it.
            scSideRigth.Panel1Collapsed = False
            scSideRigth.Panel2Collapsed = True
        Else
            scMainTabControl.Panel2Collapsed = True
            scSideRigth.Panel2Collapsed = False
            Return
        End If

        ' The list is rebuilt from dt on every opening, so item i stands for dt column i and is
        ' assumed to match grid column i in the loop below.
        clb1.Items.Clear()

        'Add columns to checkedlistbox
        For Each dc1 As DataColumn In dt.Columns
            clb1.Items.Add(dc1.ColumnName, True)
        Next

        Dim i As Integer

        Try

            ' If the grid has fewer columns than dt, the exception is swallowed and the remaining
            ' items keep the checked state they were added with.
            For i = 0 To clb1.Items.Count - 1
                'Check all options if the column is visible
                If CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns(i).Visible = True Then
                    clb1.SetItemChecked(i, True)
                Else
                    clb1.SetItemChecked(i, False)
                End If

            Next i
        Catch ex As Exception

        End Try

        clb1.CheckOnClick = True

    End Sub
    ''' <summary>
    ''' Only changes the ticks; the grid is not touched until btnApply is clicked.
    ''' </summary>
    Private Sub btnShowAll_Click(sender As System.Object, e As System.EventArgs) Handles btnShowAll.Click
        Dim i As Integer
        For i = 0 To clb1.Items.Count - 1
            'Check all the options in the list if the button "show all" is clicked
            clb1.SetItemChecked(i, True)
        Next
    End Sub
    Private Sub btnHideAll_Click(sender As System.Object, e As System.EventArgs) Handles btnHideAll.Click
        Dim i As Integer
        For i = 0 To clb1.Items.Count - 1
            'Uncheck all options in the list if thebutton "hide all" is clicked
            clb1.SetItemChecked(i, False)
        Next
    End Sub

    ''' <summary>
    ''' Checked item i shows grid column i and unchecked item i hides it, so this relies on the list
    ''' order built in showHide; the side panel is closed afterwards.
    ''' </summary>
    Private Sub btnApply_Click(sender As System.Object, e As System.EventArgs) Handles btnApply.Click
        Dim i As Integer
        'Show or hide columns in the datagridview based  on the state of the checkbox
        For i = 0 To clb1.Items.Count - 1
            If clb1.GetItemCheckState(i) = CheckState.Checked Then
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns(i).Visible = True
                ' dt itself is stored in the setting, so later edits to dt are seen through it.
                My.Settings.DataTable_value = dt

            End If
            If clb1.GetItemCheckState(i) = CheckState.Unchecked Then
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns(i).Visible = False
                My.Settings.DataTable_value = dt
            End If
        Next
        scMainTabControl.Panel2Collapsed = True
    End Sub


    ''' <summary>
    ''' direction is never assigned before the Sort call, so it holds its default, Ascending, and
    ''' the grid is re-sorted ascending by its current sort column before the glyph is cleared and
    ''' row numbers are redrawn.
    ''' </summary>
    Private Sub btnClearFilters_Click(sender As System.Object, e As System.EventArgs) Handles btnClearFilters.Click

        Dim dgc As DataGridViewColumn = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SortedColumn
        Dim direction As System.ComponentModel.ListSortDirection
        ' When no column is sorted, dgc is Nothing, Sort throws and the empty Catch leaves the
        ' grid unchanged.
        Try
            CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Sort(dgc, direction) 'Here you will receive sorted column and sortdirection values.
            If (direction = ComponentModel.ListSortDirection.Ascending) Then
                dgc.HeaderCell.SortGlyphDirection = SortOrder.None : dgc.SortMode = DataGridViewColumnSortMode.Automatic
                direction = ComponentModel.ListSortDirection.Descending
                setrownumber(CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView))

            ElseIf (direction = ComponentModel.ListSortDirection.Descending) Then
                dgc.HeaderCell.SortGlyphDirection = SortOrder.None : dgc.SortMode = DataGridViewColumnSortMode.Automatic
                direction = ComponentModel.ListSortDirection.Ascending
                setrownumber(CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView))
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Each checked item sorts the grid by the column with that index; a DataGridView sorts on one
    ''' column, so if several items were checked the last one wins. clb2_SelectedIndexChanged
    ''' normally keeps a single item checked.
    ''' </summary>
    Private Sub btnApplySort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApplySort.Click
        Dim i As Integer
        ' rb2 sorts descending and rb1 ascending. With neither selected, nothing happens.
        If rb2.Checked = True Then
            For i = 0 To clb2.Items.Count - 1
                If clb2.GetItemCheckState(i) = CheckState.Checked Then
                    CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Sort(CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns(i), System.ComponentModel.ListSortDirection.Descending)
                    CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns(i).HeaderCell.SortGlyphDirection = SortOrder.Descending
                    setrownumber(CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView))

                End If
            Next
        ElseIf rb1.Checked = True Then
            For i = 0 To clb2.Items.Count - 1
                If clb2.GetItemCheckState(i) = CheckState.Checked Then
                    CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Sort(CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns(i), System.ComponentModel.ListSortDirection.Ascending)
                    CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns(i).HeaderCell.SortGlyphDirection = SortOrder.Ascending
                    setrownumber(CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView))

                End If
            Next
        End If
    End Sub

    Private Sub clb2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clb2.SelectedIndexChanged
        'Uncheck all options if a option is clicked
        Dim i As Integer
        ' Every other check is cleared whenever the selection moves in clb2. Mono raises this on
        ' every item click, after the click's tick, so the clicked item keeps its own.
        For i = 0 To clb2.Items.Count - 1
            ' When SelectedIndex is -1, no index matches and every item is unchecked.
            If i <> clb2.SelectedIndex Then clb2.SetItemChecked(i, False)
        Next
    End Sub
    ''' <summary>
    ''' Closes the panel without applying anything; unapplied ticks are lost when showHide rebuilds
    ''' the list.
    ''' </summary>
    Private Sub pbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbClose.Click
        scMainTabControl.Panel2Collapsed = True
    End Sub

    Private Sub pbClose1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbClose1.Click
        scMainTabControl.Panel2Collapsed = True
    End Sub

    ''' <summary>
    ''' The dataset is passed through the setting and the window is shown modeless with this form as
    ''' owner; ToolStripMenuItem9 does the same.
    ''' </summary>
    Private Sub InFloatingTabToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InFloatingTabToolStripMenuItem1.Click
        My.Settings.ds_Row_in_Windows = ds
        Dim vr As New frmVerticalRow
        vr.Show(Me)
    End Sub

    Private Sub OpenInConfrontedTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenInConfrontedTabToolStripMenuItem.Click
        verticalRows()
    End Sub
    ''' <summary>
    ''' Acts as a toggle: the first call transposes the whole of ds into dgv1 and shows that panel,
    ''' and the next call only collapses it again without rebuilding.
    ''' </summary>
    Private Sub verticalRows()
        If scMainChart.Panel1Collapsed = True Then
            Cursor = Cursors.WaitCursor
            dgv1.DataSource = FlipDataSet(ds).Tables(0)
            setrownumber_ro(CType(dgv1, DataGridView))
            scMainChart.Panel1Collapsed = False 'PanelVertical rows (Data horizontal) 
            scWelcomeTop.Panel1Collapsed = True 'PanelWelcome
            Cursor = Cursors.Default

        Else 'If alredy loaded close the vertical row panel
            scMainChart.Panel1Collapsed = True
        End If
    End Sub
    ''' <summary>
    ''' Transposes every table: each source column becomes a row whose first cell is the column
    ''' name, and source row r becomes column "Record r". For example, a table with columns id and
    ''' name and 2 rows gives 2 rows and 3 columns: "Column Name", "Record 1", "Record 2". A table
    ''' with no rows gives just the name column.
    ''' </summary>
    Public Function FlipDataSet(ByVal my_DataSet As DataSet) As DataSet
        Dim DS_Flipped As New DataSet
        For Each table As DataTable In my_DataSet.Tables
            ' This local dt hides the form's dt field, so the loaded page is not affected.
            Dim dt As New DataTable
            dt.Columns.Add("Column Name")
            For r As Integer = 1 To table.Rows.Count
                ' Columns added by name alone are of type String, so every value is stored as text
                ' in the flipped table.
                dt.Columns.Add("Record " & r)
            Next
            For c = 0 To table.Columns.Count - 1
                Dim dr As DataRow = dt.NewRow
                dr(0) = table.Columns(c).ToString
                For cc As Integer = 1 To table.Rows.Count
                    ' Record columns are numbered from 1 while source rows start at 0, hence cc -
                    ' 1.
                    dr(cc) = table.Rows(cc - 1)(c)
                Next
                dt.Rows.Add(dr)
            Next
            DS_Flipped.Tables.Add(dt)
        Next
        Return DS_Flipped
    End Function

    Private Sub InFloatingTabToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        My.Settings.ds_Row_in_Windows = ds
        Dim vr As New frmVerticalRow
        vr.Show(Me)
    End Sub

    Private Sub InConfrontedTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InConfrontedTabToolStripMenuItem.Click
        verticalRows()

    End Sub

#End Region

#Region "BindingNavigator Handler"
    ''' <summary>
    ''' GetChanges returns Nothing when nothing is pending; otherwise RejectChanges rolls every
    ''' table back to its last accepted state.
    ''' </summary>
    Private Sub tsmiDiscardAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDiscardAll.Click
        cmdbl = New NpgsqlCommandBuilder(adap)
        Dim changes As DataSet = ds.GetChanges
        If Not changes Is Nothing Then
            ds.RejectChanges()
            changes.Clear()
        End If
        ' Resets the pending-changes markers, the same ones dataPagePerRows resets after a load.
        btnSave1.BackColor = Color.White
        lblToolTips.Visible = False
    End Sub
    Private Sub tsmiRevertDeleted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRevertDeleted.Click
        'Open form and revert only deleted options
        My.Settings.ds_Row_in_Windows = ds
        ' The default instance of frmDiscardOnly is reused; tab 1 is the deleted-rows view, and it
        ' is shown modally with the dataset passed through the setting above.
        frmDiscardOnly.tc1.SelectedIndex = 1
        frmDiscardOnly.ShowDialog(Me)
    End Sub

    Private Sub tsmiRevertModified_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRevertModified.Click
        'Open form and revert modified options
        My.Settings.ds_Row_in_Windows = ds
        ' Tab 0 is the modified-rows view.
        frmDiscardOnly.tc1.SelectedIndex = 0
        frmDiscardOnly.ShowDialog(Me)
    End Sub

    Private Sub RevertOnlyAddedRowsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RevertOnlyAddedRowsToolStripMenuItem.Click
        'Open form and revert added options
        My.Settings.ds_Row_in_Windows = ds
        ' Tab 2 is the added-rows view.
        frmDiscardOnly.tc1.SelectedIndex = 2
        frmDiscardOnly.ShowDialog(Me)
    End Sub

#End Region

#Region "tsMainMenu Handler"

#Region "Main Menu"
    Private Sub tsmiNewVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNewVersion.Click
        'Check if the is a new version avaible from internet
        Try
            ' The cursor is restored on both the success and the failure path, and any error from
            ' the update check is swallowed.
            Me.Cursor = Cursors.AppStarting
            Web_update.Main()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsmiTrial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTrial.Click
        Dim fo As New frmvalidate
        fo.Show(Me)
    End Sub

    Private Sub tsmiGetDiscount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiGetDiscount.Click
        Dim coupon As New frmPromotionalCode
        coupon.ShowDialog(Me)

    End Sub

    Private Sub tsddbMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsddbMessage.Click
        ' Each click attaches one more MouseLeave handler; since each one only empties the text,
        ' running several leaves the same result.
        AddHandler tsddbMessage.MouseLeave, AddressOf tsdMessage_leave
    End Sub
    Private Sub tsdMessage_leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tsddbMessage.Text = ""
    End Sub
#End Region
#Region "Cloud Menu"
#End Region

#Region "Help Menu"
    Private Sub OpenFeedbackFormToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFeedbackFormToolStripMenuItem.Click
        Dim fd As New frmFeedback
        fd.ShowDialog(Me)
    End Sub

    Private Sub ReportABugToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportABugToolStripMenuItem.Click
        Dim fd As New frmEmail
        fd.ShowDialog(Me)

    End Sub


#End Region
#End Region

#Region "Data Per Page"
    ''' <summary>
    ''' Order matters: the old state is cleared, the login settings are reloaded, and then the first
    ''' view is opened.
    ''' </summary>
    Private Sub btnReconnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReconnection.Click
        reconnection_clear()
        load_login_settings()
        open_first()
    End Sub
    Private Sub dataPerPage_Reload()
        Try
            ' The timer is disabled before Interval changes so it restarts from the new value, and
            ' it only runs again if auto-save is enabled. An Interval of zero or less throws and
            ' ends up in the message box below.
            Timersave.Enabled = False
            Timersave.Interval = My.Settings.AutoSave_Time
            Timersave.Enabled = My.Settings.AutoSave_Enabled

            ' Pages are disposed from the last index down, because disposing a page removes it
            ' from the collection and would shift the indexes of the pages after it.
            For p As Integer = tcTabInsideTables.TabPages.Count - 1 To 0 Step -1
                tcTabInsideTables.TabPages(p).Dispose()
            Next
            tcTabInsideTables.TabPages.Clear()
            tcTabInsideTables.ImageList = imglist
            'Add first tab Data
            Dim tpData As New TabPage
            tpData.BackColor = Color.Transparent
            tcTabInsideTables.TabPages.Add(tpData)
            Dim dgvData As New DataGridView
            tpData.Controls.Add(dgvData)
            dgvData.Dock = DockStyle.Fill
            dgvData.BackgroundColor = Color.White
            tpData.Text = "Data"
            Dim shartsTabIndex As Integer
            tcTabInsideTables.TabPages(0).ImageIndex = 12
            'AddColum
            Dim tpColumns As New TabPage
            tpColumns.BackColor = Color.Transparent
            tcTabInsideTables.TabPages.Add(tpColumns)
            Dim dgvColumn As New DataGridView
            tpColumns.Controls.Add(dgvColumn)
            dgvColumn.Dock = DockStyle.Fill
            dgvColumn.BackgroundColor = Color.WhiteSmoke
            tpColumns.Text = "Columns"
            tcTabInsideTables.TabPages(1).ImageIndex = 13
            'AddConstraints
            Dim tpConstraints As New TabPage
            tpConstraints.BackColor = Color.Transparent
            tcTabInsideTables.TabPages.Add(tpConstraints)
            Dim dgvConstraints As New DataGridView
            tpConstraints.Controls.Add(dgvConstraints)
            dgvConstraints.Dock = DockStyle.Fill
            dgvConstraints.BackgroundColor = Color.WhiteSmoke
            tpConstraints.Text = "Constraints"
            tcTabInsideTables.TabPages(2).ImageIndex = 7
            'AddPrivileges
            Dim tpPrivieleges As New TabPage
            tpPrivieleges.BackColor = Color.Transparent
            tcTabInsideTables.TabPages.Add(tpPrivieleges)
            Dim dgvPrivileges As New DataGridView
            tpPrivieleges.Controls.Add(dgvPrivileges)
            dgvPrivileges.Dock = DockStyle.Fill
            dgvPrivileges.BackgroundColor = Color.WhiteSmoke
            tpPrivieleges.Text = "Privileges"
            tcTabInsideTables.TabPages(3).ImageIndex = 14
            ' Sets the selected tab of tcTables to its own index, so the selection there stays the
            ' same.
            shartsTabIndex = tcTables.TabPages.IndexOf(tcTables.SelectedTab)
            tcTables.SelectedIndex = shartsTabIndex
            tcTabInsideTables.Appearance = TabAppearance.FlatButtons

            txtSearchTree.Clear()
            ' The three metadata tabs are loaded before the data page; an exception in any step
            ' skips the rest and is shown in a message box.
            load_privileges_tab()
            load_contraints_tab()
            Load_Column_tab()
            dataPagePerRows() 'Load data value per each row and load data grid (connection to the database, load datagrid etc.)
            all_handler()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Loads one page of the table chosen in the hidden text boxes into ds and dt and binds it to
    ''' the Data grid and the navigator. Errors pass up to the caller.
    ''' </summary>
    Private Sub dataPagePerRows()
        'Load Data
        con = New NpgsqlConnection(txthidecnn.Text)
        ' The query is put together from the schema and table names in the hidden text boxes.
        Dim sql As String = "Select * from " & txthideSchema.Text & "." & txthidetable.Text
        adap = New NpgsqlDataAdapter(sql, con)
        con.Open()
        ds = New DataSet()
        Try
            ' Within this Fill overload, CountMaxRows is the zero-based start record and
            ' CountTotalRows is the maximum row count, so 100 and 50 load records 100 to 149 into
            ' a table named CustomTable.
            adap.Fill(ds, My.Settings.CountMaxRows, My.Settings.CountTotalRows, "CustomTable")
        Catch
            ' The connection was opened explicitly, so it has to be closed before the error is
            ' rethrown.
            con.Close()
            con.Dispose()
            Throw
        End Try
        dt = New DataTable
        dt = ds.Tables(0)
        ' InvariantCulture makes filtering and sorting in the table independent of the machine's
        ' regional settings.
        dt.Locale = System.Globalization.CultureInfo.InvariantCulture
        CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).DataSource = dt
        ' The setting keeps a detached copy, so later edits to dt don't change it.
        My.Settings.DataTable_value = dt.Copy
        con.Close()
        con.Dispose()
        ' The grid is rebound through a BindingSource that also drives bn1, so the navigator and
        ' the grid share one current position.
        Dim bs As New BindingSource
        bs.DataSource = dt
        bn1.BindingSource = bs
        CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).DataSource = bs
        filter()
        btnSave1.BackColor = Color.White
        lblToolTips.Visible = False
        setrownumber(CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView))
    End Sub


#Region "ContextMenu"
    ''' <summary>
    ''' Draws the selected tab's grid into a bitmap the size of the grid and prints it at the page
    ''' origin. No further pages are requested, so one page is produced.
    ''' </summary>
    Private Sub pdOther_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        'Sub for printing data
        Try

            Dim x As Integer = CType(tcTabInsideTables.SelectedTab.Controls(0), DataGridView).CurrentCellAddress.X
            Dim y As Integer = CType(tcTabInsideTables.SelectedTab.Controls(0), DataGridView).CurrentCellAddress.Y

            Using bm As New Bitmap(CType(tcTabInsideTables.SelectedTab.Controls(0), DataGridView).Width, CType(tcTabInsideTables.SelectedTab.Controls(0), DataGridView).Height)
                ' The current cell's column and row indexes are used as the pixel origin of the
                ' drawing rectangle.
                CType(tcTabInsideTables.SelectedTab.Controls(0), DataGridView).DrawToBitmap(bm, New Rectangle(x, y, CType(tcTabInsideTables.SelectedTab.Controls(0), DataGridView).Width, CType(tcTabInsideTables.SelectedTab.Controls(0), DataGridView).Height))
                e.Graphics.DrawImage(bm, 0, 0)
            End Using

        Catch ex As Exception
            MsgBox("Error configuring data to print")
        End Try

    End Sub

    ''' <summary>
    ''' An empty grid prints nothing. The preview dialog raises PrintPage through the handler
    ''' attached here, and both objects are disposed once the modal preview closes.
    ''' </summary>
    Private Sub PrintCurrentRowsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintCurrentRowsToolStripMenuItem.Click
        If CType(tcTabInsideTables.SelectedTab.Controls(0), DataGridView).Rows.Count = 0 Then
            Return
        End If
        Dim printdocument1 As Printing.PrintDocument = New Printing.PrintDocument
        AddHandler printdocument1.PrintPage, AddressOf pdOther_PrintPage
        Dim printpreviewdialog1 As PrintPreviewDialog = New PrintPreviewDialog
        printpreviewdialog1.Document = printdocument1
        printpreviewdialog1.ShowIcon = False
        printpreviewdialog1.WindowState = FormWindowState.Normal
        printpreviewdialog1.StartPosition = FormStartPosition.CenterParent
        printpreviewdialog1.Document.DocumentName = "Print current row(s)"
        printpreviewdialog1.ShowDialog()
        printpreviewdialog1.Dispose()
        printdocument1.Dispose()
    End Sub

    ''' <summary>
    ''' Exports only when the selected tab's grid has rows.
    ''' </summary>
    Private Sub ExportGridToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportGridToolStripMenuItem.Click
        If CType(tcTabInsideTables.SelectedTab.Controls(0), DataGridView).Rows.Count = 0 Then
            Return
        End If
        Excel_current() 'Send value to open excel
    End Sub


#End Region

#End Region

End Class
