' Lets the user edit one row of the grid on frmSelectionPanel in a grid of its own, then writes
' the edited values back. On load, the row index and a table supplying the column structure are
' read from application settings. GetRows copies the row at that index into a one-row table, and
' setrownumber styles the grid. A text box is rebound to the current cell so its value can be
' edited there, and moving onto a byte-array column offers a picture file to load into it. Apply
' copies the cells back by column index into the same main-grid row, and Print previews an image
' of the grid.
Imports System.IO
Imports System.Drawing
Public Class frmRownInWindow

    Dim ds As System.Data.DataSet
    Dim dt As DataTable
    ''' <summary>
    ''' Taken when the form is created; GetRows reads from this grid and applyChanges writes back to
    ''' it, both at row index i.
    ''' </summary>
    Dim dgvMain As DataGridView = frmSelectionPanel.FndRep
    ''' <summary>
    ''' Row index into dgvMain, set on load and reused by applyChanges; dgv_SelectionChanged
    ''' declares its own local i for a column index, which hides this field there.
    ''' </summary>
    Dim i As Integer = 0

    Private Sub Me_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmRowInWindow_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        hp1.HelpNamespace = Application.StartupPath + "\dochelp.chm"
        ' Opens help topic 36 of dochelp.chm, looked up in the application's startup folder.
        Help.ShowHelp(Me, hp1.HelpNamespace, HelpNavigator.TopicId, "36")
    End Sub

    Private Sub frmRownInWindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        BackColor = My.Settings.Frm_Color
        Me.Text = "Row in Window"
        ' This table only supplies the column structure for GetRows; the row values come from
        ' dgvMain.
        dt = My.Settings.str_Row_in_Window
        i = CInt(My.Settings.int_Row_in_Window)
        Try
            ' If the index is outside dgvMain, or its row is not bound to a DataRowView, the
            ' exception lands here: the grid stays unbound and Apply is disabled, so nothing can
            ' be written back.
            dgv1.DataSource = GetRows(dt, i)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Edit Row")
            btnApply.Enabled = False
        End Try

        ' The handlers are attached only after the data source is set, so binding does not run
        ' dgv_SelectionChanged and its picture dialog; that is why the text box is joined by hand
        ' on the next line.
        AddHandler dgv1.SelectionChanged, AddressOf dgv_SelectionChanged
        AddHandler dgv1.DataError, AddressOf dgv_DataError
        ' Mono makes the first cell current while binding, where Windows does it once the grid is
        ' shown, after this: the box is joined to that cell here.
        CurrentCell_To_TxtContent(dgv1, EventArgs.Empty)
        setrownumber(dgv1)


    End Sub

    ''' <summary>
    ''' Builds the grid's data source: a table with the structure of table and a single row taken
    ''' from dgvMain, not from table itself.
    ''' </summary>
    Private Function GetRows( _
    ByVal table As DataTable, _
    ByVal rowCount As Integer) _
    As DataTable

        ' Clone the structure of the table
        ' (the easy bit).
        ' ===========================
        Dim Result As DataTable = _
            table.Clone()

        ' Import the requested row.
        ' =====================
        Dim row As DataRow
        ' rowCount is a zero-based index of the main grid's rows, in their sort order; an index outside
        ' the grid throws.
        row = CType(dgvMain.Rows(rowCount).DataBoundItem, DataRowView).Row
        ' ImportRow makes a new row in Result, so edits in this form leave the main data alone
        ' until applyChanges copies them back.
        Result.ImportRow(row)


        ' All done. Function result is the
        ' transplanted table with one row.
        ' =============================
        Return Result

    End Function

    ''' <summary>
    ''' Styles the grid from user settings, numbers the row headers and then lets
    ''' frmSelectionPanel.FitRows size the rows.
    ''' </summary>
    Private Sub setrownumber(ByVal dgv As DataGridView)
        Dim dstyle As DataGridViewCellStyle = _
            New DataGridViewCellStyle()
        dstyle.BackColor = System.Drawing.Color.Gainsboro
        dstyle.Font = New System.Drawing.Font("Verdana", _
            9, System.Drawing.FontStyle.Bold)

        With dgv
            .ColumnHeadersDefaultCellStyle = dstyle
            .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
            .ColumnHeadersHeight = 30
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .GridColor = System.Drawing.Color.Black
            .CellBorderStyle = My.Settings.BorderCell_User
            .BackgroundColor = System.Drawing.Color.WhiteSmoke
            .ColumnHeadersDefaultCellStyle.ForeColor = System.Drawing.Color.White
            .ColumnHeadersDefaultCellStyle.BackColor = System.Drawing.Color.Black
            .RowHeadersDefaultCellStyle.BackColor = System.Drawing.Color.Black
            ' Nothing for the Color structure is Color.Empty.
            .RowHeadersDefaultCellStyle.SelectionBackColor = Nothing
            .AllowUserToOrderColumns = True
            .DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Sienna
            .DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
            Dim vzoom As Single
            ' The zoom setting is stored as a string; a value that is not a number makes Convert
            ' throw, and this call sits outside the load Try.
            vzoom = Convert.ToSingle(My.Settings.Str_Value_Zoom)
            .DefaultCellStyle.Font = New System.Drawing.Font(My.Settings.Font_User, vzoom, My.Settings.FontStyle_User)
            .DefaultCellStyle.ForeColor = My.Settings.FontColor_User
            .RowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row
            .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row1
            .ReadOnly = False
            .ScrollBars = ScrollBars.Both
        End With

        ' Headers are 1-based, so the single row shown here reads "1".
        For Each row As DataGridViewRow In dgv.Rows
            row.HeaderCell.Value = (row.Index + 1).ToString()
            row.HeaderCell.ToolTipText = (row.Index + 1).ToString
        Next
        frmSelectionPanel.FitRows(dgv)

    End Sub

    Private Sub dgv_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        dgv1(e.ColumnIndex, e.RowIndex).ErrorText = String.Empty
    End Sub

    ''' <summary>
    ''' Writes a message to the cell that failed, chosen by the flags in e.Context. The If blocks
    ''' run in order and each overwrites ErrorText, so when several flags are set the last matching
    ''' block wins. For example, Commit together with Parsing leaves the Parsing message. Any
    ''' exception inside, such as a row index of -1, is swallowed.
    ''' </summary>
    Private Sub dgv_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
        Try

            ' Context is a flags value; each test below matches when its flag is set, alone or
            ' with others.
            If (e.Context And DataGridViewDataErrorContexts.Commit) = DataGridViewDataErrorContexts.Commit Then
                ' e.Context joined with & gives the enum's numeric value, and ToString gives its
                ' flag names, so the text shows both.
                dgv1(e.ColumnIndex, e.RowIndex).ErrorText = "Update error: the value cannot be added to this column" + _
                vbCrLf + "Additional information: " & _
                e.Context & " - " & _
                e.Context.ToString()
                ' Removing before adding keeps exactly one CellEndEdit subscription however many
                ' errors occur; that handler clears the cell's error text once editing ends. The
                ' later blocks repeat this pair for the same reason.
                RemoveHandler dgv1.CellEndEdit, AddressOf dgv_CellEndEdit
                AddHandler dgv1.CellEndEdit, AddressOf dgv_CellEndEdit

            End If


            If (e.Context And DataGridViewDataErrorContexts.ClipboardContent) = DataGridViewDataErrorContexts.ClipboardContent Then


                dgv1(e.ColumnIndex, e.RowIndex).ErrorText = "Update error: he value cannot be converted to a string" + _
                vbCrLf + "Additional information: " & _
                e.Context & " - " & _
                e.Context.ToString()
                RemoveHandler dgv1.CellEndEdit, AddressOf dgv_CellEndEdit
                AddHandler dgv1.CellEndEdit, AddressOf dgv_CellEndEdit

            End If


            If (e.Context And DataGridViewDataErrorContexts.Display) = DataGridViewDataErrorContexts.Display Then


                dgv1(e.ColumnIndex, e.RowIndex).ErrorText = "Update error: the value cannot be displayed or is missing" + _
                vbCrLf + "Additional information: " & _
                e.Context & " - " & _
                e.Context.ToString()
                RemoveHandler dgv1.CellEndEdit, AddressOf dgv_CellEndEdit
                AddHandler dgv1.CellEndEdit, AddressOf dgv_CellEndEdit

            End If

            If (e.Context And DataGridViewDataErrorContexts.Formatting) = DataGridViewDataErrorContexts.Formatting Then


                dgv1(e.ColumnIndex, e.RowIndex).ErrorText = "Update error:: the value needs to be updated o changed" + _
                vbCrLf + "Additional information: " & _
                e.Context & " - " & _
                e.Context.ToString()
                RemoveHandler dgv1.CellEndEdit, AddressOf dgv_CellEndEdit
                AddHandler dgv1.CellEndEdit, AddressOf dgv_CellEndEdit

            End If

            If (e.Context And DataGridViewDataErrorContexts.CurrentCellChange) = DataGridViewDataErrorContexts.CurrentCellChange Then


                dgv1(e.ColumnIndex, e.RowIndex).ErrorText = "Update error:: current cell change" + _
                vbCrLf + "Additional information: " & _
                e.Context & " - " & _
                e.Context.ToString()
                RemoveHandler dgv1.CellEndEdit, AddressOf dgv_CellEndEdit
                AddHandler dgv1.CellEndEdit, AddressOf dgv_CellEndEdit

            End If


            If (e.Context And DataGridViewDataErrorContexts.InitialValueRestoration) = DataGridViewDataErrorContexts.InitialValueRestoration Then


                dgv1(e.ColumnIndex, e.RowIndex).ErrorText = "Update error:: the initial value is missing or deleted" + _
                vbCrLf + "Additional information: " & _
                e.Context & " - " & _
                e.Context.ToString()
                RemoveHandler dgv1.CellEndEdit, AddressOf dgv_CellEndEdit
                AddHandler dgv1.CellEndEdit, AddressOf dgv_CellEndEdit

            End If


            If (e.Context And DataGridViewDataErrorContexts.Parsing) = DataGridViewDataErrorContexts.Parsing Then


                dgv1(e.ColumnIndex, e.RowIndex).ErrorText = "Update error: the value cannot be parsed" + _
                vbCrLf + "Additional information: " & _
                e.Context & " - " & _
                e.Context.ToString()
                RemoveHandler dgv1.CellEndEdit, AddressOf dgv_CellEndEdit
                AddHandler dgv1.CellEndEdit, AddressOf dgv_CellEndEdit

            End If
            If (e.Context And DataGridViewDataErrorContexts.LeaveControl) = DataGridViewDataErrorContexts.LeaveControl Then


                dgv1(e.ColumnIndex, e.RowIndex).ErrorText = "Update error: leave control" + _
                vbCrLf + "Additional information: " & _
                e.Context & " - " & _
                e.Context.ToString()
                RemoveHandler dgv1.CellEndEdit, AddressOf dgv_CellEndEdit
                AddHandler dgv1.CellEndEdit, AddressOf dgv_CellEndEdit

            End If

            ' Checked apart from the context flags. It marks both the row and the cell, and sets
            ' ThrowException to False so the grid does not rethrow the exception.
            If (TypeOf (e.Exception) Is ConstraintException) Then
                Dim view As DataGridView = CType(sender, DataGridView)
                view.Rows(e.RowIndex).ErrorText = "Please retype data and try again"
                view.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "other error"
                e.ThrowException = False
                RemoveHandler dgv1.CellEndEdit, AddressOf dgv_CellEndEdit
                AddHandler dgv1.CellEndEdit, AddressOf dgv_CellEndEdit


            End If

        Catch ex As Exception

        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Runs each time the current cell moves. It first offers a picture for a byte-array column,
    ''' then rebinds the text box to the new cell. If CurrentCell is Nothing, the exception is
    ''' swallowed and the box stays unbound.
    ''' </summary>
    Private Sub dgv_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim value As Object = dgv1.CurrentCell.Value
            Dim i As Integer = dgv1.CurrentCellAddress.X
            ' X is the column index, compared with each column's ordinal. Only one column can
            ' match, so at most one dialog opens per move.
            For Each dc As DataColumn In dt.Columns
                If i = dc.Ordinal AndAlso dc.DataType = Type.GetType("System.Byte[]", False, False) Then
                    Dim fd As New OpenFileDialog()
                    With fd
                        .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures
                        .RestoreDirectory = True
                        .Multiselect = False
                        .DefaultExt = ".png"
                        .Filter = "PNG (*.png)|*.png|JPG (*.jpg)|*.jpg|BMP (*.bmp)|*.bmp|GIF (*.gif)|*.gif|All files (*.*)|*.*"
                    End With
                    ' Cancel leaves the cell's bytes unchanged; a file that cannot be read is
                    ' reported and the old value kept.
                    If fd.ShowDialog = DialogResult.OK Then
                        Try
                            dgv1.CurrentCell.Value = GetPhoto(fd.FileName)
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Edit Row")
                        End Try
                    End If
                End If
            Next

            ' Mono keeps a removed binding joined to the text box, so it is made inert first.
            For Each b As Binding In txtCellContent.DataBindings
                b.DataSourceUpdateMode = DataSourceUpdateMode.Never
            Next
            txtCellContent.DataBindings.Clear()
            ' Typing in the box writes to the cell on each change because of OnPropertyChanged. Mono: the
            ' box's filling from the cell would be written back too, so it is set only once the binding has
            ' filled the box.
            txtCellContent.DataBindings.Add("Text", dgv1.CurrentCell, "Value", True, DataSourceUpdateMode.Never).DataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged
            ' The box follows the cell's read-only state, so it cannot be used to edit a locked
            ' cell.
            txtCellContent.ReadOnly = dgv1.CurrentCell.ReadOnly

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads the whole file into memory in one call. A file larger than Integer.MaxValue bytes
    ''' makes CInt throw, which the caller reports in a message box.
    ''' </summary>
    Public Shared Function GetPhoto(ByVal filePath As String) As Byte()
        Dim fs As New FileStream(filePath, FileMode.Open, FileAccess.Read)
        Dim br As New BinaryReader(fs)
        GetPhoto = br.ReadBytes(CInt(fs.Length))
        br.Close()
        fs.Close()
    End Function

    ''' <summary>
    ''' Same binding as at the end of dgv_SelectionChanged, without the picture prompt or the Mono
    ''' step. It is used once on load, where the current cell may be Nothing after a failed bind;
    ''' the exception is then swallowed.
    ''' </summary>
    Private Sub CurrentCell_To_TxtContent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            txtCellContent.DataBindings.Clear()
            txtCellContent.DataBindings.Add("Text", dgv1.CurrentCell, "Value", True, DataSourceUpdateMode.Never).DataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged
            txtCellContent.ReadOnly = dgv1.CurrentCell.ReadOnly

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ' The values are copied before the message is shown, and the form closes in any case.
        applyChanges(dgvMain)
        MsgBox("Changes applied", MsgBoxStyle.Information, "Edit Row")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies row 0 of dgv1, the only row GetRows makes, into dgvMain row i cell by cell, matching
    ''' columns by index. For i = 3 with five columns, this writes dgvMain.Rows(3).Cells(0) through
    ''' Cells(4). Reordering columns on screen changes only their display order, not these indexes.
    ''' </summary>
    Private Sub applyChanges(ByVal dgv As DataGridView)
        For col As Integer = 0 To dgv1.Columns.Count - 1
            Dim cell As DataGridViewCell = dgv1.Rows(0).Cells(col)
            dgv.Rows(i).Cells(col).Value = cell.Value
        Next
        dgv.Refresh()
    End Sub

    Private Sub pd1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Draws the grid's on-screen size at the page origin; HasMorePages is never set, so the
        ' preview has one page and anything beyond the grid's visible area is not printed.
        Using notepage As New Bitmap(dgv1.Width, dgv1.Height)
            dgv1.DrawToBitmap(notepage, New Rectangle(0, 0, dgv1.Width, dgv1.Height))
            e.Graphics.DrawImage(notepage, 0, 0)
        End Using
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim pd1 As New System.Drawing.Printing.PrintDocument
        ' Each click builds a new document with its own handler, and both the document and the
        ' dialog are disposed once the modal preview closes.
        AddHandler pd1.PrintPage, AddressOf pd1_PrintPage
        Dim ppvd As New PrintPreviewDialog()
        With ppvd
            .Document = pd1
            .ShowIcon = False
            .WindowState = FormWindowState.Normal
            .StartPosition = FormStartPosition.CenterParent
            .Document.DocumentName = "Edit Row in Window"
            .ShowDialog()
        End With
        ppvd.Dispose()
        pd1.Dispose()

    End Sub

End Class
