Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "12.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property Frm_Color() As Global.System.Drawing.Color
            Get
                Return CType(Me("Frm_Color"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Frm_Color") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property Frm_Color_Panel() As Global.System.Drawing.Color
            Get
                Return CType(Me("Frm_Color_Panel"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Frm_Color_Panel") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Gainsboro")>  _
        Public Property Frm_Color_Row() As Global.System.Drawing.Color
            Get
                Return CType(Me("Frm_Color_Row"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Frm_Color_Row") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property Frm_Color_Row1() As Global.System.Drawing.Color
            Get
                Return CType(Me("Frm_Color_Row1"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Frm_Color_Row1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property Frm_Color_Panel1() As Global.System.Drawing.Color
            Get
                Return CType(Me("Frm_Color_Panel1"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Frm_Color_Panel1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")>  _
        Public Property Str_Rows_Show() As String
            Get
                Return CType(Me("Str_Rows_Show"),String)
            End Get
            Set
                Me("Str_Rows_Show") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property NewTask_Visible() As Boolean
            Get
                Return CType(Me("NewTask_Visible"),Boolean)
            End Get
            Set
                Me("NewTask_Visible") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Open_Visible() As Boolean
            Get
                Return CType(Me("Open_Visible"),Boolean)
            End Get
            Set
                Me("Open_Visible") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Save_Table_Visible() As Boolean
            Get
                Return CType(Me("Save_Table_Visible"),Boolean)
            End Get
            Set
                Me("Save_Table_Visible") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Check_Updates_Visible() As Boolean
            Get
                Return CType(Me("Check_Updates_Visible"),Boolean)
            End Get
            Set
                Me("Check_Updates_Visible") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Exit_Visible() As Boolean
            Get
                Return CType(Me("Exit_Visible"),Boolean)
            End Get
            Set
                Me("Exit_Visible") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Str_Ctn_Find() As String
            Get
                Return CType(Me("Str_Ctn_Find"),String)
            End Get
            Set
                Me("Str_Ctn_Find") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("9")>  _
        Public Property Str_Value_Zoom() As Integer
            Get
                Return CType(Me("Str_Value_Zoom"),Integer)
            End Get
            Set
                Me("Str_Value_Zoom") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property Frm_Strip_Color() As Global.System.Drawing.Color
            Get
                Return CType(Me("Frm_Strip_Color"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Frm_Strip_Color") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property Frm_Navigator_Color() As Global.System.Drawing.Color
            Get
                Return CType(Me("Frm_Navigator_Color"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Frm_Navigator_Color") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property str_tableName_ColInfo() As String
            Get
                Return CType(Me("str_tableName_ColInfo"),String)
            End Get
            Set
                Me("str_tableName_ColInfo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property str_TableName_Cnn() As String
            Get
                Return CType(Me("str_TableName_Cnn"),String)
            End Get
            Set
                Me("str_TableName_Cnn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property str_Row_in_Window() As Global.System.Data.DataTable
            Get
                Return CType(Me("str_Row_in_Window"),Global.System.Data.DataTable)
            End Get
            Set
                Me("str_Row_in_Window") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property int_Row_in_Window() As String
            Get
                Return CType(Me("int_Row_in_Window"),String)
            End Get
            Set
                Me("int_Row_in_Window") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ds_Row_in_Windows() As Global.System.Data.DataSet
            Get
                Return CType(Me("ds_Row_in_Windows"),Global.System.Data.DataSet)
            End Get
            Set
                Me("ds_Row_in_Windows") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Login_Main_Cnn() As String
            Get
                Return CType(Me("Login_Main_Cnn"),String)
            End Get
            Set
                Me("Login_Main_Cnn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Login_Server_Cnn() As String
            Get
                Return CType(Me("Login_Server_Cnn"),String)
            End Get
            Set
                Me("Login_Server_Cnn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Login_Database_Cnn() As String
            Get
                Return CType(Me("Login_Database_Cnn"),String)
            End Get
            Set
                Me("Login_Database_Cnn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Login_Table_Cnn() As String
            Get
                Return CType(Me("Login_Table_Cnn"),String)
            End Get
            Set
                Me("Login_Table_Cnn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Login_User_Cnn() As String
            Get
                Return CType(Me("Login_User_Cnn"),String)
            End Get
            Set
                Me("Login_User_Cnn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Ip_Read_Byte() As Byte
            Get
                Return CType(Me("Ip_Read_Byte"),Byte)
            End Get
            Set
                Me("Ip_Read_Byte") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataTable_value() As Global.System.Data.DataTable
            Get
                Return CType(Me("DataTable_value"),Global.System.Data.DataTable)
            End Get
            Set
                Me("DataTable_value") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Login_Password_Cnn() As String
            Get
                Return CType(Me("Login_Password_Cnn"),String)
            End Get
            Set
                Me("Login_Password_Cnn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NoLogin_Database() As String
            Get
                Return CType(Me("NoLogin_Database"),String)
            End Get
            Set
                Me("NoLogin_Database") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NoLogin_Server() As String
            Get
                Return CType(Me("NoLogin_Server"),String)
            End Get
            Set
                Me("NoLogin_Server") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NoLogin_Schema() As String
            Get
                Return CType(Me("NoLogin_Schema"),String)
            End Get
            Set
                Me("NoLogin_Schema") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Save_Ds_Test() As Global.System.Data.DataSet
            Get
                Return CType(Me("Save_Ds_Test"),Global.System.Data.DataSet)
            End Get
            Set
                Me("Save_Ds_Test") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Col_Name_Filter() As String
            Get
                Return CType(Me("Col_Name_Filter"),String)
            End Get
            Set
                Me("Col_Name_Filter") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NoLogin_User() As String
            Get
                Return CType(Me("NoLogin_User"),String)
            End Get
            Set
                Me("NoLogin_User") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AutoSave_Enabled() As Boolean
            Get
                Return CType(Me("AutoSave_Enabled"),Boolean)
            End Get
            Set
                Me("AutoSave_Enabled") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("300000")>  _
        Public Property AutoSave_Time() As Integer
            Get
                Return CType(Me("AutoSave_Time"),Integer)
            End Get
            Set
                Me("AutoSave_Time") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ErrorEvent_Log() As String
            Get
                Return CType(Me("ErrorEvent_Log"),String)
            End Get
            Set
                Me("ErrorEvent_Log") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Sienna")>  _
        Public Property Color_PanelMain() As Global.System.Drawing.Color
            Get
                Return CType(Me("Color_PanelMain"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Color_PanelMain") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Sienna")>  _
        Public Property Color_PanelTree() As Global.System.Drawing.Color
            Get
                Return CType(Me("Color_PanelTree"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Color_PanelTree") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Sienna")>  _
        Public Property Color_TSQL() As Global.System.Drawing.Color
            Get
                Return CType(Me("Color_TSQL"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Color_TSQL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Sienna")>  _
        Public Property DrawTab1_User() As Global.System.Drawing.Color
            Get
                Return CType(Me("DrawTab1_User"),Global.System.Drawing.Color)
            End Get
            Set
                Me("DrawTab1_User") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property DrawTab2_User() As Global.System.Drawing.Color
            Get
                Return CType(Me("DrawTab2_User"),Global.System.Drawing.Color)
            End Get
            Set
                Me("DrawTab2_User") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Raised")>  _
        Public Property BorderCell_User() As Global.System.Windows.Forms.DataGridViewCellBorderStyle
            Get
                Return CType(Me("BorderCell_User"),Global.System.Windows.Forms.DataGridViewCellBorderStyle)
            End Get
            Set
                Me("BorderCell_User") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Regular")>  _
        Public Property FontStyle_User() As Global.System.Drawing.FontStyle
            Get
                Return CType(Me("FontStyle_User"),Global.System.Drawing.FontStyle)
            End Get
            Set
                Me("FontStyle_User") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property FontColor_User() As Global.System.Drawing.Color
            Get
                Return CType(Me("FontColor_User"),Global.System.Drawing.Color)
            End Get
            Set
                Me("FontColor_User") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Verdana")>  _
        Public Property Font_User() As String
            Get
                Return CType(Me("Font_User"),String)
            End Get
            Set
                Me("Font_User") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Sienna")>  _
        Public Property Color_PanelSumAvg() As Global.System.Drawing.Color
            Get
                Return CType(Me("Color_PanelSumAvg"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Color_PanelSumAvg") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Sienna")>  _
        Public Property Color_ButTSQL() As Global.System.Drawing.Color
            Get
                Return CType(Me("Color_ButTSQL"),Global.System.Drawing.Color)
            End Get
            Set
                Me("Color_ButTSQL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Col_DataType_Filter() As String
            Get
                Return CType(Me("Col_DataType_Filter"),String)
            End Get
            Set
                Me("Col_DataType_Filter") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Wizard_Import_Format() As String
            Get
                Return CType(Me("Wizard_Import_Format"),String)
            End Get
            Set
                Me("Wizard_Import_Format") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Proxy_Bool_FTP() As Boolean
            Get
                Return CType(Me("Proxy_Bool_FTP"),Boolean)
            End Get
            Set
                Me("Proxy_Bool_FTP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Proxy_FTP() As Global.System.Net.WebProxy
            Get
                Return CType(Me("Proxy_FTP"),Global.System.Net.WebProxy)
            End Get
            Set
                Me("Proxy_FTP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Copy_Activated_Validation() As Boolean
            Get
                Return CType(Me("Copy_Activated_Validation"),Boolean)
            End Get
            Set
                Me("Copy_Activated_Validation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Remaing_Activation_Validation() As String
            Get
                Return CType(Me("Remaing_Activation_Validation"),String)
            End Get
            Set
                Me("Remaing_Activation_Validation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Product_Key_Validation() As String
            Get
                Return CType(Me("Product_Key_Validation"),String)
            End Get
            Set
                Me("Product_Key_Validation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Day_Validation() As Integer
            Get
                Return CType(Me("Day_Validation"),Integer)
            End Get
            Set
                Me("Day_Validation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Month_Validation() As Integer
            Get
                Return CType(Me("Month_Validation"),Integer)
            End Get
            Set
                Me("Month_Validation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Year_Validation() As Integer
            Get
                Return CType(Me("Year_Validation"),Integer)
            End Get
            Set
                Me("Year_Validation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Remaining_Days_Validation() As Integer
            Get
                Return CType(Me("Remaining_Days_Validation"),Integer)
            End Get
            Set
                Me("Remaining_Days_Validation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Show_Welcome_Msg() As Boolean
            Get
                Return CType(Me("Show_Welcome_Msg"),Boolean)
            End Get
            Set
                Me("Show_Welcome_Msg") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dataset_Chart() As Global.System.Data.DataSet
            Get
                Return CType(Me("Dataset_Chart"),Global.System.Data.DataSet)
            End Get
            Set
                Me("Dataset_Chart") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ServerPort_Proxy() As String
            Get
                Return CType(Me("ServerPort_Proxy"),String)
            End Get
            Set
                Me("ServerPort_Proxy") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataSourceBindingSource() As Global.System.Windows.Forms.BindingSource
            Get
                Return CType(Me("DataSourceBindingSource"),Global.System.Windows.Forms.BindingSource)
            End Get
            Set
                Me("DataSourceBindingSource") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Login_Comment() As String
            Get
                Return CType(Me("Login_Comment"),String)
            End Get
            Set
                Me("Login_Comment") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Load_Image_Cell() As Object
            Get
                Return Me("Load_Image_Cell")
            End Get
            Set
                Me("Load_Image_Cell") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property CountMaxRows() As Integer
            Get
                Return CType(Me("CountMaxRows"),Integer)
            End Get
            Set
                Me("CountMaxRows") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property CountTotalRows() As Integer
            Get
                Return CType(Me("CountTotalRows"),Integer)
            End Get
            Set
                Me("CountTotalRows") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("myview")>  _
        Public Property ViewName() As String
            Get
                Return CType(Me("ViewName"),String)
            End Get
            Set
                Me("ViewName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("17")>  _
        Public Property RowHeight() As Single
            Get
                Return CType(Me("RowHeight"),Single)
            End Get
            Set
                Me("RowHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ftp://127.0.0.1:2121/")>  _
        Public Property Licence_Server_FTP() As String
            Get
                Return CType(Me("Licence_Server_FTP"),String)
            End Get
            Set
                Me("Licence_Server_FTP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("smtp.gmail.com")>  _
        Public Property Smtp_Server() As String
            Get
                Return CType(Me("Smtp_Server"),String)
            End Get
            Set
                Me("Smtp_Server") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8086/version")>  _
        Public Property Update_Server_Url() As String
            Get
                Return CType(Me("Update_Server_Url"),String)
            End Get
            Set
                Me("Update_Server_Url") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("587")>  _
        Public Property Smtp_Port() As Integer
            Get
                Return CType(Me("Smtp_Port"),Integer)
            End Get
            Set
                Me("Smtp_Port") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Smtp_Ssl() As Boolean
            Get
                Return CType(Me("Smtp_Ssl"),Boolean)
            End Get
            Set
                Me("Smtp_Ssl") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.NORVEDEX.My.MySettings
            Get
                Return Global.NORVEDEX.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
