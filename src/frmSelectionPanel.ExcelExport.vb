' Exports the grid on the selected inner tab to an Excel workbook through COM interop, and handles
' context-menu actions on that same grid: clipboard copy, print preview and column sort, plus the
' row-height and data-insert dialogs. The grid handlers reach their DataGridView as the first
' control of tcTabInsideTables' selected tab, so they rely on that control being a grid. The
' export copies the grid into a DataSet, writes it cell by cell to a new workbook, saves it, and
' then hands each COM object to releaseObject. A timer handler fills a hidden progress bar and
' calls open_after_first once it reaches 100. A nested comparer orders TreeNodes by text length.
Imports Npgsql
Imports System.IO
Imports System.Collections
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class frmSelectionPanel
    Inherits System.Windows.Forms.Form

    'open excel with current table data
    Private Sub Excel_current()
        Dim ep As Excel.Application = Nothing
        Try
            ' An empty grid, with no columns or no rows, ends the export before any dialog is
            ' shown.
            If CType(Me.tcTabInsideTables.SelectedTab.Controls(0), DataGridView).Columns.Count = 0 Or CType(Me.tcTabInsideTables.SelectedTab.Controls(0), DataGridView).Rows.Count = 0 Then
                Exit Sub
            End If
            Dim s As New SaveFileDialog
            s.FileName = "ELRANEX SQL"
            s.DefaultExt = ".xlsx"
            s.Filter = "ELRANEX SQL (*.xlsx)|*.xlsx"
            s.RestoreDirectory = True
            If s.ShowDialog() = DialogResult.Cancel Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            Dim dst As New DataSet
            ' The table's column names come from the header texts. Two columns with the same
            ' header make Columns.Add throw, and the Catch below reports that as an export error.
            dst.Tables.Add()
            For i = 0 To CType(Me.tcTabInsideTables.SelectedTab.Controls(0), DataGridView).ColumnCount - 1
                dst.Tables(0).Columns.Add(CType(Me.tcTabInsideTables.SelectedTab.Controls(0), DataGridView).Columns(i).HeaderText)
            Next
            For i = 0 To CType(Me.tcTabInsideTables.SelectedTab.Controls(0), DataGridView).RowCount - 1
                Dim drw As DataRow = dst.Tables(0).NewRow
                For j = 0 To CType(Me.tcTabInsideTables.SelectedTab.Controls(0), DataGridView).Columns.Count - 1
                    drw(j) = CType(Me.tcTabInsideTables.SelectedTab.Controls(0), DataGridView).Rows(i).Cells(j).Value
                Next
                dst.Tables(0).Rows.Add(drw)
            Next

            ep = New Excel.Application

            Dim WB As Excel.Workbook = ep.Workbooks.Add
            Dim WS As Excel.Worksheet = WB.ActiveSheet

            ' The style is added to the workbook that was just created and is applied only to the
            ' header cells in row 2.
            Dim xlCellStyle As Excel.Style = WS.Application.ActiveWorkbook.Styles.Add("NewStyle")
            xlCellStyle.Interior.Color = ColorTranslator.ToOle(Color.Gainsboro)
            Dim tbl As DataTable = dst.Tables(0)
            Dim dc As DataColumn
            Dim dr As DataRow
            Dim colIndex As Integer = 0
            Dim rowIndex As Integer = 0
            ' Headers fill row 2 from column 1. The title is rewritten into row 1, column 15 on
            ' every pass, which leaves the same value there.
            For Each dc In tbl.Columns
                colIndex = colIndex + 1
                ep.Cells(2, colIndex) = dc.ColumnName
                ep.Cells(2, colIndex).Style = "NewStyle"
                ep.Cells(2, colIndex).Font.Size = 12
                ep.Cells(2, colIndex).Font.Bold = True
                ep.Cells(2, colIndex).Borders.Color = ColorTranslator.ToOle(Color.Blue)
                ep.Cells(1, 15).Font.Color = ColorTranslator.ToOle(Color.Chocolate)
                ep.Cells(1, 15).Font.Bold = True
                ep.Cells(1, 15).Font.Size = 20
                ep.Cells(1, 15).Value = "ELRANEX SQL - Export"
            Next
            For Each dr In tbl.Rows
                rowIndex = rowIndex + 1
                colIndex = 0
                For Each dc In tbl.Columns
                    colIndex = colIndex + 1
                    ' Data starts below the header. Table row n goes to sheet row n + 2, so the
                    ' first row (rowIndex 1) lands in row 3.
                    ep.Cells(rowIndex + 2, colIndex) = dr(dc.ColumnName)
                Next
            Next
            WS.Columns.AutoFit()
            ' Opening the target for writing throws if another process holds the file. Deleting it
            ' afterwards means SaveAs never finds an existing file to overwrite.
            Dim ff As FileStream = File.OpenWrite(s.FileName)
            ff.Close()
            If File.Exists(s.FileName) Then File.Delete(s.FileName)
            WB.SaveAs(s.FileName)
            ' The workbook is closed and Excel is quit before the COM references are released, in
            ' the order worksheet, workbook, application.
            WB.Close(True)
            ep.Quit()
            releaseObject(WS)
            releaseObject(WB)
            releaseObject(ep)
            ep = Nothing
            GC.Collect()
            Dim result As DialogResult
            result = MessageBox.Show("Saved at " & s.FileName & vbCrLf & "Do you want to open it?", "Export to EXCEL", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then
                Dim filePath As String = s.FileName
                ' The workbook opens through the shell's association for .xlsx files.
                Process.Start(filePath)
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox("Error exporting to Excel" & vbCrLf & "Cause : " & ex.Message, MsgBoxStyle.Exclamation, "Export info")
            Me.Cursor = Cursors.Default
            ' DisplayAlerts is turned off so that Quit discards the unsaved workbook without a
            ' save prompt. Only the application object is released on this path.
            If ep IsNot Nothing Then
                ep.DisplayAlerts = False
                ep.Quit()
                releaseObject(ep)
                ep = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' ReleaseComObject decrements the runtime-callable wrapper's reference count. Setting obj to
    ''' Nothing only clears this ByVal copy, not the caller's variable. Release errors are
    ''' swallowed, and a full garbage collection runs on every call.
    ''' </summary>
    Public Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    Private Sub CopyToClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToClipboardToolStripMenuItem.Click
        Try
            ' The copy happens only when at least one cell is selected. Otherwise the clipboard is
            ' left as it was.
            If CType(Me.tcTabInsideTables.SelectedTab.Controls(0), DataGridView).GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                ' Add the selection to the clipboard. 
                Clipboard.SetDataObject(CType(Me.tcTabInsideTables.SelectedTab.Controls(0), DataGridView).GetClipboardContent())
            End If
        Catch ex As Exception
            MsgBox("Error copying" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Error when copying values")
        End Try
    End Sub

    Private Sub RowHeightToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RowHeightToolStripMenuItem.Click
        Dim frmChangeRowHeight As New frmRowHeight
        frmChangeRowHeight.ShowDialog(Me)
    End Sub

    Private Sub InsertDataFromFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertDataFromFileToolStripMenuItem.Click
        Dim frmInsert As New frmInsertData
        frmInsert.ShowDialog(Me)
    End Sub
    Public Enum ProgressBarColor
        Green = 1
        Red = 2
        Yellow = 3
    End Enum

    ''' <summary>
    ''' Each tick shows the loading form and adds 5 to the bar. Starting from 0, the bar reaches 100
    ''' on the twentieth tick. That tick stops the timer, runs open_after_first, resets the bar to 0
    ''' and hides the loading form. Increment clamps at Maximum, so the value cannot pass 100.
    ''' </summary>
    Private Sub TmrAfterFirst_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrAfterFirst.Tick
        Me.Cursor = Cursors.WaitCursor
        frmloadingTable.Visible = True
        frmloadingTable.TopMost = True

        ToolStripProgressBar1.Increment(5)
        ToolStripProgressBar1.Minimum = 0
        ToolStripProgressBar1.Maximum = 100
        ToolStripProgressBar1.Visible = False
        Dim intpblevel As Integer
        intpblevel = ToolStripProgressBar1.Value
        If intpblevel = 100 Then
            TmrAfterFirst.Stop()
            'Main Action  when Progress Completed
            open_after_first()
            ToolStripProgressBar1.Value = 0
            frmloadingTable.Visible = False
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub PrintCurrentRowsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintCurrentRowsToolStripMenuItem1.Click
        ' The pages themselves are drawn by pdOther_PrintPage. The document and the preview dialog
        ' are disposed once the preview closes.
        If CType(Me.tcTabInsideTables.SelectedTab.Controls(0), DataGridView).Rows.Count = 0 Then Exit Sub

        Dim pd As New Printing.PrintDocument
        AddHandler pd.PrintPage, AddressOf pdOther_PrintPage
        Dim pdv As New PrintPreviewDialog()
        pdv.Document = pd
        pdv.ShowIcon = False
        pdv.WindowState = FormWindowState.Normal
        pdv.StartPosition = FormStartPosition.CenterParent
        pdv.Document.DocumentName = "Print current row(s)"
        pdv.ShowDialog()
        pdv.Dispose()
        pd.Dispose()
    End Sub

    Private Sub CopyToClipboardToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToClipboardToolStripMenuItem1.Click
        Try
            ' This does the same as CopyToClipboardToolStripMenuItem_Click, for the second copy
            ' menu item.
            If CType(Me.tcTabInsideTables.SelectedTab.Controls(0), DataGridView).GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                ' Add the selection to the clipboard. 
                Clipboard.SetDataObject(CType(Me.tcTabInsideTables.SelectedTab.Controls(0), DataGridView).GetClipboardContent())
            End If
        Catch ex As Exception
            MsgBox("Error copying" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Error when copying values")
        End Try
    End Sub

    Private Sub SortColumnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SortColumnToolStripMenuItem.Click
        sortCol()
    End Sub

    Public Class NodeSorter
        Implements IComparer
        ' Compare the length of the strings, or the strings

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            ' Shorter text sorts first. For equal lengths the arguments are swapped in
            ' String.Compare, so the order is reversed: "ab" precedes "abc", but "ac" precedes
            ' "ab". Objects that are not TreeNodes make the casts throw.
            Dim tx As TreeNode = CType(x, TreeNode)
            Dim ty As TreeNode = CType(y, TreeNode)

            ' Compare the length of the strings, returning the difference.
            If tx.Text.Length <> ty.Text.Length Then Return tx.Text.Length - ty.Text.Length

            ' If they are the same length, call Compare.
            Return String.Compare(ty.Text, tx.Text)
        End Function
    End Class
End Class
