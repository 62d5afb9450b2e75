' Exports the DataTable held in dt to XML, Excel, comma-separated text or HTML, picking the format
' from the item focused in lv1 when btnSearch is clicked. The table is read from settings when the
' form loads, so every export routine depends on Load having run first. Each routine asks for a
' target path, returns quietly on Cancel, shows a wait cursor while writing, then offers to open
' the saved file with its associated program. The Excel route drives Excel through COM interop and
' frees its objects through releaseObject. The HTML markup comes from the shared
' ConvertToHtmlFile, which needs no form instance.
Imports System.IO
Imports System.Text
Imports Microsoft


Public Class frmAdSearchExport
    ''' <summary>
    ''' Source table for all four exports, filled in Load. If it is Nothing, each export fails
    ''' inside its own Try and shows an error box instead of crashing the form.
    ''' </summary>
    Friend dt As DataTable

    Private Sub esc_keyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            'Let's close the form
            Me.Close()
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' HideSelection is turned off so the chosen export item stays highlighted after focus moves to
    ''' the button that reads lv1.FocusedItem.
    ''' </summary>
    Private Sub frmAdSearchExport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
        dt = My.Settings.DataTable_value
        lv1.HideSelection = False
    End Sub
    ''' <summary>
    ''' Worksheet layout: a title in row 1, column names in row 2, and data from row 3 on. Table row
    ''' k (1-based) lands on sheet row k+2, so a two-row table fills rows 3 and 4. Excel cell
    ''' indexes start at 1.
    ''' </summary>
    Private Sub Excel_all()
        Dim apps As Microsoft.Office.Interop.Excel.Application = Nothing
        Try
            Dim ObjFile As New SaveFileDialog
            ObjFile.FileName = "ELRANEX SQL"
            ObjFile.DefaultExt = ".xlsx"
            ObjFile.Filter = "ELRANEX SQL (*.xlsx)|*.xlsx"
            ObjFile.RestoreDirectory = True
            If ObjFile.ShowDialog() = DialogResult.Cancel Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            apps = New Microsoft.Office.Interop.Excel.Application()
            Dim work = apps.Workbooks.Add
            Dim sheet As Microsoft.Office.Interop.Excel.Worksheet = work.ActiveSheet

            Dim oStyle As Microsoft.Office.Interop.Excel.Style
            ' The named style is added to the new workbook so the header cells can share a gray
            ' fill through the Style property.
            oStyle = sheet.Application.ActiveWorkbook.Styles.Add("NewStyle")
            oStyle.Interior.Color = System.Drawing.ColorTranslator.ToOle(Drawing.Color.Gainsboro)

            Dim colIndex As Integer = 00
            Dim rowIndex As Integer = 00
            For Each col As DataColumn In dt.Columns
                colIndex = colIndex + 1
                apps.Cells(2, colIndex) = col.ColumnName
                apps.Cells(2, colIndex).Style = "NewStyle"
                apps.Cells(2, colIndex).Font.Size = 12
                apps.Cells(2, colIndex).Font.Bold = True
                apps.Cells(2, colIndex).Borders.Color = System.Drawing.ColorTranslator.ToOle(Color.Blue)

                ' The title sits in row 1, column 15, above the header row. It is rewritten on
                ' every pass of the column loop, so with no columns at all the title is never
                ' written.
                apps.Cells(1, 15).Font.Color = System.Drawing.ColorTranslator.ToOle(Color.Chocolate)
                apps.Cells(1, 15).Font.Bold = True
                apps.Cells(1, 15).Font.Size = 20
                apps.Cells(1, 15).Value = "ELRANEX SQL - Export"
            Next
            For Each row As DataRow In dt.Rows
                rowIndex = rowIndex + 1
                colIndex = 0
                For Each col As DataColumn In dt.Columns
                    colIndex = colIndex + 1
                    ' colIndex is reset for each row so values line up under the header cells from
                    ' row 2. Each value is assigned as the cell content.
                    apps.Cells(rowIndex + 2, colIndex) = row(col.ColumnName)
                Next
            Next
            sheet.Columns.AutoFit()

            'Release and terminate excel

            Dim ff As FileStream = File.OpenWrite(ObjFile.FileName)
            ff.Close()
            If File.Exists(ObjFile.FileName) Then
                File.Delete(ObjFile.FileName)
            End If
            work.SaveAs(ObjFile.FileName)
            work.Close(True)
            ' Quitting and then releasing sheet, workbook and application in that order, followed
            ' by a collection, lets the Excel process end once the export is done.
            apps.Quit()
            releaseObject(sheet)
            releaseObject(work)
            releaseObject(apps)
            apps = Nothing

            GC.Collect()

            Dim res As DialogResult = MessageBox.Show("Saved at " & ObjFile.FileName & vbNewLine & "Do you want to open it?", "Export to EXCEL", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If res = Windows.Forms.DialogResult.Yes Then
                Dim sPath As String = ObjFile.FileName
                System.Diagnostics.Process.Start(sPath)
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox("Error exporting to Excel" & vbNewLine & "Cause : " & ex.Message, MsgBoxStyle.Critical, "Export info")
            Me.Cursor = Cursors.Default
            If apps IsNot Nothing Then
                ' Turning alerts off stops Quit from asking whether to save the unfinished
                ' workbook before the process is shut down.
                apps.DisplayAlerts = False
                apps.Quit()
                releaseObject(apps)
                apps = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Decrements the runtime wrapper's reference count on a COM object. Any exception from the
    ''' release is swallowed, and a collection always runs afterwards.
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

    Private Sub html_all()
        Try
            Dim objFile As New SaveFileDialog
            objFile.FileName = "ELRANEX SQL"
            objFile.DefaultExt = ".html"
            objFile.Filter = "ELRANEX SQL (*.html)|*.html"
            objFile.RestoreDirectory = True

            If objFile.ShowDialog() = DialogResult.Cancel Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            ' The returned markup is ignored here; only the file written by ConvertToHtmlFile
            ' matters to this routine.
            ConvertToHtmlFile(dt, objFile.FileName)
            Me.Cursor = Cursors.Default
            Dim res As DialogResult = MessageBox.Show("Saved at " & objFile.FileName & vbNewLine & "Do you want to open it?", "Export to HTML", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If res = Windows.Forms.DialogResult.Yes Then
                Dim sPath As String = objFile.FileName
                System.Diagnostics.Process.Start(sPath)
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Error exporting to HTML" & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Error info")
        End Try
    End Sub
    ''' <summary>
    ''' Builds one HTML table with a gray header row of column names and one row per DataRow, writes
    ''' it to fileName and also returns the same string. The page title carries a fresh Guid, so it
    ''' differs on every call. A table with no rows still yields the header row, and Nothing raises
    ''' ArgumentNullException before any file is touched.
    ''' </summary>
    Shared Function ConvertToHtmlFile(ByVal targetTable As DataTable, ByVal fileName As String) As String
        Dim htmlString As String = ""
        If targetTable Is Nothing Then
            Throw New ArgumentNullException("targetTable")
        End If
        Dim sBuilder As New StringBuilder
        sBuilder.Append("<html xmlns='http://www.w3.org/1999/xhtml'>")
        sBuilder.Append("<head>")
        sBuilder.Append("<title>")
        sBuilder.Append("Page-")
        sBuilder.Append(Guid.NewGuid.ToString())
        sBuilder.Append("</title>")
        sBuilder.Append("</head>")
        sBuilder.Append("<body>")
        sBuilder.Append("<table border='1px' cellpadding='5' cellspacing='0' ")
        sBuilder.Append("style='border: solid 1px blue; font-size: x-medium;'>")
        sBuilder.Append("<tr align='left' valign='top' bgcolor= '#CCCCCC'>")
        For Each dcHeader As DataColumn In targetTable.Columns
            sBuilder.Append("<td align='left' valign='top'>")
            sBuilder.Append(dcHeader.ColumnName)
            sBuilder.Append("</td>")
        Next
        sBuilder.Append("</tr>")
        For Each drowData As DataRow In targetTable.Rows
            sBuilder.Append("<tr align='left' valign='top'>")
            For Each dcData As DataColumn In targetTable.Columns
                sBuilder.Append("<td align='left' valign='top'>")
                ' Each cell is the value's ToString text, appended as is in column order.
                sBuilder.Append(drowData.Item(dcData.ColumnName).ToString)
                sBuilder.Append("</td>")
            Next
            sBuilder.Append("</tr>")
        Next
        sBuilder.Append("</table>")
        sBuilder.Append("</body>")
        sBuilder.Append("</html>")
        htmlString = sBuilder.ToString
        ' FileMode.Create truncates an existing file, so a re-export replaces the old content
        ' rather than appending to it.
        Using oStream As New System.IO.FileStream(fileName, System.IO.FileMode.Create)
            Using oWriter As New System.IO.StreamWriter(oStream)
                oWriter.Write(htmlString)
            End Using
        End Using
        Return htmlString
    End Function

    Private Sub xml_all()
        Try
            Dim ObjFile As New SaveFileDialog
            ObjFile.FileName = "ELRANEX SQL"
            ObjFile.DefaultExt = ".xml"
            ObjFile.Filter = "ELRANEX SQL (*.xml)|*.xml"
            ObjFile.RestoreDirectory = True

            If ObjFile.ShowDialog() = DialogResult.Cancel Then
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            ' WriteXml serializes the table's rows straight to the chosen path.
            dt.WriteXml(ObjFile.FileName)
            Me.Cursor = Cursors.Default
            Dim res As DialogResult = MessageBox.Show("Saved at " & ObjFile.FileName & vbNewLine & "Do you want to open it?", "Export to XML", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If res = Windows.Forms.DialogResult.Yes Then
                Dim sPath As String = ObjFile.FileName
                System.Diagnostics.Process.Start(sPath)
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Error exporting to XML" & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Error info")
        End Try
    End Sub
    ''' <summary>
    ''' Writes column names on the first line and one line per row, with values separated by commas
    ''' and no trailing comma. For columns A and B and one row (1, x), the output is "A,B" followed
    ''' by "1,x". The dialog is shown outside the Try, so only write errors reach the error box.
    ''' </summary>
    Private Sub txt_export_all()
        Dim ObjFile As New SaveFileDialog
        ObjFile.FileName = "ELRANEX SQL"
        ObjFile.DefaultExt = ".txt"
        ObjFile.Filter = "ELRANEX SQL (*.txt)|*.txt"
        ObjFile.RestoreDirectory = True


        If ObjFile.ShowDialog() = DialogResult.Cancel Then
            Exit Sub
        End If

        Dim writer As TextWriter = Nothing
        Try
            Me.Cursor = Cursors.WaitCursor
            writer = New StreamWriter(ObjFile.FileName)
            Dim iColCount As Integer = dt.Columns.Count
            Dim iRowCount As Integer = dt.Rows.Count
            For i As Integer = 0 To iColCount - 1
                writer.Write(dt.Columns(i).ColumnName)
                ' The separator is skipped after the last column, so a single-column table
                ' produces lines with no commas.
                If i <> iColCount - 1 Then

                    writer.Write(",")

                End If
            Next

            writer.WriteLine()

            For k As Integer = 0 To iRowCount - 1

                For j As Integer = 0 To iColCount - 1
                    writer.Write(dt.Rows(k).Item(j).ToString)
                    If j <> iColCount - 1 Then

                        writer.Write(",")

                    End If
                Next

                writer.WriteLine()

            Next
            ' The writer is closed here on success; the Catch closes it only when the failure
            ' happened after it was created.
            writer.Close()

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show("Error exporting to txt file", "Export Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If writer IsNot Nothing Then
                writer.Close()
            End If
            ' Leaving here skips the "Saved at" prompt, so a failed write never offers to open a
            ' partial file.
            Exit Sub
        End Try

        Me.Cursor = Cursors.Default

        Dim res As DialogResult = MessageBox.Show("Saved at " & ObjFile.FileName & vbNewLine & "Do you want to open it?", "Export to TXT", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If res = Windows.Forms.DialogResult.Yes Then
            Dim sPath As String = ObjFile.FileName
            System.Diagnostics.Process.Start(sPath)
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Fixed index mapping: 0 is XML, 1 is Excel, 2 is text and 3 is HTML. With no focused item, or
    ''' any other index, nothing happens.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        If lv1.FocusedItem Is Nothing Then
            Exit Sub
        End If
        If lv1.FocusedItem.Index = 0 Then
            xml_all()
        ElseIf lv1.FocusedItem.Index = 1 Then
            Excel_all()
        ElseIf lv1.FocusedItem.Index = 2 Then
            txt_export_all()
        ElseIf lv1.FocusedItem.Index = 3 Then
            html_all()
        End If
    End Sub
End Class
