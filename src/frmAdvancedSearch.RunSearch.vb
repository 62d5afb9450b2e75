' Runs the Advanced Search by building a DataView row filter from up to five rows of column,
' filter and value controls and applying it to the form's dt table. The number of rows used is
' found by testing which cbo column combos are visible, from five down to one. Each row adds one
' condition built from cboN, the hidden txthidedtN text and txtValueN, and later rows are joined
' by the cboANDOR text. The filter text is kept in txthidequery. A successful search binds the
' result to dgv1, copies it into My.Settings.DataTable_value, shows a record count and switches to
' the second tab.
Imports Npgsql
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb

Partial Public Class frmAdvancedSearch
    Inherits System.Windows.Forms.Form

    Private Sub btnAvSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnAvSearch.Click
        ' Starting on the first tab means a failed search leaves the user there, because only a
        ' successful filter moves to tab 1.
        tbFilters.SelectedIndex = 0 ' for export purpose
        ' The If/ElseIf chain takes the first branch whose cbo1 to cboN are all visible, so rows
        ' are counted as a prefix. If cbo1, cbo2 and cbo4 are visible but cbo3 is hidden, the
        ' two-row branch runs. If cbo1 is hidden, no branch runs and nothing happens.
        If cbo1.Visible = True And cbo2.Visible = True And cbo3.Visible = True And cbo4.Visible = True And cbo5.Visible = True Then
            txthidequery.Text = "" ' clear all query befor temp
            ' Save and Export are enabled before the checks and disabled again if one fails.
            btnSave.Enabled = True
            btnExport.Enabled = True
            ' Or evaluates every operand, so any visible row with an empty column stops the search
            ' before any filter text is built.
            If cbo1.Text = "" Or cbo2.Text = "" Or cbo3.Text = "" Or cbo4.Text = "" Or cbo5.Text = "" Then
                MsgBox("Please select a column", MsgBoxStyle.Exclamation, "Advanced Search Info")
                btnSave.Enabled = False
                btnExport.Enabled = False
                Exit Sub
            End If
            If cboFilter1.Text = "" Or cboFilter2.Text = "" Or cboFilter3.Text = "" Or cboFilter4.Text = "" Or cboFilter5.Text = "" Then
                MsgBox("Please select a filter", MsgBoxStyle.Exclamation, "Advanced Search Info")
                btnSave.Enabled = False
                btnExport.Enabled = False
                Exit Sub
            End If
            ' Like filters wrap the value in % wildcards. For example, cbo1 "Name", txthidedt1
            ' "like" and value "ab" give "[Name] like '%ab%'". The square brackets let column
            ' names that contain spaces work in a DataView expression.
            If cboFilter1.Text = "like" Or cboFilter1.Text = "not like" Then
                txthidequery.Text = "[" & cbo1.Text & "] " & txthidedt1.Text & " '%" & txtValue1.Text & "%'"
            ElseIf cboFilter1.Text = "is blank" Or cboFilter1.Text = "is not blank" Then
                ' The blank filters take no value, and the txthidedt1 text already names the
                ' column.
                txthidequery.Text = txthidedt1.Text
            Else
                ' The value goes between single quotes exactly as typed. A quote inside the value
                ' ends the literal early, and the parse error from that is reported by the Catch
                ' below. The extra " " here produces two spaces after the bracket, which the
                ' expression parser ignores.
                txthidequery.Text = "[" & cbo1.Text & "] " & " " & txthidedt1.Text & " '" & txtValue1.Text & "'"
            End If
            If cboFilter2.Text = "like" Or cboFilter2.Text = "not like" Then
                ' Each later row starts with the connector chosen beside the previous row. No
                ' parentheses are added, so DataView precedence applies and AND binds tighter than
                ' OR. For example, "A or B and C" is evaluated as A or (B and C).
                txthidequery.Text = txthidequery.Text & " " & cboANDOR1.Text & " [" & cbo2.Text & "] " & txthidedt2.Text & " '%" & txtValue2.Text & "%'"
            ElseIf cboFilter2.Text = "is blank" Or cboFilter2.Text = "is not blank" Then
                ' A blank-type row adds only the connector and the txthidedt2 text, with no
                ' brackets, column or quoted value.
                txthidequery.Text = txthidequery.Text & " " & cboANDOR1.Text & " " & txthidedt2.Text
            Else
                txthidequery.Text = txthidequery.Text & " " & cboANDOR1.Text & " [" & cbo2.Text & "] " & txthidedt2.Text & " '" & txtValue2.Text & "'"
            End If
            If cboFilter3.Text = "like" Or cboFilter3.Text = "not like" Then
                txthidequery.Text = txthidequery.Text & " " & cboANDOR2.Text & " [" & cbo3.Text & "] " & txthidedt3.Text & " '%" & txtValue3.Text & "%'"
            ElseIf cboFilter3.Text = "is blank" Or cboFilter3.Text = "is not blank" Then
                txthidequery.Text = txthidequery.Text & " " & cboANDOR2.Text & " " & txthidedt3.Text
            Else
                txthidequery.Text = txthidequery.Text & " " & cboANDOR2.Text & " [" & cbo3.Text & "] " & txthidedt3.Text & " '" & txtValue3.Text & "'"
            End If
            If cboFilter4.Text = "like" Or cboFilter4.Text = "not like" Then
                txthidequery.Text = txthidequery.Text & " " & cboANDOR3.Text & " [" & cbo4.Text & "] " & txthidedt4.Text & " '%" & txtValue4.Text & "%'"
            ElseIf cboFilter4.Text = "is blank" Or cboFilter4.Text = "is not blank" Then
                txthidequery.Text = txthidequery.Text & " " & cboANDOR3.Text & " " & txthidedt4.Text
            Else
                txthidequery.Text = txthidequery.Text & " " & cboANDOR3.Text & " [" & cbo4.Text & "] " & txthidedt4.Text & " '" & txtValue4.Text & "'"
            End If
            If cboFilter5.Text = "like" Or cboFilter5.Text = "not like" Then
                txthidequery.Text = txthidequery.Text & " " & cboANDOR4.Text & " [" & cbo5.Text & "] " & txthidedt5.Text & " '%" & txtValue5.Text & "%'"
            ElseIf cboFilter5.Text = "is blank" Or cboFilter5.Text = "is not blank" Then
                txthidequery.Text = txthidequery.Text & " " & cboANDOR4.Text & " " & txthidedt5.Text
            Else
                txthidequery.Text = txthidequery.Text & " " & cboANDOR4.Text & " [" & cbo5.Text & "] " & txthidedt5.Text & " '" & txtValue5.Text & "'"
            End If

            ' A new DataView over dt is created on every search, so earlier filters are not
            ' combined with the new one.
            Dim dv As DataView
            Try
                dv = New DataView(dt)
                ' dv.Table is dt itself, so this sets dt's Locale to the invariant culture. That
                ' setting governs string comparisons in the filter and stays on dt after this
                ' handler returns.
                dv.Table.Locale = System.Globalization.CultureInfo.InvariantCulture

                ' The expression is parsed when RowFilter is assigned. A syntax error or an
                ' unknown column name throws here, before dgv1 is rebound, so the grid keeps its
                ' previous contents.
                dv.RowFilter = txthidequery.Text
                dgv1.DataSource = dv
                ' Row numbering runs after binding, so setrownumber sees only the rows that passed
                ' the filter.
                setrownumber(dgv1)

                ' ToTable copies the visible rows into a new DataTable. Later changes to dt are
                ' therefore not reflected in the stored settings value.
                My.Settings.DataTable_value = dv.ToTable
                tbFilters.SelectedIndex = 1
                ' The count compares the filtered rows with all rows in dt. For example, 12
                ' matching rows out of 340 shows "Total records found 12 of 340".
                lblCountDv.Text = "Total records found " & dv.ToTable.Rows.Count & " of " & dt.Rows.Count
                btnChart.Enabled = True ' New
                btnSave.Enabled = True 'New
            Catch ex As Exception
                MsgBox(ex.Message)
                btnChart.Enabled = False 'New
                btnSave.Enabled = False 'New
            End Try
        ElseIf cbo1.Visible = True And cbo2.Visible = True And cbo3.Visible = True And cbo4.Visible = True Then
            txthidequery.Text = "" ' clear all query befor temp
            btnSave.Enabled = True
            btnExport.Enabled = True
            ' Unlike the five-row branch, a failed check here returns with Save and Export still
            ' enabled from the lines above. The three-, two- and one-row branches behave the same
            ' way.
            If cbo1.Text = "" Or cbo2.Text = "" Or cbo3.Text = "" Or cbo4.Text = "" Then
                MsgBox("Please select a column", MsgBoxStyle.Exclamation, "Advanced Search Info")
                Exit Sub
            End If
            If cboFilter1.Text = "" Or cboFilter2.Text = "" Or cboFilter3.Text = "" Or cboFilter4.Text = "" Then
                MsgBox("Please select a filter", MsgBoxStyle.Exclamation, "Advanced Search Info")
                Exit Sub
            End If
            If cboFilter1.Text = "like" Or cboFilter1.Text = "not like" Then
                txthidequery.Text = "[" & cbo1.Text & "] " & txthidedt1.Text & " '%" & txtValue1.Text & "%'"
            ElseIf cboFilter1.Text = "is blank" Or cboFilter1.Text = "is not blank" Then
                ' As in the five-row branch, the blank filters use only the txthidedt1 text, which
                ' names the column.
                txthidequery.Text = txthidedt1.Text
            Else
                ' This form has a single space after the bracket, so the text differs from the
                ' five-row branch only in spacing, which the expression parser ignores.
                txthidequery.Text = "[" & cbo1.Text & "] " & txthidedt1.Text & " '" & txtValue1.Text & "'"
            End If
            If cboFilter2.Text = "like" Or cboFilter2.Text = "not like" Then
                txthidequery.Text = txthidequery.Text & " " & cboANDOR1.Text & " [" & cbo2.Text & "] " & txthidedt2.Text & " '%" & txtValue2.Text & "%'"
            ElseIf cboFilter2.Text = "is blank" Or cboFilter2.Text = "is not blank" Then
                txthidequery.Text = txthidequery.Text & " " & cboANDOR1.Text & " " & txthidedt2.Text
            Else
                txthidequery.Text = txthidequery.Text & " " & cboANDOR1.Text & " [" & cbo2.Text & "] " & txthidedt2.Text & " '" & txtValue2.Text & "'"
            End If
            If cboFilter3.Text = "like" Or cboFilter3.Text = "not like" Then
                txthidequery.Text = txthidequery.Text & " " & cboANDOR2.Text & " [" & cbo3.Text & "] " & txthidedt3.Text & " '%" & txtValue3.Text & "%'"
            ElseIf cboFilter3.Text = "is blank" Or cboFilter3.Text = "is not blank" Then
                txthidequery.Text = txthidequery.Text & " " & cboANDOR2.Text & " " & txthidedt3.Text
            Else
                txthidequery.Text = txthidequery.Text & " " & cboANDOR2.Text & " [" & cbo3.Text & "] " & txthidedt3.Text & " '" & txtValue3.Text & "'"
            End If
            If cboFilter4.Text = "like" Or cboFilter4.Text = "not like" Then
                txthidequery.Text = txthidequery.Text & " " & cboANDOR3.Text & " [" & cbo4.Text & "] " & txthidedt4.Text & " '%" & txtValue4.Text & "%'"
            ElseIf cboFilter4.Text = "is blank" Or cboFilter4.Text = "is not blank" Then
                txthidequery.Text = txthidequery.Text & " " & cboANDOR3.Text & " " & txthidedt4.Text
            Else
                txthidequery.Text = txthidequery.Text & " " & cboANDOR3.Text & " [" & cbo4.Text & "] " & txthidedt4.Text & " '" & txtValue4.Text & "'"
            End If

            Dim dv As DataView
            Try
                dv = New DataView(dt)
                dv.Table.Locale = System.Globalization.CultureInfo.InvariantCulture

                ' As in the five-row branch, a bad expression throws here and leaves dgv1 bound to
                ' its earlier source.
                dv.RowFilter = txthidequery.Text
                dgv1.DataSource = dv
                setrownumber(dgv1)

                ' On success this branch enables Chart but does not set Save again; Save stays
                ' enabled from the start of the branch.
                My.Settings.DataTable_value = dv.ToTable
                btnChart.Enabled = True
                tbFilters.SelectedIndex = 1
                lblCountDv.Text = "Total records found " & dv.ToTable.Rows.Count & " of " & dt.Rows.Count
            Catch ex As Exception
                MsgBox(ex.Message)
                btnChart.Enabled = False 'New
                btnSave.Enabled = False 'New
            End Try
        ElseIf cbo1.Visible = True And cbo2.Visible = True And cbo3.Visible = True Then
            txthidequery.Text = "" ' clear all query befor temp
            btnSave.Enabled = True
            btnExport.Enabled = True
            If cbo1.Text = "" Or cbo2.Text = "" Or cbo3.Text = "" Then
                MsgBox("Please select a column", MsgBoxStyle.Exclamation, "Advanced Search Info")
                Exit Sub
            End If
            If cboFilter1.Text = "" Or cboFilter2.Text = "" Or cboFilter3.Text = "" Then
                MsgBox("Please select a filter", MsgBoxStyle.Exclamation, "Advanced Search Info")
                Exit Sub
            End If
            If cboFilter1.Text = "like" Or cboFilter1.Text = "not like" Then
                txthidequery.Text = "[" & cbo1.Text & "] " & txthidedt1.Text & " '%" & txtValue1.Text & "%'"
            ElseIf cboFilter1.Text = "is blank" Or cboFilter1.Text = "is not blank" Then
                ' The one-row and multi-row branches all take a blank filter's condition from the
                ' hidden text alone.
                txthidequery.Text = txthidedt1.Text
            Else
                txthidequery.Text = "[" & cbo1.Text & "] " & txthidedt1.Text & " '" & txtValue1.Text & "'"
            End If
            If cboFilter2.Text = "like" Or cboFilter2.Text = "not like" Then
                txthidequery.Text = txthidequery.Text & " " & cboANDOR1.Text & " [" & cbo2.Text & "] " & txthidedt2.Text & " '%" & txtValue2.Text & "%'"
            ElseIf cboFilter2.Text = "is blank" Or cboFilter2.Text = "is not blank" Then
                txthidequery.Text = txthidequery.Text & " " & cboANDOR1.Text & " " & txthidedt2.Text
            Else
                txthidequery.Text = txthidequery.Text & " " & cboANDOR1.Text & " [" & cbo2.Text & "] " & txthidedt2.Text & " '" & txtValue2.Text & "'"
            End If
            If cboFilter3.Text = "like" Or cboFilter3.Text = "not like" Then
                txthidequery.Text = txthidequery.Text & " " & cboANDOR2.Text & " [" & cbo3.Text & "] " & txthidedt3.Text & " '%" & txtValue3.Text & "%'"
            ElseIf cboFilter3.Text = "is blank" Or cboFilter3.Text = "is not blank" Then
                txthidequery.Text = txthidequery.Text & " " & cboANDOR2.Text & " " & txthidedt3.Text
            Else
                txthidequery.Text = txthidequery.Text & " " & cboANDOR2.Text & " [" & cbo3.Text & "] " & txthidedt3.Text & " '" & txtValue3.Text & "'"
            End If

            Dim dv As DataView
            Try
                dv = New DataView(dt)
                dv.Table.Locale = System.Globalization.CultureInfo.InvariantCulture

                ' Each ElseIf branch declares its own dv, so a view from one search is not reused
                ' by the next.
                dv.RowFilter = txthidequery.Text
                dgv1.DataSource = dv
                setrownumber(dgv1)
                My.Settings.DataTable_value = dv.ToTable
                btnChart.Enabled = True
                tbFilters.SelectedIndex = 1
                lblCountDv.Text = "Total records found " & dv.ToTable.Rows.Count & " of " & dt.Rows.Count
            Catch ex As Exception
                MsgBox(ex.Message)
                btnChart.Enabled = False 'New
                btnSave.Enabled = False 'New
            End Try
        ElseIf cbo1.Visible = True And cbo2.Visible = True Then
            txthidequery.Text = "" ' clear all query befor temp
            btnSave.Enabled = True
            btnExport.Enabled = True
            If cbo1.Text = "" Or cbo2.Text = "" Then
                MsgBox("Please select a column", MsgBoxStyle.Exclamation, "Advanced Search Info")
                Exit Sub
            End If
            If cboFilter1.Text = "" Or cboFilter2.Text = "" Then
                MsgBox("Please select a filter", MsgBoxStyle.Exclamation, "Advanced Search Info")
                Exit Sub
            End If
            If cboFilter1.Text = "like" Or cboFilter1.Text = "not like" Then
                txthidequery.Text = "[" & cbo1.Text & "] " & txthidedt1.Text & " '%" & txtValue1.Text & "%'"
            ElseIf cboFilter1.Text = "is blank" Or cboFilter1.Text = "is not blank" Then
                txthidequery.Text = txthidedt1.Text
            Else
                txthidequery.Text = "[" & cbo1.Text & "] " & txthidedt1.Text & " '" & txtValue1.Text & "'"
            End If
            If cboFilter2.Text = "like" Or cboFilter2.Text = "not like" Then
                txthidequery.Text = txthidequery.Text & " " & cboANDOR1.Text & " [" & cbo2.Text & "] " & txthidedt2.Text & " '%" & txtValue2.Text & "%'"
            ElseIf cboFilter2.Text = "is blank" Or cboFilter2.Text = "is not blank" Then
                ' The connector is added even when this row is blank-type, so a blank row still
                ' needs a valid And/Or choice beside the row above.
                txthidequery.Text = txthidequery.Text & " " & cboANDOR1.Text & " " & txthidedt2.Text
            Else
                txthidequery.Text = txthidequery.Text & " " & cboANDOR1.Text & " [" & cbo2.Text & "] " & txthidedt2.Text & " '" & txtValue2.Text & "'"
            End If
            Dim dv As DataView
            Try
                dv = New DataView(dt)
                dv.Table.Locale = System.Globalization.CultureInfo.InvariantCulture

                ' With two rows the filter holds exactly one cboANDOR1 connector, so precedence
                ' between AND and OR does not arise here.
                dv.RowFilter = txthidequery.Text
                dgv1.DataSource = dv
                setrownumber(dgv1)
                My.Settings.DataTable_value = dv.ToTable
                btnChart.Enabled = True
                tbFilters.SelectedIndex = 1
                lblCountDv.Text = "Total records found " & dv.ToTable.Rows.Count & " of " & dt.Rows.Count
            Catch ex As Exception
                MsgBox(ex.Message)
                btnChart.Enabled = False 'New
                btnSave.Enabled = False 'New
            End Try
        ElseIf cbo1.Visible = True Then
            txthidequery.Text = "" ' clear all query befor temp
            btnSave.Enabled = True
            btnExport.Enabled = True
            If cbo1.Text = "" Then
                MsgBox("Please select a column", MsgBoxStyle.Exclamation, "Advanced Search Info")
                Exit Sub
            End If
            If cboFilter1.Text = "" Then
                MsgBox("Please select a filter", MsgBoxStyle.Exclamation, "Advanced Search Info")
                Exit Sub
            End If
            If cboFilter1.Text = "like" Or cboFilter1.Text = "not like" Then
                txthidequery.Text = "[" & cbo1.Text & "] " & txthidedt1.Text & " '%" & txtValue1.Text & "%'"
            ElseIf cboFilter1.Text = "is blank" Or cboFilter1.Text = "is not blank" Then
                ' A one-row blank filter makes the whole RowFilter equal to the txthidedt1 text.
                txthidequery.Text = txthidedt1.Text
            Else
                txthidequery.Text = "[" & cbo1.Text & "] " & txthidedt1.Text & " '" & txtValue1.Text & "'"
            End If
            Dim dv As DataView
            Try
                dv = New DataView(dt)
                dv.Table.Locale = System.Globalization.CultureInfo.InvariantCulture

                ' An empty value in a like row still produces a valid filter, "'%%'", which
                ' matches every non-null string in that column.
                dv.RowFilter = txthidequery.Text
                dgv1.DataSource = dv
                setrownumber(dgv1)
                My.Settings.DataTable_value = dv.ToTable
                btnChart.Enabled = True
                tbFilters.SelectedIndex = 1
                ' The count text matches the other branches, so the label's wording does not
                ' depend on how many rows were used.
                lblCountDv.Text = "Total records found " & dv.ToTable.Rows.Count & " of " & dt.Rows.Count
            Catch ex As Exception
                ' Failures in the one-row branch leave the same button state as in the multi-row
                ' branches: Chart and Save disabled, Export unchanged.
                MsgBox(ex.Message)
                btnChart.Enabled = False 'New
                btnSave.Enabled = False 'New
            End Try
        End If
    End Sub

End Class
