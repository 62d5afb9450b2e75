''' <summary>
''' Lets the user choose which columns of the grid on the selected import tab of frmSelectionPanel
''' are shown. On load, each column of the DataTable kept in settings becomes a checklist item, and
''' each item's check mark is then set from the visibility of the grid column at the same index.
''' Show All and Hide All change only the check marks; the grid changes only when Apply copies each
''' item's state to the column with the same index. Items and grid columns are paired by position
''' alone, so this works only while the table's columns and the grid's columns are in the same
''' order. Escape closes the form.
''' </summary>
Public Class ShowHideColumn
    Private ds As DataSet
    Private dt As DataTable
    Private Sub Me_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' Items start out checked. If the selected tab's first control is not a DataGridView, or the
    ''' grid has fewer columns than the table, the exception is swallowed. Items not yet reached
    ''' stay checked; for example, with 5 table columns and 3 grid columns, items 3 and 4 stay
    ''' checked.
    ''' </summary>
    Private Sub ShowHideColumn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With frmSelectionPanel
            Dim tab As TabControl = .tabImport
            Me.BackColor = My.Settings.Frm_Color
            ' dt is the same object held in settings, and Apply writes this reference back
            ' unchanged.
            dt = My.Settings.DataTable_value

            Dim dtclmn As DataColumn
            For Each dtclmn In dt.Columns
                clb1.Items.Add(dtclmn.ColumnName, True)
            Next
            Try
                Dim i As Integer

                For i = 0 To clb1.Items.Count - 1
                    If CType(tab.SelectedTab.Controls(0), DataGridView).Columns(i).Visible Then
                        clb1.SetItemChecked(i, True)
                    Else
                        clb1.SetItemChecked(i, False)
                    End If
                Next
            Catch ex As Exception

            End Try
            clb1.CheckOnClick = True
        End With
    End Sub

    Private Sub btnHideAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHideAll.Click
        Dim i As Integer
        For i = 0 To clb1.Items.Count - 1
            clb1.SetItemChecked(i, False)
        Next
    End Sub

    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        Dim i As Integer

        For i = 0 To clb1.Items.Count - 1
            clb1.SetItemChecked(i, True)
        Next

    End Sub

    ''' <summary>
    ''' Items that are neither Checked nor Unchecked leave their column as it is. If an exception
    ''' occurs, the columns already changed keep their new visibility and the rest stay unchanged.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        With frmSelectionPanel
            Dim tab As TabControl = .tabImport
            Dim i As Integer
            Try
                For i = 0 To clb1.Items.Count - 1
                    If clb1.GetItemCheckState(i) = CheckState.Checked Then
                        CType(tab.SelectedTab.Controls(0), DataGridView).Columns(i).Visible = True
                        My.Settings.DataTable_value = dt
                    End If
                    If clb1.GetItemCheckState(i) = CheckState.Unchecked Then
                        CType(tab.SelectedTab.Controls(0), DataGridView).Columns(i).Visible = False
                        My.Settings.DataTable_value = dt
                    End If
                Next
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Forcing cb1 back to checked raises CheckedChanged again, this time with Checked True, so the
    ''' handler stops after one extra call.
    ''' </summary>
    Private Sub cb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb1.CheckedChanged
        If cb1.Checked = False Then
            cb1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' cb2 is kept unchecked in the same way.
    ''' </summary>
    Private Sub cb2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb2.CheckedChanged
        If cb2.Checked = True Then
            cb2.Checked = False
        End If
    End Sub
End Class
