' Turns the plain-English filter phrases picked in five operator combo boxes into comparison text
' kept in hidden text boxes, and fills the first two operator lists to suit the data type of the
' column chosen for that row. Picking a column in cbo1 or cbo2 finds that column in dt.Columns and
' binds the matching cboFilter box to a phrase list for dates, time spans, text, numbers or
' booleans. Picking a phrase in cboFilterN then runs conver_N. That writes the operator into
' txthidedtN, or for blank tests a whole Isnull predicate built from cboN.Text, and enables,
' disables or presets txtValueN. Dispatch is by exact string equality, so the phrases in the lists
' and in the conver branches must match character for character.
Partial Public Class frmAdvancedSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' conver_1 reads the selected phrase of cbo and writes its operator counterpart into valor.
    ''' The state of the row's value box follows from the phrase: comparison phrases keep txtValue1
    ''' enabled, blank tests disable and clear it, and Yes/No preset it. The value box changed is
    ''' always txtValue1, independent of the cbo argument. An item that matches no branch, such as
    ''' the empty first entry of every bound list, leaves valor and txtValue1 as they were.
    ''' </summary>
    Private Sub conver_1(ByVal cbo As ComboBox, valor As TextBox)
        ' Requires cbo to have a selected item, since calling ToString on Nothing throws
        ' NullReferenceException.
        Dim dado As String = cbo.SelectedItem.ToString
        ' Comparison phrases map straight to operators, e.g. "is less than or equal to" gives
        ' "<=", and the operand is left for the user to type into txtValue1.
        If dado = "equals" Then
            valor.Text = "="
            txtValue1.Enabled = True
        ElseIf dado = "does not equal" Then
            valor.Text = "<>"
            txtValue1.Enabled = True
        ElseIf dado = "is less than" Then
            valor.Text = "<"
            txtValue1.Enabled = True
        ElseIf dado = "is less than or equal to" Then
            valor.Text = "<="
            txtValue1.Enabled = True
        ElseIf dado = "is greater than" Then
            valor.Text = ">"
            txtValue1.Enabled = True
        ElseIf dado = "is greater than or equal to" Then
            valor.Text = ">="
            txtValue1.Enabled = True
        ElseIf dado = "like" Then
            valor.Text = "like"
            txtValue1.Enabled = True
        ElseIf dado = "not like" Then
            valor.Text = "not like"
            txtValue1.Enabled = True
        ElseIf dado = "is blank" Then
            valor.Text = "Isnull(" & cbo1.Text & ",'Null Column') = 'Null Column'"
            txtValue1.Enabled = False
            txtValue1.Text = ""
        ElseIf dado = "is not blank" Then
            valor.Text = "Isnull(" & cbo1.Text & ",'Null Column') <> 'Null Column'"
            txtValue1.Enabled = False
            txtValue1.Text = ""
        ElseIf dado = "Yes" Then
            valor.Text = "="
            txtValue1.Text = "True"
            txtValue1.Enabled = True
        ElseIf dado = "No" Then
            valor.Text = "="
            txtValue1.Text = "False"
            txtValue1.Enabled = True
        ElseIf dado = "is before" Then
            valor.Text = "<"
            txtValue1.Enabled = True
        ElseIf dado = "is before or equal to" Then
            valor.Text = "<="
            txtValue1.Enabled = True
        ElseIf dado = "is after" Then
            valor.Text = ">"
            txtValue1.Enabled = True
        ElseIf dado = "is after or equal to" Then
            valor.Text = ">="
            txtValue1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' conver_2 applies the same mapping as conver_1 to the second filter row, building blank tests
    ''' from cbo2.Text and setting txtValue2.
    ''' </summary>
    Private Sub conver_2(ByVal cbo As ComboBox, valor As TextBox)
        Dim dado As String = cbo.SelectedItem.ToString
        If dado = "equals" Then
            valor.Text = "="
            txtValue2.Enabled = True
        ElseIf dado = "does not equal" Then
            valor.Text = "<>"
            txtValue2.Enabled = True
        ElseIf dado = "is less than" Then
            valor.Text = "<"
            txtValue2.Enabled = True
        ElseIf dado = "is less than or equal to" Then
            valor.Text = "<="
            txtValue2.Enabled = True
        ElseIf dado = "is greater than" Then
            valor.Text = ">"
            txtValue2.Enabled = True
        ElseIf dado = "is greater than or equal to" Then
            valor.Text = ">="
            txtValue2.Enabled = True
        ElseIf dado = "like" Then
            valor.Text = "like"
            txtValue2.Enabled = True
        ElseIf dado = "not like" Then
            valor.Text = "not like"
            txtValue2.Enabled = True
        ElseIf dado = "is blank" Then
            valor.Text = "Isnull(" & cbo2.Text & ",'Null Column') = 'Null Column'"
            txtValue2.Enabled = False
            txtValue2.Text = ""
        ElseIf dado = "is not blank" Then
            valor.Text = "Isnull(" & cbo2.Text & ",'Null Column') <> 'Null Column'"
            txtValue2.Enabled = False
            txtValue2.Text = ""
        ElseIf dado = "Yes" Then
            valor.Text = "="
            txtValue2.Text = "True"
            txtValue2.Enabled = True
        ElseIf dado = "No" Then
            valor.Text = "="
            txtValue2.Text = "False"
            txtValue2.Enabled = True
        ElseIf dado = "is before" Then
            valor.Text = "<"
            txtValue2.Enabled = True
        ElseIf dado = "is before or equal to" Then
            valor.Text = "<="
            txtValue2.Enabled = True
        ElseIf dado = "is after" Then
            valor.Text = ">"
            txtValue2.Enabled = True
        ElseIf dado = "is after or equal to" Then
            valor.Text = ">="
            txtValue2.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' conver_3 applies the same mapping to the third row, using cbo3.Text for blank tests and
    ''' txtValue3 as the value box.
    ''' </summary>
    Private Sub conver_3(ByVal cbo As ComboBox, valor As TextBox)
        Dim dado = cbo.SelectedItem.ToString
        If dado = "equals" Then
            valor.Text = "="
            txtValue3.Enabled = True
        ElseIf dado = "does not equal" Then
            valor.Text = "<>"
            txtValue3.Enabled = True
        ElseIf dado = "is less than" Then
            valor.Text = "<"
            txtValue3.Enabled = True
        ElseIf dado = "is less than or equal to" Then
            valor.Text = "<="
            txtValue3.Enabled = True
        ElseIf dado = "is greater than" Then
            valor.Text = ">"
            txtValue3.Enabled = True
        ElseIf dado = "is greater than or equal to" Then
            txtValue3.Enabled = True
            valor.Text = ">="
        ElseIf dado = "like" Then
            valor.Text = "like"
            txtValue3.Enabled = True
        ElseIf dado = "not like" Then
            valor.Text = "not like"
            txtValue3.Enabled = True
        ElseIf dado = "is blank" Then
            valor.Text = "Isnull(" & cbo3.Text & ",'Null Column') = 'Null Column'"
            txtValue3.Enabled = False
            txtValue3.Text = ""
        ElseIf dado = "is not blank" Then
            valor.Text = "Isnull(" & cbo3.Text & ",'Null Column') <> 'Null Column'"
            txtValue3.Enabled = False
            txtValue3.Text = ""
        ElseIf dado = "Yes" Then
            valor.Text = "="
            txtValue3.Text = "True"
            txtValue3.Enabled = True
        ElseIf dado = "No" Then
            valor.Text = "="
            txtValue3.Text = "False"
            txtValue3.Enabled = True
        ElseIf dado = "is before" Then
            valor.Text = "<"
            txtValue3.Enabled = True
        ElseIf dado = "is before or equal to" Then
            valor.Text = "<="
            txtValue3.Enabled = True
        ElseIf dado = "is after" Then
            valor.Text = ">"
            txtValue3.Enabled = True
        ElseIf dado = "is after or equal to" Then
            valor.Text = ">="
            txtValue3.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' conver_4 applies the same mapping to the fourth row with cbo4.Text and txtValue4.
    ''' </summary>
    Private Sub conver_4(ByVal cbo As ComboBox, valor As TextBox)
        Dim dado As String = cbo.SelectedItem.ToString
        If dado = "equals" Then
            valor.Text = "="
            txtValue4.Enabled = True
        ElseIf dado = "does not equal" Then
            valor.Text = "<>"
            txtValue4.Enabled = True
        ElseIf dado = "is less than" Then
            valor.Text = "<"
            txtValue4.Enabled = True
        ElseIf dado = "is less than or equal to" Then
            valor.Text = "<="
            txtValue4.Enabled = True
        ElseIf dado = "is greater than" Then
            valor.Text = ">"
            txtValue4.Enabled = True
        ElseIf dado = "is greater than or equal to" Then
            valor.Text = ">="
            txtValue4.Enabled = True
        ElseIf dado = "like" Then
            valor.Text = "like"
            txtValue4.Enabled = True
        ElseIf dado = "not like" Then
            valor.Text = "not like"
            txtValue4.Enabled = True
        ElseIf dado = "is blank" Then
            ' Unlike rows one to three, the blank tests here disable txtValue4 but keep whatever
            ' text it already holds.
            valor.Text = "Isnull(" & cbo4.Text & ",'Null Column') = 'Null Column'"
            txtValue4.Enabled = False
        ElseIf dado = "is not blank" Then
            valor.Text = "Isnull(" & cbo4.Text & ",'Null Column') <> 'Null Column'"
            txtValue4.Enabled = False
        ElseIf dado = "Yes" Then
            valor.Text = "="
            txtValue4.Text = "True"
            txtValue4.Enabled = True
        ElseIf dado = "No" Then
            valor.Text = "="
            txtValue4.Text = "False"
            txtValue4.Enabled = True
        ElseIf dado = "is before" Then
            valor.Text = "<"
            txtValue4.Enabled = True
        ElseIf dado = "is before or equal to" Then
            valor.Text = "<="
            txtValue4.Enabled = True
        ElseIf dado = "is after" Then
            valor.Text = ">"
            txtValue4.Enabled = True
        ElseIf dado = "is after or equal to" Then
            valor.Text = ">="
            txtValue4.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' conver_5 applies the same mapping to the fifth row with cbo5.Text and txtValue5.
    ''' </summary>
    Private Sub conver_5(ByVal cbo As ComboBox, valor As TextBox)
        Dim dado As String = cbo.SelectedItem.ToString
        If dado = "equals" Then
            valor.Text = "="
            txtValue5.Enabled = True
        ElseIf dado = "does not equal" Then
            valor.Text = "<>"
            txtValue5.Enabled = True
        ElseIf dado = "is less than" Then
            valor.Text = "<"
            txtValue5.Enabled = True
        ElseIf dado = "is less than or equal to" Then
            valor.Text = "<="
            txtValue5.Enabled = True
        ElseIf dado = "is greater than" Then
            valor.Text = ">"
            txtValue5.Enabled = True
        ElseIf dado = "is greater than or equal to" Then
            valor.Text = ">="
            txtValue5.Enabled = True
        ElseIf dado = "like" Then
            valor.Text = "like"
            txtValue5.Enabled = True
        ElseIf dado = "not like" Then
            txtValue5.Enabled = True
            valor.Text = "not like"
        ElseIf dado = "is blank" Then
            ' As in conver_4, txtValue5 is disabled for blank tests without its text being
            ' cleared.
            valor.Text = "Isnull(" & cbo5.Text & ",'Null Column') = 'Null Column'"
            txtValue5.Enabled = False
        ElseIf dado = "is not blank" Then
            valor.Text = "Isnull(" & cbo5.Text & ",'Null Column') <> 'Null Column'"
            txtValue5.Enabled = False
        ElseIf dado = "Yes" Then
            valor.Text = "="
            txtValue5.Text = "True"
            txtValue5.Enabled = True
        ElseIf dado = "No" Then
            valor.Text = "="
            txtValue5.Text = "False"
            txtValue5.Enabled = True
        ElseIf dado = "is before" Then
            valor.Text = "<"
            txtValue5.Enabled = True
        ElseIf dado = "is before or equal to" Then
            valor.Text = "<="
            txtValue5.Enabled = True
        ElseIf dado = "is after" Then
            valor.Text = ">"
            txtValue5.Enabled = True
        ElseIf dado = "is after or equal to" Then
            valor.Text = ">="
            txtValue5.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Each cboFilterN handler pairs the row's operator combo with its own hidden box txthidedtN,
    ''' so the converted operator for row N always lands in txthidedtN.
    ''' </summary>
    Private Sub cboFilter1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFilter1.SelectedIndexChanged
        conver_1(cboFilter1, txthidedt1)
    End Sub
    Private Sub cboFilter2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFilter2.SelectedIndexChanged
        conver_2(cboFilter2, txthidedt2)
    End Sub
    Private Sub cboFilter3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFilter3.SelectedIndexChanged
        conver_3(cboFilter3, txthidedt3)
    End Sub
    Private Sub cboFilter4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFilter4.SelectedIndexChanged
        conver_4(cboFilter4, txthidedt4)
    End Sub
    Private Sub cboFilter5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFilter5.SelectedIndexChanged
        conver_5(cboFilter5, txthidedt5)
    End Sub
    ''' <summary>
    ''' Choosing a column in cbo1 clears the operator text, enables btnAvSearch, and rebinds
    ''' cboFilter1 to the phrase list for that column's DataType. The column is found by scanning
    ''' dt.Columns for the name equal to the selected item. Types matched by no branch, for example
    ''' Int16 or Byte, leave cboFilter1's previous list and btndtp1 unchanged.
    ''' </summary>
    Private Sub cbo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo1.SelectedIndexChanged
        cboFilter1.Text = ""
        btnAvSearch.Enabled = True
        For Each coluna As DataColumn In dt.Columns
            ' DateTime columns get the before/after phrases and enable btndtp1. Comparing Type
            ' objects with Is here matches the FullName checks in the other branches. Every list
            ' starts with an empty entry, which conver_1 ignores, so a fresh list sets no operator
            ' until a real phrase is picked.
            If coluna.ColumnName = cbo1.SelectedItem AndAlso coluna.DataType Is Type.GetType("System.DateTime", False, False) Then
                Dim lista As New List(Of String) From {"", "equals", "does not equal", "is before", "is before or equal to", "is after", "is after or equal to"}

                cboFilter1.DataSource = lista
                btndtp1.Enabled = True
            ElseIf coluna.ColumnName = cbo1.SelectedItem AndAlso coluna.DataType Is Type.GetType("System.TimeSpan", False, False) Then
                Dim lista As New List(Of String) From {"", "equals", "does not equal", "is before", "is before or equal to", "is after", "is after or equal to"}
                cboFilter1.DataSource = lista
                btndtp1.Enabled = False
            ElseIf coluna.ColumnName = cbo1.SelectedItem AndAlso (coluna.DataType.FullName = "System.String" Or coluna.DataType.FullName = "System.Char") Then
                Dim lista As New List(Of String) From {"", "like", "not like", "is blank", "is not blank"}
                cboFilter1.DataSource = lista
                btndtp1.Enabled = False
            ElseIf coluna.ColumnName = cbo1.SelectedItem AndAlso (coluna.DataType.FullName = "System.Decimal" Or coluna.DataType.FullName = "System.Single" Or coluna.DataType.FullName = "System.Int32" Or coluna.DataType.FullName = "System.UInt32" Or coluna.DataType.FullName = "System.Int64" Or coluna.DataType.FullName = "System.UInt64" Or coluna.DataType.FullName = "System.Double" Or coluna.DataType.FullName = "System.Guid") Then
                Dim lista As New List(Of String) From {"", "equals", "does not equal", "is less than", "is less than or equal to", "is greater than", "is greater than or equal to"}
                cboFilter1.DataSource = lista
                btndtp1.Enabled = False
            ElseIf coluna.ColumnName = cbo1.SelectedItem AndAlso coluna.DataType.FullName = "System.Boolean" Then
                Dim lista As New List(Of String) From {"", "Yes", "No"}
                cboFilter1.DataSource = lista
                btndtp1.Enabled = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' cbo2 does the same for the second row through cboFilter2 and btndtp2, testing types by
    ''' FullName only. Unlike the cbo1 handler, it does not change btnAvSearch.
    ''' </summary>
    Private Sub cbo2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo2.SelectedIndexChanged
        cboFilter2.Text = ""
        For Each coluna As DataColumn In dt.Columns
            ' For example, a column whose DataType.FullName is "System.DateTime" gets the date
            ' list and enables btndtp2.
            If coluna.ColumnName = cbo2.SelectedItem AndAlso coluna.DataType.FullName = "System.DateTime" Then
                Dim lista As New List(Of String) From {"", "equals", "does not equal", "is before", "is before or equal to", "is after", "is after or equal to"}
                cboFilter2.DataSource = lista
                btndtp2.Enabled = True
            ElseIf coluna.ColumnName = cbo2.SelectedItem AndAlso coluna.DataType.FullName = "System.TimeSpan" Then
                Dim lista As New List(Of String) From {"", "equals", "does not equal", "is before", "is before or equal to", "is after", "is after or equal to"}
                cboFilter2.DataSource = lista
                btndtp2.Enabled = False
            ElseIf coluna.ColumnName = cbo2.SelectedItem AndAlso (coluna.DataType.FullName = "System.String" Or coluna.DataType.FullName = "System.Char") Then
                Dim lista As New List(Of String) From {"", "like", "not like", "is blank", "is not blank"}
                cboFilter2.DataSource = lista
                btndtp2.Enabled = False
            ElseIf coluna.ColumnName = cbo2.SelectedItem AndAlso (coluna.DataType.FullName = "System.Decimal" Or coluna.DataType.FullName = "System.Single" Or coluna.DataType.FullName = "System.Int32" Or coluna.DataType.FullName = "System.UInt32" Or coluna.DataType.FullName = "System.Int64" Or coluna.DataType.FullName = "System.UInt64" Or coluna.DataType.FullName = "System.Double" Or coluna.DataType.FullName = "System.Guid") Then
                Dim lista As New List(Of String) From {"", "equals", "does not equal", "is less than", "is less than or equal to", "is greater than", "is greater than or equal to"}
                cboFilter2.DataSource = lista
                btndtp2.Enabled = False
            ElseIf coluna.ColumnName = cbo2.SelectedItem AndAlso coluna.DataType.FullName = "System.Boolean" Then
                Dim lista As New List(Of String) From {"", "Yes", "No"}
                cboFilter2.DataSource = lista
                btndtp2.Enabled = False
            End If
        Next
    End Sub

End Class
