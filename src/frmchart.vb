''' <summary>
''' The chart window of the main grid: frmSelectedChart, fed with the table loaded in
''' frmSelectionPanel.FndRep. The grid is copied into My.Settings.Dataset_Chart (as
''' frmAdvancedSearch.Create_Chart does) before frmSelectedChart's Load reads it.
''' </summary>
Public Class frmchart
    Inherits frmSelectedChart

    Public Sub New()
        Dim dgv As DataGridView = frmSelectionPanel.FndRep
        Dim dst As New DataSet()
        dst.Tables.Add()
        For Each col As DataGridViewColumn In dgv.Columns
            dst.Tables(0).Columns.Add(col.HeaderText)
        Next
        For Each row As DataGridViewRow In dgv.Rows
            If Not row.IsNewRow Then dst.Tables(0).Rows.Add(row.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value).ToArray())
        Next
        My.Settings.Dataset_Chart = dst
    End Sub
End Class
