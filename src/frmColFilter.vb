' Lets the user build a one- or two-condition row filter on a single column of a table kept in
' application settings, and shows the matching rows in the grid on the selection panel's first
' tab. When the form loads, the column's stored type name decides which operator phrases the two
' combo boxes offer. Each combo selection is turned into an operator fragment and kept in a hidden
' text box. Apply then joins those fragments, the hidden column name and the typed values into a
' DataView RowFilter expression. The two check boxes are exclusive AND/OR switches that unlock the
' second condition, and closing the form calls RemoveFilter on the panel's FndRep.
Imports NORVEDEX.DataGridViewAutoFilterColumnHeaderCell
Public Class frmColFilter
    ''' <summary>
    ''' Source table, read from settings on load; every Apply filters a fresh view over it, so
    ''' earlier filters never stack.
    ''' </summary>
    Dim dt As DataTable
    ''' <summary>
    ''' Rebuilt on each Apply and bound to the result grid.
    ''' </summary>
    Dim dv As DataView
    Dim ds As DataSet
    ''' <summary>
    ''' Escape closes the form, which runs the FormClosing handler attached in Load.
    ''' </summary>
    Private Sub esc_keyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
    ''' <summary>
    ''' Attached with AddHandler at the end of Load rather than by a Handles clause, so it runs only
    ''' for a form whose Load reached that point.
    ''' </summary>
    Private Sub frmColFilter_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        RemoveFilter(frmSelectionPanel.FndRep)
    End Sub
    ''' <summary>
    ''' Reads the table, column name and column type name from settings, so these must be written
    ''' before the form is shown; a type name not listed below leaves both combo boxes without
    ''' items.
    ''' </summary>
    Private Sub frmColFilter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
        dt = My.Settings.DataTable_value
        ' The hidden text boxes carry state between handlers: the column name here, the filter
        ' expression, and the two operator fragments set by conver_cbo and conver_cbo2. The column
        ' name is set before the combo data sources because binding them fires
        ' SelectedIndexChanged, which reads it.
        txthidecol.Text = My.Settings.Col_Name_Filter
        txthidequery.Visible = False
        txthidecol.Visible = False
        txthideValue.Visible = False
        txthidevalue2.Visible = False
        lblColumn.Text = "Find rows in column : " & txthidecol.Text
        ' Only one of these equality tests can be true at once, so Xor here and in the chains
        ' below picks the branch whenever the type name matches any listed type.
        If My.Settings.Col_DataType_Filter = "System.DateTime" Xor My.Settings.Col_DataType_Filter = "System.TimeSpan" Then
            ' The leading empty entry lets a condition stay unset; it matches no branch in
            ' conver_cbo, so the stored operator fragment is left unchanged.
            Dim datetimeFilter() As String = {"", "equals", "does not equal", "is before", "is before or equal to", "is after", "is after or equal to"}
            cbofilter1.DataSource = datetimeFilter.ToList
            cboFilter2.DataSource = datetimeFilter.ToList
        ElseIf My.Settings.Col_DataType_Filter = "System.String" Xor
                    My.Settings.Col_DataType_Filter = "System.Char" Then
            Dim stringFilter() As String = {"", "like", "not like", "is blank", "is not blank"}
            cbofilter1.DataSource = stringFilter.ToList
            cboFilter2.DataSource = stringFilter.ToList
        ElseIf My.Settings.Col_DataType_Filter = "System.Decimal" Xor
                My.Settings.Col_DataType_Filter = "System.Single" Xor
                My.Settings.Col_DataType_Filter = "System.Int32" Xor
                My.Settings.Col_DataType_Filter = "System.UInt32" Xor
                My.Settings.Col_DataType_Filter = "System.Int64" Xor
                My.Settings.Col_DataType_Filter = "System.UInt64" Xor
                My.Settings.Col_DataType_Filter = "System.Double" Xor
                My.Settings.Col_DataType_Filter = "System.Guid" Then
            ' Guid shares the numeric operators; its values are still quoted in the expression
            ' Apply builds.
            Dim numberFilter() As String _
                = {"", "equals", "does not equal", "is less than", "is less than or equal to", "is greater than", "is greater than or equal to"}
            cbofilter1.DataSource = numberFilter.ToList
            cboFilter2.DataSource = numberFilter.ToList
        ElseIf My.Settings.Col_DataType_Filter = "System.Boolean" Then
            ' Yes and No both map to '=' in conver_cbo, which also writes True or False into the
            ' value box.
            Dim boolFilter() As String = {"", "Yes", "No"}
            cbofilter1.DataSource = boolFilter.ToList
            cboFilter2.DataSource = boolFilter.ToList
        End If
        ' The second condition stays locked until cb1 or cb2 is checked.
        cboFilter2.Enabled = False
        txtValue2.Enabled = False
        AddHandler Me.FormClosing, AddressOf frmColFilter_FormClosing
    End Sub

    ''' <summary>
    ''' cb1 and cb2 exclude each other: checking one unchecks the other, whose handler then sees one
    ''' box still checked and leaves the second condition enabled. Unchecking the last checked box
    ''' disables and clears the second condition.
    ''' </summary>
    Private Sub cb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb1.CheckedChanged
        If cb1.Checked Then
            cb2.Checked = False
            cboFilter2.Enabled = True
            txtValue2.Enabled = True
        End If
        If cb1.Checked = False AndAlso cb2.Checked = False Then
            cboFilter2.Enabled = False
            txtValue2.Enabled = False
            cboFilter2.Text = ""
            txtValue2.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Mirror of cb1_CheckedChanged; cb2 joins the conditions with OR where cb1 joins them with
    ''' AND.
    ''' </summary>
    Private Sub cb2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb2.CheckedChanged
        If cb2.Checked Then
            cb1.Checked = False
            cboFilter2.Enabled = True
            txtValue2.Enabled = True
        End If
        If cb1.Checked = False AndAlso cb2.Checked = False Then
            cboFilter2.Enabled = False
            txtValue2.Enabled = False
            cboFilter2.Text = ""
            txtValue2.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Builds the RowFilter text in txthidequery from the operator fragments chosen earlier, then
    ''' applies it. With neither box checked only condition 1 is used; cb1 joins condition 2 with
    ''' AND, cb2 with OR. Values are wrapped in single quotes with embedded quotes doubled, e.g.
    ''' column Name, like, O'Brien gives [Name] like '%O''Brien%'.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        txthidequery.Text = ""
        ' With no selection at all the grid is left as it is, while the empty first entry gives an
        ' empty filter that shows every row.
        If cb1.Checked = False And cb2.Checked = False Then
            If cbofilter1.SelectedIndex = -1 Then
                Exit Sub
            End If

            If cbofilter1.Text = "" Then
                txthidequery.Text = ""
            ElseIf cbofilter1.Text = "like" Or cbofilter1.Text = "not like" Then
                ' The % on both sides makes like match the text anywhere in the cell.
                txthidequery.Text = "[" & txthidecol.Text & "] " & txthideValue.Text & " '%" & txtValue1.Text.Replace("'", "''") & "%'"
            ElseIf cbofilter1.Text = "is blank" Or cbofilter1.Text = "is not blank" Then
                ' Blank tests are complete expressions already built by conver_cbo, so the value
                ' box is ignored.
                txthidequery.Text = txthideValue.Text
            Else
                ' Comparison operators take the value as a quoted literal, e.g. Qty, is greater
                ' than, 5 gives [Qty] > '5'.
                txthidequery.Text = "[" & txthidecol.Text & "] " & txthideValue.Text & " '" & txtValue1.Text.Replace("'", "''") & "'"
            End If
        End If

        ' Condition 1 is rebuilt exactly as in the single-condition case, then condition 2 is
        ' appended with AND, e.g. [Qty] >= '5' AND [Qty] < '10'.
        If cb1.Checked = True Then
            If cbofilter1.Text = "like" Or cbofilter1.Text = "not like" Then
                txthidequery.Text = "[" & txthidecol.Text & "] " & txthideValue.Text & " '%" & txtValue1.Text.Replace("'", "''") & "%'"
            ElseIf cbofilter1.Text = "is blank" Or cbofilter1.Text = "is not blank" Then
                txthidequery.Text = txthideValue.Text
            Else
                txthidequery.Text = "[" & txthidecol.Text & "] " & txthideValue.Text & " '" & txtValue1.Text.Replace("'", "''") & "'"
            End If

            ' Condition 2 reads its operator from txthidevalue2 but always targets the same column
            ' as condition 1.
            If cboFilter2.Text = "like" Or cboFilter2.Text = "not like" Then
                txthidequery.Text = txthidequery.Text & " AND " & "[" & txthidecol.Text & "] " & txthidevalue2.Text & " '%" & txtValue2.Text.Replace("'", "''") & "%'"
            ElseIf cboFilter2.Text = "is blank" Or cboFilter2.Text = "is not blank" Then
                txthidequery.Text = txthidequery.Text & " AND " & txthidevalue2.Text
            Else
                txthidequery.Text = txthidequery.Text & " AND " & "[" & txthidecol.Text & "] " & txthidevalue2.Text & " '" & txtValue2.Text.Replace("'", "''") & "'"
            End If
        End If
        ' Same as the AND branch but joined with OR, so a row matching either condition is kept.
        If cb2.Checked = True Then
            If cbofilter1.Text = "like" Or cbofilter1.Text = "not like" Then
                txthidequery.Text = "[" & txthidecol.Text & "] " & txthideValue.Text & " '%" & txtValue1.Text.Replace("'", "''") & "%'"
            ElseIf cbofilter1.Text = "is blank" Or cbofilter1.Text = "is not blank" Then
                txthidequery.Text = txthideValue.Text
            Else
                txthidequery.Text = "[" & txthidecol.Text & "] " & txthideValue.Text & " '" & txtValue1.Text.Replace("'", "''") & "'"
            End If

            If cboFilter2.Text = "like" Or cboFilter2.Text = "not like" Then
                txthidequery.Text = txthidequery.Text & " OR " & "[" & txthidecol.Text & "] " & txthidevalue2.Text & " '%" & txtValue2.Text.Replace("'", "''") & "%'"
            ElseIf cboFilter2.Text = "is blank" Or cboFilter2.Text = "is not blank" Then
                txthidequery.Text = txthidequery.Text & " OR " & txthidevalue2.Text
            Else
                txthidequery.Text = txthidequery.Text & " OR " & "[" & txthidecol.Text & "] " & txthidevalue2.Text & " '" & txtValue2.Text.Replace("'", "''") & "'"
            End If
        End If
        ' If the DataView rejects the expression when RowFilter is set, the message is shown and
        ' the grid keeps its previous source.
        Try
            Dim tabImport As TabControl = frmSelectionPanel.tabImport
            Dim lblCount_Show As Label = frmSelectionPanel.lblCount_Show
            Dim lblCount_Hide As Label = frmSelectionPanel.lblCount_Hide
            dv = New DataView(dt)
            dv.RowFilter = txthidequery.Text
            ' The grid is taken to be the first control on the first tab page; if it is not, the
            ' cast throws into the Catch.
            CType(tabImport.TabPages(0).Controls(0), DataGridView).DataSource = dv
            setrownumber(CType(tabImport.TabPages(0).Controls(0), DataGridView))
            lblCount_Hide.Visible = False
            lblCount_Show.Visible = True
            ' Counts the filtered rows against the full table, e.g. 3 of 10 records found.
            lblCount_Show.Text = dv.ToTable().Rows.Count & " of " & dt.Rows.Count & " records found"
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Runs on every cbofilter1 selection change and turns the chosen phrase into the operator
    ''' fragment stored in val. It enables txtValue1 only when the condition needs a typed value.
    ''' The before and after phrases map to the same &lt;, &lt;=, &gt; and &gt;= as the less and
    ''' greater phrases.
    ''' </summary>
    Private Sub conver_cbo(cbo As ComboBox, val As TextBox)
        Dim selected As String = cbo.SelectedItem.ToString
        If selected = "equals" Then
            val.Text = "="
            txtValue1.Enabled = True
        ElseIf selected = "does not equal" Then
            val.Text = "<>"
            txtValue1.Enabled = True
        ElseIf selected = "is less than" Then
            val.Text = "<"
            txtValue1.Enabled = True
        ElseIf selected = "is less than or equal to" Then
            val.Text = "<="
            txtValue1.Enabled = True
        ElseIf selected = "is greater than" Then
            val.Text = ">"
            txtValue1.Enabled = True
        ElseIf selected = "is greater than or equal to" Then
            val.Text = ">="
            txtValue1.Enabled = True
        ElseIf selected = "like" Then
            val.Text = "like"
            txtValue1.Enabled = True
        ElseIf selected = "not like" Then
            val.Text = "not like"
            txtValue1.Enabled = True
        ElseIf selected = "is blank" Then
            ' For blank tests the fragment is a whole expression: IsNull swaps a null cell for a
            ' marker string, so column Name gives Isnull([Name],'Null Column') = 'Null Column',
            ' which holds for null cells. An empty string is not null and is not treated as blank.
            val.Text = "Isnull([" & txthidecol.Text & "],'Null Column') = 'Null Column'"

            txtValue1.Enabled = False
            txtValue1.Text = ""
        ElseIf selected = "is not blank" Then
            val.Text = "Isnull([" & txthidecol.Text & "], 'Null column') <> 'Null column'"
            txtValue1.Enabled = False
            txtValue1.Text = ""
        ElseIf selected = "Yes" Then
            val.Text = "="
            ' The boolean choice supplies its own value, so Apply builds e.g. [Active] = 'True'.
            txtValue1.Text = "True"
            txtValue1.Enabled = True
        ElseIf selected = "No" Then
            val.Text = "="
            txtValue1.Text = "False"
            txtValue1.Enabled = True
        ElseIf selected = "is before" Then
            val.Text = "<"
            txtValue1.Enabled = True
        ElseIf selected = "is before or equal to" Then
            val.Text = "<="
            txtValue1.Enabled = True
        ElseIf selected = "is after" Then
            val.Text = ">"
            txtValue1.Enabled = True
        ElseIf selected = "is after or equal to" Then
            val.Text = ">="
            txtValue1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Same mapping as conver_cbo for the second condition, driving txtValue2; the blank cases
    ''' disable txtValue2 without clearing it.
    ''' </summary>
    Private Sub conver_cbo2(cbo As ComboBox, val As TextBox)
        Dim selected As String = cbo.SelectedItem.ToString
        If selected = "equals" Then
            val.Text = "="
            txtValue2.Enabled = True
        ElseIf selected = "does not equal" Then
            val.Text = "<>"
            txtValue2.Enabled = True
        ElseIf selected = "is less than" Then
            val.Text = "<"
            txtValue2.Enabled = True
        ElseIf selected = "is less than or equal to" Then
            val.Text = "<="
            txtValue2.Enabled = True
        ElseIf selected = "is greater than" Then
            val.Text = ">"
            txtValue2.Enabled = True
        ElseIf selected = "is greater than or equal to" Then
            val.Text = ">="
            txtValue2.Enabled = True
        ElseIf selected = "like" Then
            val.Text = "like"
            txtValue2.Enabled = True
        ElseIf selected = "not like" Then
            val.Text = "not like"
            txtValue2.Enabled = True
        ElseIf selected = "is blank" Then
            val.Text = "Isnull([" & txthidecol.Text & "],'Null Column') = 'Null Column'"
            txtValue2.Enabled = False
        ElseIf selected = "is not blank" Then
            val.Text = "Isnull([" & txthidecol.Text & "],'Null Column') <> 'Null Column'"
            txtValue2.Enabled = False
        ElseIf selected = "Yes" Then
            val.Text = "="
            txtValue2.Text = "True"
            txtValue2.Enabled = True
        ElseIf selected = "No" Then
            val.Text = "="
            txtValue2.Text = "False"
            txtValue2.Enabled = True
        ElseIf selected = "is before" Then
            val.Text = "<"
            txtValue2.Enabled = True
        ElseIf selected = "is before or equal to" Then
            val.Text = "<="
            txtValue2.Enabled = True
        ElseIf selected = "is after" Then
            val.Text = ">"
            txtValue2.Enabled = True
        ElseIf selected = "is after or equal to" Then
            val.Text = ">="
            txtValue2.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Restyles the result grid from user settings and numbers each row header from 1, e.g. the row
    ''' at index 0 shows 1. It runs after binding, so the numbers follow the filtered rows in their
    ''' current order.
    ''' </summary>
    Private Sub setrownumber(ByVal dgv As DataGridView)
        With dgv.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Navy
            .ForeColor = Color.White
            .Font = New Font(dgv.Font, FontStyle.Bold)
        End With
        With dgv
            .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
            .ColumnHeadersHeight = 30
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .GridColor = Color.Black
            .CellBorderStyle = My.Settings.BorderCell_User
            .BackgroundColor = Color.WhiteSmoke
            .ColumnHeadersDefaultCellStyle.ForeColor = Color.White
            .ColumnHeadersDefaultCellStyle.BackColor = Color.Black
            .RowHeadersDefaultCellStyle.BackColor = Color.Black
            .RowHeadersDefaultCellStyle.SelectionBackColor = Color.Empty
            .AllowUserToOrderColumns = True
            .DefaultCellStyle.SelectionBackColor = Color.Sienna
            .DefaultCellStyle.SelectionForeColor = Color.White
            ' The zoom setting is stored as text and used as the font size in points.
            Dim zoom As Single = Convert.ToSingle(My.Settings.Str_Value_Zoom)
            .DefaultCellStyle.Font = New Font(My.Settings.Font_User, zoom, My.Settings.FontStyle_User)
            .DefaultCellStyle.ForeColor = My.Settings.FontColor_User
            .RowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row
            .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.Frm_Color_Row1
        End With
        For Each row As DataGridViewRow In dgv.Rows
            row.HeaderCell.Value = (row.Index + 1).ToString
            row.HeaderCell.ToolTipText = (row.Index + 1).ToString
        Next row
    End Sub

    ''' <summary>
    ''' Keeps txthideValue in step with the first combo box so that Apply reads the current
    ''' operator.
    ''' </summary>
    Private Sub cboDataType1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbofilter1.SelectedIndexChanged
        conver_cbo(cbofilter1, txthideValue)
    End Sub

    ''' <summary>
    ''' Keeps txthidevalue2 in step with the second combo box for the AND/OR condition.
    ''' </summary>
    Private Sub cboDataType2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFilter2.SelectedIndexChanged
        conver_cbo2(cboFilter2, txthidevalue2)
    End Sub

    Private Sub cbofilter1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbofilter1.SelectedIndexChanged

    End Sub
End Class
