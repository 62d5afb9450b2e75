' Lets the user undo pending edits on the dataset held in settings. Load fills three checkable
' lists through UndoRedo: modified rows in lv1, deleted rows in lv2 and added rows in lv3. Apply
' passes the checked items of the selected tab, with the grid and that same dataset, to the
' matching UndoRedo revert. The link label checks or unchecks every item on the current tab. Load
' must set ds and dgv before Apply uses them.
Imports Npgsql
Imports System.Data.OleDb
Imports System.IO 'Classes for reading and writing to files (such as XML or text)
Imports System.Xml 'Classes used for creating and reading XML documents
Imports System.ComponentModel

Public Class frmDiscardOnly

    Dim myBDatasource As BindingSource
    Dim ds As DataSet
    ''' <summary>
    ''' Taken again at each load, as every table opened gets a new grid.
    ''' </summary>
    Dim dgv As DataGridView = frmSelectionPanel.FndRep

    Private Sub frmBackup_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked

        hp1.HelpNamespace = Application.StartupPath + "\dochelp.chm"
        ' The help file is looked up in the application's startup folder and opened at a fixed
        ' topic id.
        Help.ShowHelp(Me, hp1.HelpNamespace, HelpNavigator.TopicId, "34")

    End Sub
    Private Sub frmDiscardOnly_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    Private Sub frmDiscardOnly_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Filling the lists and reverting both work on this one DataSet object, so reverts act on
        ' the rows the lists were built from.
        ds = My.Settings.ds_Row_in_Windows
        dgv = frmSelectionPanel.FndRep
        myBDatasource = My.Settings.DataSourceBindingSource
        Dim recoverMod As UndoRedo = New UndoRedo
        ' Each list sits on a fixed tab: lv1 on tab 0, lv2 on tab 1 and lv3 on tab 2. btnApply and
        ' ll1 rely on this index mapping.
        recoverMod.getDsModified(ds, lv1)

        Dim recoverDel As UndoRedo = New UndoRedo
        recoverDel.getDsDeleted(ds, lv2)

        Dim recoverAdd As UndoRedo = New UndoRedo
        recoverAdd.getDsAdded(ds, lv3)
        ' Mono: the page shown when the dialog last closed stays over the one chosen before ShowDialog.
        For Each page As TabPage In tc1.TabPages
            If page IsNot tc1.SelectedTab Then page.Hide()
        Next
    End Sub

    Private Sub btnApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ' Only the selected tab's list is acted on. For example, with tab 1 selected, three items
        ' checked in lv1 and none in lv2, the warning is shown and nothing is reverted.
        If tc1.SelectedIndex = 0 AndAlso lv1.CheckedItems.Count > 0 Then
            'UndoRedo Modification
            Dim RevertChanges As UndoRedo = New UndoRedo
            RevertChanges.revertOldValue(Me.dgv, lv1, ds)
        ElseIf tc1.SelectedIndex = 1 AndAlso lv2.CheckedItems.Count > 0 Then
            'UndoRedo Deletion
            Dim RevertDel As UndoRedo = New UndoRedo
            RevertDel.revertDeleted(Me.dgv, lv2, ds)

        ElseIf tc1.SelectedIndex = 2 AndAlso lv3.CheckedItems.Count > 0 Then
            'UndoRedo Addition
            Dim RevertAdd As UndoRedo = New UndoRedo
            RevertAdd.revertAdded(Me.dgv, lv3, ds)
        Else
            ' Also reached when SelectedIndex is -1, meaning no tab is selected.
            MessageBox.Show("Check at least an item to continue", "Revert Changes", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub ll1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll1.LinkClicked
        ' The label's text doubles as its toggle state, and one label serves all three tabs. After
        ' "Select all" on tab 0, switching to tab 1 shows "Unselect all", so the next click
        ' unchecks tab 1's items.
        If ll1.Text = "Select all" Then
            If Me.tc1.SelectedIndex = 0 Then
                For Each Intem As ListViewItem In lv1.Items
                    If Intem.Checked = False Then
                        Intem.Checked = True
                    End If
                Next
            ElseIf Me.tc1.SelectedIndex = 1 Then
                For Each Intem As ListViewItem In lv2.Items
                    If Intem.Checked = False Then
                        Intem.Checked = True
                    End If
                Next
            ElseIf Me.tc1.SelectedIndex = 2 Then
                For Each Intem As ListViewItem In lv3.Items
                    If Intem.Checked = False Then
                        Intem.Checked = True
                    End If
                Next
            End If
            ' The text flips even when no tab branch ran.
            ll1.Text = "Unselect all"
        ElseIf ll1.Text = "Unselect all" Then
            If Me.tc1.SelectedIndex = 0 Then
                For Each Intem As ListViewItem In lv1.Items
                    If Intem.Checked = True Then
                        Intem.Checked = False
                    End If
                Next
            ElseIf Me.tc1.SelectedIndex = 1 Then
                For Each Intem As ListViewItem In lv2.Items
                    If Intem.Checked = True Then
                        Intem.Checked = False
                    End If
                Next
            ElseIf Me.tc1.SelectedIndex = 2 Then
                For Each Intem As ListViewItem In lv3.Items
                    If Intem.Checked = True Then
                        Intem.Checked = False
                    End If
                Next
            End If
            ll1.Text = "Select all"
        End If
    End Sub 'Check all the Row
End Class
