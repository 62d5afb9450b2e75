Imports Npgsql
Imports System.Threading.Thread

Partial Public Class frmSelectionPanel
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private PeriodPc As String = String.Empty
    Private DES As New System.Security.Cryptography.TripleDESCryptoServiceProvider
    Private MD5 As New System.Security.Cryptography.MD5CryptoServiceProvider

    Private store As New Dictionary(Of Integer, Integer)
    Private Const initialSize As Integer = 5000000
    Private numberOfRows As Integer = initialSize

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Only on explicit Dispose; components stays Nothing when the designer added none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
                ' Mono's NotifyIcon does not join components: left to its finalizer, it takes the tray icon down after the window system is gone.
                nti1.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is still disposed even when disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
