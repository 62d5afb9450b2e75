' Handles the events and context-menu actions of the selection panel's data grid: text export,
' sorting, error marking, row-header and column-header clicks, date and image cells, and switching
' to another server. Most handlers do not use their sender. They act on the grid that is the first
' control on the first page of tcTabInsideTables. Two fields carry state from one event to the
' next: untypedValue passes a cell's value from CellValidating to CellValueChanged, and
' rightClickedColumn is undone on the next header click. Handlers attached at run time are removed
' and then added again, so each stays subscribed at most once. The handlers marked Mono make
' Mono's grid behave as the Windows grid does.
Imports Npgsql
Imports System.IO
Imports System.Data.Common
Imports System.ComponentModel
Partial Public Class frmSelectionPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the grid to a comma-separated text file: first a line of header texts, then one line
    ''' per data row, with a comma between values but none at the end of a line. For example,
    ''' columns id and name with one row 1, Bob give "id,name" and then "1,Bob". Cell values go
    ''' through TextWriter.Write(Object), so each is written as its string form.
    ''' </summary>
    Private Sub export_to_text(ByVal dgv As DataGridView)
        'Remove context menu strip
        cmsDataCell.Close()

        'Do not export text file when the current table have no data
        If CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns.Count = 0 Or CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows.Count = 0 Then
            ' The early return tests the grid on the first inner tab page, not the dgv argument;
            ' an empty table there means no dialog is shown.
            Return
        End If

        Dim ColumnCount As Integer = dgv.ColumnCount
        ' Mono: the grid has no new row, so only a new row, not the last row, is left out.
        Dim RowCount As Integer = dgv.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)

        'Create new SaveFileDialog
        Dim FileInfo As New SaveFileDialog
        FileInfo.FileName = "ELRANEX SQL"
        FileInfo.DefaultExt = ".txt"
        FileInfo.Filter = "ELRANEX SQL (*.txt)|*.txt"
        FileInfo.RestoreDirectory = True

        'If the user click on cancel button then the function abort
        If FileInfo.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Return
        End If

        'Create new TextWriter
        'Export to text file
        Dim writer As TextWriter = New StreamWriter(FileInfo.FileName)
        Dim i, j As Integer
        ' The header loop uses the same ColumnCount as the data loop, so each line has the same
        ' number of separators.
        For i = 0 To ColumnCount - 1
            writer.Write(dgv.Columns(i).HeaderText)

            If i <> ColumnCount - 1 Then
                writer.Write(",")
            End If
        Next
        writer.WriteLine()

        ' Rows are read by index from 0, which counts only data rows because the new row, when
        ' there is one, comes last.
        For i = 0 To RowCount - 1
            For j = 0 To ColumnCount - 1
                writer.Write(dgv.Rows(i).Cells(j).Value)

                If j <> ColumnCount - 1 Then
                    writer.Write(",")
                End If
            Next
            writer.WriteLine()
        Next
        ' Closing flushes the StreamWriter; the file is complete only after this call.
        writer.Close()
        MsgBox("The current table " + txttableshow.Text + " has been saved to " + FileInfo.FileName, MsgBoxStyle.Information, "Export info")
    End Sub

    ''' <summary>
    ''' Does the same as export_to_text except that no header line is written, so the file starts
    ''' with the first data row.
    ''' </summary>
    Private Sub export_to_text_without(ByVal dgv As DataGridView)
        'Remove context menu strip
        cmsDataCell.Close()

        'Do not export text file when the current table have no data
        If CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns.Count = 0 Or CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows.Count = 0 Then
            Return
        End If

        Dim ColumnCount As Integer = dgv.ColumnCount
        Dim RowCount As Integer = dgv.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)

        'Create new SaveFileDialog
        Dim FileInfo As New SaveFileDialog
        FileInfo.FileName = "ELRANEX SQL"
        FileInfo.DefaultExt = ".txt"
        FileInfo.Filter = "ELRANEX SQL (*.txt)|*.txt"
        FileInfo.RestoreDirectory = True

        'If the user click on cancel button then the function abort
        If FileInfo.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Return
        End If

        'Create new TextWriter
        'Export to text file
        Dim writer As TextWriter = New StreamWriter(FileInfo.FileName)
        Dim i, j As Integer
        For i = 0 To RowCount - 1
            For j = 0 To ColumnCount - 1
                writer.Write(dgv.Rows(i).Cells(j).Value)

                If j <> ColumnCount - 1 Then
                    writer.Write(",")
                End If
            Next
            writer.WriteLine()
        Next
        writer.Close()
        MsgBox("The current table " + txttableshow.Text + " has successfully been saved to " + FileInfo.FileName, MsgBoxStyle.Information, "Export info")
    End Sub

    ''' <summary>
    ''' Lets the user pick files, calls add_table, then fills ds from a fresh Npgsql connection
    ''' built from txthidecnn's text and binds the result to addgv. The query text and the table
    ''' name "[Sheet1$]" are fixed, so the files chosen in the dialog are not read here.
    ''' </summary>
    Private Sub import_to_data()
        'Remove context menu strip
        cmsDataCell.Close()

        Dim DialogOpen As New OpenFileDialog()
        With DialogOpen
            .FileName = ""
            .Filter = "Excel files (*.xlsx)|*.xlsx|CSV Files (*.csv)|*.csv|Text Files (*.txt)|*.txt"
            ' With Multiselect on, DialogOpen.FileName holds only the first file the user picked.
            .Multiselect = True
        End With

        'If the user click on cancel button then the function abort
        If DialogOpen.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Return
        End If

        If DialogOpen IsNot Nothing Then
            add_table()

            Dim FileInfo As New FileInfo(DialogOpen.FileName)
            Dim filename As String = DialogOpen.FileName
            Dim SheetName As String = FileInfo.FullName
            con = New NpgsqlConnection(txthidecnn.Text)

            adap = New NpgsqlDataAdapter("Select * From [Sheet1$]", con)
            ds = New DataSet()
            ' Fill opens and closes the connection itself when it is closed, and stores the rows
            ' in ds under the table name "[Sheet1$]", which DataMember then selects.
            adap.Fill(ds, "[Sheet1$]")
            addgv.DataSource = ds
            addgv.DataMember = "[Sheet1$]"

            con.Close()
        End If
    End Sub

    ''' <summary>
    ''' Ascending and descending both call asc_dsc_col, so the direction comes from the grid's
    ''' current sort, not from which menu item was clicked.
    ''' </summary>
    Private Sub tsmiAsc_Click(ByVal sender As Object, ByVal e As EventArgs)
        asc_dsc_col()
    End Sub

    ''' <summary>
    ''' new_dataset runs before frmExportOption opens as a modal dialog.
    ''' </summary>
    Private Sub cmsExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmsExcel.Click
        new_dataset()
        Dim f As New frmExportOption
        f.ShowDialog()
    End Sub

    Private Sub tsmiDesc_Click(ByVal sender As Object, ByVal e As EventArgs)
        asc_dsc_col()
    End Sub

    ''' <summary>
    ''' Sorts the grid by its single selected column. A column that is already sorted ascending is
    ''' re-sorted descending, and any other column is sorted ascending. For example, with column A
    ''' sorted ascending: choosing A again gives descending; choosing B gives ascending on B and
    ''' clears A's glyph. With no selection or several selected columns, nothing is sorted and an
    ''' error box appears.
    ''' </summary>
    Private Sub asc_dsc_col()
        Try
            Dim direction As System.ComponentModel.ListSortDirection
            Dim newColumn As System.Windows.Forms.DataGridViewColumn
            ' Any count of selected columns other than one leaves newColumn as Nothing, which
            ' leads to the error box further down.
            If CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns.GetColumnCount(DataGridViewElementStates.Selected) = 1 Then
                newColumn = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedColumns(0) 'single column selected
            Else
                newColumn = Nothing
            End If
            Dim oldColumn As System.Windows.Forms.DataGridViewColumn = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SortedColumn
            If oldColumn IsNot Nothing Then

                ' Sort the same column again, reversing the SortOrder. 
                If oldColumn Is newColumn AndAlso CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SortOrder = SortOrder.Ascending Then
                    ' Reached only when the same column is already ascending; a descending column
                    ' falls through to ascending.
                    direction = ListSortDirection.Descending
                Else
                    ' Sort a new column and remove the old SortGlyph. 
                    direction = ListSortDirection.Ascending
                    oldColumn.HeaderCell.SortGlyphDirection = SortOrder.None
                End If
            Else
                direction = ListSortDirection.Ascending
            End If

            ' If no column has been selected, display an error dialog  box.  
            If newColumn Is Nothing Then
                MessageBox.Show("Select a single column and try again.", _
                "Error: Invalid Selection", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' Sort sets the grid's own state, and the glyph is then set by hand to match the
                ' direction used.
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Sort(newColumn, direction)
                If direction = ListSortDirection.Ascending Then
                    newColumn.HeaderCell.SortGlyphDirection = SortOrder.Ascending
                Else
                    newColumn.HeaderCell.SortGlyphDirection = SortOrder.Descending
                End If
            End If
            ' Row numbers and status are refreshed even when nothing was sorted. Any exception in
            ' this method is reported in a message box.
            setrownumber(CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView))
            all_handler()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Sort", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the database and table text boxes and the three trees, then closes and disposes con.
    ''' Close comes before Dispose, and after this con must be replaced before it is used again.
    ''' </summary>
    Private Sub reconnection_clear()
        Me.cboSelectdb.Text = ""
        Me.txttableshow.Text = ""

        Me.Tree1.Nodes.Clear()
        Me.tree2.Nodes.Clear()
        Me.tree3.Nodes.Clear()

        con.Close()
        con.Dispose()
    End Sub

    ''' <summary>
    ''' Asks whether to change server. On Yes it shows this form and then the login form as a modal
    ''' dialog owned by it. Only after the login form closes does it start Timer1, clear the old
    ''' state and load the new settings. On No nothing changes; any exception is shown in a message
    ''' box.
    ''' </summary>
    Private Sub cnn_dialog_show()
        Try
            Dim DialogChoice As DialogResult = MessageBox.Show("Do you want to change server?", "Server connection", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If DialogChoice = Windows.Forms.DialogResult.Yes Then
                Me.Show()
                Dim f As New frmLogin
                f.ShowDialog(Me)

                ' reconnection_clear disposes the old con here, before load_login_settings runs.
                Me.Timer1.Start()
                'Clear old informations
                Me.reconnection_clear()
                ChangeProgBarColor(Me.ProgressBar1, ProgressBarColor.Red)
                'Connect to database server
                load_login_settings()
                'Selection first option
                open_first()
                'Clear status
                all_handler()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Server connection", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the failing cell with an error text chosen from each context flag that is set. Because
    ''' the flags are tested one after another, a combined context ends with the text of the last
    ''' flag that matched. A ConstraintException also sets the row's error text and stops the grid
    ''' from throwing. Any exception raised inside is caught and ignored.
    ''' </summary>
    Private Sub dgv_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs)
        Dim dgv As DataGridView
        Try
            ' Context is a flags value; each test below matches when its flag is set, alone or
            ' combined, as in Parsing Or Commit. The message appends the numeric value and then the
            ' name, for example "512 - Commit".
            If (e.Context And DataGridViewDataErrorContexts.Commit) = DataGridViewDataErrorContexts.Commit Then
                ' The error text goes on the same column and row of the first-tab grid, whichever
                ' grid raised the event.
                CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView)(e.ColumnIndex, e.RowIndex).ErrorText = "Update error: the value cannot be added to this column" & vbCrLf & "Additional information: " & e.Context & " - " & e.Context.ToString
                ' Each branch replaces any earlier CellEndEdit subscription, so dgv_CellEndEdit
                ' runs once per edit however many errors occurred.
                RemoveHandler CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellEndEdit, AddressOf dgv_CellEndEdit
                AddHandler CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellEndEdit, AddressOf dgv_CellEndEdit
            End If
            If (e.Context And DataGridViewDataErrorContexts.ClipboardContent) = DataGridViewDataErrorContexts.ClipboardContent Then
                CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView)(e.ColumnIndex, e.RowIndex).ErrorText = "Update error: he value cannot be converted to a string" & vbCrLf & "Additional information: " & e.Context & " - " & e.Context.ToString
                RemoveHandler CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellEndEdit, AddressOf dgv_CellEndEdit
                AddHandler CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellEndEdit, AddressOf dgv_CellEndEdit
            End If
            If (e.Context And DataGridViewDataErrorContexts.Display) = DataGridViewDataErrorContexts.Display Then
                CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView)(e.ColumnIndex, e.RowIndex).ErrorText = "Update error: the value cannot be displayed or is missing" & vbCrLf & "Additional information: " & e.Context & " - " & e.Context.ToString
                RemoveHandler CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellEndEdit, AddressOf dgv_CellEndEdit
                AddHandler CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellEndEdit, AddressOf dgv_CellEndEdit
            End If
            If (e.Context And DataGridViewDataErrorContexts.Formatting) = DataGridViewDataErrorContexts.Formatting Then
                CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView)(e.ColumnIndex, e.RowIndex).ErrorText = "Update error:: the value needs to be updated o changed" & vbCrLf & "Additional information: " & e.Context & " - " & e.Context.ToString
                RemoveHandler CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellEndEdit, AddressOf dgv_CellEndEdit
                AddHandler CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellEndEdit, AddressOf dgv_CellEndEdit
            End If
            If (e.Context And DataGridViewDataErrorContexts.CurrentCellChange) = DataGridViewDataErrorContexts.CurrentCellChange Then
                CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView)(e.ColumnIndex, e.RowIndex).ErrorText = "Update error:: current cell change" & vbCrLf & "Additional information: " & e.Context & " - " & e.Context.ToString
                RemoveHandler CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellEndEdit, AddressOf dgv_CellEndEdit
                AddHandler CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellEndEdit, AddressOf dgv_CellEndEdit
            End If
            If (e.Context And DataGridViewDataErrorContexts.InitialValueRestoration) = DataGridViewDataErrorContexts.InitialValueRestoration Then
                CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView)(e.ColumnIndex, e.RowIndex).ErrorText = "Update error:: the initial value is missing or deleted" & vbCrLf & "Additional information: " & e.Context & " - " & e.Context.ToString
                RemoveHandler CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellEndEdit, AddressOf dgv_CellEndEdit
                AddHandler CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellEndEdit, AddressOf dgv_CellEndEdit
            End If
            If (e.Context And DataGridViewDataErrorContexts.Parsing) = DataGridViewDataErrorContexts.Parsing Then
                CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView)(e.ColumnIndex, e.RowIndex).ErrorText = "Update error: the value cannot be parsed" & vbCrLf & "Additional information: " & e.Context & " - " & e.Context.ToString
                RemoveHandler CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellEndEdit, AddressOf dgv_CellEndEdit
                AddHandler CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellEndEdit, AddressOf dgv_CellEndEdit
            End If
            If (e.Context And DataGridViewDataErrorContexts.LeaveControl) = DataGridViewDataErrorContexts.LeaveControl Then
                CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView)(e.ColumnIndex, e.RowIndex).ErrorText = "Update error: leave control" & vbCrLf & "Additional information: " & e.Context & " - " & e.Context.ToString
                RemoveHandler CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellEndEdit, AddressOf dgv_CellEndEdit
                AddHandler CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellEndEdit, AddressOf dgv_CellEndEdit
            End If
            ' Only a ConstraintException sets ThrowException to False; for the other contexts, the
            ' grid's ThrowException setting is left as it was.
            If (TypeOf (e.Exception) Is ConstraintException) Then

                dgv = DirectCast(sender, DataGridView)
                dgv.Rows(e.RowIndex).ErrorText = "Please retype data and try again"
                dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "other error"

                e.ThrowException = False
                RemoveHandler CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellEndEdit, AddressOf dgv_CellEndEdit
                AddHandler CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CellEndEdit, AddressOf dgv_CellEndEdit
            End If
        Catch ex As Exception
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Runs after an edit ends once dgv_DataError has subscribed it, clearing the error text of the
    ''' edited cell so a corrected value no longer shows the mark.
    ''' </summary>
    Private Sub dgv_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        'Clear error
        CType(Me.tcTabInsideTables.TabPages(0).Controls(0), DataGridView)(e.ColumnIndex, e.RowIndex).ErrorText = String.Empty
    End Sub

    ''' <summary>
    ''' On a right click, hit-tests each tab header of tcTables. On the tab under the mouse it opens
    ''' cmsTabTables at the click point and makes that tab the selected one. Clicks outside every
    ''' tab header do nothing.
    ''' </summary>
    Private Sub TabControl_Menu(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim i As Integer
            For i = 0 To tcTables.TabCount - 1
                If tcTables.GetTabRect(i).Contains(e.Location) Then
                    ' The point is in the coordinates of the sender, so the menu opens where the
                    ' click was.
                    cmsTabTables.Show(CType(sender, Control), e.Location)
                    tcTables.SelectedIndex = i
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Runs each time an editing control is shown, so it gives that editor the cell context menu
    ''' and routes its keys to the form's key handler.
    ''' </summary>
    Private Sub dgv_CustomMenu(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs)
        e.Control.ContextMenuStrip = cmsDataCell
        ' Mono: its binding does not begin the edit of the current row, as Windows' does, so each cell would
        ' commit its row at once: on a sorted grid the row moved while the user was still in it.
        TryCast(CType(sender, DataGridView).CurrentRow.DataBoundItem, DataRowView)?.BeginEdit()
        ' Mono: its grid keeps the editor's keys from the form's KeyDown (Windows' form previews them), so the
        ' shortcuts went nowhere while an editor was open.
        RemoveHandler e.Control.KeyDown, AddressOf frmCustomerDetails_KeyDown
        ' Removing first keeps one KeyDown subscription when the grid reuses the same editor
        ' control for a later cell.
        AddHandler e.Control.KeyDown, AddressOf frmCustomerDetails_KeyDown
    End Sub

    ' Mono: its grid begins a cell's edit on a key with Ctrl or Alt too (Windows' does not), so a shortcut left an
    ' editor open.
    Private Sub dgv_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs)
        ' Cancels the edit when Ctrl or Alt is held. For example, Ctrl+C gives Keys.Control, which
        ' is not None, so Cancel is True. A plain letter gives None and the edit starts. Shift
        ' alone does not cancel.
        e.Cancel = (ModifierKeys And (Keys.Control Or Keys.Alt)) <> Keys.None
    End Sub

    ''' <summary>
    ''' The cursor is set while the splitter moves and put back to the default in SplitterMoved.
    ''' </summary>
    Private Sub split1_SplitterMoving(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterCancelEventArgs)
        Cursor.Current = Cursors.NoMoveHoriz
    End Sub

    Private Sub split1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs)
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Switches the grid to row-header selection and selects the clicked row. If that row header's
    ''' tooltip contains "Add New Row", it also clicks the navigator's add-new button, which adds a
    ''' row as a real click would.
    ''' </summary>
    Private Sub dgv_RowHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
        CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(e.RowIndex).Selected = True

        Dim tt As String
        tt = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(e.RowIndex).HeaderCell.ToolTipText
        If tt.Contains("Add New Row") Then
            Me.BindingNavigatorAddNewItem.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Cycles the sort of the double-clicked column: unsorted goes to ascending, ascending to
    ''' descending, and descending back to ascending with its glyph cleared. The direction comes
    ''' from the grid's SortOrder, which may belong to another column. For example, with A sorted
    ''' ascending, a double-click on B sorts B descending.
    ''' </summary>
    Private Sub dgv_ColumnHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)

        Dim direction As ListSortDirection
        Dim oldColumn As System.Windows.Forms.DataGridViewColumn = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SortedColumn
        If oldColumn IsNot Nothing Then
            ' Sort the same column again 
            If CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SortOrder = SortOrder.Ascending Then
                direction = ListSortDirection.Descending
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Sort(CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns(e.ColumnIndex), direction)
            ElseIf CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SortOrder = SortOrder.Descending Then
                'sort the column to its original state
                direction = ListSortDirection.Ascending
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Sort(CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns(e.ColumnIndex), direction)
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns(e.ColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.None
            End If
        Else
            'sort column
            direction = ListSortDirection.Ascending
            CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Sort(CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns(e.ColumnIndex), direction)
        End If
    End Sub

    ''' <summary>
    ''' Holds a column whose SortMode was changed elsewhere; the next column-header click sets it
    ''' back to Automatic and clears the field.
    ''' </summary>
    Private rightClickedColumn As DataGridViewColumn
    Private Sub dgv_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
        If rightClickedColumn IsNot Nothing Then rightClickedColumn.SortMode = DataGridViewColumnSortMode.Automatic : rightClickedColumn = Nothing
        Try
            ' ColumnHeaderSelect lets a header click select the whole column. Exceptions from
            ' these steps are caught and ignored.
            CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectionMode = DataGridViewSelectionMode.ColumnHeaderSelect
            CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns(e.ColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.None
            CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns(e.ColumnIndex).Selected = True
        Catch ex As Exception

        End Try
    End Sub

    ' Mono: its grid writes an editor's text back even when nothing was typed into it (Windows commits
    ' only a changed cell), so the cell's value is kept here for CellValueChanged to put back.
    Private untypedValue As Object
    Private Sub dgv_CellValidating_Untyped(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs)
        ' Keeps the current cell's value only when an editor is open and reports no change; in
        ' every other case it stores Nothing. A cell whose value is Nothing therefore cannot be
        ' restored, since Nothing here means there is nothing to restore.
        untypedValue = If(TypeOf CType(sender, DataGridView).EditingControl Is IDataGridViewEditingControl AndAlso Not CType(CType(sender, DataGridView).EditingControl, IDataGridViewEditingControl).EditingControlValueChanged, CType(sender, DataGridView).CurrentCell.Value, Nothing)
    End Sub

    ''' <summary>
    ''' First undoes a write-back from an untyped editor, then updates the pending-change cues: the
    ''' save button is highlighted when ds has any change, and a row-removal handler is attached
    ''' when it has deletions.
    ''' </summary>
    Private Sub CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' Mono: an untyped editor's write-back is undone, and a row whose values are all as they were
        ' loaded is unchanged again.
        Dim untyped As Object = untypedValue
        ' The stored value is cleared before use, so it applies to this one change event only.
        untypedValue = Nothing
        If untyped IsNot Nothing Then
            Dim row As DataRow = CType(CType(sender, DataGridView).Rows(e.RowIndex).DataBoundItem, DataRowView).Row
            ' The value is written by DataPropertyName, the bound column's name, not by the grid
            ' column's position.
            row(CType(sender, DataGridView).Columns(e.ColumnIndex).DataPropertyName) = untyped
            ' Compares each current value with its Original version using Object.Equals. For
            ' example, a row loaded as (1, "a") that got "a" written back is Modified, but its
            ' values match, so RejectChanges makes it Unchanged. Added rows have no Original
            ' version and are left alone.
            If row.HasVersion(DataRowVersion.Original) AndAlso row.ItemArray.SequenceEqual(row.Table.Columns.Cast(Of DataColumn).Select(Function(c) row(c, DataRowVersion.Original))) Then row.RejectChanges()
        End If

        ' This check comes after the restore above, so an untouched cell does not highlight the
        ' save button; GetChanges returns Nothing when there are no changes.
        Dim insertedDataset As DataSet = ds.GetChanges()
        If insertedDataset IsNot Nothing Then
            btnSave1.BackColor = Color.LemonChiffon
        End If

        Dim myDataSet As DataSet = ds.GetChanges(DataRowState.Deleted)

        If myDataSet IsNot Nothing Then
            ' A RowsRemoved handler is kept subscribed at most once while deletions are pending, so
            ' the tooltip is set once for one removal.
            RemoveHandler CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).RowsRemoved, AddressOf dgv_RemovedRow
            AddHandler CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).RowsRemoved, AddressOf dgv_RemovedRow
        End If
    End Sub

    ''' <summary>
    ''' Opens a MonthCalendar over the clicked cell when the dt column with the same ordinal holds
    ''' DateTime and the cell is in edit mode. The grid column index is matched to dt by ordinal, so
    ''' the two must be in the same order. Errors are caught and ignored.
    ''' </summary>
    Private Sub dgv_OpenCalender(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        Dim rowindex As Integer = e.RowIndex
        Dim columnindex As Integer = e.ColumnIndex

        Try
            For Each dc As DataColumn In dt.Columns
                If e.ColumnIndex = dc.Ordinal Then
                    If dc.DataType Is Type.GetType("System.DateTime") AndAlso CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(rowindex).Cells(columnindex).IsInEditMode Then
                        Dim mc As New MonthCalendar
                        ' The fixed name is how dgv_CloseCalendar finds this calendar again.
                        mc.Name = "MyCalendar"
                        With mc
                            .Size = New Size(150, 250)
                            .ScrollChange = 1
                            .ShowToday = False
                            .ShowTodayCircle = False
                            .ShowWeekNumbers = False
                            .Show()
                        End With
                        AddHandler mc.DateSelected, AddressOf mc_DateSelected
                        CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Controls.Add(mc)
                        ' The location comes from the cell's display rectangle, so the calendar's
                        ' top-left corner sits on the cell in grid coordinates.
                        mc.Location = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).GetCellDisplayRectangle(columnindex, rowindex, False).Location
                    End If
                End If

            Next
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Removes and disposes every child control of the grid named "MyCalendar", which closes any
    ''' calendar opened by dgv_OpenCalender.
    ''' </summary>
    Private Sub dgv_CloseCalendar(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        For Each ctrl As Control In CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Controls
            If ctrl.Name = "MyCalendar" Then
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Controls.Remove(ctrl)
                ctrl.Dispose()
            End If
        Next ctrl
    End Sub

    Private Sub mc_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs)
        ' The date is stored as short-date text taken from the end of the selected range; for a
        ' single day, Start and End are the same.
        CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentCell.Value = e.End.ToShortDateString()
        ' Mono leaves the open editor's old text, which it would commit back: show the date in it.
        CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).RefreshEdit()
    End Sub

    ' Mono's image cell gives DBNull to ImageConverter, which throws; Windows shows its empty image.
    Private Sub dgv_NullImage(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
        ' Only a DBNull headed for an Image is changed; FormattingApplied tells the grid to use
        ' the Nothing value as it is.
        If IsDBNull(e.Value) AndAlso e.DesiredType Is GetType(Image) Then e.Value = Nothing : e.FormattingApplied = True
    End Sub

    ''' <summary>
    ''' Sets the tooltip on lblToolTips and shows the label, which tells the user that removed rows
    ''' can be discarded.
    ''' </summary>
    Private Sub dgv_RemovedRow(ByVal sender As Object, ByVal e As DataGridViewRowsRemovedEventArgs)
        If e.RowCount >= 0 Then
            'Give info about removed rows
            tt1.SetToolTip(lblToolTips, "Removed rows detected. Click on Discard to roll back this action.")
            lblToolTips.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' After a sort, scrolls so that the current cell is the first one shown, keeping the row the
    ''' user was on in view.
    ''' </summary>
    Private Sub dgv_Sorted(ByVal sender As Object, ByVal e As EventArgs)
        Dim dgv As DataGridView = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView)
        dgv.FirstDisplayedCell = dgv.CurrentCell
    End Sub

    Private Sub dgv_RowLeave(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        ' Mono: a sorted view moves an edited row when the row is left, and Mono's grid, told so while it went
        ' to the next cell, threw in OnCellEnter; it is told once it is there.
        Dim dgv As DataGridView = CType(sender, DataGridView)
        Dim bs = TryCast(dgv.DataSource, BindingSource)
        ' Returns unless the grid is bound through a sorted BindingSource, its current row has a
        ' Proposed version (an edit is open), and the process runs on Mono, which is detected
        ' through the type "Mono.Runtime".
        If bs Is Nothing OrElse Not bs.IsSorted OrElse bs.Current Is Nothing OrElse Not DirectCast(bs.Current, DataRowView).Row.HasVersion(DataRowVersion.Proposed) OrElse Type.GetType("Mono.Runtime") Is Nothing Then Return
        Dim row = bs.Current, index = bs.Position
        ' List-change events stay off until the posted code runs, so the grid is not told of a
        ' move mid-navigation.
        bs.RaiseListChangedEvents = False
        ' BeginInvoke posts this code to run after the current message, once the grid has reached
        ' its new cell.
        BeginInvoke(New MethodInvoker(Sub()
                                          Dim cell = dgv.CurrentCellAddress
                                          bs.RaiseListChangedEvents = True
                                          ' If the edited row kept its position, nothing moved and
                                          ' no reset is needed; events have already been turned
                                          ' back on.
                                          If bs.IndexOf(row) = index Then Return
                                          bs.ResetBindings(False)
                                          ' The cell is restored by its grid coordinates after the
                                          ' reset, not by its record, so the user stays at the
                                          ' same screen position.
                                          dgv.CurrentCell = dgv(cell.X, cell.Y)
                                      End Sub))
    End Sub

    ''' <summary>
    ''' On a double-click, finds the dt column whose ordinal matches the grid column. A non-null
    ''' byte-array value in a selected cell opens frmLoadPictureFromCell. Otherwise the condition
    ''' below may open frmResumeData. Values reach both forms through My.Settings, which is set
    ''' before each modal dialog opens. Any exception is shown in a message box.
    ''' </summary>
    Private Sub dgv_doubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        Try
            Dim rowindex As Integer = e.RowIndex
            Dim colindex As Integer = e.ColumnIndex
            Dim value As Object
            ' The value is read from the current cell, which a double-click has already made the
            ' clicked one.
            value = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentCell.Value
            For Each dc As DataColumn In dt.Columns
                If e.ColumnIndex = dc.Ordinal Then
                    If dc.DataType Is Type.GetType("System.Byte[]") AndAlso IsDBNull(value) = False AndAlso CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(rowindex).Cells(colindex).Selected Then
                        'Code adds here for handle cell is image
                        If IsDBNull(value) = True Then
                            value = Nothing
                        End If
                        ' The cell's bytes are stored in My.Settings for the picture form, which
                        ' is shown as a modal dialog and disposed once it closes.
                        My.Settings.Load_Image_Cell = value
                        Dim Image As New frmLoadPictureFromCell
                        Image.ShowDialog(Me)
                        Image.Dispose()
                    Else

                        If (dc.DataType Is Type.GetType("System.Decimal")) Xor (dc.DataType Is Type.GetType("System.Single")) Xor (dc.DataType Is Type.GetType("System.Int32")) Xor (dc.DataType Is Type.GetType("System.UInt32")) Xor (dc.DataType Is Type.GetType("System.Int64")) Xor (dc.DataType Is Type.GetType("System.UInt64")) Xor (dc.DataType Is Type.GetType("System.Double")) _
                        Xor ((dc.DataType Is Type.GetType("System.GUID")) AndAlso IsDBNull(value) = False) AndAlso CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(rowindex).Cells(colindex).Selected Then
                            ' The value, the whole dt and the column index are stored in
                            ' My.Settings before frmResumeData opens as a modal dialog.
                            My.Settings.Load_Image_Cell = value
                            My.Settings.DataTable_value = dt
                            My.Settings.int_Row_in_Window = e.ColumnIndex
                            Dim rs As New frmResumeData
                            rs.ShowDialog(Me)
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Cell view", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
