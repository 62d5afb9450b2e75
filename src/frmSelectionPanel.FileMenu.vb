' These are the menu and toolbar commands of the selection panel. Most of them act on the grid in
' the first inner tab, which is found afresh each time by casting
' tcTabInsideTables.TabPages(0).Controls(0) to a DataGridView. Calculate_Average averages the
' selected cells, and the search command paints matching cells orange. The row commands go through
' the grid's BindingSource or the binding navigator buttons, then call setrownumber.
' open_panel_left and close_panel_left change tcTables' width by 225 pixels in opposite
' directions, so calling one after the other restores the width. Many handlers end in an empty
' Catch, so a failure keeps whatever changes were made before the failing statement.
Imports System.Threading
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.IO
Imports Npgsql
Imports System.Drawing.Printing


Partial Public Class frmSelectionPanel
    Inherits System.Windows.Forms.Form

#Region "calculate function"


    ''' <summary>
    ''' Each cell is divided by the selection count before it is added, so the running sum ends as
    ''' the mean. For example, cells 2, 4 and 9 give 2/3 + 4/3 + 9/3 = 5. Avg is reset to 0 once
    ''' before the columns are read, and the loop stops after the first numeric column's pass.
    ''' </summary>
    Private Function Calculate_Average(ByVal Avg As Double)
        Try
            ' The Avg argument is overwritten here, so the value the caller passes in never
            ' affects the result.
            Avg = 0
            For Each col As DataColumn In dt.Columns

                ' This stops the loop only once Avg is nonzero. If a pass leaves Avg at 0, for
                ' example when every selected cell holds 0, the next numeric column repeats the
                ' same pass.
                If Avg <> 0 Then Exit For

                ' Only the listed numeric type names add to Avg. A column of any other type adds
                ' nothing to Avg.
                Select Case col.DataType.Name


                    Case "Decimal"
                        For Each cell As DataGridViewCell In CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells
                            Avg += Convert.ToDouble(cell.Value) / CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells.Count
                        Next cell


                    Case "Single"
                        For Each cell As DataGridViewCell In CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells
                            Avg += Convert.ToDouble(cell.Value) / CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells.Count
                        Next cell
                    Case "Int16"
                        For Each cell As DataGridViewCell In CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells
                            Avg += Convert.ToDouble(cell.Value) / CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells.Count
                        Next cell

                    Case "Int32"
                        For Each cell As DataGridViewCell In CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells
                            Avg += Convert.ToDouble(cell.Value) / CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells.Count
                        Next cell

                    Case "Int64"
                        For Each cell As DataGridViewCell In CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells
                            Avg += Convert.ToDouble(cell.Value) / CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells.Count
                        Next cell

                    Case "Double"
                        For Each cell As DataGridViewCell In CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells
                            Avg += Convert.ToDouble(cell.Value) / CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells.Count
                        Next cell

                    Case "UInt16"
                        For Each cell As DataGridViewCell In CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells
                            Avg += Convert.ToDouble(cell.Value) / CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells.Count
                        Next cell

                    Case "UInt32"
                        For Each cell As DataGridViewCell In CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells
                            Avg += Convert.ToDouble(cell.Value) / CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells.Count
                        Next cell
                    Case "UInt64"

                        For Each cell As DataGridViewCell In CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells
                            Avg += Convert.ToDouble(cell.Value) / CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedCells.Count
                        Next cell


                End Select

            Next col
        Catch ex As Exception
            Avg = 0
        End Try

        ' "#.##" keeps at most two decimals, so 5.678 becomes "5.68". A result of zero formats as
        ' an empty string, because "#" shows no digit for zero. If a cell value cannot be
        ' converted, the exception is caught and Avg is set to 0, so an empty string is returned.
        Return Avg.ToString("#.##")

    End Function
#End Region


#Region "search tab"
    ''' <summary>
    ''' This highlights every cell whose text contains the search text and swaps the search button
    ''' for the clear-all button.
    ''' </summary>
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try


            ' An empty search box exits before the selection is cleared, so the grid and both
            ' buttons stay as they were.
            If txtCellContent.Text = "" Then
                Exit Sub
            End If


            Dim pattern As String
            pattern = txtCellContent.Text


            ' rowdex and colex track position alongside the For Each loops, which never read dr or
            ' dc. In a 2-row, 3-column grid the cells visited are (0,0), (0,1), (0,2), then (1,0),
            ' (1,1), (1,2).
            Dim rowdex As Integer
            Dim colex As Integer


            rowdex = 0
            colex = 0


            ' Only the selection is cleared. Cells painted orange by an earlier search keep that
            ' colour, so old and new matches show together.
            CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).ClearSelection()
            CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Refresh()
            btnSearchWord.Visible = False

            btnClearAllWord.Visible = True


            For Each dr As DataGridViewRow In CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows

                For Each dc As DataGridViewColumn In CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Columns
                    Dim cell As DataGridViewCell = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows(rowdex).Cells(colex)
                    ' The match is a case-insensitive substring test. A cell whose Value is
                    ' Nothing is skipped.
                    If cell.Value IsNot Nothing AndAlso cell.Value.ToString.ToLower.Contains(pattern.ToLower) Then
                        ' The colour is set on the individual cell's Style, so it stays until that
                        ' cell's BackColor is changed again.
                        cell.Style.BackColor = Color.Orange
                    End If
                    colex += 1
                Next dc


                ' colex must go back to 0 before the next row. Otherwise the column index would
                ' run past the last column and Cells(colex) would throw.
                colex = 0
                rowdex += 1
                Continue For
            Next dr

        Catch ex As Exception


        Finally

        End Try
    End Sub

#End Region

    Private Sub CloseOthersTabsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        remove_others_tabs()
    End Sub

    Private Sub RemoveAllSelectedRowsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveAllSelectedRowsToolStripMenuItem.Click

        Try
            ' If the grid has no current row, CurrentRow is Nothing and this test throws. The
            ' empty Catch then ends the handler with nothing removed. Rows are removed only when
            ' the current row is itself selected.
            If CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentRow.Selected = True Then

                ' The selected rows are taken first: Mono's grid clears the selection when the current
                ' row goes. Each row leaves its table through the binding, as on Windows; Mono's
                ' Rows.Remove takes it from the grid alone.
                Dim selected = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).SelectedRows
                For i = selected.Count - 1 To 0 Step -1
                    ' The grid's DataSource must be a BindingSource, or this cast throws and
                    ' removal stops after the rows already taken.
                    CType(CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).DataSource, BindingSource).RemoveAt(selected(i).Index)
                Next
            End If



        Catch ex As Exception

        Finally

        End Try
    End Sub
    ''' <summary>
    ''' new_dataset runs before the export dialog opens. ShowDialog then blocks this handler until
    ''' the dialog closes.
    ''' </summary>
    Private Sub ExcelFormatToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExcelFormatToolStripMenuItem1.Click
        new_dataset()

        Dim frmExport As New frmExportOption
        With frmExport
            .ShowDialog()
        End With

    End Sub


    ''' <summary>
    ''' The click prints nothing itself. It only makes sure frmSelectionPanel_FormClosing is
    ''' subscribed for when the form closes.
    ''' </summary>
    Private Sub PrintToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripButton.Click
        ' Any earlier FormClosing subscription is removed first, so the handler runs once when
        ' the form closes.
        RemoveHandler FormClosing, AddressOf frmSelectionPanel_FormClosing
        AddHandler FormClosing, AddressOf frmSelectionPanel_FormClosing
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click

        ' Start on a timer that is already running has no further effect, so repeated clicks don't
        ' stack up saves.
        tmrMainSave.Start()
    End Sub

    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click
        Try
            ' Application.Restart closes the forms and starts a new instance. If a FormClosing
            ' handler cancels the close, the restart does not happen.
            Application.Restart()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click



        ' This opens a new frmTSQL as a modal dialog owned by this form, the same as the TSQL menu
        ' item below.
        Dim frmtsql As New frmTSQL


        frmtsql.ShowDialog(Me)
    End Sub

    Private Sub TSQLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSQLToolStripMenuItem.Click
        Dim nT As New frmTSQL
        nT.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' This widens tcTables by 225 pixels, moves it to x = 30 and hides TCTreev. A width of 800
    ''' becomes 1025. The branches are tried in order; a cast that doesn't fit throws, and the empty
    ''' Catch leaves any settings already made in place.
    ''' </summary>
    Private Sub open_panel_left()
        Try
            If CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Visible = True Then

                tcTables.Width = tcTables.Width + 225
                tcTables.Location = New Point(30, tcTables.Location.Y)
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Width = tcTables.Width - 10
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).ScrollBars = ScrollBars.Both
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Dock = DockStyle.Fill
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).BackgroundColor = Color.WhiteSmoke
                ' Both dimensions are set to 25 here. close_panel_left resets only the width, so
                ' the height stays 25 after closing.
                ToolStrip1.Size = New Size(25, 25)
                TCTreev.Visible = False

            ElseIf CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Visible = True Then

                tcTables.Width = tcTables.Width + 225
                tcTables.Location = New Point(30, tcTables.Location.Y)
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Width = tcTables.Width - 10
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).ScrollBars = ScrollBars.Both
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Dock = DockStyle.Fill
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).BackgroundColor = Color.WhiteSmoke
                ToolStrip1.Size = New Size(25, 25)
                pnlCount.Location = New Point(30, pnlCount.Location.Y)
                TCTreev.Visible = False
                btnOpenTSQL.Visible = False

            ElseIf CType(tcTables.SelectedTab.Controls(0), WebBrowser).Visible = True Then
                tcTables.Width = tcTables.Width + 225
                tcTables.Location = New Point(30, tcTables.Location.Y)
                CType(tcTables.SelectedTab.Controls(0), WebBrowser).Width = tcTables.Width - 10
                CType(tcTables.SelectedTab.Controls(0), WebBrowser).Dock = DockStyle.Fill
                ToolStrip1.Size = New Size(25, 25)
                TCTreev.Visible = False
            ElseIf CType(tcTables.SelectedTab.Controls(1), WebBrowser).Visible = True Then
                tcTables.Width = tcTables.Width + 225
                ' Unlike the other branches, this one pins tcTables' top to y = 179 instead of
                ' keeping its current Y.
                tcTables.Location = New Point(30, 179)
                CType(tcTables.SelectedTab.Controls(0), WebBrowser).Width = tcTables.Width - 10
                CType(tcTables.SelectedTab.Controls(0), WebBrowser).Dock = DockStyle.Fill
                ToolStrip1.Size = New Size(25, 25)
                pnlCount.Location = New Point(30, pnlCount.Location.Y)
                TCTreev.Visible = False
                btnOpenTSQL.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' This reverses open_panel_left. The width shrinks by 225 (1025 back to 800) and tcTables
    ''' moves to x = 260. That x shift of 230 pixels is 5 more than the width change.
    ''' </summary>
    Private Sub close_panel_left()
        Try

            If CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Visible = True Then
                tcTables.Width = tcTables.Width - 225
                tcTables.Location = New Point(260, tcTables.Location.Y)
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Width = tcTables.Width - 10
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).ScrollBars = ScrollBars.Both
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Dock = DockStyle.Fill
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).BackgroundColor = Color.WhiteSmoke
                ' Only the width goes back to 220. The height keeps whatever value it had, which
                ' is 25 after open_panel_left.
                ToolStrip1.Size = New Size(220, ToolStrip1.Height)
                TCTreev.Visible = True


            ElseIf CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Visible = True Then
                tcTables.Width = tcTables.Width - 225
                tcTables.Location = New Point(260, tcTables.Location.Y)
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Width = tcTables.Width - 10
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).ScrollBars = ScrollBars.Both
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Dock = DockStyle.Fill
                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).BackgroundColor = Color.WhiteSmoke
                ToolStrip1.Size = New Size(220, ToolStrip1.Height)
                pnlCount.Location = New Point(260, pnlCount.Location.Y)
                TCTreev.Visible = True
                btnOpenTSQL.Visible = True
            ElseIf CType(tcTables.SelectedTab.Controls(0), WebBrowser).Visible = True Then
                tcTables.Width = tcTables.Width - 225
                tcTables.Location = New Point(260, tcTables.Location.Y)
                CType(tcTables.SelectedTab.Controls(0), WebBrowser).Width = tcTables.Width - 10
                CType(tcTables.SelectedTab.Controls(0), WebBrowser).Dock = DockStyle.Fill
                ToolStrip1.Size = New Size(220, ToolStrip1.Height)
                TCTreev.Visible = True
            ElseIf CType(tcTables.SelectedTab.Controls(1), WebBrowser).Visible = True Then
                tcTables.Width = tcTables.Width - 225
                tcTables.Location = New Point(260, tcTables.Location.Y)
                CType(tcTables.SelectedTab.Controls(0), WebBrowser).Width = tcTables.Width - 10
                CType(tcTables.SelectedTab.Controls(0), WebBrowser).Dock = DockStyle.Fill
                ToolStrip1.Size = New Size(220, ToolStrip1.Height)
                pnlCount.Location = New Point(260, pnlCount.Location.Y)
                TCTreev.Visible = True
                btnOpenTSQL.Visible = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OpenChartToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' A new chart form is created on each click and shown modelessly with this form as owner,
        ' so several charts can be open at once.
        Dim chart As New frmchart
        With chart
            .Show(Me)
        End With

    End Sub

    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        cnn_dialog_show()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click

        Dim frmChart As New frmchart
        With frmChart
            .Show(Me)
        End With
    End Sub

    Private Sub PowershellToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowershellToolStripMenuItem.Click
        Dim myProcess As String = "powershell.exe"
        ' The bare file name is resolved through the system search path. If it cannot be started,
        ' Process.Start throws, and this handler has no Catch.
        Process.Start(myProcess)

    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click


        Dim frmAbout As New About

        With frmAbout
            .ShowDialog(Me)
        End With
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnELearning.Click

        ' The help file is expected next to the executable. Process.Start opens it with the
        ' program registered for .chm files and throws if the file is missing.
        Dim path As String = Application.StartupPath & "\" & "dochelp.chm"

        Process.Start(path)
    End Sub

    Private Sub txtColRow_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The grid must have more than one row, so a grid holding only its new-row placeholder is
        ' skipped. A grid with no current cell makes CurrentCell.RowIndex throw, and there is no
        ' Catch here.
        If txtColRow.TextLength > 0 Then
            If CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).Rows.Count > 1 Then
                Dim rowIndex As Integer = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentCell.RowIndex
                Dim colIndex As Integer = CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentCell.ColumnIndex

                ' colIndex.ToString + 1 converts the string back to a number and adds 1, giving
                ' 1-based labels. Column index 2 and row index 4 give "C3R5".
                txtColRow.Text = String.Format("C{0}R{1}", colIndex.ToString + 1, rowIndex.ToString + 1)

                CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).CurrentCell = (CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView)(colIndex, rowIndex))
            End If
        End If

    End Sub

    Private Sub dgv_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)
        Try
            Dim gridBrush As New SolidBrush(CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView).GridColor)
            Dim gridLinePen As New Pen(gridBrush)

            ' The outline is inset 1 pixel from the top-left and is 4 pixels smaller in each
            ' direction. A 100 by 22 cell at (10, 20) gets a rectangle at (11, 21) sized 96 by 18.
            Dim cellrect As New Rectangle(e.CellBounds.X + 1, e.CellBounds.Y + 1, e.CellBounds.Width - 4, e.CellBounds.Height - 4)

            e.Graphics.DrawRectangle(Pens.Blue, cellrect)

            gridLinePen.Dispose()
            gridBrush.Dispose()
        Catch ex As Exception


        Finally

        End Try

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llSignInOut.LinkClicked

        Dim frmMem As New frmUserSessions
        ' This opens the user sessions form as a modal dialog owned by this form.
        frmMem.ShowDialog(Me)

    End Sub

    ''' <summary>
    ''' This builds a tab holding a WebBrowser filled to the tab. It is added to tcTables only if
    ''' tcTables already has at least one control; otherwise the page and browser are created but
    ''' never shown.
    ''' </summary>
    Private Sub add_brwf()
        Try


            Dim newTab_brw As System.Windows.Forms.TabPage = New System.Windows.Forms.TabPage
            Dim brw As WebBrowser
            brw = New System.Windows.Forms.WebBrowser


            newTab_brw.Controls.Add(CType(brw, Control))

            If tcTables.Controls.Count >= 1 Then
                btnBack.Visible = True
                btnForward.Visible = True
                btnHome.Visible = True
                btnRefresh.Visible = True

                btnWebWord.Visible = True
                btnStop.Visible = True

                ' The search box gets grey italic placeholder text. The grid's position box and
                ' second status strip are hidden while a browser tab is in front.
                txtSearchWord.ForeColor = Color.LightGray
                txtSearchWord.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Italic)
                txtSearchWord.Text = "Search for web pages"
                txtColRow.Visible = False
                StatusStrip2.Visible = False
                brw.Dock = DockStyle.Fill
                tcTables.TabPages.Add(newTab_brw)
                tcTables.SelectedTab = newTab_brw

                brw.Navigate("http://www.productsite.example/p/features.html")

                ' The new tab was just selected, so Controls(0) here is the browser created above.
                CType(tcTables.SelectedTab.Controls(0), WebBrowser).ScriptErrorsSuppressed = True
                ' WebBrowser navigation completes asynchronously through the message loop.
                ' Handlers attached right after Navigate therefore still receive the first page's
                ' DocumentCompleted and ProgressChanged. Each new browser gets its own pair of
                ' subscriptions.
                AddHandler brw.DocumentCompleted, AddressOf Done
                AddHandler brw.ProgressChanged, AddressOf Loading

                ' Any earlier SelectedIndexChanged subscription is removed first, so tab_selected1
                ' runs once per tab change.
                RemoveHandler tcTables.SelectedIndexChanged, AddressOf tab_selected1
                AddHandler tcTables.SelectedIndexChanged, AddressOf tab_selected1

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnUpdatemenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdatemenu.Click

        Try
            ' Web_update.Main runs on the UI thread, and the form shows the app-starting cursor
            ' while it runs. Both the normal path and the Catch restore the default cursor.
            Me.Cursor = Cursors.AppStarting


            Web_update.Main()

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default

        End Try


    End Sub

    Private Sub cmsFirstRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsFirstRow.Click

        ' PerformClick raises the navigator button's own Click, so moving via the context menu
        ' uses the same logic as the navigator.
        BindingNavigatorMoveFirstItem.PerformClick()

    End Sub

    Private Sub cmsLastRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsLastRow.Click

        BindingNavigatorMoveLastItem.PerformClick()

    End Sub

    Private Sub DeleteOnlySelectedRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteOnlySelectedRowToolStripMenuItem.Click

        Try


            ' setrownumber runs after the navigator's delete, so it sees the rows that remain once
            ' the current row is gone. If the delete throws, renumbering is skipped.
            BindingNavigatorDeleteItem.PerformClick()

            setrownumber(CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView))

        Catch ex As Exception

        End Try

    End Sub

    Private Sub AddOneRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddOneRowToolStripMenuItem.Click

        Try
            ' The new row is added through the navigator first; only then does setrownumber run,
            ' so the added row is included.
            BindingNavigatorAddNewItem.PerformClick()
            setrownumber(CType(tcTabInsideTables.TabPages(0).Controls(0), DataGridView))

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' This is the same update sequence as btnUpdatemenu_Click, with the cursor restored on
            ' both success and failure.
            Me.Cursor = Cursors.AppStarting
            Web_update.Main()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default

        End Try
    End Sub
End Class
