' Handles three actions on the advanced search form: removing the date picker created in
' pnlFilters, deleting saved views from an XML file, and opening help. Saved views are child
' elements of the XML root, each carrying a viewName attribute. Removing views deletes the
' matching elements and keeps cboView and lv1 in step with the file, which is saved once at the
' end. A selected date is written to txtValue5, and then the close button's handler removes the
' picker.
Imports System.Windows
Imports System.Data.SqlClient
Imports System.Xml
Partial Public Class frmAdvancedSearch
    Inherits System.Windows.Forms.Form

    '/*********************Code added by Developer*********************/
    Private Sub btnClosedtp5_Click(sender As Object, e As EventArgs) Handles btnClosedtp5.Click
        'Close the date picker avoiding GDI+ exception
        Dim controls As Control
        ' The picker is found by its name "dtp5". It is removed from the panel before Dispose, and
        ' the two buttons swap visibility so that btndtp5 can open a new picker.
        For Each controls In Me.pnlFilters.Controls
            If controls.Name = "dtp5" Then
                pnlFilters.Controls.Remove(controls)
                controls.Dispose()
                btnClosedtp5.Visible = False
                btndtp5.Visible = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' e.End is used, so a range selection gives its last day. PerformClick runs btnClosedtp5_Click
    ''' so the same removal path tears down the picker.
    ''' </summary>
    Private Sub mc5_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs)
        'Close the Date Picker
        txtValue5.Text = e.End.ToShortDateString
        btnClosedtp5.PerformClick()
    End Sub
    Private Sub btnRemoveView_Click(sender As Object, e As EventArgs) Handles btnRemoveView.Click
        ' Count - 1 = -1 holds only when no item is checked.
        If lv1.CheckedItems.Count - 1 = -1 Then
            MessageBox.Show("Select a view to remove", "Remove view", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            Dim document As XmlDocument = New XmlDocument()
            Dim lvItem As ListViewItem
            Dim ele As XmlElement
            Dim xn As XmlNode
            ' The file is loaded once, edited in memory for every checked item, and written back
            ' in one Save.
            document.Load(fileName)
            For Each lvItem In lv1.CheckedItems
                If lvItem.Checked Then
                    ele = document.DocumentElement
                    For Each xn In ele.ChildNodes
                        Dim e1 As XmlElement = CType(xn, XmlElement)
                        ' The match is an exact, case-sensitive comparison of viewName with the
                        ' item text. Every root child that carries that name is removed.
                        If e1.GetAttribute("viewName").Equals(lvItem.Text) Then
                            ele.RemoveChild(e1)
                            'Update the combobox
                            cboView.Items.Remove(lvItem.Text)
                            'Update listview
                            lv1.Items.Remove(lvItem)
                        End If
                    Next
                End If
            Next
            ' Nothing is written to disk until all removals are done, so an exception before this
            ' line leaves the file as it was.
            document.Save(fileName)
            MessageBox.Show("Selected view(s) removed", "Remove view", MessageBoxButtons.OK, MessageBoxIcon.None)
        End If
    End Sub
    Private Sub pbHelp_Click(sender As Object, e As EventArgs) Handles pbHelp.Click
        ' The help file is expected in the application's startup folder.
        hp1.HelpNamespace = Application.StartupPath & "\dochelp.chm"
        Help.ShowHelp(Me, hp1.HelpNamespace, HelpNavigator.TopicId, "18")
    End Sub
End Class
