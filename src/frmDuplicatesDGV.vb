' Shows a grid and a count label that other code can reach through properties and fill. The export
' button opens a modal export dialog owned by this form, and Escape closes the form.
Imports Npgsql
Imports System.Data.OleDb
Imports System.IO 'Classes for reading and writing to files (such as XML or text)
Imports System.Xml 'Classes used for creating and reading XML documents

Public Class frmDuplicatesDGV
    Dim ds As DataSet
    Dim dt As DataTable
    Dim dv As DataView

    ''' <summary>
    ''' The setter only repoints the field. It does not add the given grid to this form's controls.
    ''' </summary>
    Public Property dgv() As DataGridView
        Get
            Return Me.dgv1
        End Get
        Set(ByVal value As DataGridView)
            Me.dgv1 = value
        End Set
    End Property

    Public Property lbl() As Label
        Get
            Return Me.lblCount
        End Get
        Set(ByVal value As Label)
            Me.lblCount = value
        End Set
    End Property

    Private Sub btnExportDuplicate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExportDuplicate.Click
        Dim frm As New frmAdSearchExport
        ' Blocks until the export dialog closes.
        frm.ShowDialog(Me)
    End Sub

    Private Sub frmDuplicatesDGV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    Private Sub frmDuplicatesDGV_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
