''' <summary>
''' A small dialog that opens the pricing page in the default web handler through Process.Start and
''' closes from its Close button or Escape.
''' </summary>
Public Class frmPromotionalCode

    Private Sub frmPromotionalCode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.Frm_Color
    End Sub

    ' The pricing page, as frmvalidate's Buy button opens it.
    Private Sub btnBuy_Click(sender As Object, e As EventArgs) Handles btnBuy.Click
        Dim url As String = "http://www.vendor.example/Pricing/"
        Process.Start(url)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmPromotionalCode_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
