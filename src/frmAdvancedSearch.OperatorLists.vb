' Builds the filter rows and saved views of an advanced search form. When a column is picked in
' rows 3 to 5, its DataColumn in dt is found by name and its data type sets which operators that
' row's filter combo offers; only DateTime columns enable the row's date button. Export opens a
' modal export dialog, but only when the grid has data. Save picks a save routine from how many
' column combos are visible, starting at cbo1. Save_Column1 keeps one-condition views as item
' elements under a ListOfViews root in fileName, with the newest first, matched by table name and
' view name, and adds new views to cboView and lv1.
Imports System.Xml
Imports System.IO

Partial Public Class frmAdvancedSearch
    Inherits System.Windows.Forms.Form

#Region "CBO Filter - SelectedIndexedChanged"

    ''' <summary>
    ''' Scans dt.Columns for the column whose name equals the selected item and loads row 3's
    ''' operator list for that column's type. With Select Case True, the first Case whose condition
    ''' holds runs. If no column matches, or its type is not named below (Byte or Int16, for
    ''' example), the previous list and button state stay as they were.
    ''' </summary>
    Private Sub cbo3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo3.SelectedIndexChanged

        ' Clears the operator shown in row 3 so one picked for the previous column does not stay
        ' visible.
        cboFilter3.Text = ""

        For Each dtcol As DataColumn In dt.Columns

            Select Case True
                ' Dates compare with before and after wording, and only this case turns on the
                ' date button for row 3.
                Case dtcol.ColumnName = cbo3.SelectedItem AndAlso dtcol.DataType.FullName = "System.DateTime"

                    ' Each list starts with an empty entry, so the combo can show that no operator
                    ' is chosen.
                    Dim filters() As String = {"", "equals", "does not equal", "is before", "is before or equal to", _
                                               "is after", "is after or equal to"}

                    cboFilter3.DataSource = filters.ToList
                    btndtp3.Enabled = True

                ' TimeSpan uses the same words as DateTime, but its date button stays off.
                Case dtcol.ColumnName = cbo3.SelectedItem AndAlso dtcol.DataType.FullName = "System.TimeSpan"

                    Dim filters() As String = {"", "equals", "does not equal", "is before", "is before or equal to", _
                                               "is after", "is after or equal to"}

                    cboFilter3.DataSource = filters.ToList
                    btndtp3.Enabled = False

                ' Text columns get pattern and blank tests instead of ordering comparisons.
                Case dtcol.ColumnName = cbo3.SelectedItem AndAlso (dtcol.DataType.FullName = "System.String" OrElse dtcol.DataType.FullName = "System.Char")

                    Dim filters() As String = {"", "like", "not like", "is blank", "is not blank"}

                    cboFilter3.DataSource = filters.ToList
                    btndtp3.Enabled = False

                ' Guid is grouped with the numeric types, so it gets less-than and greater-than
                ' operators too.
                Case dtcol.ColumnName = cbo3.SelectedItem AndAlso (dtcol.DataType.FullName = "System.Decimal" OrElse dtcol.DataType.FullName = "System.Single" OrElse _
                      dtcol.DataType.FullName = "System.Int32" OrElse dtcol.DataType.FullName = "System.UInt32" OrElse dtcol.DataType.FullName = "System.Int64" OrElse _
                      dtcol.DataType.FullName = "System.UInt64" OrElse dtcol.DataType.FullName = "System.Double" OrElse dtcol.DataType.FullName = "System.Guid")

                    Dim filters() As String = {"", "equals", "does not equal", "is less than", "is less than or equal to", _
                                               "is greater than", "is greater than or equal to"}

                    cboFilter3.DataSource = filters.ToList
                    btndtp3.Enabled = False

                ' A Boolean column offers only Yes or No as its operator.
                Case dtcol.ColumnName = cbo3.SelectedItem AndAlso dtcol.DataType.FullName = "System.Boolean"

                    Dim filters() As String = {"", "Yes", "No"}

                    cboFilter3.DataSource = filters.ToList
                    btndtp3.Enabled = False
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Does the same as the row 3 handler, but for row 4: the column comes from cbo4, and the
    ''' results go to cboFilter4 and btndtp4.
    ''' </summary>
    Private Sub cbo4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo4.SelectedIndexChanged

        cboFilter4.Text = ""

        For Each dtcol As DataColumn In dt.Columns

            Select Case True
                Case dtcol.ColumnName = cbo4.SelectedItem AndAlso dtcol.DataType.FullName = "System.DateTime"

                    Dim filters() As String = {"", "equals", "does not equal", "is before", "is before or equal to", _
                                               "is after", "is after or equal to"}

                    cboFilter4.DataSource = filters.ToList
                    btndtp4.Enabled = True

                Case dtcol.ColumnName = cbo4.SelectedItem AndAlso dtcol.DataType.FullName = "System.TimeSpan"

                    Dim filters() As String = {"", "equals", "does not equal", "is before", "is before or equal to", _
                                               "is after", "is after or equal to"}

                    cboFilter4.DataSource = filters.ToList
                    btndtp4.Enabled = False

                Case dtcol.ColumnName = cbo4.SelectedItem AndAlso (dtcol.DataType.FullName = "System.String" OrElse dtcol.DataType.FullName = "System.Char")

                    Dim filters() As String = {"", "like", "not like", "is blank", "is not blank"}

                    cboFilter4.DataSource = filters.ToList
                    btndtp4.Enabled = False

                Case dtcol.ColumnName = cbo4.SelectedItem AndAlso (dtcol.DataType.FullName = "System.Decimal" OrElse dtcol.DataType.FullName = "System.Single" OrElse _
                      dtcol.DataType.FullName = "System.Int32" OrElse dtcol.DataType.FullName = "System.UInt32" OrElse dtcol.DataType.FullName = "System.Int64" OrElse _
                      dtcol.DataType.FullName = "System.UInt64" OrElse dtcol.DataType.FullName = "System.Double" OrElse dtcol.DataType.FullName = "System.Guid")

                    Dim filters() As String = {"", "equals", "does not equal", "is less than", "is less than or equal to", _
                                               "is greater than", "is greater than or equal to"}

                    cboFilter4.DataSource = filters.ToList
                    btndtp4.Enabled = False

                Case dtcol.ColumnName = cbo4.SelectedItem AndAlso dtcol.DataType.FullName = "System.Boolean"

                    Dim filters() As String = {"", "Yes", "No"}

                    cboFilter4.DataSource = filters.ToList
                    btndtp4.Enabled = False
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Does the same as the row 3 handler, but for row 5, working on cboFilter5 and btndtp5.
    ''' </summary>
    Private Sub cbo5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo5.SelectedIndexChanged

        cboFilter5.Text = ""

        For Each dtcol As DataColumn In dt.Columns

            Select Case True
                Case dtcol.ColumnName = cbo5.SelectedItem AndAlso dtcol.DataType.FullName = "System.DateTime"

                    Dim filters() As String = {"", "equals", "does not equal", "is before", "is before or equal to", _
                                               "is after", "is after or equal to"}

                    cboFilter5.DataSource = filters.ToList
                    btndtp5.Enabled = True

                Case dtcol.ColumnName = cbo5.SelectedItem AndAlso dtcol.DataType.FullName = "System.TimeSpan"

                    Dim filters() As String = {"", "equals", "does not equal", "is before", "is before or equal to", _
                                               "is after", "is after or equal to"}

                    cboFilter5.DataSource = filters.ToList
                    btndtp5.Enabled = False

                Case dtcol.ColumnName = cbo5.SelectedItem AndAlso (dtcol.DataType.FullName = "System.String" OrElse dtcol.DataType.FullName = "System.Char")

                    Dim filters() As String = {"", "like", "not like", "is blank", "is not blank"}

                    cboFilter5.DataSource = filters.ToList
                    btndtp5.Enabled = False

                Case dtcol.ColumnName = cbo5.SelectedItem AndAlso (dtcol.DataType.FullName = "System.Decimal" OrElse dtcol.DataType.FullName = "System.Single" OrElse _
                      dtcol.DataType.FullName = "System.Int32" OrElse dtcol.DataType.FullName = "System.UInt32" OrElse dtcol.DataType.FullName = "System.Int64" OrElse _
                      dtcol.DataType.FullName = "System.UInt64" OrElse dtcol.DataType.FullName = "System.Double" OrElse dtcol.DataType.FullName = "System.Guid")

                    Dim filters() As String = {"", "equals", "does not equal", "is less than", "is less than or equal to", _
                                               "is greater than", "is greater than or equal to"}

                    cboFilter5.DataSource = filters.ToList
                    btndtp5.Enabled = False

                Case dtcol.ColumnName = cbo5.SelectedItem AndAlso dtcol.DataType.FullName = "System.Boolean"

                    Dim filters() As String = {"", "Yes", "No"}

                    cboFilter5.DataSource = filters.ToList
                    btndtp5.Enabled = False
            End Select
        Next

    End Sub

#End Region

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click

        ' With no columns or no rows in the grid, there is nothing to export and no dialog opens.
        If dgv1.Columns.Count = 0 Or dgv1.Rows.Count = 0 Then Return

        Dim export As New frmAdSearchExport
        export.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        export.Dispose()
    End Sub

#Region "SAVE View"

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Switches the filter tabs to the first page before saving.
        tbFilters.SelectedIndex = 0

        ' The checks run from five rows down to one, so the longest unbroken run of visible combos
        ' from cbo1 decides. For example, if cbo1 to cbo3 are visible, cbo4 is hidden and cbo5 is
        ' visible, the first two tests fail and save_column3 runs.
        If cbo1.Visible AndAlso cbo2.Visible AndAlso cbo3.Visible AndAlso cbo4.Visible AndAlso cbo5.Visible Then

            save_column5()

        ElseIf cbo1.Visible AndAlso cbo2.Visible AndAlso cbo3.Visible AndAlso cbo4.Visible Then

            save_column4()

        ElseIf cbo1.Visible AndAlso cbo2.Visible AndAlso cbo3.Visible Then

            save_column3()

        ElseIf cbo1.Visible AndAlso cbo2.Visible Then

            save_column2()

        ElseIf cbo1.Visible Then

            Save_Column1()

        End If

    End Sub

    ''' <summary>
    ''' Saves row 1's column, operator and value as a view. A new view gets its name from a dialog;
    ''' otherwise the selected view is replaced.
    ''' </summary>
    Private Sub Save_Column1()

        Try
            ' Creates the settings folder if needed. If access is denied, a message is shown and
            ' the save stops; other exceptions are not caught here.
            If Not Directory.Exists(pathName) Then

                My.Computer.FileSystem.CreateDirectory(pathName)
            End If

        Catch ex As UnauthorizedAccessException
            MsgBox("Unauthorized Access for saving settings")
            Return

        End Try

        Dim xDoc As New XmlDocument
        Dim xRoot As XmlElement
        ' One item element is created up front and filled in by whichever branch runs below, so
        ' each save writes exactly one item.
        Dim xItem As XmlElement = xDoc.CreateElement("item")

        ' The "<new>" entry means a new view; any other selection is the name of a view to
        ' overwrite.
        If cboView.SelectedItem.ToString = "<new>" Then

            Dim newView As New frmAddNameView()
            ' The name used below is read from My.Settings.ViewName after this modal dialog
            ' closes through OK; closed otherwise, nothing is saved.
            newView.ShowDialog(Me)    'get new name and description
            newView.Dispose()
            If newView.DialogResult <> DialogResult.OK Then Return

            ' On the first save there is no file, so the document is built from a fresh
            ' ListOfViews root.
            If Not File.Exists(fileName) Then

                xRoot = xDoc.CreateElement("ListOfViews")
                xDoc.AppendChild(xRoot)

                xItem.SetAttribute("tableName", My.Settings.Login_Table_Cnn)
                xItem.SetAttribute("viewName", My.Settings.ViewName)
                xItem.SetAttribute("column1", cbo1.Text)
                xItem.SetAttribute("filter1", cboFilter1.Text)
                xItem.SetAttribute("value1", txtValue1.Text)

                ' createdOn is stored as DateTime.Now converted to a string, so its format follows
                ' the current culture.
                xItem.SetAttribute("createdOn", DateTime.Now)
                xRoot.AppendChild(xItem)

                ' The new name goes in at index 1 of cboView and at the top of lv1, matching the
                ' newest-first order in the file.
                cboView.Items.Insert(1, My.Settings.ViewName)
                Dim lvi As ListViewItem = lv1.Items.Insert(0, My.Settings.ViewName)

                lvi.SubItems.Add(My.Settings.Login_Table_Cnn)
                lvi.SubItems.Add(DateTime.Now)
            Else
                ' The existing file is loaded and the item is placed before the first child, so
                ' the newest view is listed first.
                xDoc.Load(fileName)

                xItem.SetAttribute("tableName", My.Settings.Login_Table_Cnn)
                xItem.SetAttribute("viewName", My.Settings.ViewName)
                xItem.SetAttribute("column1", cbo1.Text)
                xItem.SetAttribute("filter1", cboFilter1.Text)
                xItem.SetAttribute("value1", txtValue1.Text)

                xItem.SetAttribute("createdOn", DateTime.Now)
                xDoc.DocumentElement.InsertBefore(xItem, xDoc.DocumentElement.FirstChild)

                cboView.Items.Insert(1, My.Settings.ViewName)
                lv1.Items.Insert(0, My.Settings.ViewName)

                ' The loop runs over a one-item array only to reach the row just inserted and add
                ' its table name and time.
                For Each lvi As ListViewItem In {lv1.Items(0)}
                    lvi.SubItems.Add(My.Settings.Login_Table_Cnn)
                    lvi.SubItems.Add(DateTime.Now)
                Next

            End If
        Else
            ' Overwrite path: every item with the current table name and the selected view name is
            ' removed, and a fresh item is added.
            xDoc.Load(fileName)

            Dim xRootList As XmlElement = xDoc.DocumentElement

            ' The children are copied to a list first, so removing elements inside the loop does
            ' not disturb the loop.
            For Each xelem As XmlElement In xRootList.ChildNodes.Cast(Of XmlElement)().ToList()

                If xelem.GetAttribute("tableName").Equals(My.Settings.Login_Table_Cnn) Then
                    If xelem.GetAttribute("viewName").Equals(cboView.SelectedItem.ToString) Then

                        xRootList.RemoveChild(xelem)
                    End If
                End If
            Next

            xItem.SetAttribute("tableName", My.Settings.Login_Table_Cnn)
            ' The existing name is kept, and the item moves to the top with a new createdOn.
            ' cboView and lv1 are not changed here because the name is already listed.
            xItem.SetAttribute("viewName", cboView.SelectedItem.ToString)
            xItem.SetAttribute("column1", cbo1.Text)
            xItem.SetAttribute("filter1", cboFilter1.Text)
            xItem.SetAttribute("value1", txtValue1.Text)

            xItem.SetAttribute("createdOn", DateTime.Now)
            xDoc.DocumentElement.InsertBefore(xItem, xDoc.DocumentElement.FirstChild)

        End If

        ' Writes the whole document, replacing the earlier contents of fileName.
        xDoc.Save(fileName)

        MessageBox.Show("View was saved", "Saved view info", MessageBoxButtons.OK, MessageBoxIcon.None)
    End Sub


#End Region

End Class
