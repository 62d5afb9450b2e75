' Declares the controls, timers and PostgreSQL data-access objects of a wizard window, plus a
' TripleDES and an MD5 provider, and frees the form's component container on disposal; the
' constructor's one step, InitializeComponent, builds the controls and must run before any control
' field is used.
Option Explicit On

Imports System.Security.Cryptography
Imports Npgsql

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Form's disposal run even if disposing the component list
        ' throws.
        Try
            ' Components are released only on explicit disposal (disposing True), not when called
            ' from a finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pbLoad As System.Windows.Forms.PictureBox
    Friend WithEvents pbCreateTable As System.Windows.Forms.ProgressBar
    Friend WithEvents tmr1 As System.Windows.Forms.Timer
    Friend WithEvents tmr2 As System.Windows.Forms.Timer
    Friend WithEvents tmr3 As System.Windows.Forms.Timer
    Friend WithEvents tmr4 As System.Windows.Forms.Timer
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents hp1 As System.Windows.Forms.HelpProvider

    ''' <summary>
    ''' Shared form-level fields, Nothing until assigned.
    ''' </summary>
    Dim cmd As NpgsqlCommand
    Dim cmdb As NpgsqlCommandBuilder
    Dim con As NpgsqlConnection
    Dim adap As NpgsqlDataAdapter

    ''' <summary>
    ''' Both providers are created with each form instance, before the constructor body runs.
    ''' </summary>
    Dim DES As TripleDESCryptoServiceProvider = New TripleDESCryptoServiceProvider
    Dim MD5 As MD5CryptoServiceProvider = New MD5CryptoServiceProvider
End Class
