' Summarizes pending edits in the DataSet held in My.Settings.ds_Row_in_Windows. The Load handler
' first counts added, deleted, modified and unchanged rows into the four count fields, then builds
' four list views: a summary with totals, a cell-by-cell list of modifications, and the full
' contents of deleted and added rows. The counts must be set before the list views are built,
' because the summary rows and each panel's footer reuse them. The remaining handlers close the
' form, open a help topic, or collapse and restore split-container panels while swapping each
' panel's pair of up/down buttons.
Imports System.ComponentModel

Public Class frmComparisonChanges
    ''' <summary>
    ''' The four row counts are filled in Load and stay 0 when GetChanges returns Nothing for that
    ''' row state.
    ''' </summary>
    Private addNumber As Integer = 0
    Private removerNumber As Integer = 0
    Private modifiedNumber As Integer = 0
    Private unchangedNumber As Integer = 0

    Private Sub frmComparisonChanges_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        ' The help file is looked up next to the executable, and topic id "30" is opened in it.
        hp1.HelpNamespace = Application.StartupPath & "\dochelp.chm"
        Help.ShowHelp(Me, hp1.HelpNamespace, HelpNavigator.TopicId, "30")
    End Sub

    Private Sub frmComparisonChanges_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmComparisonChanges_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The Catch has no body, so any failure while loading (for example, the settings DataSet
        ' having no tables) silently leaves the form partly filled.
        Try
            Dim mydb = My.Settings.ds_Row_in_Windows
            ' GetChanges with no argument returns Nothing when no row is added, deleted or
            ' modified, so the checkbox is ticked only when at least one change exists.
            Dim changeRows = mydb.GetChanges 'get only the changes in the dataset
            If changeRows IsNot Nothing Then
                cbSaveChanges.Checked = True
            End If

            ' The per-state copy returned by GetChanges is used only as a presence test here; the
            ' count and the later panels read only the first table.
            Dim hasDeletedRows = mydb.GetChanges(DataRowState.Deleted)
            If hasDeletedRows IsNot Nothing Then
                removerNumber = mydb.GetChanges(DataRowState.Deleted).Tables(0).Rows.Count
                Me.lblDeletedRows.ForeColor = Color.Maroon
                Me.lblDeletedRows.Text &= " (" & removerNumber & " row(s) deleted)"
            End If

            Dim hasaddedRows = mydb.GetChanges(DataRowState.Added)
            If hasaddedRows IsNot Nothing Then
                addNumber = mydb.GetChanges(DataRowState.Added).Tables(0).Rows.Count
                Me.lblAddedRows.ForeColor = Color.Maroon
                Me.lblAddedRows.Text &= " (" & addNumber & " row(s) added)"
            End If

            Dim hasmodifiedRows = mydb.GetChanges(DataRowState.Modified)
            If hasmodifiedRows IsNot Nothing Then
                modifiedNumber = mydb.GetChanges(DataRowState.Modified).Tables(0).Rows.Count
                Me.lblModifiedRows.ForeColor = Color.Maroon
                Me.lblModifiedRows.Text &= " (" & modifiedNumber & " row(s) modified)"
            End If

            ' unchangedNumber stays 0 whenever this call returns Nothing.
            Dim hasunchanged = mydb.GetChanges(DataRowState.Unchanged)
            If hasunchanged IsNot Nothing Then
                unchangedNumber = mydb.GetChanges(DataRowState.Unchanged).Tables(0).Rows.Count
            End If

            Dim LastRow As Integer = mydb.Tables(0).Rows.Count - 1

            'CHANGES PANEL
            'Rows panel
            With lv1
                .View = View.Details
                .GridLines = True
                .FullRowSelect = True
                .SmallImageList = imgList
                .Scrollable = True

                .Columns.Add("Row State", 250)
                .Columns.Add("Current State", 300)

                Dim lvAll1, lvAll2, lvAll3, lvAll4, lvAll5, lvAll6, lvAll7 As ListViewItem
                ' The trailing integers are indexes into imgList, and the counts become the second
                ' column through implicit String conversion.
                lvAll1 = New ListViewItem(New String() {"Added", addNumber}, 0)
                lvAll2 = New ListViewItem(New String() {"Modified", modifiedNumber}, 2)
                lvAll3 = New ListViewItem(New String() {"Deleted", removerNumber}, 1)
                lvAll4 = New ListViewItem(New String() {"Unchanged", unchangedNumber}, 4)
                ' Worked example: with 2 added, 3 modified, 1 deleted and 10 unchanged, this gives
                ' 6 changed, 14 original (10+1+3, the rows that existed before editing) and 15
                ' current (10+2+3, since the deleted row no longer counts).
                lvAll5 = New ListViewItem(New String() {"Total Changed Row(s)", addNumber + modifiedNumber + removerNumber})
                lvAll6 = New ListViewItem(New String() {"Total Original Row(s)", unchangedNumber + removerNumber + modifiedNumber})
                lvAll7 = New ListViewItem(New String() {"Total current Row(s)", unchangedNumber + addNumber + modifiedNumber})
                .Items.AddRange(New ListViewItem() {lvAll1, lvAll2, lvAll3, lvAll4, lvAll5, lvAll6, lvAll7})
            End With


            'Modified rows panel
            With lvModifiedRows
                .View = View.Details
                .GridLines = True
                .FullRowSelect = True
                .SmallImageList = imgList
                .Scrollable = True

                .Columns.Add("Column name", 125)
                .Columns.Add("Original Row number", 125)
                .Columns.Add("Old value", 150)
                .Columns.Add("New value", 150)

                Dim table As DataTable = mydb.Tables(0)
                ' ModifiedOriginal selects the modified rows, and each one exposes both an
                ' Original and a Current version, which the loop compares column by column.
                Dim modifiedRows As DataRow() = table.Select(Nothing, Nothing, DataViewRowState.ModifiedOriginal)
                If hasmodifiedRows IsNot Nothing Then
                    For Each d2 As DataRow In modifiedRows
                        For Each col As DataColumn In table.Columns
                            Try
                                ' When either version is DBNull, Is compares references; this
                                ' matches only when both are DBNull.Value, so a null left null is
                                ' skipped, while null-to-value and value-to-null changes are
                                ' listed.
                                If IsDBNull(d2(col, DataRowVersion.Original)) Or IsDBNull(d2(col, DataRowVersion.Current)) Then
                                    If d2(col, DataRowVersion.Original) Is d2(col, DataRowVersion.Current) Then
                                        'nothing
                                    Else
                                        Dim newItem As ListViewItem = Me.lvModifiedRows.Items.Add(String.Format("{0}", col), 3)
                                        ' The loop runs over a one-element array, so it only
                                        ' attaches the three sub-items to the item just added.
                                        For Each lv As ListViewItem In New ListViewItem() {newItem}
                                            ' The row number is the 1-based position in
                                            ' table.Rows, so the row at index 0 shows as "1".
                                            lv.SubItems.Add(String.Format(table.Rows.IndexOf(d2) + 1))
                                            lv.SubItems.Add(String.Format("{0}", d2(col, DataRowVersion.Original)))
                                            lv.SubItems.Add(String.Format("{0}", d2(col, DataRowVersion.Current)))
                                        Next
                                    End If
                                ElseIf CStr(d2(col, DataRowVersion.Original)) <> CStr(d2(col, DataRowVersion.Current)) Then
                                    Dim newItem As ListViewItem = Me.lvModifiedRows.Items.Add(String.Format("{0}", col), 3)
                                    For Each lv As ListViewItem In New ListViewItem() {newItem}
                                        lv.SubItems.Add(String.Format(table.Rows.IndexOf(d2) + 1))
                                        lv.SubItems.Add(String.Format("{0}", d2(col, DataRowVersion.Original)))
                                        lv.SubItems.Add(String.Format("{0}", d2(col, DataRowVersion.Current)))
                                    Next
                                End If
                            Catch ex As Exception
                                MsgBox("Cannot get changes", MsgBoxStyle.Information, "Modified rows")
                            End Try
                        Next
                    Next
                    ' The footer reports rows, not cells, so it can be smaller than the number of
                    ' lines above it.
                    lvModifiedRows.Items.Add("Total modified row(s): " & modifiedNumber)
                Else
                    lvModifiedRows.Items.Add("No modified rows detected")
                End If


            End With

            'Deleted rows panel
            With lvDeletedRows
                .View = View.Details
                .GridLines = True
                .FullRowSelect = True
                .SmallImageList = imgList
                .Scrollable = True

                .Columns.Add("Original Row number", 175)
                .Columns.Add("Column name", 175)
                .Columns.Add("Cell value", 175)

                Dim table As DataTable = mydb.Tables(0)
                ' Deleted rows have no Current version, so only DataRowVersion.Original is read
                ' for them below.
                Dim deletedRows As DataRow() = table.Select(Nothing, Nothing, DataViewRowState.Deleted)
                If hasDeletedRows IsNot Nothing Then
                    For Each d As DataRow In deletedRows
                        For Each col As DataColumn In table.Columns
                            ' Each deleted row produces one line per column; for example, 2
                            ' deleted rows in a 4-column table give 8 lines plus the footer.
                            Dim newItem As ListViewItem = Me.lvDeletedRows.Items.Add(String.Format("{0}", table.Rows.IndexOf(d) + 1), 5)
                            For Each lv As ListViewItem In New ListViewItem() {newItem}
                                lv.SubItems.Add(String.Format("{0}", col))
                                lv.SubItems.Add(String.Format("{0}", d(col, DataRowVersion.Original)))
                            Next

                        Next
                    Next
                    lvDeletedRows.Items.Add("Total removed row(s): " & removerNumber)
                Else
                    lvDeletedRows.Items.Add("No deleted rows detected")
                End If

            End With

            'added rows panel
            With lvAddedRows
                .View = View.Details
                .GridLines = True
                .FullRowSelect = True
                .SmallImageList = imgList
                .Scrollable = True

                .Columns.Add("Original Row number", 175)
                .Columns.Add("Column name", 175)
                .Columns.Add("Cell value", 175)

                Dim table As DataTable = mydb.Tables(0)
                Dim addedRows As DataRow() = table.Select(Nothing, Nothing, DataViewRowState.Added)
                If hasaddedRows IsNot Nothing Then
                    For Each d As DataRow In addedRows
                        For Each col As DataColumn In table.Columns
                            ' Added rows have no Original version, so the cell values come from
                            ' DataRowVersion.Current, and image 0 matches the Added summary row.
                            Dim newItem As ListViewItem = Me.lvAddedRows.Items.Add(String.Format("{0}", table.Rows.IndexOf(d) + 1), 0)
                            For Each lv As ListViewItem In New ListViewItem() {newItem}
                                lv.SubItems.Add(String.Format("{0}", col))
                                lv.SubItems.Add(String.Format("{0}", d(col, DataRowVersion.Current)))
                            Next

                        Next
                    Next
                    lvAddedRows.Items.Add("Total added row(s): " & addNumber)
                Else
                    lvAddedRows.Items.Add("No added rows detected")
                End If

            End With
            ' All panels start expanded, so only the down buttons are shown; each up button
            ' appears once its panel has been collapsed.
            btnUpModified.Visible = False
            btnUpDeleted.Visible = False
            btnUpAdded.Visible = False
            btnUpAll.Visible = False

        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnDownAll_Click(sender As System.Object, e As System.EventArgs) Handles btnDownAll.Click
        ' Collapses scTop's second panel, and the button swap makes btnUpAll the way back.
        scTop.Panel2Collapsed = True
        btnUpAll.Visible = True
        btnDownAll.Visible = False
        lv1.Scrollable = True
    End Sub


    Private Sub btnUpAll_Click(sender As System.Object, e As System.EventArgs) Handles btnUpAll.Click
        scTop.Panel2Collapsed = False
        ' Restores scTop's second panel and sets lv1's height to 25 before showing the down button
        ' again.
        Me.lv1.Height = 25
        Me.btnDownAll.Visible = True
        Me.btnUpAll.Visible = False

    End Sub

    Private Sub btnDownAdded_Click(sender As System.Object, e As System.EventArgs) Handles btnDownAdded.Click
        ' A SplitContainer keeps at most one panel collapsed, so collapsing Panel1 here also
        ' expands Panel2 of scTop.
        scTop.Panel1Collapsed = True
        btnDownAdded.Visible = False
        btnUpAdded.Visible = True
        lvAddedRows.Scrollable = True

    End Sub

    Private Sub btnUpAdded_Click(sender As System.Object, e As System.EventArgs) Handles btnUpAdded.Click
        scTop.Panel1Collapsed = False
        ' Undoes btnDownAdded_Click by restoring scTop's first panel and setting the added-rows
        ' list's height to 25.
        Me.lvAddedRows.Height = 25
        Me.btnDownAdded.Visible = True
        Me.btnUpAdded.Visible = False
    End Sub

    Private Sub btnDownDeleted_Click(sender As System.Object, e As System.EventArgs) Handles btnDownDeleted.Click
        ' Collapses scBottom's second panel; the deleted-rows pair works like the added pair but
        ' on scBottom.
        scBottom.Panel2Collapsed = True
        btnDownDeleted.Visible = False
        btnUpDeleted.Visible = True
        lvDeletedRows.Scrollable = True
    End Sub

    Private Sub btnUpDeleted_Click(sender As System.Object, e As System.EventArgs) Handles btnUpDeleted.Click
        scBottom.Panel2Collapsed = False
        Me.lvDeletedRows.Height = 25
        Me.btnDownDeleted.Visible = True
        Me.btnUpDeleted.Visible = False
    End Sub

    Private Sub btnDownModified_Click(sender As System.Object, e As System.EventArgs) Handles btnDownModified.Click
        ' Collapsing scBottom's first panel also expands its second, for the same single-collapse
        ' rule as scTop.
        scBottom.Panel1Collapsed = True
        btnDownModified.Visible = False
        btnUpModified.Visible = True
        lvModifiedRows.Scrollable = True
    End Sub

    Private Sub btnUpModified_Click(sender As System.Object, e As System.EventArgs) Handles btnUpModified.Click
        ' Restores scBottom's first panel and sets the modified-rows list's height to 25, then
        ' swaps the buttons back.
        scBottom.Panel1Collapsed = False
        Me.lvModifiedRows.Height = 25
        Me.btnDownModified.Visible = True
        Me.btnUpModified.Visible = False
    End Sub
End Class
