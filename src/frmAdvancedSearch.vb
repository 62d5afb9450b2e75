' Partial class for a Windows Forms dialog that holds a tabbed set of numbered filter controls, a
' grid, a list view, buttons, a DataView/DataTable/DataSet trio and two per-user paths for a
' saved-views XML file. The constructor builds the controls through InitializeComponent, after the
' field initializers have already set both paths. Dispose releases the component container, then
' always hands off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAdvancedSearch
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets handlers bind to these controls with Handles clauses and lets other
    ''' code in the same assembly read or set them directly.
    ''' </summary>
    Friend WithEvents txthidequery As System.Windows.Forms.TextBox
    Friend WithEvents txthidedt5 As System.Windows.Forms.TextBox
    Friend WithEvents txthidedt3 As System.Windows.Forms.TextBox
    Friend WithEvents txthidedt4 As System.Windows.Forms.TextBox
    Friend WithEvents txthidedt2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCountDv As System.Windows.Forms.Label
    Friend WithEvents txthidedt1 As System.Windows.Forms.TextBox
    Friend WithEvents tbFilters As System.Windows.Forms.TabControl
    Friend WithEvents tb1 As System.Windows.Forms.TabPage
    Friend WithEvents pnlFilters As System.Windows.Forms.Panel
    Friend WithEvents cboANDOR4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboANDOR3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboANDOR2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboANDOR1 As System.Windows.Forms.ComboBox
    Friend WithEvents cb1Less As System.Windows.Forms.CheckBox
    Friend WithEvents cb2Less As System.Windows.Forms.CheckBox
    Friend WithEvents cb3Less As System.Windows.Forms.CheckBox
    Friend WithEvents cb4Less As System.Windows.Forms.CheckBox
    Friend WithEvents cb5Less As System.Windows.Forms.CheckBox
    Friend WithEvents cb5Plus As System.Windows.Forms.CheckBox
    Friend WithEvents cb4Plus As System.Windows.Forms.CheckBox
    Friend WithEvents cb3Plus As System.Windows.Forms.CheckBox
    Friend WithEvents cb2Plus As System.Windows.Forms.CheckBox
    Friend WithEvents cb1Plus As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtValue5 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue4 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue3 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue2 As System.Windows.Forms.TextBox
    Friend WithEvents txtValue1 As System.Windows.Forms.TextBox
    Friend WithEvents cboFilter5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboFilter4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboFilter3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboFilter2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboFilter1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo5 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo1 As System.Windows.Forms.ComboBox
    Friend WithEvents tb2 As System.Windows.Forms.TabPage
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents btnAvSearch As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnChart As System.Windows.Forms.Button
    Friend WithEvents btnClosedtp5 As System.Windows.Forms.Button
    Friend WithEvents btndtp5 As System.Windows.Forms.Button
    Friend WithEvents btndtp4 As System.Windows.Forms.Button
    Friend WithEvents btnClosedtp4 As System.Windows.Forms.Button
    Friend WithEvents btnClosedtp3 As System.Windows.Forms.Button
    Friend WithEvents btndtp3 As System.Windows.Forms.Button
    Friend WithEvents btnClosedtp2 As System.Windows.Forms.Button
    Friend WithEvents btndtp2 As System.Windows.Forms.Button
    Friend WithEvents btnClosedtp1 As System.Windows.Forms.Button
    Friend WithEvents btndtp1 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboView As System.Windows.Forms.ComboBox
    Friend WithEvents tb3 As System.Windows.Forms.TabPage
    Friend WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents btnRemoveView As System.Windows.Forms.Button
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents pbHelp As System.Windows.Forms.PictureBox
    Friend WithEvents hp1 As System.Windows.Forms.HelpProvider

    ''' <summary>
    ''' These three have no initializer, so they stay Nothing until some code assigns them; anything
    ''' that reads them first would fail with a NullReferenceException.
    ''' </summary>
    Friend dv As DataView
    Friend dt As DataTable
    Friend ds As DataSet

    ''' <summary>
    ''' CurrentUserApplicationData is a per-user folder, so each Windows account gets its own file.
    ''' The path is joined with a hard-coded backslash, and it must stay inside pathName below if
    ''' either string is changed.
    ''' </summary>
    Private fileName As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\DataViews\UsersViewsPostgreSQL.xml"
    ''' <summary>
    ''' This is the parent folder of fileName. Code that writes the XML file may need it to exist
    ''' first.
    ''' </summary>
    Private pathName As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\DataViews"

    ''' <summary>
    ''' Field initializers such as the two paths above run before this body, so they are already set
    ''' when InitializeComponent runs. Controls should not be used before that call.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' components can be Nothing when the designer added no components. When disposing is
            ' False, the call comes from the finalizer, and other managed objects must not be
            ' touched, so only the base call runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose releases the window handle and the child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
