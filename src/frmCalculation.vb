' Lets the user pick a column of the first DataTable in a DataSet held in application settings and
' run an aggregate over it. Load fills the list view with each column's name and type. Selecting a
' column loads the operation combo with aggregates suited to that type. Changing the operation
' writes the matching aggregate keyword into a hidden textbox. Calculate builds a
' DataTable.Compute expression from that keyword and the selected column and shows the result, so
' the hidden textbox and the col field carry state between handlers.
Imports Npgsql
Imports System.Data
Public Class frmCalculation

    Private ds As DataSet
    Private dt As DataTable, dv As DataView
    ''' <summary>
    ''' Selected column name, set in btnCalculate_Click just before it is used in the expression.
    ''' </summary>
    Private col As String = Nothing

    Private Sub frmCalculation_Load(sender As Object, e As EventArgs) Handles Me.Load
        ds = My.Settings.ds_Row_in_Windows
        dt = ds.Tables(0)
        With lv1
            .View = View.Details
            .GridLines = False
            .FullRowSelect = True
            .CheckBoxes = False
            .MultiSelect = False
            .HideSelection = False
            .SmallImageList = imgList
            .Columns.Add("Column Name", 150)
            .Columns.Add("Date Type", 100)
            For Each col As DataColumn In dt.Columns
                ' Each column row uses image index 1 of imgList.
                Dim lvi As ListViewItem = .Items.Add(col.ColumnName, 1)
                lvi.SubItems.Add(col.DataType.Name)
            Next

        End With

        ' The hidden textbox only stores the aggregate keyword chosen by conver and is never
        ' shown.
        txthidetype.Visible = False
        lblStatus.Text = ""
    End Sub

    Private Sub cboOperationType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboOperationType.SelectedIndexChanged


        conver(cboOperationType, txthidetype)

    End Sub

    Private Sub lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv1.SelectedIndexChanged
        Dim dDateTime() As String
        Dim dString() As String
        Dim dNumber() As String
        Dim dBoolean() As String

        ' Each column is matched to the selected item by name, then by type name. Types not listed
        ' below, such as SByte or UInt16, leave the combo's previous list in place.
        For Each col As DataColumn In dt.Columns
            For Each lvi As ListViewItem In lv1.SelectedItems
                If lvi.Selected Then
                    If col.ColumnName = lvi.Text And col.DataType.Name = "DateTime" Then
                        dDateTime = {"None", "Maximum", "Minimum", "Count"}
                        cboOperationType.DataSource = dDateTime.ToList
                    ElseIf col.ColumnName = lvi.Text And col.DataType.Name = "TimeSpan" Then
                        dDateTime = {"None", "Maximum", "Minimum", "Count"}
                        cboOperationType.DataSource = dDateTime.ToList
                    ElseIf col.ColumnName = lvi.Text And (col.DataType.Name = "String" Or col.DataType.Name = "Char" Or col.DataType.Name = "Guid") Then
                        dString = {"None", "Count"}
                        cboOperationType.DataSource = dString.ToList
                    ElseIf col.ColumnName = lvi.Text And (col.DataType.Name = "Decimal" Or col.DataType.Name = "Single" Or col.DataType.Name = "Int32" Or col.DataType.Name = "UInt32" Or col.DataType.Name = "Int64" Or col.DataType.Name = "UInt64" Or col.DataType.Name = "Double" Or col.DataType.Name = "Int16" Or col.DataType.Name = "Byte") Then
                        ' Only numeric types offer Sum, Average, StDev and Var, which need
                        ' numbers.
                        dNumber = {"None", "Sum", "Average", "Maximum", "Minimum", "Count", "Standard Deviation", "Variance"}
                        cboOperationType.DataSource = dNumber.ToList
                    ElseIf col.ColumnName = lvi.Text And col.DataType.Name = "Boolean" Then
                        ' Boolean offers only None, which leaves the keyword empty and so blocks
                        ' calculation.
                        dBoolean = {"None"}
                        cboOperationType.DataSource = dBoolean.ToList
                    End If
                End If

            Next
        Next

    End Sub

    ''' <summary>
    ''' Maps a display label to its Compute aggregate name. Labels not listed leave the textbox
    ''' unchanged.
    ''' </summary>
    Private Sub conver(ByVal cbo As ComboBox, ByVal valor As TextBox)
        Dim x As String
        x = cbo.SelectedItem.ToString
        If x = "None" Then valor.Text = ""
        If x = "Sum" Then valor.Text = "SUM"
        If x = "Average" Then valor.Text = "AVG"
        If x = "Maximum" Then valor.Text = "MAX"
        If x = "Minimum" Then valor.Text = "MIN"
        If x = "Count" Then valor.Text = "COUNT"
        If x = "Standard Deviation" Then valor.Text = "StDev"
        If x = "Variance" Then valor.Text = "Var"
    End Sub

    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click
        Dim sum As Object
        Try
            For Each lvi As ListViewItem In lv1.SelectedItems
                If lvi.Selected Then
                    col = lvi.Text
                End If
            Next

            ' An empty keyword comes from None, so outputs are cleared and nothing is computed.
            If txthidetype.Text = "" Then
                txtValue.Text = ""
                lblStatus.Text = ""
                Exit Sub
            Else

                ' For column Price with keyword SUM the expression is SUM([Price]). Backslash and
                ' closing bracket are escaped so the name stays inside its brackets. A Nothing
                ' filter aggregates all rows.
                sum = dt.Compute("" & txthidetype.Text & "([" & col.Replace("\", "\\").Replace("]", "\]") & "])", Nothing)

                txtValue.Text = sum.ToString()

            End If
        Catch ex As Exception
            ' Any failure, including a Nothing col when no item is selected, clears both outputs.
            MsgBox("Error calculating values", , "Custom Calculation")
            lblStatus.Text = ""
            txtValue.Text = ""
            Exit Sub
        End Try
        ' Runs only after a successful calculation, so the status shows what txtValue holds.
        lblStatus.ForeColor = Color.Maroon
        lblStatus.Text = cboOperationType.Text & " for '" & col & "' is " & txtValue.Text
    End Sub

End Class
