' Declares fields for a Windows Forms form: controls including a split container, a context menu
' with grid export, print, copy, row-height, file-import and sort items, and a timer; PostgreSQL
' data-access objects from Npgsql; and a Win32 SendMessage import. All of these are instance state
' shared by every part of this partial class.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Threading.Thread
Imports System.Data.OleDb

Imports System.Data.DataTableExtensions

Imports System.Net.Mail
Imports System.ComponentModel


Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D


Imports System.Environment
Imports System.Security.Cryptography

Imports Microsoft.Win32

Imports npgsql
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Printing

Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSelectionPanel
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents scWelcomeTop As System.Windows.Forms.SplitContainer
    Friend WithEvents cmsOtherTabs As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ExportGridToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintCurrentRowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RowHeightToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertDataFromFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can touch controls
    ''' directly.
    ''' </summary>
    Friend WithEvents TmrAfterFirst As System.Windows.Forms.Timer
    Friend WithEvents PrintCurrentRowsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToClipboardToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SortColumnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Dim adap As NpgsqlDataAdapter
    Dim con As NpgsqlConnection
    Dim ds As DataSet
    ''' <summary>
    ''' A command builder can generate insert, update and delete commands only for an adapter whose
    ''' select command returns key columns.
    ''' </summary>
    Dim cmdbl As NpgsqlCommandBuilder
    Dim cmd As NpgsqlCommand
    Dim dt As DataTable
    Dim addgv As DataGridView
    Dim changes As DataSet
    
    ''' <summary>
    ''' Without WithEvents, this tab control's events cannot be bound through Handles clauses.
    ''' </summary>
    Friend tcTabInsideTables As TabControl

    Const initialValue As Integer = -1
    Private newRowNeeded As Boolean

    ''' <summary>
    ''' Auto picks the Unicode or ANSI entry point; the call blocks until the target window has
    ''' processed the message.
    ''' </summary>
    Public Declare Auto Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

End Class
