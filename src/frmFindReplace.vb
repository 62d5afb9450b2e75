' Finds and replaces text in the cells of the DataGridView exposed as frmSelectionPanel.FndRep,
' comparing in lower case either as a substring (cb1MCase, cbMCase2) or as a whole cell value
' (cb1MAll, cbMCell2). Find All and Replace All walk every cell in one click. Find Next and
' Replace each call one of four functions that keep a Static cursor between calls, so repeated
' clicks step through the grid one match at a time. The cursor is not shared between those
' functions. The search history in cboFind is read from My.Settings.Str_Ctn_Find when the form
' loads and written back as a comma-joined string when it closes.
Imports System.Windows.Forms

Public Class frmFindReplace
    ''' <summary>
    ''' Every item except the last is written, each followed by a comma. A list loaded from "a,b,"
    ''' holds "a", "b" and an empty item, so it is saved again as "a,b,". New searches are inserted
    ''' at index 0, so that trailing empty item stays last and is the one left out.
    ''' </summary>
    Private Sub frmFindReplace_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.Str_Ctn_Find = ""
        For _idx As Integer = 0 To cboFind.Items.Count - 2 Step 1
            My.Settings.Str_Ctn_Find += cboFind.Items.Item(_idx).ToString & ","
        Next
    End Sub

    ''' <summary>
    ''' Closing here raises FormClosing, so the history is saved the same way as for any other
    ''' close.
    ''' </summary>
    Private Sub Me_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.Escape) Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' A value written by FormClosing is empty or ends in a comma, so Split gives one empty item
    ''' after the saved ones. For "a,b," the list becomes "a", "b" and "".
    ''' </summary>
    Private Sub frmFindReplace_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackColor = My.Settings.Frm_Color
        ' Every handler tests the substring box before the whole-value box, so with both checked
        ' the substring mode wins.
        cb1MCase.Checked = True
        cbMCase2.Checked = True
        cboFind.Items.Clear()
        Dim s As String = My.Settings.Str_Ctn_Find
        For Each i As String In s.Split(",")
            cboFind.Items.Add(i)
        Next

    End Sub
    ''' <summary>
    ''' Selects every matching cell at once after clearing the old selection, so only this search's
    ''' hits stay selected. Search text not already found by FindStringExact is added to the top of
    ''' both cboFind and cboReplace1.
    ''' </summary>
    Private Sub btnFindAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindAll.Click
        Try
            If (cboFind.Text <> "" AndAlso cb1MCase.Checked = True) Then
                Dim _idx As Integer = cboFind.FindStringExact(cboFind.Text)
                If _idx = -1 Then
                    cboFind.Items.Insert(0, cboFind.Text)
                    cboReplace1.Items.Insert(0, cboFind.Text)
                End If
                Dim l_FndRept As DataGridView = frmSelectionPanel.FndRep
                Dim l_FndStrng As String = cboFind.Text
                Dim c_row As Integer = 0
                Dim c_col As Integer = 0
                Dim l_FndRoll As DataGridViewCell

                l_FndRept.ClearSelection()

                l_FndRept.Refresh()
                For Each row As DataGridViewRow In l_FndRept.Rows
                    For Each col As DataGridViewColumn In l_FndRept.Columns
                        ' c_row and c_col index the cell; the For Each variables only set how many
                        ' times each loop runs.
                        l_FndRoll = l_FndRept.Rows(c_row).Cells(c_col)
                        ' A cell whose Value is Nothing throws here. The empty Catch below then
                        ' ends the walk, and cells selected before that point stay selected.
                        If l_FndRoll.Value.ToString().ToLower().Contains(l_FndStrng.ToLower()) = True Then
                            l_FndRoll.Selected = True
                        End If
                        c_col += 1
                    Next
                    c_col = 0
                    c_row += 1
                Next
            ElseIf (cboFind.Text <> "" AndAlso cb1MAll.Checked = True) Then
                Dim _idx As Integer = cboFind.FindStringExact(cboFind.Text)
                If _idx = -1 Then
                    cboFind.Items.Insert(0, cboFind.Text)
                    cboReplace1.Items.Insert(0, cboFind.Text)
                End If
                Dim l_FndRept As DataGridView = frmSelectionPanel.FndRep
                Dim l_FndStrng As String = cboFind.Text
                Dim c_row As Integer = 0
                Dim c_col As Integer = 0
                Dim l_FndRoll As DataGridViewCell

                l_FndRept.ClearSelection()

                l_FndRept.Refresh()
                For Each row As DataGridViewRow In l_FndRept.Rows
                    For Each col As DataGridViewColumn In l_FndRept.Columns
                        l_FndRoll = l_FndRept.Rows(c_row).Cells(c_col)
                        ' Whole-value mode: "Apple" matches a search for "apple" but not one for
                        ' "app".
                        If l_FndRoll.Value.ToString().ToLower().Equals(l_FndStrng.ToLower()) = True Then
                            l_FndRoll.Selected = True
                        End If
                        c_col += 1
                    Next
                    c_col = 0
                    c_row += 1
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' bStartAtBeggining is never passed, so each click goes on from where the chosen function's
    ''' Static cursor was left by the previous click.
    ''' </summary>
    Private Sub btnFindNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindNext.Click
        If (cboFind.Text <> "" And cb1MCase.Checked = True) Then
            Try
                Dim _idx As Integer = cboFind.FindStringExact(cboFind.Text)
                If _idx = -1 Then
                    cboFind.Items.Insert(0, cboFind.Text)
                    cboReplace1.Items.Insert(0, cboFind.Text)
                End If
                Dim l_FndRept As DataGridView = frmSelectionPanel.FndRep
                Me.FindInGrid(l_FndRept, cboFind.Text)
            Catch ex As Exception

            End Try
        ElseIf (cboFind.Text <> "" And cb1MAll.Checked = True) Then
            Try
                Dim _idx As Integer = cboFind.FindStringExact(cboFind.Text)
                If _idx = -1 Then
                    cboFind.Items.Insert(0, cboFind.Text)
                    cboReplace1.Items.Insert(0, cboFind.Text)
                End If
                Dim l_FndRept As DataGridView = frmSelectionPanel.FndRep
                Me.FindInGrid_Equals(l_FndRept, cboFind.Text)
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub btnReplaceAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReplaceAll.Click
        ' A change moves its row on a grid sorted or filtered on that column, so the matching cells are
        ' gathered by their rows' bound items first, and each row is looked up again when its cell is set.
        ' The walk ends at the new row, whose cells hold Nothing, and a value a column refuses ends the replacing.
        Dim hits As New List(Of Tuple(Of Object, Integer))
        Try
            ' The text to look for comes from cboReplace1 and the new value from cboReplace2. An
            ' empty cboReplace1 adds no hits, so the second Try replaces nothing.
            If (cboReplace1.Text <> "" AndAlso cbMCase2.Checked = True) Then
                Dim _idx As Integer = cboReplace1.FindStringExact(cboReplace1.Text)
                If _idx = -1 Then
                    cboReplace1.Items.Insert(0, cboReplace1.Text)
                End If
                Dim l_FndRept As DataGridView = frmSelectionPanel.FndRep
                Dim l_FndStrng As String = cboReplace1.Text
                Dim c_row As Integer = 0
                Dim c_col As Integer = 0
                Dim l_FndRoll As DataGridViewCell
                For Each row As DataGridViewRow In l_FndRept.Rows
                    For Each col As DataGridViewColumn In l_FndRept.Columns
                        l_FndRoll = l_FndRept.Rows(c_row).Cells(c_col)
                        If l_FndRoll.Value.ToString().ToLower().Contains(l_FndStrng.ToLower()) = True Then
                            hits.Add(Tuple.Create(row.DataBoundItem, c_col))
                        End If
                        c_col += 1
                    Next
                    c_col = 0
                    c_row += 1
                Next
            ElseIf (cboReplace1.Text <> "" AndAlso cbMCell2.Checked = True) Then
                Dim _idx As Integer = cboReplace1.FindStringExact(cboReplace1.Text)
                If _idx = -1 Then
                    cboReplace1.Items.Insert(0, cboReplace1.Text)
                End If
                Dim l_FndRept As DataGridView = frmSelectionPanel.FndRep
                Dim l_FndStrng As String = cboReplace1.Text
                Dim c_row As Integer = 0
                Dim c_col As Integer = 0
                Dim l_FndRoll As DataGridViewCell
                For Each row As DataGridViewRow In l_FndRept.Rows
                    For Each col As DataGridViewColumn In l_FndRept.Columns
                        l_FndRoll = l_FndRept.Rows(c_row).Cells(c_col)
                        If l_FndRoll.Value.ToString().ToLower().Equals(l_FndStrng.ToLower()) = True Then
                            hits.Add(Tuple.Create(row.DataBoundItem, c_col))
                        End If
                        c_col += 1
                    Next
                    c_col = 0
                    c_row += 1
                Next
            End If
        Catch ex As Exception

        End Try
        Try
            ' Mono: the edit its binding begins on the first row at load is left open when a sort moves that row, and
            ' would hold the row's new value back from Save, so each changed row's edit is ended.
            For Each hit In hits
                For Each row As DataGridViewRow In frmSelectionPanel.FndRep.Rows
                    ' Rows are matched by reference to the bound object, and Exit For leaves only
                    ' the row loop, so each hit sets at most one cell.
                    If row.DataBoundItem Is hit.Item1 Then row.Cells(hit.Item2).Value = cboReplace2.Text : hit.Item1.EndEdit() : Exit For
                Next
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Replaces at most one cell per click: the next match after the cursor of ReplaceInGrid or
    ''' ReplaceInGrid_Equals.
    ''' </summary>
    Private Sub BtnReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReplace.Click
        If (cboReplace1.Text <> "" AndAlso cbMCase2.Checked = True) Then
            Try
                Dim _idx As Integer = cboReplace1.FindStringExact(cboReplace1.Text)
                If _idx = -1 Then
                    cboReplace1.Items.Insert(0, cboReplace1.Text)
                End If
                Dim l_FndRept As DataGridView = frmSelectionPanel.FndRep
                Me.ReplaceInGrid(l_FndRept, cboReplace1.Text)
            Catch ex As Exception

            End Try
        ElseIf (cboReplace1.Text <> "" AndAlso cbMCell2.Checked = True) Then
            Try
                Dim _idx As Integer = cboReplace1.FindStringExact(cboReplace1.Text)
                If _idx = -1 Then
                    cboReplace1.Items.Insert(0, cboReplace1.Text)
                End If
                Dim l_FndRept As DataGridView = frmSelectionPanel.FndRep
                Me.ReplaceInGrid_Equals(l_FndRept, cboReplace1.Text)
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Moves the Static cursor pFindCell one cell past the last hit, scans forward for a cell that
    ''' contains strFind, then selects that cell and makes it current. pFindCell keeps its value
    ''' between calls, and i and j are Static only as loop counters.
    ''' </summary>
    Private Function FindInGrid(ByRef dgvGrid As DataGridView, ByVal strFind As String, Optional ByVal bStartAtBeggining As Boolean = False) As Point
        Static pFindCell As Point = New Point(-1, 0)
        Static i As Integer
        Static j As Integer
        Dim bFound As Boolean = False
        Dim dgvCell As DataGridViewCell
        Dim dgvRow As DataGridViewRow = Nothing
        ' Only whole rows listed in SelectedRows are deselected here; cells selected one by one,
        ' as Find All does, keep their selection.
        For Each dgvRow In dgvGrid.SelectedRows
            dgvRow.Selected = False
        Next
        ' Moves one cell right, wrapping to column 0 of the next row and from the last row back to
        ' row 0. Example: in a grid of 3 columns by 5 rows, a last hit at X=2, Y=1 starts this
        ' search at X=0, Y=2, and a hit at X=2, Y=4 starts it at X=0, Y=0. The first search, and
        ' one after a search that found nothing, start from X=-1, so at X=0, Y=0.
        If bStartAtBeggining = True Then
            pFindCell.X = 0
            pFindCell.Y = 0
        ElseIf pFindCell.X < dgvGrid.Columns.Count - 1 Then
            pFindCell.X += 1
        Else
            pFindCell.X = 0
            If pFindCell.Y < dgvGrid.Rows.Count - 1 Then
                pFindCell.Y += 1
            Else
                pFindCell.Y = 0
            End If
        End If

        ' Only the first row scanned starts at pFindCell.X; a row without a hit resets X to 0 for
        ' the rows after it. In a grid with 3 columns, a start at X=2, Y=1 checks only column 2 of
        ' row 1 and then all of row 2. The scan stops at the last row and does not wrap inside one
        ' call.
        For i = pFindCell.Y To dgvGrid.Rows.Count - 1
            For j = pFindCell.X To dgvGrid.Columns.Count - 1
                dgvCell = dgvGrid(j, i)
                ' Convert.ToString turns a Nothing value into an empty string, so an empty cell is
                ' skipped here instead of throwing.
                If Convert.ToString(dgvCell.Value).ToLower().Contains(strFind.ToLower()) Then
                    pFindCell.X = j
                    pFindCell.Y = i
                    bFound = True
                    Exit For
                End If
            Next j
            If bFound Then
                Exit For
            Else
                pFindCell.Y = 0
                pFindCell.X = 0
            End If
            ' The scan reached the last row without a hit. If the current cell, which is the
            ' previous hit, still contains the text, the "no more" message is shown, otherwise
            ' "not found". A Nothing CurrentCell or Value throws here, and the caller's Catch ends
            ' the click.
            If i = dgvGrid.Rows.Count - 1 Then
                pFindCell.Y = 0
                If (dgvGrid.CurrentCell.Value.ToString().ToLower().Contains(strFind.ToLower())) Then
                    MessageBox.Show("There are no more " & strFind & "'s to find.", "Find Search...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("" & Chr(39) & strFind & Chr(39) & " was not found.", "Find Search...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If
        Next
        ' Making the cell current as well as selected moves the grid's focus there. A miss sets X
        ' to -1, so the next click starts from the first cell.
        If bFound Then
            dgvGrid(pFindCell.X, pFindCell.Y).Selected = True
            dgvGrid.CurrentCell = dgvGrid(pFindCell.X, pFindCell.Y)
        Else
            pFindCell.X = -1
        End If
    End Function


    ''' <summary>
    ''' Same cursor walk as FindInGrid but with its own Static cursor pEquals, and a cell matches
    ''' only if its whole value equals strFind when both are lower-cased.
    ''' </summary>
    Private Function FindInGrid_Equals(ByRef dgvGrid As DataGridView, ByVal strFind As String, Optional ByVal bStartAtBeggining As Boolean = False) As Point
        Static pEquals As Point = New Point(-1, 0)
        Static h As Integer
        Static k As Integer
        Dim bFound As Boolean = False
        Dim dgvCell As DataGridViewCell
        Dim dgvRow As DataGridViewRow = Nothing
        For Each dgvRow In dgvGrid.SelectedRows
            dgvRow.Selected = False
        Next
        If bStartAtBeggining = True Then
            pEquals.X = 0
            pEquals.Y = 0
        ElseIf pEquals.X < dgvGrid.Columns.Count - 1 Then
            pEquals.X += 1
        Else
            pEquals.X = 0
            If pEquals.Y < dgvGrid.Rows.Count - 1 Then
                pEquals.Y += 1
            Else
                pEquals.Y = 0
            End If
        End If
        ' The first row scanned starts at pEquals.X; every later row starts at column 0, because a
        ' row without a hit resets the cursor to 0, 0.
        For h = pEquals.Y To dgvGrid.Rows.Count - 1
            For k = pEquals.X To dgvGrid.Columns.Count - 1
                dgvCell = dgvGrid(k, h)
                If Convert.ToString(dgvCell.Value).ToLower().Equals(strFind.ToLower()) Then
                    pEquals.X = k
                    pEquals.Y = h
                    bFound = True
                    Exit For
                Else
                    bFound = False
                End If
            Next k
            If bFound Then
                Exit For
            Else
                pEquals.Y = 0
                pEquals.X = 0
            End If
            If h = dgvGrid.Rows.Count - 1 Then
                ' No separate reset of Y is needed here: the miss branch just above has already
                ' set pEquals to 0, 0.
                If (dgvGrid.CurrentCell.Value.ToString().ToLower().Equals(strFind.ToLower())) Then
                    MessageBox.Show("There are no more " & strFind & "'s to find.", "Find Search...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("" & Chr(39) & strFind & Chr(39) & " was not found.", "Find Search...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If
        Next
        If bFound Then
            With dgvGrid
                .Item(pEquals.X, pEquals.Y).Selected = True
                .CurrentCell = .Item(pEquals.X, pEquals.Y)
            End With
        Else
            pEquals.X = -1
        End If
    End Function

    ''' <summary>
    ''' Same walk as FindInGrid with its own cursor pSearch. The hit cell's value is overwritten
    ''' with cboReplace2's text and the cell is made current rather than selected.
    ''' </summary>
    Private Function ReplaceInGrid(ByRef dgvGrid As DataGridView, ByVal strFind As String, Optional ByVal bStartAtBeggining As Boolean = False) As Point
        Static pSearch As Point = New Point(-1, 0)
        Static srch_row As Integer
        Static srch_col As Integer
        Dim bFound As Boolean = False
        Dim dgvCell As DataGridViewCell
        Dim dgvRow As DataGridViewRow = Nothing
        For Each dgvRow In dgvGrid.SelectedRows
            dgvRow.Selected = False
        Next
        If bStartAtBeggining = True Then
            pSearch.X = 0
            pSearch.Y = 0
        ElseIf pSearch.X < dgvGrid.Columns.Count - 1 Then
            pSearch.X += 1
        Else
            pSearch.X = 0
            If pSearch.Y < dgvGrid.Rows.Count - 1 Then
                pSearch.Y += 1
            Else
                pSearch.Y = 0
            End If
        End If

        ' The cursor always moves one cell past the last replaced cell before scanning. Replacing
        ' "a" with "ab" therefore moves on instead of matching the same cell again.
        For srch_row = pSearch.Y To dgvGrid.Rows.Count - 1
            For srch_col = pSearch.X To dgvGrid.Columns.Count - 1
                dgvCell = dgvGrid(srch_col, srch_row)
                If Convert.ToString(dgvCell.Value).ToLower().Contains(strFind.ToLower()) Then
                    pSearch.X = srch_col
                    pSearch.Y = srch_row
                    bFound = True
                    Exit For
                End If
            Next srch_col
            If bFound = True Then
                Exit For
            Else
                pSearch.Y = 0
                pSearch.X = 0
            End If
            If srch_row = dgvGrid.Rows.Count - 1 Then
                pSearch.Y = 0
                ' After a replace, CurrentCell holds the replacement text, so the "no more"
                ' message appears only if the replacement itself contains the search text.
                If (dgvGrid.CurrentCell.Value.ToString().ToLower().Contains(strFind.ToLower())) Then
                    MessageBox.Show("There are no more " & strFind & "'s to find.", "Find Search...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("" & Chr(39) + strFind + Chr(39) & " was not found.", "Find Search...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Next
        If bFound Then
            ' Writing through the grid cell is what pushes the value into the grid's data, one
            ' cell per call.
            dgvGrid.Item(pSearch.X, pSearch.Y).Value = Me.cboReplace2.Text
            dgvGrid.CurrentCell = dgvGrid(pSearch.X, pSearch.Y)
        Else
            pSearch.X = -1
        End If
    End Function

    ''' <summary>
    ''' Whole-value form of ReplaceInGrid with its own cursor pReplaceFrom: only cells whose entire
    ''' lower-cased text equals strFind are overwritten.
    ''' </summary>
    Private Function ReplaceInGrid_Equals(ByRef dgvGrid As DataGridView, ByVal strFind As String, Optional ByVal bStartAtBeggining As Boolean = False) As Point
        Static pReplaceFrom As Point = New Point(-1, 0)
        Static o_row As Integer
        Static o_col As Integer
        Dim bFound As Boolean = False
        Dim dgvCell As DataGridViewCell
        Dim dgvRow As DataGridViewRow = Nothing
        For Each dgvRow In dgvGrid.SelectedRows
            dgvRow.Selected = False
        Next
        If bStartAtBeggining = True Then
            pReplaceFrom.X = 0
            pReplaceFrom.Y = 0
        ElseIf pReplaceFrom.X < dgvGrid.Columns.Count - 1 Then
            pReplaceFrom.X += 1
        Else
            pReplaceFrom.X = 0
            If pReplaceFrom.Y < dgvGrid.Rows.Count - 1 Then
                pReplaceFrom.Y += 1
            Else
                pReplaceFrom.Y = 0
            End If
        End If

        ' As in the other walks, only the first row scanned starts past column 0, and a full miss
        ' leaves the cursor at 0, 0 for the next click.
        For o_row = pReplaceFrom.Y To dgvGrid.Rows.Count - 1
            For o_col = pReplaceFrom.X To dgvGrid.Columns.Count - 1
                dgvCell = dgvGrid(o_col, o_row)
                If Convert.ToString(dgvCell.Value).ToLower().Equals(strFind.ToLower()) Then
                    pReplaceFrom.X = o_col
                    pReplaceFrom.Y = o_row
                    bFound = True
                    Exit For
                End If
            Next o_col
            If bFound = True Then
                Exit For
            Else
                pReplaceFrom.Y = 0
                pReplaceFrom.X = 0
            End If
            If o_row = dgvGrid.Rows.Count - 1 Then
                pReplaceFrom.Y = 0
                ' As in ReplaceInGrid, CurrentCell holds the last replacement here, so the "no
                ' more" text shows only when the replacement equals the search text.
                If (dgvGrid.CurrentCell.Value.ToString().ToLower().Equals(strFind.ToLower())) Then
                    MessageBox.Show("There are no more " & strFind & "'s to find.", "Find Search...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("" & Chr(39) + strFind + Chr(39) & " was not found.", "Find Search...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Next
        If bFound Then
            dgvGrid.Item(pReplaceFrom.X, pReplaceFrom.Y).Value = Me.cboReplace2.Text
            dgvGrid.CurrentCell = dgvGrid(pReplaceFrom.X, pReplaceFrom.Y)
        Else
            pReplaceFrom.X = -1
        End If
    End Function


    ''' <summary>
    ''' With cboFind emptied, FormClosing writes an empty string, and the next load fills the list
    ''' with a single empty item.
    ''' </summary>
    Private Sub btnHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistory.Click
        cboFind.Items.Clear()
    End Sub

    ''' <summary>
    ''' Clears both the search list and the replacement list of the replace section; cboFind is left
    ''' as it is.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistoryReplace.Click
        cboReplace1.Items.Clear()
        cboReplace2.Items.Clear()
    End Sub
End Class
