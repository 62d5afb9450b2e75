''' <summary>
''' Shows summary statistics for one column of a table held in the application settings. On load it
''' reads that table and a stored column ordinal, then finds the column at that ordinal. If the
''' column has one of the listed numeric types, it fills a ResumeData object with the column's sum,
''' maximum, minimum, count and average, adds a saved cell value, and shows the object in the
''' property grid pg1. Escape closes the form.
''' </summary>
Public Class frmResumeData

    Friend dt As DataTable
    Friend iCol As Integer = 0
    Friend nameCol As String = String.Empty

    Private Sub frmResumeData_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmResumeData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dt = My.Settings.DataTable_value
        iCol = My.Settings.int_Row_in_Window
        ' Only the column whose ordinal matches is used; if none matches, nameCol stays empty and
        ' the grid is never set.
        For Each v As DataColumn In dt.Columns
            If iCol = v.Ordinal Then
                nameCol = v.ColumnName
                ' A column has one type, so at most one comparison can be true, and the Xor chain
                ' is true exactly when one matches; other types leave the grid empty.
                If v.DataType = System.Type.GetType("System.Decimal", False, False) Xor _
                    v.DataType = System.Type.GetType("System.Single", False, False) Xor _
                    v.DataType = System.Type.GetType("System.Int32", False, False) Xor _
                    v.DataType = System.Type.GetType("System.UInt32", False, False) Xor _
                    v.DataType = System.Type.GetType("System.Int64", False, False) Xor _
                    v.DataType = System.Type.GetType("System.UInt64", False, False) Xor _
                    v.DataType = System.Type.GetType("System.Double", False, False) Xor _
                    v.DataType = System.Type.GetType("System.GUID", False, False) Then

                    Dim c As New ResumeData

                    ' The column name is bracketed and escaped in the expression, so Compute can
                    ' parse any name.
                    Dim expCol As String = "[" + nameCol.Replace("\", "\\").Replace("]", "\]") + "]"
                    ' The filter argument is Nothing, so each aggregate runs over every row of the
                    ' table.
                    c.Sum = dt.Compute("SUM (" + expCol + ")", Nothing)
                    c.MaxValue = dt.Compute("MAX (" + expCol + ")", Nothing)
                    c.MinValue = dt.Compute("MIN (" + expCol + ")", Nothing)
                    c.RowCount = dt.Compute("COUNT (" + expCol + ")", Nothing)
                    c.CellValue = My.Settings.Load_Image_Cell.ToString()

                    'calculation Average value
                    c.Average = dt.Compute("AVG (" + expCol + ")", Nothing)

                    pg1.SelectedObject = c

                End If
            End If

        Next

    End Sub
End Class
