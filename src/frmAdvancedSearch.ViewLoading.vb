' Saves and restores named filter views of the advanced search form in an XML file at fileName.
' Each view is one item element under the root, keyed by its tableName and viewName attributes,
' and holds up to five column/filter/value rows with and/or joins and checked flags. save_column5
' writes the current controls into that file, replacing any element with the same table and view
' name and putting the new one first. cboView_SelectedIndexChanged reads a view back by calling
' open_column1 through open_column5 in rising order for as long as each checkedN flag is "True".
' The rest copies the grid into a DataSet kept in My.Settings for a chart dialog, and opens
' MonthCalendar pop-ups that write a chosen date into the matching value box.
Imports Npgsql
Imports System.IO
Imports System.Xml

Imports System.Security.Cryptography

Partial Public Class frmAdvancedSearch
    Inherits Form

    ''' <summary>
    ''' Writes one item element built from the five filter rows to fileName, by one of three paths.
    ''' A "&lt;new&gt;" view either starts a fresh ListOfViews document or is added to the existing
    ''' file. Any other selected view is loaded and overwritten in place. Rows 1 to 4 store column,
    ''' filter, value, andor and checked, while row 5 stores only column, filter and value.
    ''' </summary>
    Private Sub save_column5()
        Try
            ' The directory must exist before xDoc.Save at the end. If access is denied, a
            ' message is shown and nothing is saved.
            If Not System.IO.Directory.Exists(pathName) Then
                My.Computer.FileSystem.CreateDirectory(pathName)
            End If
        Catch ex As UnauthorizedAccessException
            MsgBox("Unauthorized Access for saving settings")
            Exit Sub
        End Try

        ' xItem is created before the branch and filled by whichever path runs, so exactly one
        ' element is added per save.
        Dim xDoc As New XmlDocument
        Dim xItem As XmlElement = xDoc.CreateElement("item")

        ' The "<new>" entry asks for a new view name. Any other selection overwrites the view of
        ' that name.
        If Me.cboView.SelectedItem.ToString = "<new>" Then

            Dim view_name As New frmAddNameView
            ' The new view's name is read afterward from My.Settings.ViewName, not from this
            ' dialog object.
            view_name.ShowDialog(Me)
            view_name.Dispose()
            ' Without OK the method returns before touching the file or either list.
            If view_name.DialogResult <> DialogResult.OK Then Exit Sub
            If Not System.IO.File.Exists(Me.fileName) Then

                'CREATE NEW XML and append to it. 
                Dim xRoot As XmlElement = xDoc.CreateElement("ListOfViews")
                ' With no file yet there is nothing to replace, so the root is created and the
                ' item is appended directly.
                xDoc.AppendChild(xRoot)
                xItem.SetAttribute("tableName", My.Settings.Login_Table_Cnn)
                xItem.SetAttribute("viewName", My.Settings.ViewName)
                xItem.SetAttribute("column1", Me.cbo1.Text)
                xItem.SetAttribute("filter1", Me.cboFilter1.Text)
                xItem.SetAttribute("value1", Me.txtValue1.Text)
                xItem.SetAttribute("andor1", Me.cboANDOR1.Text)
                ' checkedN records whether cbNPlus was ticked. cboView_SelectedIndexChanged
                ' compares it with "True", the text Boolean.ToString gives, to decide whether to
                ' load the next row.
                xItem.SetAttribute("checked1", Me.cb1Plus.Checked.ToString)

                xItem.SetAttribute("column2", Me.cbo2.Text)
                xItem.SetAttribute("filter2", Me.cboFilter2.Text)
                xItem.SetAttribute("value2", Me.txtValue2.Text)
                xItem.SetAttribute("andor2", Me.cboANDOR2.Text)
                xItem.SetAttribute("checked2", Me.cb2Plus.Checked.ToString)

                xItem.SetAttribute("column3", Me.cbo3.Text)
                xItem.SetAttribute("filter3", Me.cboFilter3.Text)
                xItem.SetAttribute("value3", Me.txtValue3.Text)
                xItem.SetAttribute("andor3", Me.cboANDOR3.Text)
                xItem.SetAttribute("checked3", Me.cb3Plus.Checked.ToString)

                xItem.SetAttribute("column4", Me.cbo4.Text)
                xItem.SetAttribute("filter4", Me.cboFilter4.Text)
                xItem.SetAttribute("value4", Me.txtValue4.Text)
                xItem.SetAttribute("andor4", Me.cboANDOR4.Text)
                xItem.SetAttribute("checked4", Me.cb4Plus.Checked.ToString)


                xItem.SetAttribute("column5", Me.cbo5.Text)
                xItem.SetAttribute("filter5", Me.cboFilter5.Text)
                xItem.SetAttribute("value5", Me.txtValue5.Text)

                ' The DateTime is converted to its string form for the attribute using the current
                ' culture.
                xItem.SetAttribute("createdOn", DateTime.Now)
                xRoot.AppendChild(xItem)
                ' The new name goes in at index 1 of cboView and at row 0 of lv1, so the newest
                ' view is listed first, as it is in a fresh file.
                Me.cboView.Items.Insert(1, My.Settings.ViewName)
                Dim item As ListViewItem = Me.lv1.Items.Insert(0, My.Settings.ViewName)

                item.SubItems.Add(My.Settings.Login_Table_Cnn)
                item.SubItems.Add(DateTime.Now)
            Else

                xDoc.Load(Me.fileName)
                Dim xElement As XmlElement = xDoc.DocumentElement
                ' The loop walks backward because RemoveChild shrinks ChildNodes. For example,
                ' with four children, removing index 1 shifts the old index 2 down to 1, which a
                ' backward loop has already checked.
                For i As Integer = xElement.ChildNodes.Count - 1 To 0 Step -1
                    ' The cast requires every child of the root to be an element. A comment or
                    ' text node there would throw InvalidCastException.
                    Dim xEle As XmlElement = CType(xElement.ChildNodes(i), XmlElement)
                    ' Both tableName and viewName must match, so a view with the same name saved
                    ' under another table is kept.
                    If xEle.GetAttribute("tableName").Equals(My.Settings.Login_Table_Cnn) AndAlso _
                        xEle.GetAttribute("viewName").Equals(My.Settings.ViewName) Then
                        xElement.RemoveChild(xEle)
                    End If
                Next


                xItem.SetAttribute("tableName", My.Settings.Login_Table_Cnn)
                xItem.SetAttribute("viewName", My.Settings.ViewName)
                xItem.SetAttribute("column1", Me.cbo1.Text)
                xItem.SetAttribute("filter1", Me.cboFilter1.Text)
                xItem.SetAttribute("value1", Me.txtValue1.Text)
                xItem.SetAttribute("andor1", Me.cboANDOR1.Text)
                xItem.SetAttribute("checked1", Me.cb1Plus.Checked.ToString)

                xItem.SetAttribute("column2", Me.cbo2.Text)
                xItem.SetAttribute("filter2", Me.cboFilter2.Text)
                xItem.SetAttribute("value2", Me.txtValue2.Text)
                xItem.SetAttribute("andor2", Me.cboANDOR2.Text)
                xItem.SetAttribute("checked2", Me.cb2Plus.Checked.ToString)

                xItem.SetAttribute("column3", Me.cbo3.Text)
                xItem.SetAttribute("filter3", Me.cboFilter3.Text)
                xItem.SetAttribute("value3", Me.txtValue3.Text)
                xItem.SetAttribute("andor3", Me.cboANDOR3.Text)
                xItem.SetAttribute("checked3", Me.cb3Plus.Checked.ToString)

                xItem.SetAttribute("column4", Me.cbo4.Text)
                xItem.SetAttribute("filter4", Me.cboFilter4.Text)
                xItem.SetAttribute("value4", Me.txtValue4.Text)
                xItem.SetAttribute("andor4", Me.cboANDOR4.Text)
                xItem.SetAttribute("checked4", Me.cb4Plus.Checked.ToString)

                xItem.SetAttribute("column5", Me.cbo5.Text)
                xItem.SetAttribute("filter5", Me.cboFilter5.Text)
                xItem.SetAttribute("value5", Me.txtValue5.Text)

                xItem.SetAttribute("createdOn", DateTime.Now)

                ' Putting the item before the first child keeps the newest view first. If the root
                ' is empty, FirstChild is Nothing and InsertBefore appends instead.
                xDoc.DocumentElement.InsertBefore(xItem, xDoc.DocumentElement.FirstChild)
                Me.cboView.Items.Insert(1, My.Settings.ViewName)
                Me.lv1.Items.Insert(0, My.Settings.ViewName)
                ' Only the row at index 0, the one just inserted, gets the table name and
                ' timestamp subitems.
                For Each item As ListViewItem In Me.lv1.Items
                    If item.Index = 0 Then
                        item.SubItems.Add(My.Settings.Login_Table_Cnn)
                        item.SubItems.Add(DateTime.Now)
                    End If
                Next
            End If


        Else 'Else a view name must have already been selected and then saved. 
            ' This path needs the file to exist, because XmlDocument.Load throws if it is missing.
            xDoc.Load(Me.fileName)

            Dim xElement As XmlElement = xDoc.DocumentElement

            For i As Integer = xElement.ChildNodes.Count - 1 To 0 Step -1
                Dim xEle As XmlElement = CType(xElement.ChildNodes(i), XmlElement)
                If xEle.GetAttribute("tableName").Equals(My.Settings.Login_Table_Cnn) AndAlso _
                    xEle.GetAttribute("viewName").Equals(Me.cboView.SelectedItem.ToString) Then
                    xElement.RemoveChild(xEle)
                End If
            Next

            xItem.SetAttribute("tableName", My.Settings.Login_Table_Cnn)
            ' Here the view name comes from the selected combo item, not from
            ' My.Settings.ViewName.
            xItem.SetAttribute("viewName", Me.cboView.SelectedItem.ToString)
            xItem.SetAttribute("column1", Me.cbo1.Text)
            xItem.SetAttribute("filter1", Me.cboFilter1.Text)
            xItem.SetAttribute("value1", Me.txtValue1.Text)
            xItem.SetAttribute("andor1", Me.cboANDOR1.Text)
            xItem.SetAttribute("checked1", Me.cb1Plus.Checked.ToString)

            xItem.SetAttribute("column2", Me.cbo2.Text)
            xItem.SetAttribute("filter2", Me.cboFilter2.Text)
            xItem.SetAttribute("value2", Me.txtValue2.Text)
            xItem.SetAttribute("andor2", Me.cboANDOR2.Text)
            xItem.SetAttribute("checked2", Me.cb2Plus.Checked.ToString)

            xItem.SetAttribute("column3", Me.cbo3.Text)
            xItem.SetAttribute("filter3", Me.cboFilter3.Text)
            xItem.SetAttribute("value3", Me.txtValue3.Text)
            xItem.SetAttribute("andor3", Me.cboANDOR3.Text)
            xItem.SetAttribute("checked3", Me.cb3Plus.Checked.ToString)

            xItem.SetAttribute("column4", Me.cbo4.Text)
            xItem.SetAttribute("filter4", Me.cboFilter4.Text)
            xItem.SetAttribute("value4", Me.txtValue4.Text)
            xItem.SetAttribute("andor4", Me.cboANDOR4.Text)
            xItem.SetAttribute("checked4", Me.cb4Plus.Checked.ToString)

            xItem.SetAttribute("column5", Me.cbo5.Text)
            xItem.SetAttribute("filter5", Me.cboFilter5.Text)
            xItem.SetAttribute("value5", Me.txtValue5.Text)

            xItem.SetAttribute("createdOn", DateTime.Now)

            ' Same ordering as the other path: the rewritten view moves to the front of the file.
            xDoc.DocumentElement.InsertBefore(xItem, xDoc.DocumentElement.FirstChild)

        End If

        ' Every path that gets past the early exits ends here and overwrites the whole file with
        ' the edited document.
        xDoc.Save(Me.fileName)
        MessageBox.Show("View was saved", "Saved view info", MessageBoxButtons.OK, MessageBoxIcon.None)
    End Sub

    ''' <summary>
    ''' Loads the selected view into the filter tabs. Row 1 is cleared first, then rows are filled
    ''' in a cascade that goes one row deeper for each ticked flag. For example, a view with
    ''' checked1 and checked2 "True" and checked3 "False" runs open_column1, open_column2 and
    ''' open_column3, ticks cb1Plus and cb2Plus, and stops with rows 1 to 3 filled.
    ''' </summary>
    Private Sub cboView_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' Mono raises this when the selected view is removed from the list (Windows does not).
        If cboView.SelectedIndex = -1 Then Return
        ' Switching views disables save and export, returns to the first filter tab and resets row
        ' 1 before any saved values are applied.
        Me.btnSave.Enabled = False
        Me.btnExport.Enabled = False

        Me.tbFilters.SelectedIndex = 0
        Me.cb1Less.Checked = True
        Me.cbo1.Text = ""
        Me.cboFilter1.Text = ""
        Me.txtValue1.Text = ""

        'check to see if a value in cboView.SelectedItem.ToString is = to value element in xml
        Dim xDoc As New XmlDocument
        ' If there is no file, nothing is loaded and the cleared row 1 stays as it is.
        If System.IO.File.Exists(Me.fileName) Then
            xDoc.Load(Me.fileName)
            ' open_column1 runs once for each element in the file, and each call reloads the file
            ' itself. Only elements whose viewName matches the selection go further into the
            ' cascade.
            For Each xEle As XmlElement In xDoc.DocumentElement.ChildNodes
                open_column1() 'This will load the first filter tab with info from XML
                ' The flag is compared as text, so only the exact string "True" continues the
                ' cascade. A missing attribute yields an empty string and stops it.
                If xEle.GetAttribute("checked1") = "True" AndAlso xEle.GetAttribute("viewName") = Me.cboView.SelectedItem.ToString Then 'This element just tells us how to mark the tabs
                    cb1Less.Checked = False
                    cb1Plus.Checked = True
                    open_column2()
                    If xEle.GetAttribute("checked2") = "True" AndAlso xEle.GetAttribute("viewName") = Me.cboView.SelectedItem.ToString Then 'This element just tells us how to mark the tabs
                        cb2Less.Checked = False
                        cb2Plus.Checked = True
                        Me.cb2Plus.CheckState = CheckState.Checked
                        open_column3()
                        If xEle.GetAttribute("checked3") = "True" AndAlso xEle.GetAttribute("viewName") = Me.cboView.SelectedItem.ToString Then 'This element just tells us how to mark the tabs
                            cb3Less.Checked = False
                            cb3Plus.Checked = True
                            Me.cb3Plus.CheckState = CheckState.Checked
                            open_column4()
                            If xEle.GetAttribute("checked4") = "True" AndAlso xEle.GetAttribute("viewName") = Me.cboView.SelectedItem.ToString Then 'This element just tells us how to mark the tabs
                                cb4Less.Checked = False
                                cb4Plus.Checked = True
                                Me.cb4Plus.CheckState = CheckState.Checked
                                open_column5()
                            End If
                        End If
                    End If

                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Reloads the file and fills row 1 from every element whose viewName equals the selected item.
    ''' SelectedItem is an Object, so = is a late-bound comparison with the string. If several
    ''' elements match, the last one in document order wins.
    ''' </summary>
    Private Sub open_column1()
        Dim xDoc As New XmlDocument
        xDoc.Load(Me.fileName)
        Dim xElement As XmlElement = xDoc.DocumentElement

        For Each xEle As XmlElement In xElement.ChildNodes
            If Me.cboView.SelectedItem = xEle.GetAttribute("viewName").ToString Then
                Me.cbo1.Text = xEle.GetAttribute("column1").ToString
                Me.cboFilter1.Text = xEle.GetAttribute("filter1").ToString
                Me.txtValue1.Text = xEle.GetAttribute("value1").ToString
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills rows 1 and 2 and the and/or join between them. Like the higher open_column methods, it
    ''' repeats the lower rows, so each one works on its own.
    ''' </summary>
    Private Sub open_column2()
        Dim xDoc As New XmlDocument
        xDoc.Load(Me.fileName)
        Dim xElement As XmlElement = xDoc.DocumentElement
        For Each xEle As XmlElement In xElement.ChildNodes
            If Me.cboView.SelectedItem = xEle.GetAttribute("viewName").ToString Then
                Me.cbo1.Text = xEle.GetAttribute("column1").ToString
                Me.cboFilter1.Text = xEle.GetAttribute("filter1").ToString
                Me.txtValue1.Text = xEle.GetAttribute("value1").ToString
                Me.cboANDOR1.Text = xEle.GetAttribute("andor1").ToString
                Me.cbo2.Text = xEle.GetAttribute("column2").ToString
                Me.cboFilter2.Text = xEle.GetAttribute("filter2").ToString
                Me.txtValue2.Text = xEle.GetAttribute("value2").ToString
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills rows 1 to 3 and the two joins between them, with the same matching rule as
    ''' open_column1.
    ''' </summary>
    Private Sub open_column3()
        Dim xDoc As New XmlDocument
        xDoc.Load(Me.fileName)
        Dim xElement As XmlElement = xDoc.DocumentElement
        For Each xEle As XmlElement In xElement.ChildNodes
            If Me.cboView.SelectedItem = xEle.GetAttribute("viewName").ToString Then
                Me.cbo1.Text = xEle.GetAttribute("column1").ToString
                Me.cboFilter1.Text = xEle.GetAttribute("filter1").ToString
                Me.txtValue1.Text = xEle.GetAttribute("value1").ToString
                Me.cboANDOR1.Text = xEle.GetAttribute("andor1").ToString
                Me.cbo2.Text = xEle.GetAttribute("column2").ToString
                Me.cboFilter2.Text = xEle.GetAttribute("filter2").ToString
                Me.txtValue2.Text = xEle.GetAttribute("value2").ToString
                Me.cboANDOR2.Text = xEle.GetAttribute("andor2").ToString
                Me.cbo3.Text = xEle.GetAttribute("column3").ToString
                Me.cboFilter3.Text = xEle.GetAttribute("filter3").ToString
                Me.txtValue3.Text = xEle.GetAttribute("value3").ToString
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills rows 1 to 4 and their three joins.
    ''' </summary>
    Private Sub open_column4()
        Dim xDoc As New XmlDocument
        xDoc.Load(Me.fileName)
        Dim xElement As XmlElement = xDoc.DocumentElement
        For Each xEle As XmlElement In xElement.ChildNodes
            If Me.cboView.SelectedItem = xEle.GetAttribute("viewName").ToString Then
                Me.cbo1.Text = xEle.GetAttribute("column1").ToString
                Me.cboFilter1.Text = xEle.GetAttribute("filter1").ToString
                Me.txtValue1.Text = xEle.GetAttribute("value1").ToString
                Me.cboANDOR1.Text = xEle.GetAttribute("andor1").ToString
                Me.cbo2.Text = xEle.GetAttribute("column2").ToString
                Me.cboFilter2.Text = xEle.GetAttribute("filter2").ToString
                Me.txtValue2.Text = xEle.GetAttribute("value2").ToString
                Me.cboANDOR2.Text = xEle.GetAttribute("andor2").ToString
                Me.cbo3.Text = xEle.GetAttribute("column3").ToString
                Me.cboFilter3.Text = xEle.GetAttribute("filter3").ToString
                Me.txtValue3.Text = xEle.GetAttribute("value3").ToString
                Me.cboANDOR3.Text = xEle.GetAttribute("andor3").ToString
                Me.cbo4.Text = xEle.GetAttribute("column4").ToString
                Me.cboFilter4.Text = xEle.GetAttribute("filter4").ToString
                Me.txtValue4.Text = xEle.GetAttribute("value4").ToString
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills all five rows and the four joins, matching the attributes save_column5 writes.
    ''' </summary>
    Private Sub open_column5()
        Dim xDoc As New XmlDocument
        xDoc.Load(Me.fileName)
        Dim xElement As XmlElement = xDoc.DocumentElement
        For Each xEle As XmlElement In xElement.ChildNodes
            If Me.cboView.SelectedItem = xEle.GetAttribute("viewName").ToString Then
                Me.cbo1.Text = xEle.GetAttribute("column1").ToString
                Me.cboFilter1.Text = xEle.GetAttribute("filter1").ToString
                Me.txtValue1.Text = xEle.GetAttribute("value1").ToString
                Me.cboANDOR1.Text = xEle.GetAttribute("andor1").ToString
                Me.cbo2.Text = xEle.GetAttribute("column2").ToString
                Me.cboFilter2.Text = xEle.GetAttribute("filter2").ToString
                Me.txtValue2.Text = xEle.GetAttribute("value2").ToString
                Me.cboANDOR2.Text = xEle.GetAttribute("andor2").ToString
                Me.cbo3.Text = xEle.GetAttribute("column3").ToString
                Me.cboFilter3.Text = xEle.GetAttribute("filter3").ToString
                Me.txtValue3.Text = xEle.GetAttribute("value3").ToString
                Me.cboANDOR3.Text = xEle.GetAttribute("andor3").ToString
                Me.cbo4.Text = xEle.GetAttribute("column4").ToString
                Me.cboFilter4.Text = xEle.GetAttribute("filter4").ToString
                Me.txtValue4.Text = xEle.GetAttribute("value4").ToString
                Me.cboANDOR4.Text = xEle.GetAttribute("andor4").ToString
                Me.cbo5.Text = xEle.GetAttribute("column5").ToString
                Me.cboFilter5.Text = xEle.GetAttribute("filter5").ToString
                Me.txtValue5.Text = xEle.GetAttribute("value5").ToString
            End If
        Next
    End Sub


    ''' <summary>
    ''' Create_Chart runs before the dialog opens, so My.Settings.Dataset_Chart holds the grid as it
    ''' is at the moment of the click.
    ''' </summary>
    Private Sub btnChart_Click(sender As Object, e As EventArgs) Handles btnChart.Click
        Create_Chart()
        Dim sCharts As New frmSelectedChart
        sCharts.ShowDialog(Me)
        sCharts.Dispose()
    End Sub
    ''' <summary>
    ''' Copies dgv1 into a new DataSet with one table. Each column is named by its header text and
    ''' each cell Value is copied row by row. The result is stored in My.Settings and persisted with
    ''' Save. Two grid columns with the same header text would make Columns.Add throw
    ''' DuplicateNameException.
    ''' </summary>
    Private Sub Create_Chart()
        Dim dst As DataSet = New DataSet()
        dst.Tables.Add()
        Dim dsr As DataRow

        For Icols As Integer = 0 To Me.dgv1.ColumnCount - 1
            dst.Tables(0).Columns.Add(dgv1.Columns(Icols).HeaderText)
        Next
        For Irows As Integer = 0 To Me.dgv1.RowCount - 1
            dsr = dst.Tables(0).NewRow()
            For Icols As Integer = 0 To Me.dgv1.Columns.Count - 1
                dsr(Icols) = dgv1.Rows(Irows).Cells(Icols).Value
            Next
            dst.Tables(0).Rows.Add(dsr)
        Next
        My.Settings.Dataset_Chart = dst
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Opens a calendar for row 1 inside pnlFilters. The name "dtp1" is how btnClosedtp1_Click
    ''' finds it again. Hiding the open button while the close button shows keeps this row to one
    ''' calendar at a time.
    ''' </summary>
    Private Sub btndtp1_Click(sender As Object, e As EventArgs) Handles btndtp1.Click
        Dim mc1 As New MonthCalendar
        mc1.Name = "dtp1"
        With mc1
            .Location = New Point(175, 245)
            .Size = New Size(150, 250)
            .ScrollChange = 1
            .ShowToday = True
            .ShowTodayCircle = True
            .ShowWeekNumbers = False
            .Show()
        End With
        Me.pnlFilters.Controls.Add(mc1)
        Me.btnClosedtp1.Visible = True
        Me.btndtp1.Visible = False
        ' The handler is attached after the calendar is placed. Picking a date writes it and
        ' closes the calendar.
        AddHandler mc1.DateSelected, AddressOf mc1_DateSelected
    End Sub
    Private Sub mc1_DateSelected(sender As Object, e As DateRangeEventArgs)
        ' e.End is the last day of the picked range. ToShortDateString formats it in the current
        ' culture, so the value text depends on the machine's locale.
        Me.txtValue1.Text = e.End.ToShortDateString
        'for now create a button to remove it in the panel. 
        Me.btnClosedtp1.PerformClick()
    End Sub
    ''' <summary>
    ''' Finds the row 1 calendar by name, removes and disposes it, and swaps the buttons back so the
    ''' calendar can be opened again.
    ''' </summary>
    Private Sub btnClosedtp1_Click(sender As Object, e As EventArgs) Handles btnClosedtp1.Click
        For Each c As Control In Me.pnlFilters.Controls
            If c.Name = "dtp1" Then
                Me.pnlFilters.Controls.Remove(c)
                c.Dispose()
                Me.btnClosedtp1.Visible = False
                Me.btndtp1.Visible = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same pattern as row 1, for row 2 and txtValue2, with ShowTodayCircle off. It uses the same
    ''' position in pnlFilters.
    ''' </summary>
    Private Sub btndtp2Open_Click(sender As Object, e As EventArgs) Handles btndtp2.Click
        Dim mc2 As New MonthCalendar
        mc2.Name = "dtp2"
        With mc2
            .Location = New Point(175, 245)
            .Size = New Size(150, 250)
            .ScrollChange = 1
            .ShowToday = True
            .ShowTodayCircle = False
            .ShowWeekNumbers = False
            .Show()
        End With
        Me.pnlFilters.Controls.Add(mc2)
        Me.btnClosedtp2.Visible = True
        Me.btndtp2.Visible = False
        AddHandler mc2.DateSelected, AddressOf mc2_DateSelected
    End Sub

    ''' <summary>
    ''' Removes the "dtp2" calendar and restores the row 2 open button.
    ''' </summary>
    Private Sub btndtp2Close_Click(sender As Object, e As EventArgs) Handles btnClosedtp2.Click
        For Each c As Control In Me.pnlFilters.Controls
            If c.Name = "dtp2" Then
                Me.pnlFilters.Controls.Remove(c)
                c.Dispose()
                Me.btnClosedtp2.Visible = False
                Me.btndtp2.Visible = True
            End If
        Next
    End Sub
    ''' <summary>
    ''' Writes the last picked day into row 2's value box, then closes the calendar through its
    ''' close button.
    ''' </summary>
    Private Sub mc2_DateSelected(sender As Object, e As DateRangeEventArgs)
        Me.txtValue2.Text = e.End.ToShortDateString
        Me.btnClosedtp2.PerformClick()
    End Sub

    ''' <summary>
    ''' Same pattern for row 3, under the name "dtp3".
    ''' </summary>
    Private Sub btndtp3_Click(sender As Object, e As EventArgs) Handles btndtp3.Click
        Dim mc3 As New MonthCalendar
        mc3.Name = "dtp3"
        With mc3
            .Location = New Point(175, 245)
            .Size = New Size(150, 250)
            .ScrollChange = 1
            .ShowToday = True
            .ShowTodayCircle = False
            .ShowWeekNumbers = False
            .Show()
        End With
        Me.pnlFilters.Controls.Add(mc3)
        Me.btnClosedtp3.Visible = True
        Me.btndtp3.Visible = False
        AddHandler mc3.DateSelected, AddressOf mc3_DateSelected
    End Sub

    ''' <summary>
    ''' Removes the "dtp3" calendar and restores the row 3 open button.
    ''' </summary>
    Private Sub btnClosedtp3_Click(sender As Object, e As EventArgs) Handles btnClosedtp3.Click
        For Each c As Control In Me.pnlFilters.Controls
            If c.Name = "dtp3" Then
                Me.pnlFilters.Controls.Remove(c)
                c.Dispose()
                Me.btnClosedtp3.Visible = False
                Me.btndtp3.Visible = True
            End If
        Next
    End Sub
    ''' <summary>
    ''' Writes the picked date into row 3's value box and closes the calendar.
    ''' </summary>
    Private Sub mc3_DateSelected(sender As Object, e As DateRangeEventArgs)
        Me.txtValue3.Text = e.End.ToShortDateString
        Me.btnClosedtp3.PerformClick()
    End Sub

    ''' <summary>
    ''' Same pattern for row 4, under the name "dtp4".
    ''' </summary>
    Private Sub btndtp4_Click(sender As Object, e As EventArgs) Handles btndtp4.Click
        Dim mc4 As New MonthCalendar
        mc4.Name = "dtp4"
        With mc4
            .Location = New Point(175, 245)
            .Size = New Size(150, 250)
            .ScrollChange = 1
            .ShowToday = True
            .ShowTodayCircle = False
            .ShowWeekNumbers = False
            .Show()
        End With
        Me.pnlFilters.Controls.Add(mc4)
        Me.btnClosedtp4.Visible = True
        Me.btndtp4.Visible = False
        AddHandler mc4.DateSelected, AddressOf mc4_DateSelected
    End Sub

    ''' <summary>
    ''' Removes the "dtp4" calendar and restores the row 4 open button.
    ''' </summary>
    Private Sub btnClosedtp4_Click(sender As Object, e As EventArgs) Handles btnClosedtp4.Click
        For Each c As Control In Me.pnlFilters.Controls
            If c.Name = "dtp4" Then
                Me.pnlFilters.Controls.Remove(c)
                c.Dispose()
                Me.btnClosedtp4.Visible = False
                Me.btndtp4.Visible = True
            End If
        Next
    End Sub
    ''' <summary>
    ''' Writes the picked date into row 4's value box and closes the calendar.
    ''' </summary>
    Private Sub mc4_DateSelected(sender As Object, e As DateRangeEventArgs)
        Me.txtValue4.Text = e.End.ToShortDateString
        Me.btnClosedtp4.PerformClick()
    End Sub

    ''' <summary>
    ''' Same pattern for row 5. The calendar is named "dtp5" and its DateSelected is wired to
    ''' mc5_DateSelected.
    ''' </summary>
    Private Sub btndtp5_Click(sender As Object, e As EventArgs) Handles btndtp5.Click
        Dim mc5 As New MonthCalendar
        mc5.Name = "dtp5"
        With mc5
            .Location = New Point(175, 245)
            .Size = New Size(150, 250)
            .ScrollChange = 1
            .ShowToday = True
            .ShowTodayCircle = False
            .ShowWeekNumbers = False
            .Show()
        End With
        Me.pnlFilters.Controls.Add(mc5)
        Me.btnClosedtp5.Visible = True
        Me.btndtp5.Visible = False
        AddHandler mc5.DateSelected, AddressOf mc5_DateSelected
    End Sub

End Class
