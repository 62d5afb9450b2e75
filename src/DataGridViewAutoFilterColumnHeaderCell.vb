''' <summary>
''' A column header cell with a drop-down button. The drop-down lists the column's distinct values,
''' and choosing one filters the grid's BindingSource to it. The filters of all columns of a grid
''' are joined with AND.
''' </summary>
Public Class DataGridViewAutoFilterColumnHeaderCell
    Inherits DataGridViewColumnHeaderCell

    Private columnFilter As String = ""
    Private WithEvents dropDown As ListBox

    ''' <summary>Takes over the header text and menu of the cell it replaces.</summary>
    Public Sub New(oldHeaderCell As DataGridViewColumnHeaderCell)
        Me.Value = oldHeaderCell.Value
        Me.ContextMenuStrip = oldHeaderCell.ContextMenuStrip
        Me.ToolTipText = oldHeaderCell.ToolTipText
        Me.Style = oldHeaderCell.Style
    End Sub

    Private Function ButtonBounds(cellBounds As Rectangle) As Rectangle
        Dim size As Integer = Math.Min(16, cellBounds.Height - 4)
        Return New Rectangle(cellBounds.Right - size - 2, cellBounds.Top + (cellBounds.Height - size) \ 2, size, size)
    End Function

    Protected Overrides Sub Paint(graphics As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Integer,
                                  dataGridViewElementState As DataGridViewElementStates, value As Object, formattedValue As Object,
                                  errorText As String, cellStyle As DataGridViewCellStyle,
                                  advancedBorderStyle As DataGridViewAdvancedBorderStyle, paintParts As DataGridViewPaintParts)
        MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, dataGridViewElementState, value, formattedValue, errorText,
                     cellStyle, advancedBorderStyle, paintParts)
        ControlPaint.DrawComboButton(graphics, ButtonBounds(cellBounds), ButtonState.Normal)
    End Sub

    ' The grid's header click, not the cell's own mouse events, which Mono does not pass to header cells.
    Protected Overrides Sub OnDataGridViewChanged()
        If DataGridView IsNot Nothing Then AddHandler DataGridView.ColumnHeaderMouseClick, AddressOf HeaderClick
    End Sub

    Private Sub HeaderClick(sender As Object, e As DataGridViewCellMouseEventArgs)
        If e.ColumnIndex <> ColumnIndex Then Return
        Dim cell As Rectangle = DataGridView.GetCellDisplayRectangle(ColumnIndex, -1, False)
        If ButtonBounds(New Rectangle(0, 0, cell.Width, cell.Height)).Contains(e.X, e.Y) Then ShowDropDownList()
    End Sub

    ''' <summary>
    ''' Opens the list under the header: (All), (Blanks), (NonBlanks) and the column's distinct values.
    ''' </summary>
    Public Sub ShowDropDownList()
        Dim bs As BindingSource = TryCast(DataGridView.DataSource, BindingSource)
        If bs Is Nothing Then Return
        Dim column As String = OwningColumn.DataPropertyName
        Dim table As DataTable = DirectCast(bs.List, DataView).Table
        Dim values As New SortedSet(Of String)
        ' Written as the filter's Convert writes them, in the table's Locale.
        For Each row As DataRow In table.Select()
            If Not IsDBNull(row(column)) Then values.Add(Convert.ToString(row(column), table.Locale))
        Next
        HideDropDown()
        dropDown = New ListBox
        dropDown.Items.AddRange(New Object() {"(All)", "(Blanks)", "(NonBlanks)"})
        dropDown.Items.AddRange(values.ToArray)
        Dim cell As Rectangle = DataGridView.GetCellDisplayRectangle(ColumnIndex, -1, False)
        dropDown.SetBounds(cell.Left, cell.Bottom, Math.Max(cell.Width, 150),
                           Math.Min(200, dropDown.ItemHeight * (dropDown.Items.Count + 1)))
        DataGridView.Controls.Add(dropDown)
        dropDown.Focus()
    End Sub

    Private Sub HideDropDown()
        If dropDown Is Nothing Then Return
        Dim list As ListBox = dropDown
        dropDown = Nothing
        list.Parent.Controls.Remove(list)
        list.Dispose()
    End Sub

    Private Sub dropDown_KeyDown(sender As Object, e As KeyEventArgs) Handles dropDown.KeyDown
        If e.KeyCode = Keys.Enter Then
            ApplyChoice()
        ElseIf e.KeyCode = Keys.Escape Then
            HideDropDown()
        End If
    End Sub

    ' Mono: the grid's ProcessDialogKey takes Enter and Escape from its child list (Enter moved the grid's cell).
    Private Sub dropDown_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles dropDown.PreviewKeyDown
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Escape Then e.IsInputKey = True
    End Sub

    Private Sub dropDown_Click(sender As Object, e As EventArgs) Handles dropDown.Click
        ApplyChoice()
    End Sub

    Private Sub dropDown_LostFocus(sender As Object, e As EventArgs) Handles dropDown.LostFocus
        HideDropDown()
    End Sub

    ''' <summary>
    ''' Sets this column's part of the filter from the chosen entry and filters the BindingSource with
    ''' the parts of every column.
    ''' </summary>
    Private Sub ApplyChoice()
        If dropDown.SelectedIndex < 0 Then Return
        Dim choice As String = dropDown.SelectedItem.ToString
        Dim index As Integer = dropDown.SelectedIndex
        Dim column As String = "[" & OwningColumn.DataPropertyName.Replace("]", "\]") & "]"
        If index = 0 Then
            columnFilter = ""
        ElseIf index = 1 Then
            columnFilter = column & " IS NULL"
        ElseIf index = 2 Then
            columnFilter = column & " IS NOT NULL"
        Else
            columnFilter = column & " = '" & choice.Replace("'", "''") & "'"
        End If
        HideDropDown()
        Dim parts As New List(Of String)
        For Each col As DataGridViewColumn In DataGridView.Columns
            Dim header As DataGridViewAutoFilterColumnHeaderCell = TryCast(col.HeaderCell, DataGridViewAutoFilterColumnHeaderCell)
            If header IsNot Nothing AndAlso header.columnFilter <> "" Then parts.Add(header.columnFilter)
        Next
        DirectCast(DataGridView.DataSource, BindingSource).Filter = String.Join(" AND ", parts)
    End Sub

    ''' <summary>"" when the grid is not filtered, otherwise e.g. "12 of 340 records found".</summary>
    Public Shared Function GetFilterStatus(dgv As DataGridView) As String
        Dim bs As BindingSource = TryCast(dgv.DataSource, BindingSource)
        If bs Is Nothing Then Return ""
        ' The view, not bs.Filter: Mono stores bs.Filter only after the list has reported the change.
        Dim view As DataView = DirectCast(bs.List, DataView)
        If String.IsNullOrEmpty(view.RowFilter) Then Return ""
        Return view.Count & " of " & view.Table.Select().Length & " records found"
    End Function

    ''' <summary>Shows every row again; the grid may be bound to a BindingSource or a DataView.</summary>
    Public Shared Sub RemoveFilter(dgv As DataGridView)
        For Each col As DataGridViewColumn In dgv.Columns
            Dim header As DataGridViewAutoFilterColumnHeaderCell = TryCast(col.HeaderCell, DataGridViewAutoFilterColumnHeaderCell)
            If header IsNot Nothing Then header.columnFilter = ""
        Next
        Dim list As ComponentModel.IBindingListView = TryCast(dgv.DataSource, ComponentModel.IBindingListView)
        If list IsNot Nothing Then list.RemoveFilter()
    End Sub
End Class
