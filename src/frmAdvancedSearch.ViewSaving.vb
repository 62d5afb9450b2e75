' Saves the advanced-search criteria on the form as a named view: one item element, with one
' attribute per control value, stored in the XML file at fileName under a ListOfViews root. The
' three save methods differ only in how many criteria rows they write (rows 1–2, 1–3 or 1–4), with
' an andor and a checked attribute for every row but the last. Each first makes sure the folder in
' pathName exists. It then either adds a new view, named through frmAddNameView and
' My.Settings.ViewName and also shown in cboView and lv1, or replaces the stored item of the view
' selected in cboView. New items always end up first under the root, and a single Save at the end
' writes the whole document back to fileName.
Imports System.Xml
Imports System.IO
Imports System.Linq

Partial Public Class frmAdvancedSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes a two-row view. The selected cboView entry picks the path: the literal "&lt;new&gt;"
    ''' adds a view, and any other entry replaces the item with that name for the current table.
    ''' cboView must have a selected item, because SelectedItem.ToString is called without a check.
    ''' </summary>
    Private Sub save_column2()
        ' Only this folder is created here; fileName is passed unchanged to Load and Save.
        Dim path As String = pathName
        Dim myDoc As New XmlDocument()

        ' The item is created on myDoc before any Load. Load replaces the document's content, but
        ' the node still belongs to myDoc, so it can be inserted into the loaded tree.
        Dim parentNode As XmlElement = myDoc.CreateElement("item")


        'If folder doesn't exist
        Try
            ' My.Computer.FileSystem.CreateDirectory also creates any missing parent folders of
            ' path.
            If Not (Directory.Exists(path)) Then
                My.Computer.FileSystem.CreateDirectory(path)
            End If
        Catch dirError As UnauthorizedAccessException
            ' Only UnauthorizedAccessException is caught here. After the message the method
            ' returns without loading or saving.
            MsgBox("Unauthorized Access for saving settings")
            Exit Sub
        End Try

        ' check if it is a new view
        If cboView.SelectedItem.ToString = "<new>" Then
            Dim addNameView As New frmAddNameView
            ' The new view's name is read from My.Settings.ViewName after this modal dialog
            ' closes, so the dialog must store the chosen name there before it returns. Closed
            ' without OK, it saves nothing.
            addNameView.ShowDialog(Me)
            addNameView.Dispose()
            ' A cancelled dialog leaves the file, cboView and lv1 unchanged; at most the folder
            ' has been created by this point.
            If addNameView.DialogResult <> DialogResult.OK Then Exit Sub

            ' With no file yet, a fresh document with an empty ListOfViews root is built in
            ' memory, and the Save at the end creates the file.
            If Not File.Exists(fileName) Then
                'creates file
                Dim root As XmlElement = myDoc.CreateElement("ListOfViews")
                myDoc.AppendChild(root)

                ' tableName and viewName together identify a stored view; the replace branch
                ' matches on both, so views of the same name under different tables are kept
                ' apart.
                parentNode.SetAttribute("tableName", My.Settings.Login_Table_Cnn)
                parentNode.SetAttribute("viewName", My.Settings.ViewName)
                parentNode.SetAttribute("column1", cbo1.Text)
                parentNode.SetAttribute("filter1", cboFilter1.Text)
                parentNode.SetAttribute("value1", txtValue1.Text)
                parentNode.SetAttribute("andor1", cboANDOR1.Text)
                parentNode.SetAttribute("checked1", cb1Plus.Checked.ToString)
                parentNode.SetAttribute("column2", cbo2.Text)
                parentNode.SetAttribute("filter2", cboFilter2.Text)
                parentNode.SetAttribute("value2", txtValue2.Text)
                ' Date.Now is passed where a String is expected, so it is converted implicitly and
                ' its text follows the current culture's date format. It is reset on every save,
                ' replacements included.
                parentNode.SetAttribute("createdOn", Date.Now)


                ' The root is empty here, so appending gives the same first position that the
                ' other branches get with InsertBefore.
                root.AppendChild(parentNode)
                ' Index 1 places the new name after the entry at index 0; cboView must already
                ' hold at least one item, or Insert throws.
                cboView.Items.Insert(1, My.Settings.ViewName)
                ' The new row goes to the top of lv1, matching the item's first position in the
                ' file.
                Dim selectedLV As ListViewItem = lv1.Items.Insert(0, My.Settings.ViewName)
                ' Only the inserted row gains the two sub-items, the table and the current time.
                selectedLV.SubItems.Add(My.Settings.Login_Table_Cnn)
                selectedLV.SubItems.Add(Date.Now)
            Else
                'loads file
                myDoc.Load(fileName)

                ' The new name is not checked against stored items. Naming a new view like an
                ' existing one for the same table leaves two items, with the newer one first.
                parentNode.SetAttribute("tableName", My.Settings.Login_Table_Cnn)
                parentNode.SetAttribute("viewName", My.Settings.ViewName)
                parentNode.SetAttribute("column1", cbo1.Text)
                parentNode.SetAttribute("filter1", cboFilter1.Text)
                parentNode.SetAttribute("value1", txtValue1.Text)
                parentNode.SetAttribute("andor1", cboANDOR1.Text)
                parentNode.SetAttribute("checked1", cb1Plus.Checked.ToString)
                parentNode.SetAttribute("column2", cbo2.Text)
                parentNode.SetAttribute("filter2", cboFilter2.Text)
                parentNode.SetAttribute("value2", txtValue2.Text)
                parentNode.SetAttribute("createdOn", Date.Now)

                ' InsertBefore with FirstChild puts the newest view first. When the root has no
                ' children, FirstChild is Nothing and InsertBefore appends instead.
                myDoc.DocumentElement.InsertBefore(parentNode, myDoc.DocumentElement.FirstChild)
                cboView.Items.Insert(1, My.Settings.ViewName)
                Dim selectedLV As ListViewItem = lv1.Items.Insert(0, My.Settings.ViewName)
                selectedLV.SubItems.Add(My.Settings.Login_Table_Cnn)
                selectedLV.SubItems.Add(Date.Now)
            End If
        Else
            ' modify
            ' delete
            ' insert 
            'loads file
            myDoc.Load(fileName)

            ' In the replace branch the file must already exist, or Load throws. cboView and lv1
            ' are left as they are, since the view is already listed.
            Dim selRoot As XmlElement = myDoc.DocumentElement
            ' ToList copies the children first, so RemoveChild does not disturb the enumeration of
            ' the live ChildNodes. Cast(Of XmlElement) needs every child of the root to be an
            ' element; a comment node there would throw InvalidCastException.
            For Each selectedXml As XmlElement In selRoot.ChildNodes.Cast(Of XmlElement)().ToList()
                ' Equals compares ordinally and case-sensitively, and GetAttribute returns an
                ' empty string for a missing attribute. Example: with items (T,A), (T,B) and
                ' (U,A), saving view A for table T removes only the first; after the insert below
                ' the file holds (T,A new), (T,B), (U,A).
                If selectedXml.GetAttribute("tableName").Equals(My.Settings.Login_Table_Cnn) AndAlso selectedXml.GetAttribute("viewName").Equals(cboView.SelectedItem.ToString) Then
                    ' Every matching item is removed, so earlier duplicates of the same table and
                    ' name collapse into the single new item.
                    selRoot.RemoveChild(selectedXml)
                End If
            Next


            parentNode.SetAttribute("tableName", My.Settings.Login_Table_Cnn)
            ' The name comes from the current selection here, not from My.Settings.ViewName as in
            ' the add branch.
            parentNode.SetAttribute("viewName", cboView.SelectedItem.ToString)
            parentNode.SetAttribute("column1", cbo1.Text)
            parentNode.SetAttribute("filter1", cboFilter1.Text)
            parentNode.SetAttribute("value1", txtValue1.Text)
            parentNode.SetAttribute("andor1", cboANDOR1.Text)
            parentNode.SetAttribute("checked1", cb1Plus.Checked.ToString)
            parentNode.SetAttribute("column2", cbo2.Text)
            parentNode.SetAttribute("filter2", cboFilter2.Text)
            parentNode.SetAttribute("value2", txtValue2.Text)
            parentNode.SetAttribute("createdOn", Date.Now)

            ' A replaced view moves to the top of the file even if its old item was further down.
            myDoc.DocumentElement.InsertBefore(parentNode, myDoc.DocumentElement.FirstChild)

        End If
        ' Exceptions from Load or Save are not handled in this method, unlike the folder step, and
        ' reach the caller.
        myDoc.Save(fileName)
        ' The confirmation appears only after Save has returned.
        MessageBox.Show("View was saved", "Saved view info", MessageBoxButtons.OK, MessageBoxIcon.None)
    End Sub

    ''' <summary>
    ''' Same flow, checks and ordering as save_column2, with a third criteria row: attributes run to
    ''' column3, filter3 and value3, and andor and checked go up to row 2.
    ''' </summary>
    Private Sub save_column3()
        Dim path As String = pathName
        Dim myDoc As New XmlDocument()

        Dim parentNode As XmlElement = myDoc.CreateElement("item")


        'If folder doesn't exist
        Try
            If Not (Directory.Exists(path)) Then
                My.Computer.FileSystem.CreateDirectory(path)
            End If
        Catch dirError As UnauthorizedAccessException
            MsgBox("Unauthorized Access for saving settings")
            Exit Sub
        End Try

        ' check if it is a new view
        If cboView.SelectedItem.ToString = "<new>" Then
            Dim addNameView As New frmAddNameView
            addNameView.ShowDialog(Me)
            addNameView.Dispose()
            ' As in save_column2, a dialog closed without OK stops here, before any file or list
            ' change.
            If addNameView.DialogResult <> DialogResult.OK Then Exit Sub

            If Not File.Exists(fileName) Then
                'creates file
                Dim root As XmlElement = myDoc.CreateElement("ListOfViews")
                myDoc.AppendChild(root)

                parentNode.SetAttribute("tableName", My.Settings.Login_Table_Cnn)
                parentNode.SetAttribute("viewName", My.Settings.ViewName)
                parentNode.SetAttribute("column1", cbo1.Text)
                parentNode.SetAttribute("filter1", cboFilter1.Text)
                parentNode.SetAttribute("value1", txtValue1.Text)
                parentNode.SetAttribute("andor1", cboANDOR1.Text)
                parentNode.SetAttribute("checked1", cb1Plus.Checked.ToString)
                parentNode.SetAttribute("column2", cbo2.Text)
                parentNode.SetAttribute("filter2", cboFilter2.Text)
                parentNode.SetAttribute("value2", txtValue2.Text)
                ' andor2 and checked2 are written only because row 3 follows; the last row written
                ' never gets these two attributes.
                parentNode.SetAttribute("andor2", cboANDOR2.Text)
                parentNode.SetAttribute("checked2", cb2Plus.Checked.ToString)
                parentNode.SetAttribute("column3", cbo3.Text)
                parentNode.SetAttribute("filter3", cboFilter3.Text)
                parentNode.SetAttribute("value3", txtValue3.Text)
                parentNode.SetAttribute("createdOn", Date.Now)

                ' The root was just created, so this item is its only child.
                root.AppendChild(parentNode)
                cboView.Items.Insert(1, My.Settings.ViewName)
                Dim selectedLV As ListViewItem = lv1.Items.Insert(0, My.Settings.ViewName)
                selectedLV.SubItems.Add(My.Settings.Login_Table_Cnn)
                selectedLV.SubItems.Add(Date.Now)
            Else
                'loads file
                myDoc.Load(fileName)

                parentNode.SetAttribute("tableName", My.Settings.Login_Table_Cnn)
                parentNode.SetAttribute("viewName", My.Settings.ViewName)
                parentNode.SetAttribute("column1", cbo1.Text)
                parentNode.SetAttribute("filter1", cboFilter1.Text)
                parentNode.SetAttribute("value1", txtValue1.Text)
                parentNode.SetAttribute("andor1", cboANDOR1.Text)
                parentNode.SetAttribute("checked1", cb1Plus.Checked.ToString)
                parentNode.SetAttribute("column2", cbo2.Text)
                parentNode.SetAttribute("filter2", cboFilter2.Text)
                parentNode.SetAttribute("value2", txtValue2.Text)
                parentNode.SetAttribute("andor2", cboANDOR2.Text)
                parentNode.SetAttribute("checked2", cb2Plus.Checked.ToString)
                parentNode.SetAttribute("column3", cbo3.Text)
                parentNode.SetAttribute("filter3", cboFilter3.Text)
                parentNode.SetAttribute("value3", txtValue3.Text)
                parentNode.SetAttribute("createdOn", Date.Now)

                ' The newest item goes first; an empty root simply receives it as its only child.
                myDoc.DocumentElement.InsertBefore(parentNode, myDoc.DocumentElement.FirstChild)
                cboView.Items.Insert(1, My.Settings.ViewName)
                Dim selectedLV As ListViewItem = lv1.Items.Insert(0, My.Settings.ViewName)
                selectedLV.SubItems.Add(My.Settings.Login_Table_Cnn)
                selectedLV.SubItems.Add(Date.Now)
            End If
        Else
            ' modify
            ' delete
            ' insert 
            'loads file
            myDoc.Load(fileName)

            Dim selRoot As XmlElement = myDoc.DocumentElement
            ' The root's children are copied before removal, and all of them must be elements, as
            ' in save_column2.
            For Each selectedXml As XmlElement In selRoot.ChildNodes.Cast(Of XmlElement)().ToList()
                ' The match uses the current table and the selected name, both compared
                ' case-sensitively.
                If selectedXml.GetAttribute("tableName").Equals(My.Settings.Login_Table_Cnn) AndAlso selectedXml.GetAttribute("viewName").Equals(cboView.SelectedItem.ToString) Then
                    selRoot.RemoveChild(selectedXml)
                End If
            Next

            parentNode.SetAttribute("tableName", My.Settings.Login_Table_Cnn)
            ' The replacement keeps the selected name, so the view's list entries stay valid
            ' without an update.
            parentNode.SetAttribute("viewName", cboView.SelectedItem.ToString)
            parentNode.SetAttribute("column1", cbo1.Text)
            parentNode.SetAttribute("filter1", cboFilter1.Text)
            parentNode.SetAttribute("value1", txtValue1.Text)
            parentNode.SetAttribute("andor1", cboANDOR1.Text)
            parentNode.SetAttribute("checked1", cb1Plus.Checked.ToString)
            parentNode.SetAttribute("column2", cbo2.Text)
            parentNode.SetAttribute("filter2", cboFilter2.Text)
            parentNode.SetAttribute("value2", txtValue2.Text)
            parentNode.SetAttribute("andor2", cboANDOR2.Text)
            parentNode.SetAttribute("checked2", cb2Plus.Checked.ToString)
            parentNode.SetAttribute("column3", cbo3.Text)
            parentNode.SetAttribute("filter3", cboFilter3.Text)
            parentNode.SetAttribute("value3", txtValue3.Text)
            parentNode.SetAttribute("createdOn", Date.Now)

            myDoc.DocumentElement.InsertBefore(parentNode, myDoc.DocumentElement.FirstChild)

        End If
        ' The whole document, including items of other tables, is written back over fileName.
        myDoc.Save(fileName)
        MessageBox.Show("View was saved", "Saved view info", MessageBoxButtons.OK, MessageBoxIcon.None)
    End Sub


    ''' <summary>
    ''' Same flow as save_column2 with four criteria rows: column, filter and value for rows 1 to 4,
    ''' and andor and checked for rows 1 to 3.
    ''' </summary>
    Private Sub save_column4()
        Dim path As String = pathName
        Dim myDoc As New XmlDocument()

        Dim parentNode As XmlElement = myDoc.CreateElement("item")


        'If folder doesn't exist
        Try
            If Not (Directory.Exists(path)) Then
                My.Computer.FileSystem.CreateDirectory(path)
            End If
        Catch dirError As UnauthorizedAccessException
            MsgBox("Unauthorized Access for saving settings")
            Exit Sub
        End Try

        ' check if it is a new view
        If cboView.SelectedItem.ToString = "<new>" Then
            Dim addNameView As New frmAddNameView
            addNameView.ShowDialog(Me)
            addNameView.Dispose()
            ' Only OK continues; any other result returns before the file is read or written.
            If addNameView.DialogResult <> DialogResult.OK Then Exit Sub

            If Not File.Exists(fileName) Then
                'creates file
                Dim root As XmlElement = myDoc.CreateElement("ListOfViews")
                myDoc.AppendChild(root)

                parentNode.SetAttribute("tableName", My.Settings.Login_Table_Cnn)
                parentNode.SetAttribute("viewName", My.Settings.ViewName)
                parentNode.SetAttribute("column1", cbo1.Text)
                parentNode.SetAttribute("filter1", cboFilter1.Text)
                parentNode.SetAttribute("value1", txtValue1.Text)
                parentNode.SetAttribute("andor1", cboANDOR1.Text)
                parentNode.SetAttribute("checked1", cb1Plus.Checked.ToString)
                parentNode.SetAttribute("column2", cbo2.Text)
                parentNode.SetAttribute("filter2", cboFilter2.Text)
                parentNode.SetAttribute("value2", txtValue2.Text)
                parentNode.SetAttribute("andor2", cboANDOR2.Text)
                parentNode.SetAttribute("checked2", cb2Plus.Checked.ToString)
                parentNode.SetAttribute("column3", cbo3.Text)
                parentNode.SetAttribute("filter3", cboFilter3.Text)
                parentNode.SetAttribute("value3", txtValue3.Text)
                ' andor3 and checked3 exist because row 4 follows; row 4, the last, has none.
                parentNode.SetAttribute("andor3", cboANDOR3.Text)
                parentNode.SetAttribute("checked3", cb3Plus.Checked.ToString)
                parentNode.SetAttribute("column4", cbo4.Text)
                parentNode.SetAttribute("filter4", cboFilter4.Text)
                parentNode.SetAttribute("value4", txtValue4.Text)
                ' Implicit conversion of Date.Now to text, as in the other save methods.
                parentNode.SetAttribute("createdOn", Date.Now)


                root.AppendChild(parentNode)
                cboView.Items.Insert(1, My.Settings.ViewName)
                Dim selectedLV As ListViewItem = lv1.Items.Insert(0, My.Settings.ViewName)
                selectedLV.SubItems.Add(My.Settings.Login_Table_Cnn)
                ' The new lv1 row shows the table and the save time, read again from Date.Now and
                ' so possibly a little later than createdOn.
                selectedLV.SubItems.Add(Date.Now)
            Else
                'loads file
                myDoc.Load(fileName)


                parentNode.SetAttribute("tableName", My.Settings.Login_Table_Cnn)
                parentNode.SetAttribute("viewName", My.Settings.ViewName)
                parentNode.SetAttribute("column1", cbo1.Text)
                parentNode.SetAttribute("filter1", cboFilter1.Text)
                parentNode.SetAttribute("value1", txtValue1.Text)
                parentNode.SetAttribute("andor1", cboANDOR1.Text)
                parentNode.SetAttribute("checked1", cb1Plus.Checked.ToString)
                parentNode.SetAttribute("column2", cbo2.Text)
                parentNode.SetAttribute("filter2", cboFilter2.Text)
                parentNode.SetAttribute("value2", txtValue2.Text)
                parentNode.SetAttribute("andor2", cboANDOR2.Text)
                parentNode.SetAttribute("checked2", cb2Plus.Checked.ToString)
                parentNode.SetAttribute("column3", cbo3.Text)
                parentNode.SetAttribute("filter3", cboFilter3.Text)
                parentNode.SetAttribute("value3", txtValue3.Text)
                parentNode.SetAttribute("andor3", cboANDOR3.Text)
                parentNode.SetAttribute("checked3", cb3Plus.Checked.ToString)
                parentNode.SetAttribute("column4", cbo4.Text)
                parentNode.SetAttribute("filter4", cboFilter4.Text)
                parentNode.SetAttribute("value4", txtValue4.Text)
                parentNode.SetAttribute("createdOn", Date.Now)


                ' The new item goes before the current first child and ends up as the first view
                ' in the file.
                myDoc.DocumentElement.InsertBefore(parentNode, myDoc.DocumentElement.FirstChild)
                cboView.Items.Insert(1, My.Settings.ViewName)
                Dim selectedLV As ListViewItem = lv1.Items.Insert(0, My.Settings.ViewName)
                selectedLV.SubItems.Add(My.Settings.Login_Table_Cnn)
                selectedLV.SubItems.Add(Date.Now)
            End If
        Else
            ' modify
            ' delete
            ' insert 
            'loads file
            myDoc.Load(fileName)

            Dim selRoot As XmlElement = myDoc.DocumentElement
            ' The list copy allows removal during the loop; a non-element child of the root would
            ' throw on the cast.
            For Each selectedXml As XmlElement In selRoot.ChildNodes.Cast(Of XmlElement)().ToList()
                If selectedXml.GetAttribute("tableName").Equals(My.Settings.Login_Table_Cnn) AndAlso selectedXml.GetAttribute("viewName").Equals(cboView.SelectedItem.ToString) Then
                    ' Removing every match means the new item below is the only stored item for
                    ' this table and name.
                    selRoot.RemoveChild(selectedXml)
                End If
            Next

            parentNode.SetAttribute("tableName", My.Settings.Login_Table_Cnn)
            parentNode.SetAttribute("viewName", cboView.SelectedItem.ToString)
            parentNode.SetAttribute("column1", cbo1.Text)
            parentNode.SetAttribute("filter1", cboFilter1.Text)
            parentNode.SetAttribute("value1", txtValue1.Text)
            parentNode.SetAttribute("andor1", cboANDOR1.Text)
            parentNode.SetAttribute("checked1", cb1Plus.Checked.ToString)
            parentNode.SetAttribute("column2", cbo2.Text)
            parentNode.SetAttribute("filter2", cboFilter2.Text)
            parentNode.SetAttribute("value2", txtValue2.Text)
            parentNode.SetAttribute("andor2", cboANDOR2.Text)
            parentNode.SetAttribute("checked2", cb2Plus.Checked.ToString)
            parentNode.SetAttribute("column3", cbo3.Text)
            parentNode.SetAttribute("filter3", cboFilter3.Text)
            parentNode.SetAttribute("value3", txtValue3.Text)
            parentNode.SetAttribute("andor3", cboANDOR3.Text)
            parentNode.SetAttribute("checked3", cb3Plus.Checked.ToString)
            parentNode.SetAttribute("column4", cbo4.Text)
            parentNode.SetAttribute("filter4", cboFilter4.Text)
            parentNode.SetAttribute("value4", txtValue4.Text)
            parentNode.SetAttribute("createdOn", Date.Now)

            ' The replaced view is stored first, ahead of all older items.
            myDoc.DocumentElement.InsertBefore(parentNode, myDoc.DocumentElement.FirstChild)

        End If
        ' Save overwrites the file; the confirmation follows only if it succeeds.
        myDoc.Save(fileName)
        MessageBox.Show("View was saved", "Saved view info", MessageBoxButtons.OK, MessageBoxIcon.None)
    End Sub


End Class
