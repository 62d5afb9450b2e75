' Wires the grid on the first inner tab page to its event handlers and answers the form's toolbar
' and menu commands, mostly by opening dialogs or reloading data. all_handler gives each new grid
' instance its handlers once and re-attaches the form's other control handlers by removing them
' first. Paging through Nud1 refetches the whole table to count its rows, then fills only the
' chosen page into ds and binds it through a BindingSource shared with bn1, then calls all_handler
' again. The virtual-mode handlers share store, newRowNeeded and numberOfRows. Selection changes
' bind txtCellContent to the current cell and show a sum and count of the selected cells. Most
' handlers swallow exceptions, so a failed step leaves the form as it was at that point.
Imports System.Threading
Imports Npgsql

Partial Public Class frmSelectionPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds each grid that has already been given its handlers, compared by reference, so a grid
    ''' that replaces the old one on tab page 0 is joined again.
    ''' </summary>
    Private ReadOnly joinedGrids As New List(Of Control)
    ''' <summary>
    ''' Tab page 0 must hold a DataGridView at Controls(0); otherwise the index or cast throws and
    ''' nothing below runs.
    ''' </summary>
    Private Sub all_handler()
        ' It runs again after every page, save, sort and login: each grid is joined once, and the form's
        ' own controls are let go before they are joined again, so that every handler runs once.
        If Not joinedGrids.Contains(Me.tcTabInsideTables.TabPages(0).Controls(0)) Then
            joinedGrids.Add(Me.tcTabInsideTables.TabPages(0).Controls(0))
            ' Each handler is added once per grid instance, because joinedGrids was checked just
            ' above.
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellMouseClick, New DataGridViewCellMouseEventHandler(AddressOf Me.MenuCell_Click)
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).MouseDown, New System.Windows.Forms.MouseEventHandler(AddressOf Me.cTabControl2_Mousedown)
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Sorted, New System.EventHandler(AddressOf Me.dgv_Sorted)
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).RowLeave, New DataGridViewCellEventHandler(AddressOf Me.dgv_RowLeave)
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).DataError, New System.Windows.Forms.DataGridViewDataErrorEventHandler(AddressOf Me.dgv_DataError)
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).EditingControlShowing, New DataGridViewEditingControlShowingEventHandler(AddressOf Me.dgv_CustomMenu)
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellBeginEdit, New DataGridViewCellCancelEventHandler(AddressOf Me.dgv_CellBeginEdit)
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectionChanged, New System.EventHandler(AddressOf Me.dgv_SelectionChanged)
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellValueChanged, New DataGridViewCellEventHandler(AddressOf Me.CellValueChanged)
            ' Cell validation is routed to dgv_CellValidating_Untyped.
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellValidating, New DataGridViewCellValidatingEventHandler(AddressOf Me.dgv_CellValidating_Untyped)
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellContentClick, New DataGridViewCellEventHandler(AddressOf Me.dgv_OpenCalender)
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellDoubleClick, New DataGridViewCellEventHandler(AddressOf Me.dgv_doubleClick)
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellClick, New DataGridViewCellEventHandler(AddressOf Me.dgv_CloseCalendar)
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).RowHeaderMouseClick, New DataGridViewCellMouseEventHandler(AddressOf Me.dgv_RowHeaderMouseClick)
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).ColumnHeaderMouseClick, New DataGridViewCellMouseEventHandler(AddressOf Me.dgv_ColumnHeaderMouseClick)
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).ColumnHeaderMouseDoubleClick, New DataGridViewCellMouseEventHandler(AddressOf Me.dgv_ColumnHeaderMouseDoubleClick)
            ' CellValueNeeded, CellValuePushed and NewRowNeeded are raised only while the grid's
            ' VirtualMode is on; they share store, newRowNeeded and numberOfRows with the handlers
            ' below.
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellValueNeeded, New DataGridViewCellValueEventHandler(AddressOf Me.dgv_CellValueNeeded)
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellValuePushed, New DataGridViewCellValueEventHandler(AddressOf Me.dgv_CellValuePushed)
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).NewRowNeeded, New DataGridViewRowEventHandler(AddressOf Me.dgv_NewRowNeeded)
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).RowsAdded, New DataGridViewRowsAddedEventHandler(AddressOf Me.dgv_RowsAdded)
            ' Cell formatting for this grid is handled by dgv_NullImage.
            AddHandler DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellFormatting, New DataGridViewCellFormattingEventHandler(AddressOf Me.dgv_NullImage)
        End If

        ' RemoveHandler matches on method and target and does nothing when the handler is absent,
        ' so remove-then-add leaves exactly one subscription however often all_handler runs.
        RemoveHandler Me.tcTables.MouseDown, AddressOf Me.TabControl_Menu
        AddHandler Me.tcTables.MouseDown, New System.Windows.Forms.MouseEventHandler(AddressOf Me.TabControl_Menu)
        RemoveHandler Me.spc1.SplitterMoved, AddressOf Me.split1_SplitterMoved
        AddHandler Me.spc1.SplitterMoved, New System.Windows.Forms.SplitterEventHandler(AddressOf Me.split1_SplitterMoved)
        RemoveHandler Me.spc1.SplitterMoving, AddressOf Me.split1_SplitterMoving
        AddHandler Me.spc1.SplitterMoving, New System.Windows.Forms.SplitterCancelEventHandler(AddressOf Me.split1_SplitterMoving)
        RemoveHandler Me.TCTreev.Selected, AddressOf Me.tab_selected_treeview
        AddHandler Me.TCTreev.Selected, New System.Windows.Forms.TabControlEventHandler(AddressOf Me.tab_selected_treeview)
        RemoveHandler Me.Nud1.ValueChanged, AddressOf Me.NumericUpDown1_ValueChanged
        AddHandler Me.Nud1.ValueChanged, New System.EventHandler(AddressOf Me.NumericUpDown1_ValueChanged)
        RemoveHandler Me.txtColRow.TextChanged, AddressOf Me.txtColRow_TextChanged
        AddHandler Me.txtColRow.TextChanged, New System.EventHandler(AddressOf Me.txtColRow_TextChanged)
    End Sub

    ''' <summary>
    ''' Expands every node of the TreeView at Controls(0) of the selected tab; the loop repeats that
    ''' TabCount times, each pass on the same selected tab.
    ''' </summary>
    Private Sub tab_selected_treeview(sender As Object, e As System.EventArgs)
        Dim i As Integer = 0
        Do While (i <= (Me.TCTreev.TabCount - 1))
            DirectCast(Me.TCTreev.SelectedTab.Controls(0), TreeView).ExpandAll()
            i = (i + 1)
        Loop
    End Sub

    ''' <summary>
    ''' new_dataset loads the whole table into My.Settings.ds_Row_in_Windows before the export
    ''' dialog opens; if loading fails, the setting keeps its previous value.
    ''' </summary>
    Private Sub tsmExportExcel_Click(sender As Object, e As EventArgs) Handles tsmExportExcel.Click
        Call new_dataset()
        Dim win As New frmExportOption()
        win.ShowDialog()

    End Sub

    Private Sub WithHeaderColumnsToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' The grid on tab page 0 is exported with its header row; the handler below exports the
        ' same grid without it.
        Call export_to_text(DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView))

    End Sub

    Private Sub WithoutHeaderColumnsToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        Call export_to_text_without(DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView))
    End Sub

    Private Sub tsmAdd_Click(sender As Object, e As EventArgs) Handles tsmAdd.Click
        add_table()
    End Sub

    Private Sub tsmRemove_Click(sender As Object, e As EventArgs) Handles tsmRemove.Click
        remove_table()

    End Sub

    Private Sub AddRowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowToolStripMenuItem.Click
        ' Clicking the navigator's add button adds the row through bn1's BindingSource, the one
        ' the grid is bound to; setrownumber is then run on the grid.
        Me.BindingNavigatorAddNewItem.PerformClick()
        setrownumber(DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView))
    End Sub

    ''' <summary>
    ''' Works from the last selected row down, on the rows selected when it starts: Mono's grid clears
    ''' the selection when the current row goes. Each row leaves its table through the binding, as
    ''' on Windows; Mono's Rows.Remove takes it from the grid alone. Any failure during removal is
    ''' swallowed, and the rows removed up to that point stay removed.
    ''' </summary>
    Private Sub DeleteAllSelectedRowsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteAllSelectedRowsToolStripMenuItem.Click
        Try
            ' Requires the grid's DataSource to be a BindingSource, as NumericUpDown1_ValueChanged
            ' sets it; any other source fails the cast, and the catch ignores that failure.
            Dim selected = DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedRows
            For i = selected.Count - 1 To 0 Step -1
                ' The Index is read at each pass, after the earlier removals, so it is the row's
                ' list position at that moment.
                DirectCast(DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).DataSource, BindingSource).RemoveAt(selected(i).Index)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgv_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs)
        ' Cleared first, so a value that now passes drops an earlier error message.
        DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(e.RowIndex).ErrorText = ""

        Dim newInteger As Integer
        Dim newDecimal As Decimal
        Dim newString As String = Nothing

        ' Only text that parses as Integer is checked further: "-3" cancels the edit and sets the
        ' row error, while "12", "2.5" or "abc" pass without an error.
        If Integer.TryParse(e.FormattedValue.ToString, newInteger) Then
            ' Don't try to validate the 'new row' until finished editing since there
            ' is not any point in validating its initial value.
            If DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(e.RowIndex).IsNewRow Then
                Return
            End If
            ' Reached only for an existing row, since the new row returned above.
            If newInteger < 0 Then
                e.Cancel = True
                DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(e.RowIndex).ErrorText = "The value must be a non-negative integer"

            ElseIf Decimal.TryParse(e.FormattedValue.ToString, newDecimal) AndAlso Not DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(e.RowIndex).IsNewRow Then
                If DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(e.RowIndex).IsNewRow AndAlso newDecimal > 250 Then
                    e.Cancel = True
                    DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(e.RowIndex).ErrorText = "The value must be less than 250 characters"
                End If
            Else
                If newString.Length > 250 Then
                    e.Cancel = True
                    DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(e.RowIndex).ErrorText = "The value must be less than 250 characters"
                End If
            End If
        End If
    End Sub

    Private Sub dgv_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs)
        ' Values come from three places: a row in store returns its stored value, the pending new
        ' row returns -1 while in edit mode and empty text otherwise, and any other row shows its
        ' own index, e.g. unstored row 5 shows 5.
        If store.ContainsKey(e.RowIndex) Then
            'Respond to the request for a cell value by retrieving the value from the store.
            e.Value = store(e.RowIndex)
        ElseIf (newRowNeeded AndAlso (e.RowIndex = numberOfRows)) Then
            If DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).IsCurrentCellInEditMode Then
                e.Value = -1
            Else
                e.Value = String.Empty
            End If
        Else
            e.Value = e.RowIndex

        End If
    End Sub

    ''' <summary>
    ''' A value pushed again for the same row replaces the earlier one. The value is stored as
    ''' Integer, so text that does not convert throws InvalidCastException.
    ''' </summary>
    Private Sub dgv_CellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs)
        store(e.RowIndex) = e.Value
    End Sub

    Private Sub dgv_NewRowNeeded(sender As Object, e As DataGridViewRowEventArgs)
        ' Marks that the next RowsAdded comes from the user starting a new row, so it is counted
        ' in numberOfRows.
        newRowNeeded = True

    End Sub

    Private Sub dgv_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs)
        ' This event occurs whenever a row is inserted as a result of the addition of a new row following
        ' a NewRowNeeded event or when the code adds a row after that.

        ' Increment the number of rows.
        If newRowNeeded Then
            ' The flag is cleared on the first RowsAdded after NewRowNeeded, so numberOfRows grows
            ' by one per NewRowNeeded, whatever e.RowCount is, and later rows added by code are
            ' not counted.
            newRowNeeded = False
            numberOfRows = numberOfRows + 1

        End If
    End Sub


    Private Sub btnTsql_Click(sender As Object, e As EventArgs) Handles btnOpenTSQL.Click
        ' Opened modally with this form as owner; the window waits until the dialog closes.
        Dim ptsql As New frmTSQL
        ptsql.ShowDialog(Me)
    End Sub

    Private Sub btnAddDb_Click(sender As Object, e As EventArgs) Handles btnAddDb.Click
        Dim pdata As New db_new
        pdata.ShowDialog(Me)

    End Sub

    Private Sub btnDeleteDb_Click(sender As Object, e As EventArgs) Handles btnDeleteDb.Click
        Dim pdata As New db_delete
        pdata.ShowDialog(Me)
    End Sub

    Private Sub btnReload_Click(sender As Object, e As EventArgs) Handles btnReload.Click
        ' Reload failures are ignored here, while ReloadToolStripMenuItem_Click calls the same
        ' method without a Try.
        Try
            Call two_clicks_Reload()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnExportExcel_Click_1(sender As Object, e As EventArgs)
        Call new_dataset()
        Dim win As New frmExportOption()
        win.ShowDialog()
    End Sub
    Private Sub new_dataset()
        Try
            ' Replaces the form's con and adap; NumericUpDown1_ValueChanged fills from adap first,
            ' so after an export its row count comes from this query.
            con = New NpgsqlConnection(txthidecnn.Text)
            ' The schema and table text are joined into the query as they stand, with no quoting.
            Dim strssql As String = "Select * from " & txthideSchema.Text & "." & txthidetable.Text
            adap = New NpgsqlDataAdapter(strssql, con)
            Dim ds As New DataSet()
            ' Fill opens the closed connection itself and closes it again afterwards.
            adap.Fill(ds)
            My.Settings.ds_Row_in_Windows = ds
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnAddUser_Click(sender As Object, e As EventArgs) Handles btnAddUser.Click
        Try
            Dim adduser As New frm_adduser
            With adduser
                ' The same dialog is used to add or delete users; tab 0 is shown for adding here,
                ' tab 2 for deleting below.
                .TabControl1.SelectedIndex = 0
            End With
            adduser.ShowDialog(Me)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnDeleteUser_Click(sender As Object, e As EventArgs) Handles btnDeleteUser.Click
        Try
            Dim adduser As New frm_adduser
            With adduser

                .TabControl1.SelectedIndex = 2
            End With
            adduser.ShowDialog(Me)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnNewTable_Click_1(sender As Object, e As EventArgs) Handles btnNewTable.Click

        Dim pTable As New table_new
        pTable.ShowDialog(Me)

    End Sub

    Private Sub btnDeleteTable_Click(sender As Object, e As EventArgs) Handles btnDeleteTable.Click
        Dim pDte As New table_delete
        pDte.ShowDialog(Me)
    End Sub

    Private Sub btnUpdateTable_Click(sender As Object, e As EventArgs) Handles btnUpdateTable.Click
        Dim pDup As New table_update
        pDup.ShowDialog(Me)

    End Sub

    ''' <summary>
    ''' Tab 0 reloads tables, 1 procedures, 2 views and 3 functions.
    ''' </summary>
    Private Sub ToolStripButton5_Click_1(sender As Object, e As EventArgs) Handles ToolStripbtnRefresh.Click
        ' Any other index, including -1 when no tab is selected, reloads nothing.
        If TCTreev.SelectedIndex = 0 Then
            Call tree_tables()
        ElseIf TCTreev.SelectedIndex = 1 Then
            Call tree_procedures()
        ElseIf TCTreev.SelectedIndex = 2 Then
            Call tree_views()
        ElseIf TCTreev.SelectedIndex = 3 Then
            Call tree_functions()
        End If

    End Sub
    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs)
        ' Opened without an owner and not modal, so several charts can be open at once.
        Dim p As New frmchart
        p.Show()
    End Sub

    Private Sub tree_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        Dim i As Integer = e.Clicks
        ' Only the second press of a double click (e.Clicks = 2) starts tmr2.
        If i = 2 Then
            tmr2.Start()
        End If

    End Sub

    Private Sub cTabControl2_Mousedown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        ' Mono: once the window that had the keys is gone (the filter list, a drop-down, a dialog), a click does
        ' not give them to the grid, and Alt+Down and the shortcuts went nowhere until a text box was clicked.
        If Not DirectCast(sender, Control).ContainsFocus Then DirectCast(sender, Control).Focus()
        ' Runs on each press, whatever the button, before the hit tests below.
        CancelUntypedEdit(DirectCast(sender, DataGridView))
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' The press coordinates are hit-tested on the grids of tab pages 0 to 3; if any of
                ' those pages or grids is missing, the exception is swallowed and no menu changes.
                Dim info1 As DataGridView.HitTestInfo = DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).HitTest(e.X, e.Y)
                Dim info2 As DataGridView.HitTestInfo = DirectCast(Me.tcTabInsideTables.TabPages(1).Controls(0), DataGridView).HitTest(e.X, e.Y)
                Dim info3 As DataGridView.HitTestInfo = DirectCast(Me.tcTabInsideTables.TabPages(2).Controls(0), DataGridView).HitTest(e.X, e.Y)
                Dim info4 As DataGridView.HitTestInfo = DirectCast(Me.tcTabInsideTables.TabPages(3).Controls(0), DataGridView).HitTest(e.X, e.Y)
                ' Cells, row headers and column headers each get their own menu; a press on any
                ' other area leaves whatever menu was set before.
                If (info1.Type = DataGridViewHitTestType.Cell) Then
                    DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).ContextMenuStrip = Me.cmsDataCell
                ElseIf (info1.Type = DataGridViewHitTestType.RowHeader) Then
                    DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).ContextMenuStrip = Me.cmsRowHeader
                ElseIf (info1.Type = DataGridViewHitTestType.ColumnHeader) Then
                    DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).ContextMenuStrip = Me.cmsColumnHeader
                    ' Mono: its header click sorts an Automatic column on any button, Windows' on the left one only, so
                    ' the column does not sort until dgv_ColumnHeaderMouseClick.
                    rightClickedColumn = DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns(info1.ColumnIndex)
                    ' rightClickedColumn stays set only when this press switched the column from
                    ' Automatic to Programmatic; otherwise it is cleared.
                    If rightClickedColumn.SortMode = DataGridViewColumnSortMode.Automatic Then rightClickedColumn.SortMode = DataGridViewColumnSortMode.Programmatic Else rightClickedColumn = Nothing

                End If
                ' A cell hit in any of the other three grids gives all three of them cmsOtherTabs.
                If (((info2.Type = DataGridViewHitTestType.Cell) Or (info3.Type = DataGridViewHitTestType.Cell)) Or (info4.Type = DataGridViewHitTestType.Cell)) Then
                    DirectCast(Me.tcTabInsideTables.TabPages(1).Controls(0), DataGridView).ContextMenuStrip = Me.cmsOtherTabs
                    DirectCast(Me.tcTabInsideTables.TabPages(2).Controls(0), DataGridView).ContextMenuStrip = Me.cmsOtherTabs
                    DirectCast(Me.tcTabInsideTables.TabPages(3).Controls(0), DataGridView).ContextMenuStrip = Me.cmsOtherTabs

                End If
            End If
            If DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).HitTest(e.X, e.Y).Type = DataGridViewHitTestType.RowHeader Then
                ' A clicked row header's row becomes current, as in Windows' grid, not Mono's; a right-clicked
                ' one too, as Mono highlights it and the row menu acts on the current row. Mono's
                ' CurrentCell clears the selected rows, so they are selected again.
                Dim selected = DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedRows
                ' The clicked row's first cell becomes current; if that cell cannot be current,
                ' e.g. its column is hidden, the grid throws and the catch ends the handler.
                DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentCell = DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).HitTest(e.X, e.Y).RowIndex).Cells(0)
                For Each r As DataGridViewRow In selected : r.Selected = True : Next
                ' Mono: its right-click then selects that row alone; a selection holding the row stays, as on Windows.
                If e.Button = Windows.Forms.MouseButtons.Right AndAlso selected.Contains(DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentRow) Then
                    ' BeginInvoke queues the reselection on the message loop, so it runs after the
                    ' grid has finished handling this click and undoes its single-row selection.
                    BeginInvoke(New MethodInvoker(Sub()
                                                      For Each r As DataGridViewRow In selected : r.Selected = True : Next
                                                  End Sub))
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs)
        Try
            Dim ds0 As New DataSet
            ' The loaders dispose adap's connection, and Npgsql does not reopen a disposed one.
            adap.SelectCommand.Connection = New NpgsqlConnection(txthidecnn.Text)
            ' A full fill, used only to count the table's rows for the labels and Nud1's Maximum;
            ' it uses whatever query adap holds, last set here or by new_dataset.
            adap.Fill(ds0)

            ' Minimum 1 keeps the page start index from going negative.
            Nud1.Minimum = 1
            ' These controls are re-enabled only at the end, so if any step throws they stay
            ' disabled.
            Nud1.Enabled = False
            cboRowPage.Enabled = False
            btnSave1.BackColor = Color.White
            lblToolTips.Visible = False
            ' CInt throws on page-size text that is not numeric, and the catch then ends the
            ' handler.
            Dim rows As Integer = CInt(Me.cboRowPage.Text)
            ' Zero-based start row of the page: page 3 with 50 rows per page gives 100.
            Dim index As Integer = ((Me.Nud1.Value - 1) * rows)

            ' With 120 rows in total, page 3 of 50 has index 100, and 150 >= 120 reads "101-120 of
            ' 120 rows fetched"; with 500 rows it reaches the Else branch and reads "101-150 of
            ' 500 rows fetched".
            If index + rows >= ds0.Tables(0).Rows.Count Then
                lblAllCount.Text = (index + 1) & "-" & ds0.Tables(0).Rows.Count & " of " & ds0.Tables(0).Rows.Count & " rows fetched"
                If (index + 1).ToString >= ds0.Tables(0).Rows.Count Then
                    lblAllCount.Text = ds0.Tables(0).Rows.Count & " of " & ds0.Tables(0).Rows.Count & " rows fetched"
                End If
            Else
                lblAllCount.Text = (index + 1) & "-" & index + rows & " of " & ds0.Tables(0).Rows.Count & " rows fetched"

            End If

            ' At the last page Maximum is pinned to the current value so the user cannot step past
            ' it: 3 * 50 = 150 >= 120 gives Maximum 3; otherwise it is 5000.
            If (Me.Nud1.Value * rows) >= ds0.Tables(0).Rows.Count Then
                Me.Nud1.Maximum = Me.Nud1.Value
            Else
                Me.Nud1.Maximum = 5000

            End If
            Me.Cursor = Cursors.WaitCursor
            ' The UI thread sleeps for one second while the wait cursor shows, so the form does
            ' not repaint during that time.
            System.Threading.Thread.Sleep(1000)
            Me.Cursor = Cursors.Default

            con = New NpgsqlConnection(txthidecnn.Text)

            Dim strssql As String = "Select * from " & txthideSchema.Text & "." & txthidetable.Text
            adap = New NpgsqlDataAdapter(strssql, con)
            ' The DataSet is named after the query text.
            ds = New DataSet(strssql)
            con.Open()
            ' Fill(ds, startRecord, maxRecords, table) runs the full query, skips index rows and
            ' keeps at most rows rows in table "CustomTable"; the connection is opened here, so
            ' Fill leaves it open until the Close below.
            adap.Fill(ds, index, rows, "CustomTable")
            ' Grid and navigator share one BindingSource, as after Load_data_tab.
            bn1.BindingSource = New BindingSource(ds.Tables(0), Nothing)
            DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).DataSource = bn1.BindingSource

            Call setrownumber(DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView))
            con.Close()
            con.Dispose()
            ' all_handler adds grid handlers only if the control on tab page 0 has not been joined
            ' yet; the other handlers are re-attached either way.
            Call all_handler()
            ' CountMaxRows receives the page's start index and CountTotalRows the page size, e.g.
            ' 100 and 50 for page 3 of 50.
            My.Settings.CountMaxRows = index
            My.Settings.CountTotalRows = rows
            Nud1.Enabled = True
            cboRowPage.Enabled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtTabRename_Click(sender As Object, e As EventArgs) Handles txtTabRename.TextChanged
        ' Runs on each keystroke, so the selected tab's title follows the text as it is typed.
        Me.tcTables.SelectedTab.Text = txtTabRename.Text
    End Sub

    Private Sub txtTabRename_keydown(sender As Object, e As KeyEventArgs) Handles txtTabRename.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter only closes cmsTabTables; the rename has already been applied by TextChanged.
            cmsTabTables.Close()
        End If
    End Sub

    Private Sub ReloadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReloadToolStripMenuItem.Click
        Call two_clicks_Reload()
    End Sub

    Private Sub dgv_SelectionChanged(sender As Object, e As EventArgs)
        Try
            Dim r As Integer
            Dim c As Integer
            r = DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentCellAddress.Y
            c = DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentCellAddress.X
            ' One-based column and row: current cell column 2, row 0 gives "C3R1"; with no current
            ' cell both addresses are -1, giving "C0R0".
            Dim cellname As String = (String.Format("C{0}R{1}", CDbl(c.ToString()) + 1, CDbl(r.ToString()) + 1))
            ' Setting the text raises txtColRow_TextChanged, which all_handler attached.
            txtColRow.Text = cellname.ToString
            Dim iscells As Double
            ' Mono keeps a removed binding joined to the text box, so it is made inert first, or the
            ' next cell's text would be written back into this one.
            For Each b As Binding In txtCellContent.DataBindings
                b.DataSourceUpdateMode = DataSourceUpdateMode.Never
            Next
            txtCellContent.DataBindings.Clear()
            ' OnPropertyChanged writes each edit in the text box straight back to the cell's
            ' Value. Mono: the box's filling from the cell would be written back too, so it is
            ' set only once the binding has filled the box.
            txtCellContent.DataBindings.Add("Text", DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentCell, "Value", True, DataSourceUpdateMode.Never).DataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged
            ' The text box is read-only when the cell is, so no edit goes back through the binding
            ' into a read-only cell.
            txtCellContent.ReadOnly = DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentCell.ReadOnly
            lblSumAvg.Visible = True
            ' Calculate_Sum returns an empty string for a zero total, since "#.##" prints nothing
            ' for 0; that selects the count-only label. Selected cells 2.5 and 4 would give "Sum:
            ' 6.5 | … | Count: 2".
            If (String.IsNullOrEmpty(Calculate_Sum(iscells))).ToString Then
                lblSumAvg.Text = "Count: " & DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells.Count
            Else
                lblSumAvg.Text = "Sum: " & Calculate_Sum(iscells).ToString & " | " & "Avg: " & Calculate_Average(iscells).ToString & " | " & "Count: " & DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells.Count
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' total is passed ByVal and reset to 0, so the caller's value is never used or changed; the
    ''' result is a String returned as Object.
    ''' </summary>
    Private Function Calculate_Sum(ByVal total As Double)
        Dim column As DataColumn
        Dim item As DataGridViewCell
        Dim item1 As DataGridViewCell
        Dim item2 As DataGridViewCell
        Dim item3 As DataGridViewCell
        Dim item4 As DataGridViewCell
        Dim item5 As DataGridViewCell
        Dim item6 As DataGridViewCell
        Dim item7 As DataGridViewCell
        Try
            total = 0
            ' Column types come from dt, not from the grid: the first numeric-typed column found
            ' causes all selected cells, in any column, to be summed. Columns (name String, qty
            ' Int32) with selected cells 3 and 4 give 7.
            For Each column In Me.dt.Columns
                ' Stops once a sum is nonzero, so the selection is summed only once; a zero sum
                ' lets the next numeric column sum it again.
                If total <> 0 Then Exit For
                Select Case column.DataType.Name
                    Case = "Decimal"
                        For Each item In DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells
                            total = total + Convert.ToDouble(item.Value)
                        Next
                    Case = "Single"
                        For Each item1 In DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells
                            total = total + Convert.ToDouble(item1.Value)
                        Next
                    Case = "Int16"
                        For Each item2 In DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells
                            total = total + Convert.ToDouble(item2.Value)
                        Next
                    Case = "Int32"
                        For Each item3 In DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells
                            total = total + Convert.ToDouble(item3.Value)
                        Next
                    Case = "Int64"
                        For Each item4 In DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells
                            total = total + Convert.ToDouble(item4.Value)
                        Next
                    Case = "Double"
                        For Each item5 In DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells
                            total = total + Convert.ToDouble(item5.Value)
                        Next
                    Case = "UInt32"
                        For Each item6 In DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells
                            total = total + Convert.ToDouble(item6.Value)
                        Next
                    Case = "UInt64"
                        For Each item7 In DirectCast(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells
                            total = total + Convert.ToDouble(item7.Value)
                        Next

                End Select
            Next
        Catch ex As Exception
            total = 0
        End Try
        ' "#.##" keeps up to two decimals with no leading zero: 3.14159 gives "3.14", 0.5 gives
        ' ".5", 7 gives "7" and 0 gives "".
        Return total.ToString("#.##")
    End Function


End Class
