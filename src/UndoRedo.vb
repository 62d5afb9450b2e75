Public Class UndoRedo
    Dim dt As DataTable
    ''' <summary>
    ''' revertDeleted and revertAdded add and remove rows through this binding source, not through
    ''' the DataSet.
    ''' </summary>
    Dim bSource As BindingSource = My.Settings.DataSourceBindingSource
    ''' <summary>
    ''' This counter lives on the instance between calls. It is set only by revertDeleted, and
    ''' keeps its old value when no row is deleted.
    ''' </summary>
    Dim numberDeleted As Integer = 0

    Public Function getDsDeleted(ByVal myDs As DataSet, ByVal myList As ListView)
        dt = myDs.Tables(0)

        Dim o() As DataRow
        ' Deleted rows stay in dt.Rows until changes are accepted, so they keep an index, but
        ' their values can only be read as the Original version.
        o = dt.Select(Nothing, Nothing, DataViewRowState.Deleted)
        Dim t As DataSet = myDs.GetChanges(DataRowState.Deleted)
        myList.Columns.Clear()
        myList.Items.Clear()

        myList.View = View.Details
        myList.GridLines = True
        myList.FullRowSelect = True
        myList.HideSelection = True
        myList.CheckBoxes = True

        ' Column order matters: revertDeleted reads the deleted value from SubItems(2).
        myList.Columns.Add("Original Row number", 75)
        myList.Columns.Add("Column name", 150)
        myList.Columns.Add("Deleted value", 150)
        ' t only decides whether anything is listed; the rows themselves come from o.
        If Not t Is Nothing Then
            Dim r_orig As DataRow
            Dim col As DataColumn
            For Each r_orig In o
                For Each col In dt.Columns
                    ' One list item per row and column; the row number is the 1-based index in
                    ' dt.Rows.
                    Dim lvi As ListViewItem = myList.Items.Add(String.Format("{0}", dt.Rows.IndexOf(r_orig) + 1))
                    lvi.SubItems.Add(String.Format("{0}", col))
                    lvi.SubItems.Add(String.Format("{0}", r_orig.Item(col, DataRowVersion.Original)))
                Next
            Next

        End If
        Return myList
    End Function


    Public Function getDsModified(ByVal myDs As DataSet, ByVal myList As ListView)

        dt = myDs.Tables(0)

        Dim o() As DataRow
        Dim u As DataSet = myDs.GetChanges(DataRowState.Modified)
        o = dt.Select(Nothing, Nothing, DataViewRowState.ModifiedOriginal)
        myList.Columns.Clear()
        myList.Items.Clear()

        myList.View = View.Details
        myList.GridLines = True
        myList.HideSelection = True
        myList.CheckBoxes = True
        myList.FullRowSelect = True

        ' This order differs from the other lists: revertOldValue reads the row number from
        ' SubItems(1), the old value from SubItems(2) and the new value from SubItems(3).
        myList.Columns.Add("Column name", 100)
        myList.Columns.Add("Original Row number", 100)
        myList.Columns.Add("Old value", 100)
        myList.Columns.Add("New value", 100)
        If Not u Is Nothing Then

            Dim r_mod As DataRow
            Dim col As DataColumn
            For Each r_mod In o
                For Each col In dt.Columns
                    Try

                        ' CStr below cannot take DBNull, so a null on either side is handled here
                        ' first. DBNull.Value is a single instance, so "Is" is true only when both
                        ' sides are null.
                        If IsDBNull((r_mod.Item(col, DataRowVersion.Original))) Or IsDBNull((r_mod.Item(col, DataRowVersion.Current))) Then
                            If r_mod.Item(col, DataRowVersion.Original) Is r_mod.Item(col, DataRowVersion.Current) Then
                                Continue For
                            Else

                                Dim lvi As ListViewItem = myList.Items.Add(String.Format("{0}", col))

                                lvi.SubItems.Add(String.Format(dt.Rows.IndexOf(r_mod) + 1))
                                lvi.SubItems.Add(String.Format("{0}", r_mod.Item(col, DataRowVersion.Original)))
                                lvi.SubItems.Add(String.Format("{0}", r_mod.Item(col, DataRowVersion.Current)))
                                Continue For
                            End If
                        End If

                        ' Values are compared as text, so a change is listed only when the two
                        ' strings differ.
                        If CStr(r_mod.Item(col, DataRowVersion.Original)) <> CStr(r_mod.Item(col, DataRowVersion.Current)) Then


                            Dim lvi As ListViewItem = myList.Items.Add(String.Format("{0}", col))

                            lvi.SubItems.Add(String.Format(dt.Rows.IndexOf(r_mod) + 1))
                            lvi.SubItems.Add(String.Format("{0}", r_mod.Item(col, DataRowVersion.Original)))
                            lvi.SubItems.Add(String.Format("{0}", r_mod.Item(col, DataRowVersion.Current)))

                        End If

                    Catch ex As Exception
                        ' A failure on one column is reported, and the loop goes on with the next
                        ' column.
                        MsgBox("Cannot get changes", MsgBoxStyle.Information, "Modified rows")
                    End Try
                Next
            Next

        End If
        Return myList
    End Function

    Public Function getDsAdded(ByVal myDs As DataSet, ByVal myList As ListView)

        dt = myDs.Tables(0)
        Dim u As DataSet = myDs.GetChanges(DataRowState.Added)
        Dim o() As DataRow
        ' Added rows have no Original version, so the Current value is shown.
        o = dt.Select(Nothing, Nothing, DataViewRowState.Added)
        myList.Columns.Clear()
        myList.Items.Clear()

        myList.View = View.Details
        myList.GridLines = True
        myList.HideSelection = True
        myList.CheckBoxes = True
        myList.FullRowSelect = True
        ' revertAdded reads the row number from SubItems(0).
        myList.Columns.Add("Original Row number", 75)
        myList.Columns.Add("Column name", 150)
        myList.Columns.Add("Added value", 150)

        If Not u Is Nothing Then

            Dim r_added As DataRow
            Dim col As DataColumn

            For Each r_added In o

                For Each col In dt.Columns
                    Dim lvi As ListViewItem = myList.Items.Add(String.Format("{0}", dt.Rows.IndexOf(r_added) + 1))

                    lvi.SubItems.Add(String.Format("{0}", col))
                    lvi.SubItems.Add(String.Format("{0}", r_added.Item(col, DataRowVersion.Current)))
                Next
            Next

        End If
        Return myList
    End Function

    Public Function revertOldValue(ByVal dgv As DataGridView, ByVal myList As ListView, ByVal myDs As DataSet)

        Dim element As String = String.Empty
        Dim rowNumber As Integer
        Dim modifiedRows() As DataRow
        Dim oldValue As String = String.Empty
        Dim newValue As String = String.Empty
        Dim originalRowPosition As Integer = 0

        dt = myDs.Tables(0)

        modifiedRows = dt.Select(Nothing, Nothing, DataViewRowState.ModifiedOriginal)

        For Each lvi As ListViewItem In myList.CheckedItems
            If lvi.Checked Then
                oldValue = lvi.SubItems(2).Text
                newValue = lvi.SubItems(3).Text
                originalRowPosition = CType(lvi.SubItems(1).Text, Integer)
                rowNumber = originalRowPosition - 1 - numberDeleted

                Try

                    For row As Integer = 0 To ((dgv.Rows.Count - 1))
                        For col As Integer = 0 To ((dgv.Columns.Count - 1))
                            Dim r As DataRow
                            For Each r In modifiedRows
                                Dim cell As DataGridViewCell
                                cell = dgv.Rows(row).Cells(col)
                                ' A cell is restored when it is the listed column of the grid row
                                ' bound to the listed row, its text equals the new value and that
                                ' row held the old value at the same column index, so grid columns
                                ' must line up with table columns.
                                If r Is dt.Rows(originalRowPosition - 1) AndAlso dgv.Rows(row).DataBoundItem.Row Is r AndAlso dgv.Columns(col).DataPropertyName = lvi.Text AndAlso cell.Value.ToString.Equals(newValue) Then
                                    If r.Item(col, DataRowVersion.Original).ToString.Equals(oldValue) Then
                                        cell.Value = oldValue
                                    End If
                                End If
                            Next
                        Next
                    Next
                Catch ex As Exception

                End Try

                ' The item is removed even when the scan above failed part way.
                myList.Items.Remove(lvi)

            End If
        Next
        Return dgv
    End Function

    Public Function revertDeleted(ByVal dgv As DataGridView, ByVal myList As ListView, ByVal myDs As DataSet)

        Dim element As String = String.Empty
        Dim i As Integer
        Dim j As Integer = 0
        Dim col As Integer = 0

        dt = myDs.Tables(0)
        Dim d As DataSet = myDs.GetChanges(DataRowState.Deleted)
        If d IsNot Nothing Then
            numberDeleted = myDs.GetChanges(DataRowState.Deleted).Tables(0).Rows.Count
        End If

        ' The restored rows are filled through the row views AddNew gives, j counting them: on a sorted
        ' or filtered grid a row's place in the grid is not its place in the table.
        Dim added As New List(Of DataRowView)

        ' Each deleted row was listed once per column, so checked items over columns gives the
        ' number of rows to add. "#" rounds, e.g. 7 items over 3 columns gives 2, while 0 formats
        ' as empty text and TryParse then sets i to 0.
        Dim countToAdd As Double = myList.CheckedItems.Count / dt.Columns.Count
        If Not Integer.TryParse(countToAdd.ToString("#"), i) Then i = 0
        ' Up to one row's worth of checked items adds exactly one row.
        If myList.CheckedItems.Count <= dt.Columns.Count Then
            added.Add(bSource.AddNew())
            i = 0
        Else
            For row As Integer = 0 To i - 1
                added.Add(bSource.AddNew())
            Next
        End If

        ' Mono: the items' own enumerator skips the item after a removed one, so a copy is walked.
        For Each lvi As ListViewItem In myList.Items.Cast(Of ListViewItem).ToList()
            If lvi.Checked Then
                element = lvi.SubItems(2).Text

                ' Both loops exit after one cell, so each checked item fills one cell. After the
                ' last column, col wraps to 0 and j moves to the next row, e.g. 6 items over 3
                ' columns fill rows j and j+1.
                Do While j <= i
                    Do While col <= (dt.Columns.Count - 1)
                        added(j)(col) = element
                        col += 1
                        If col = dt.Columns.Count Then
                            j += 1
                            col = 0
                        End If
                        Exit Do
                    Loop
                    Exit Do
                Loop
                myList.Items.Remove(lvi)
            End If
        Next
        ' Mono: Save does not commit the row AddNew left pending (the list's last), as Windows' Save does.
        ' Its grid shows a row committed later twice, so it reads its rows again.
        DirectCast(bSource(bSource.Count - 1), DataRowView).EndEdit()
        bSource.ResetBindings(False)

        Return dgv

    End Function

    Public Function revertAdded(ByVal dgv As DataGridView, ByVal myList As ListView, ByVal myDs As DataSet)

        dt = myDs.Tables(0)

        Dim originalRowPosition As Integer = 0
        ' The list has a line per column of each row, numbered by the row's 1-based index in the table,
        ' which holds whatever the grid's sort or filter: the ticked rows are gathered once each, then
        ' deleted, which takes an added row out of the table.
        Dim rows As New List(Of DataRow)
        ' A failure stops the remaining removals; the Finally block still reads the list again, as the rows
        ' after a removed one move up.
        Try
            For Each lvi As ListViewItem In myList.CheckedItems
                If lvi.Checked Then
                    originalRowPosition = CType(lvi.SubItems(0).Text, Integer)
                    If Not rows.Contains(dt.Rows(originalRowPosition - 1)) Then rows.Add(dt.Rows(originalRowPosition - 1))
                End If
            Next
            For Each row As DataRow In rows
                row.Delete()
            Next

        Catch ex As Exception

        Finally
            getDsAdded(myDs, myList)

        End Try


        Return dgv
    End Function

End Class
