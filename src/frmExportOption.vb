' Exports tabular data to Excel, comma-separated text, XML or HTML. The user picks a format in the
' list view and a scope with two radio buttons, and btnApply_Click routes that choice to one
' export routine. The rb2 routines read the DataTable that Load takes from the first table of a
' DataSet kept in application settings. The rb1 routines read the DataGridView that is the first
' control on the selected tab of frmSelectionPanel.tabImport. Each routine asks for a file name
' first, shows a wait cursor while it writes, then offers to open the saved file.
Imports Microsoft.Office.Interop
Imports System.IO
Public Class frmExportOption
    ''' <summary>
    ''' Filled once in Load and read by Excel_all, txt_export_all, xml_all and html_all, so those
    ''' need Load to have run first.
    ''' </summary>
    Dim dt As DataTable
    Dim ds_exp As DataSet
    Private Sub frmExportOption_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' The help file is looked up next to the running executable, and topic id "9" is passed as
        ' a string.
        Me.hp1.HelpNamespace = Application.StartupPath & "\dochelp.chm"
        Help.ShowHelp(Me, Me.hp1.HelpNamespace, HelpNavigator.TopicId, "9")
    End Sub
    Private Sub Me_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' rb1 is selected by default. If the settings DataSet has no tables, Tables(0) throws here and
    ''' dt stays unset.
    ''' </summary>
    Private Sub frmExportOption_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackColor = My.Settings.Frm_Color
        Me.rb1.Checked = True
        Me.ds_exp = My.Settings.ds_Row_in_Windows
        Me.dt = Me.ds_exp.Tables(0)
        ' Keeps the chosen format highlighted while focus moves to the buttons, because
        ' btnApply_Click reads FocusedItem.
        Me.lv1.HideSelection = False
    End Sub
    ''' <summary>
    ''' List index 0 is Excel, 1 is text, 2 is XML and 3 is HTML; rb1 picks the current grid and rb2
    ''' the whole table. With no focused item nothing happens. rb1 with index 2 or 3 matches no
    ''' branch, and lv1_SelectedIndexChanged disables rb1 for those items.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If Me.lv1.FocusedItem Is Nothing Then
            Exit Sub
        End If
        If Me.rb1.Checked = True AndAlso Me.lv1.FocusedItem.Index = 0 Then
            Excel_current()
        ElseIf Me.rb2.Checked = True AndAlso Me.lv1.FocusedItem.Index = 0 Then
            Excel_all()
        ElseIf Me.rb1.Checked = True AndAlso Me.lv1.FocusedItem.Index = 1 Then
            txt_export_current()
        ElseIf Me.rb2.Checked = True AndAlso Me.lv1.FocusedItem.Index = 1 Then
            txt_export_all()
        ElseIf Me.rb2.Checked = True AndAlso Me.lv1.FocusedItem.Index = 2 Then
            xml_all()
        ElseIf Me.rb2.Checked = True AndAlso Me.lv1.FocusedItem.Index = 3 Then
            html_all()
        End If
    End Sub
    ''' <summary>
    ''' ReleaseComObject drops the runtime wrapper's reference so the Excel process can end. Any
    ''' error is swallowed, and GC.Collect in Finally runs either way. Setting obj to Nothing clears
    ''' only this ByVal parameter, so callers clear their own variables, as with xlApp.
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
    ''' <summary>
    ''' Layout: row 1 gets a title in column 15, row 2 the column names, and data starts at row 3.
    ''' For example, with columns Id and Name and two rows, the headers land in A2:B2 and the data
    ''' in A3:B4.
    ''' </summary>
    Private Sub Excel_all()
        Dim xlApp As Excel.Application = Nothing
        Try
            Dim SFD As New SaveFileDialog()
            SFD.FileName = "ELRANEX SQL"
            SFD.DefaultExt = ".xlsx"
            SFD.Filter = "ELRANEX SQL (*.xlsx)|*.xlsx"
            SFD.RestoreDirectory = True
            ' Cancelling returns before the cursor changes or Excel starts, so nothing needs
            ' releasing.
            If SFD.ShowDialog = DialogResult.Cancel Then
                Exit Sub
            End If
            'Start export export
            Me.Cursor = Cursors.WaitCursor
            'Bat dau dua du lieu vao bao cao excel
            Dim xlBook As Excel.Workbook
            Dim xlSheet As Excel.Worksheet
            Dim style As Excel.Style
            xlApp = New Excel.Application
            xlBook = xlApp.Workbooks.Add
            xlSheet = xlBook.ActiveSheet
            ' The style is added to the new workbook by name, and that name is applied to each
            ' header cell below.
            style = xlSheet.Application.ActiveWorkbook.Styles.Add("NewStyle")
            style.Interior.Color = ColorTranslator.ToOle(System.Drawing.Color.Gainsboro)
            Dim i, i2 As Integer
            i = 0 : i2 = 0
            For Each c As DataColumn In dt.Columns
                i = i + 1
                xlApp.Cells(2, i) = c.ColumnName
                xlApp.Cells(2, i).Style = "NewStyle"
                xlApp.Cells(2, i).Font.Size = 12
                xlApp.Cells(2, i).Font.Bold = True
                xlApp.Cells(2, i).Borders.Color = ColorTranslator.ToOle(Color.Blue)
                ' These title lines run on every pass of the column loop, so a table with no
                ' columns gets no title.
                xlApp.Cells(1, 15).Font.Color = ColorTranslator.ToOle(Color.Chocolate)
                xlApp.Cells(1, 15).Font.Bold = True
                xlApp.Cells(1, 15).Font.Size = 20
                xlApp.Cells(1, 15).Value = "ELRANEX SQL - Export"
            Next
            For Each r As DataRow In dt.Rows
                i2 = i2 + 1
                i = 0
                For Each c As DataColumn In dt.Columns
                    i = i + 1
                    ' The row offset of 2 puts data under the header row. Values are looked up in
                    ' the DataRow by column name.
                    xlApp.Cells(i2 + 2, i) = r(c.ColumnName)
                Next
            Next
            xlSheet.Columns.AutoFit()
            'mo file
            Dim fs As IO.FileStream = IO.File.OpenWrite(SFD.FileName)
            fs.Close()
            If IO.File.Exists(SFD.FileName) = True Then
                IO.File.Delete(SFD.FileName)
            End If
            xlBook.SaveAs(SFD.FileName)
            ' Save, close and quit come first, then the sheet, book and application wrappers are
            ' released in that order.
            xlBook.Close(True)
            xlApp.Quit()
            releaseObject(xlSheet)
            releaseObject(xlBook) 'Thoat process excel sau khi truat xuat
            releaseObject(xlApp)
            xlApp = Nothing
            GC.Collect()
            Dim reply As DialogResult = MessageBox.Show("Saved at " & SFD.FileName & vbNewLine & "Do you want to open it?", "Export to EXCEL", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If reply = Windows.Forms.DialogResult.Yes Then
                Dim path As String = SFD.FileName
                Process.Start(path)
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox("Error exporting to Excel" & vbNewLine & "Cause : " & ex.Message, MsgBoxStyle.Exclamation, "Export info")
            Me.Cursor = Cursors.Default
            If xlApp IsNot Nothing Then
                xlApp.DisplayAlerts = False
                xlApp.Quit()
                releaseObject(xlApp)
                xlApp = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Copies the visible grid into a new DataTable whose column names are the grid header texts,
    ''' then lays it out in the same way as Excel_all.
    ''' </summary>
    Private Sub Excel_current()
        Dim xlApp As Excel.Application = Nothing
        Try
            Dim tb As TabControl = frmSelectionPanel.tabImport
            'Neu nhu du lieu bang rong thi thoat
            If CType(tb.SelectedTab.Controls(0), DataGridView).Columns.Count = 0 Or CType(tb.SelectedTab.Controls(0), DataGridView).Rows.Count = 0 Then
                Exit Sub
            End If
            Dim SFD As New SaveFileDialog()
            SFD.FileName = "ELRANEX SQL"
            SFD.DefaultExt = ".xlsx"
            SFD.Filter = "ELRANEX SQL (*.xlsx)|*.xlsx"
            SFD.RestoreDirectory = True
            If SFD.ShowDialog = DialogResult.Cancel Then
                Exit Sub
            End If
            'Start export export
            Me.Cursor = Cursors.WaitCursor
            'Chuyen du lieu sang dang chuyen doi
            Dim TB_XL As New DataSet
            TB_XL.Tables.Add()
            For k As Integer = 0 To CType(tb.SelectedTab.Controls(0), DataGridView).ColumnCount - 1
                ' DataColumnCollection rejects duplicate names, so two grid columns with the same
                ' header text throw here, and the Catch reports it.
                TB_XL.Tables(0).Columns.Add(CType(tb.SelectedTab.Controls(0), DataGridView).Columns(k).HeaderText)
            Next
            Dim RW_XL As DataRow
            ' This loop counts rows with RowCount and does not filter IsNewRow, unlike
            ' txt_export_current.
            For r As Integer = 0 To CType(tb.SelectedTab.Controls(0), DataGridView).RowCount - 1
                RW_XL = TB_XL.Tables(0).NewRow
                For c As Integer = 0 To CType(tb.SelectedTab.Controls(0), DataGridView).Columns.Count - 1
                    RW_XL(c) = CType(tb.SelectedTab.Controls(0), DataGridView).Rows(r).Cells(c).Value
                Next
                TB_XL.Tables(0).Rows.Add(RW_XL)
            Next
            'Bat dau dua du lieu vao bao cao excel
            Dim xlBook As Excel.Workbook
            Dim xlSheet As Excel.Worksheet
            Dim style As Excel.Style
            xlApp = New Excel.Application
            xlBook = xlApp.Workbooks.Add
            xlSheet = xlBook.ActiveSheet
            style = xlSheet.Application.ActiveWorkbook.Styles.Add("NewStyle")
            style.Interior.Color = ColorTranslator.ToOle(System.Drawing.Color.Gainsboro)
            ' This local shadows the field dt, so the loops below read the copied grid and not the
            ' settings table.
            Dim dt As DataTable = TB_XL.Tables(0)
            Dim i, i2 As Integer
            i = 0 : i2 = 0
            For Each c As DataColumn In dt.Columns
                i = i + 1
                xlApp.Cells(2, i) = c.ColumnName
                xlApp.Cells(2, i).Style = "NewStyle"
                xlApp.Cells(2, i).Font.Size = 12
                xlApp.Cells(2, i).Font.Bold = True
                xlApp.Cells(2, i).Borders.Color = ColorTranslator.ToOle(Color.Blue)
                xlApp.Cells(1, 15).Font.Color = ColorTranslator.ToOle(Color.Chocolate)
                xlApp.Cells(1, 15).Font.Bold = True
                xlApp.Cells(1, 15).Font.Size = 20
                xlApp.Cells(1, 15).Value = "ELRANEX SQL - Export"
            Next
            For Each r As DataRow In dt.Rows
                i2 = i2 + 1
                i = 0
                For Each c As DataColumn In dt.Columns
                    i = i + 1
                    xlApp.Cells(i2 + 2, i) = r(c.ColumnName)
                Next
            Next
            xlSheet.Columns.AutoFit()
            'mo file
            Dim fs As IO.FileStream = IO.File.OpenWrite(SFD.FileName)
            fs.Close()
            If IO.File.Exists(SFD.FileName) = True Then
                IO.File.Delete(SFD.FileName)
            End If
            xlBook.SaveAs(SFD.FileName)
            xlBook.Close(True)
            xlApp.Quit()
            releaseObject(xlSheet)
            releaseObject(xlBook) 'Thoat process excel sau khi truat xuat
            releaseObject(xlApp)
            xlApp = Nothing
            GC.Collect()
            Dim reply As DialogResult = MessageBox.Show("Saved at " & SFD.FileName & vbNewLine & "Do you want to open it?", "Export to EXCEL", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If reply = Windows.Forms.DialogResult.Yes Then
                Dim path As String = SFD.FileName
                Process.Start(path)
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox("Error exporting to Excel" & vbNewLine & "Cause : " & ex.Message, MsgBoxStyle.Exclamation, "Export info")
            Me.Cursor = Cursors.Default
            If xlApp IsNot Nothing Then
                xlApp.DisplayAlerts = False
                xlApp.Quit()
                releaseObject(xlApp)
                xlApp = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Writes one header line of column names, then one line per row. Fields are separated by
    ''' commas and written without quoting. For example, columns Id and Name with a row 1, Ann give
    ''' "Id,Name" then "1,Ann". A DBNull value becomes an empty field.
    ''' </summary>
    Private Sub txt_export_all()
        Dim SFD As New SaveFileDialog()
        SFD.FileName = "ELRANEX SQL"
        SFD.DefaultExt = ".txt"
        SFD.Filter = "ELRANEX SQL (*.txt)|*.txt"
        SFD.RestoreDirectory = True
        If SFD.ShowDialog = DialogResult.Cancel Then
            Exit Sub
        End If
        'Start export export
        Me.Cursor = Cursors.WaitCursor
        'Chuyen du lieu sang dang chuyen doi
        Using tx As TextWriter = New StreamWriter(SFD.FileName)
            Dim cols As Int32 = dt.Columns.Count
            Dim rows As Int32 = dt.Rows.Count
            For i As Int32 = 0 To cols - 1
                tx.Write(Me.dt.Columns(i).ColumnName)
                ' A separator follows every field except the last.
                If Not (i = cols - 1) Then
                    tx.Write(",")
                End If
            Next
            tx.WriteLine()
            For j As Int32 = 0 To rows - 1
                For i As Int32 = 0 To cols - 1
                    tx.Write(Me.dt.Rows(j).Item(i).ToString())
                    If Not (i = cols - 1) Then
                        tx.Write(",")
                    End If
                Next
                tx.WriteLine()
            Next
        End Using
        Me.Cursor = Cursors.Default
        Dim reply As DialogResult = MessageBox.Show("Saved at " & SFD.FileName & vbNewLine & "Do you want to open it?", "Export to TXT", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If reply = Windows.Forms.DialogResult.Yes Then
            Dim path As String = SFD.FileName
            Process.Start(path)
        End If
    End Sub
    ''' <summary>
    ''' Same text format as txt_export_all, with grid header texts as names and grid cell values as
    ''' fields.
    ''' </summary>
    Private Sub txt_export_current()
        Dim tb As TabControl = frmSelectionPanel.tabImport
        'Neu nhu du lieu bang rong thi thoat
        If CType(tb.SelectedTab.Controls(0), DataGridView).Columns.Count = 0 Or CType(tb.SelectedTab.Controls(0), DataGridView).Rows.Count = 0 Then
            Exit Sub
        End If
        Dim cols As Int32 = CType(tb.SelectedTab.Controls(0), DataGridView).ColumnCount
        ' Mono: the grid has no new row, so only a new row, not the last row, is left out.
        Dim rows As Int32 = CType(tb.SelectedTab.Controls(0), DataGridView).Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)
        ' The empty check runs before this dialog, so an empty grid never prompts for a file.
        Dim SFD As New SaveFileDialog()
        SFD.FileName = "ELRANEX SQL"
        SFD.DefaultExt = ".txt"
        SFD.Filter = "ELRANEX SQL (*.txt)|*.txt"
        SFD.RestoreDirectory = True
        If SFD.ShowDialog = DialogResult.Cancel Then
            Exit Sub
        End If
        'Start export export
        Me.Cursor = Cursors.WaitCursor
        'Chuyen du lieu sang dang chuyen doi
        Using tx As TextWriter = New StreamWriter(SFD.FileName)
            For i As Int32 = 0 To cols - 1
                tx.Write(CType(tb.SelectedTab.Controls(0), DataGridView).Columns(i).HeaderText)
                If Not (i = cols - 1) Then
                    tx.Write(",")
                End If
            Next
            tx.WriteLine()
            ' Indexing rows 0 to rows - 1 works because a grid's new row, when present, is always
            ' last.
            For j As Int32 = 0 To rows - 1
                For i As Int32 = 0 To cols - 1
                    ' Write(Object) writes the value's string form, and a Nothing cell writes
                    ' nothing, leaving an empty field.
                    tx.Write(CType(tb.SelectedTab.Controls(0), DataGridView).Rows(j).Cells(i).Value)
                    If Not (i = cols - 1) Then
                        tx.Write(",")
                    End If
                Next
                tx.WriteLine()
            Next
        End Using
        Me.Cursor = Cursors.Default
        Dim reply As DialogResult = MessageBox.Show("Saved at " & SFD.FileName & vbNewLine & "Do you want to open it?", "Export to TXT", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If reply = Windows.Forms.DialogResult.Yes Then
            Dim path As String = SFD.FileName
            Process.Start(path)
        End If
    End Sub
    ''' <summary>
    ''' DataTable.WriteXml writes the table to the chosen path. On failure the error is shown, the
    ''' cursor is reset and the open prompt is skipped.
    ''' </summary>
    Private Sub xml_all()
        Dim SFD As New SaveFileDialog()
        SFD.FileName = "ELRANEX SQL"
        SFD.DefaultExt = ".xml"
        SFD.Filter = "ELRANEX SQL (*.xml)|*.xml"
        SFD.RestoreDirectory = True
        If SFD.ShowDialog = DialogResult.Cancel Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.dt.WriteXml(SFD.FileName)
        Catch ex As Exception
            MsgBox("Error exporting to XML" & vbNewLine & "Cause : " & ex.Message, MsgBoxStyle.Exclamation, "Export info")
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default
        Dim reply As DialogResult = MessageBox.Show("Saved at " & SFD.FileName & vbNewLine & "Do you want to open it?", "Export to XML", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If reply = Windows.Forms.DialogResult.Yes Then
            Dim path As String = SFD.FileName
            Process.Start(path)
        End If
    End Sub

    ''' <summary>
    ''' XML and HTML exist only in the whole-table form, so items 2 and 3 force rb2 and disable rb1.
    ''' Other items re-enable rb1 but leave the current radio choice unchanged.
    ''' </summary>
    Private Sub lv1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv1.SelectedIndexChanged
        If Me.lv1.FocusedItem.Index = 2 Then
            Me.rb2.Checked = True
            Me.rb1.Enabled = False
        ElseIf Me.lv1.FocusedItem.Index = 3 Then
            Me.rb2.Checked = True
            Me.rb1.Enabled = False
        Else
            Me.rb1.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' The HTML string that ConvertToHtmlFile returns is not used here; only the written file
    ''' matters.
    ''' </summary>
    Private Sub html_all()
        Dim SFD As New SaveFileDialog()
        SFD.FileName = "ELRANEX SQL"
        SFD.DefaultExt = ".html"
        SFD.Filter = "ELRANEX SQL (*.html)|*.html"
        SFD.RestoreDirectory = True
        If SFD.ShowDialog = DialogResult.Cancel Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Try
            ConvertToHtmlFile(Me.dt, SFD.FileName)
        Catch ex As Exception
            MsgBox("Error exporting to HTML" & vbNewLine & "Cause : " & ex.Message, MsgBoxStyle.Exclamation, "Export info")
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default
        Dim reply As DialogResult = MessageBox.Show("Saved at " & SFD.FileName & vbNewLine & "Do you want to open it?", "Export to HTML", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If reply = Windows.Forms.DialogResult.Yes Then
            Dim path As String = SFD.FileName
            Process.Start(path)
        End If
    End Sub
    ''' <summary>
    ''' Builds a single-table HTML page with a grey header row of column names, then one row per
    ''' DataRow. It writes the page to fileName and returns the same markup. A Nothing table throws
    ''' before any file is touched. A table with no rows still yields a page holding only the header
    ''' row.
    ''' </summary>
    Public Shared Function ConvertToHtmlFile(ByVal targetTable As DataTable, _
    ByVal fileName As String) As String
        Dim result As String = ""
        If (targetTable Is Nothing) Then
            Throw New ArgumentNullException("targetTable")
        End If

        ' Build the HTML string by running through each DataRow in the DataTable
        Dim strBuilder As System.Text.StringBuilder = New System.Text.StringBuilder()

        strBuilder.Append("<html xmlns='http://www.w3.org/1999/xhtml'>")
        strBuilder.Append("<head>")
        strBuilder.Append("<title>")
        strBuilder.Append("Page-")
        ' A new Guid in the title makes each generated page's title different.
        strBuilder.Append(Guid.NewGuid().ToString())
        strBuilder.Append("</title>")
        strBuilder.Append("</head>")
        strBuilder.Append("<body>")
        strBuilder.Append("<table border='1px' cellpadding='5' cellspacing='0' ")
        strBuilder.Append("style='border: solid 1px green; font-size: x-medium;'>")
        strBuilder.Append("<tr align='left' valign='top' bgcolor= '#CCCCCC'>")
        For Each column As DataColumn In targetTable.Columns
            strBuilder.Append("<td align='left' valign='top'>")
            ' Encoding makes names show literally, so "a<b" becomes "a&lt;b" and does not open a
            ' tag.
            strBuilder.Append(System.Net.WebUtility.HtmlEncode(column.ColumnName))
            strBuilder.Append("</td>")
        Next
        strBuilder.Append("</tr>")
        For Each row As DataRow In targetTable.Rows
            strBuilder.Append("<tr align='left' valign='top'>")
            For Each column As DataColumn In targetTable.Columns
                strBuilder.Append("<td align='left' valign='top'>")
                ' DBNull.ToString gives an empty string, so null values become empty cells.
                strBuilder.Append(System.Net.WebUtility.HtmlEncode(row(column.ColumnName).ToString()))
                strBuilder.Append("</td>")
            Next
            strBuilder.Append("</tr>")
        Next
        strBuilder.Append("</table>")
        strBuilder.Append("</body>")
        strBuilder.Append("</html>")

        result = strBuilder.ToString()
        ' FileMode.Create truncates any existing file, so a rerun to the same path replaces it
        ' completely.
        Using fs As New FileStream(fileName, FileMode.Create)
            Using sw As New StreamWriter(fs)
                sw.Write(result)
            End Using
        End Using
        Return result
    End Function

    ''' <summary>
    ''' Closes without exporting, the same as pressing Escape.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
