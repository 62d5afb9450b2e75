Partial Class frmSelectionPanel
    Inherits Global.System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectionPanel))
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.imglist = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CreateDataBaseRoleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateSchemaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateSynonymToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateUserAsDBOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmr2 = New System.Windows.Forms.Timer(Me.components)
        Me.cmsDataCell = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.LoadAnImageOnTheCellToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertDataFromFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.FindReplaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerticalRowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InConfrontedTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenInFloatingTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sp3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ZoomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FullScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sp1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintCurrentRowsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToClipboardToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsTabTables = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmRemove = New System.Windows.Forms.ToolStripMenuItem()
        Me.MaximizeTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.RenameTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtTabRename = New System.Windows.Forms.ToolStripTextBox()
        Me.tsmExportExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveChangesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tt1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tbZoom = New System.Windows.Forms.TrackBar()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.btnForward = New System.Windows.Forms.Button()
        Me.btnHome = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnhideMenu = New System.Windows.Forms.Button()
        Me.btnShowMenu = New System.Windows.Forms.Button()
        Me.Nud1 = New System.Windows.Forms.NumericUpDown()
        Me.cboRowPage = New System.Windows.Forms.ComboBox()
        Me.btnRowInWindow = New System.Windows.Forms.Button()
        Me.btnFloatingTable = New System.Windows.Forms.Button()
        Me.btnCalculation = New System.Windows.Forms.Button()
        Me.btnTopDuplicate = New System.Windows.Forms.Button()
        Me.pbClose = New System.Windows.Forms.PictureBox()
        Me.pbClose1 = New System.Windows.Forms.PictureBox()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsTreeview = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InANewTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InCurrentTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InFloatingTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.TableInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.AlphabeticalOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComparatibleOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.RefreshTreeviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadProceduresViewsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.DisconnectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timersave = New System.Windows.Forms.Timer(Me.components)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblshowuser = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.pnlCount = New System.Windows.Forms.Panel()
        Me.lblAllcount2 = New System.Windows.Forms.Label()
        Me.lblAllCount = New System.Windows.Forms.Label()
        Me.llSignInOut = New System.Windows.Forms.LinkLabel()
        Me.pnlPaging = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.bn1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.tstxtPosition = New System.Windows.Forms.ToolStripTextBox()
        Me.txthideplatform = New System.Windows.Forms.TextBox()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.btnUpdatemenu = New System.Windows.Forms.ToolStripButton()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.NewTaskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenSavedQueryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbcMenu = New System.Windows.Forms.TabControl()
        Me.TabFile = New System.Windows.Forms.TabPage()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSplitButton7 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSplitButton6 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.PowershellToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSQLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSplitButton4 = New System.Windows.Forms.ToolStripSplitButton()
        Me.SaveCurrentTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExcelFormatToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabEdition = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnOpenAdSearch = New System.Windows.Forms.Button()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.btnOpenChart = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.tsddbAdd = New System.Windows.Forms.ToolStripDropDownButton()
        Me.AddRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HowMuchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstxtHowMuch = New System.Windows.Forms.ToolStripTextBox()
        Me.AdvancedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsddbRemoveRow = New System.Windows.Forms.ToolStripDropDownButton()
        Me.RemoveRowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveAllSelectedRowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvancedToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnRowVisible = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.btnColHeaderVisible = New System.Windows.Forms.Button()
        Me.btnFormatNull = New System.Windows.Forms.Button()
        Me.btnAutoSizeColumns = New System.Windows.Forms.Button()
        Me.btnNameColumn = New System.Windows.Forms.Button()
        Me.btnNumericColumn = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnFilterMain = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tsDiscard = New System.Windows.Forms.ToolStrip()
        Me.tsddbDiscard = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiDiscardAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRevertDeleted = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRevertModified = New System.Windows.Forms.ToolStripMenuItem()
        Me.RevertOnlyAddedRowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnTableOfChanges = New System.Windows.Forms.Button()
        Me.btnSave1 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnReload = New System.Windows.Forms.Button()
        Me.TabManagement = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.btnOpenTSQL = New System.Windows.Forms.Button()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnAddUser = New System.Windows.Forms.Button()
        Me.btnDeleteUser = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnRefreshDatabase = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnAddDb = New System.Windows.Forms.Button()
        Me.btnDeleteDb = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnNewTable = New System.Windows.Forms.Button()
        Me.btnDeleteTable = New System.Windows.Forms.Button()
        Me.btnUpdateTable = New System.Windows.Forms.Button()
        Me.TabData = New System.Windows.Forms.TabPage()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.tsVertical = New System.Windows.Forms.ToolStrip()
        Me.tsddbVertical = New System.Windows.Forms.ToolStripDropDownButton()
        Me.OpenInConfrontedTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InFloatingTabToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.btnFilter = New System.Windows.Forms.Button()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.btnBackup = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.btnChartData = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.btnImportCSV = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.btnExportExcel = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabOperation = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.btnFindReplace = New System.Windows.Forms.Button()
        Me.pnlColumnSort = New System.Windows.Forms.Panel()
        Me.btnSortForm = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnClearSort = New System.Windows.Forms.Button()
        Me.pnlDuplicates = New System.Windows.Forms.Panel()
        Me.btnRemoveDuplicates = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pnlCalculation = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TabTableLayout = New System.Windows.Forms.TabPage()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.btnProxySet = New System.Windows.Forms.Button()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnAutoSaving = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnShowColumn = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblPercentZoom = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnCustomSearch = New System.Windows.Forms.Button()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.btnCustomParameter = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.StatusStrip6 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripDropDownButton9 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.BackcolorCellToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackcolorRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.BackcolorRowToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WordColorRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.BackcolorGridToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabHelp = New System.Windows.Forms.TabPage()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.btnAbout = New System.Windows.Forms.Button()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.btnFeedback = New System.Windows.Forms.Button()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.btnELearning = New System.Windows.Forms.Button()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.txthidetable = New System.Windows.Forms.TextBox()
        Me.lblCurrentDB = New System.Windows.Forms.Label()
        Me.txthideSchema = New System.Windows.Forms.TextBox()
        Me.txthidecustom = New System.Windows.Forms.TextBox()
        Me.txttableshow = New System.Windows.Forms.TextBox()
        Me.pnlAreaInput = New System.Windows.Forms.Panel()
        Me.btnWebWord = New System.Windows.Forms.Button()
        Me.btnSearchWord = New System.Windows.Forms.Button()
        Me.btnClearAllWord = New System.Windows.Forms.Button()
        Me.txtSearchWord = New System.Windows.Forms.TextBox()
        Me.pnlAreaInputSmall = New System.Windows.Forms.Panel()
        Me.btnCollapseArea = New System.Windows.Forms.Button()
        Me.btnExpandArea = New System.Windows.Forms.Button()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripSplitButton2 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ExtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindReplaceToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtColRow = New System.Windows.Forms.TextBox()
        Me.txtCellContent = New System.Windows.Forms.TextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.txthidedb = New System.Windows.Forms.TextBox()
        Me.txthidesearch = New System.Windows.Forms.TextBox()
        Me.lblDatabase = New System.Windows.Forms.Label()
        Me.txthidesv = New System.Windows.Forms.TextBox()
        Me.txthidecnn = New System.Windows.Forms.TextBox()
        Me.ToolStrip8 = New System.Windows.Forms.ToolStrip()
        Me.tsTablesOpen = New System.Windows.Forms.ToolStripLabel()
        Me.tsTablesClose = New System.Windows.Forms.ToolStripLabel()
        Me.cboSelectdb = New System.Windows.Forms.ComboBox()
        Me.cmsColumnHeader = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearAllSortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.GetColumnNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColumnNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColumnNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SwapFirstColumnWithLastToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowHideColumnToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.spc1 = New System.Windows.Forms.SplitContainer()
        Me.TCTreev = New System.Windows.Forms.TabControl()
        Me.tab1 = New System.Windows.Forms.TabPage()
        Me.Tree1 = New System.Windows.Forms.TreeView()
        Me.tab2 = New System.Windows.Forms.TabPage()
        Me.tree2 = New System.Windows.Forms.TreeView()
        Me.tab3 = New System.Windows.Forms.TabPage()
        Me.tree3 = New System.Windows.Forms.TreeView()
        Me.tab4 = New System.Windows.Forms.TabPage()
        Me.tree4 = New System.Windows.Forms.TreeView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSplitButton3 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ServerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbCnnStatus = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripbtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.pnlSearchTree = New System.Windows.Forms.Panel()
        Me.btnSearchTree = New System.Windows.Forms.Button()
        Me.btnClearSearch = New System.Windows.Forms.Button()
        Me.txtSearchTree = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.scMainTabControl = New System.Windows.Forms.SplitContainer()
        Me.scMainChart = New System.Windows.Forms.SplitContainer()
        Me.scWelcomeTop = New System.Windows.Forms.SplitContainer()
        Me.dgv1 = New System.Windows.Forms.DataGridView()
        Me.scWelcomeBottom = New System.Windows.Forms.SplitContainer()
        Me.pnl1 = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.llFeedback = New System.Windows.Forms.LinkLabel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.btnShowHow = New System.Windows.Forms.Button()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.cbShowAgain = New System.Windows.Forms.CheckBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.pnlback = New System.Windows.Forms.Panel()
        Me.pbNORVEDEX = New System.Windows.Forms.PictureBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.llEmail = New System.Windows.Forms.LinkLabel()
        Me.llKnow = New System.Windows.Forms.LinkLabel()
        Me.lblNewFeatures = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.llActivate = New System.Windows.Forms.LinkLabel()
        Me.llRead = New System.Windows.Forms.LinkLabel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.tcTables = New System.Windows.Forms.TabControl()
        Me.tbHome = New System.Windows.Forms.TabPage()
        Me.scSideRigth = New System.Windows.Forms.SplitContainer()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnShowAll = New System.Windows.Forms.Button()
        Me.btnHideAll = New System.Windows.Forms.Button()
        Me.clb1 = New System.Windows.Forms.CheckedListBox()
        Me.btnClearFilters = New System.Windows.Forms.Button()
        Me.btnApplySort = New System.Windows.Forms.Button()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.clb2 = New System.Windows.Forms.CheckedListBox()
        Me.lblToolTips = New System.Windows.Forms.Label()
        Me.pnlSumAvg = New System.Windows.Forms.Panel()
        Me.lblSumAvg = New System.Windows.Forms.Label()
        Me.tmr3 = New System.Windows.Forms.Timer(Me.components)
        Me.hp1 = New System.Windows.Forms.HelpProvider()
        Me.MenuIcon = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiDeleteDatabse = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoToToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateChangeDeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisualizationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RunAtStartupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.nti1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tmrMainSave = New System.Windows.Forms.Timer(Me.components)
        Me.cmsRowHeader = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddOneRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstxtHowManyFromMenu = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteOnlySelectedRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteAllSelectedRowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsFirstRow = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsLastRow = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.BrowserRowInWindowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RowHeightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.pbSaving = New System.Windows.Forms.ProgressBar()
        Me.tsAlertMessage = New System.Windows.Forms.ToolStrip()
        Me.tsddbMessage = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiNewVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiTrial = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiGetDiscount = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbFeedback = New System.Windows.Forms.ToolStripSplitButton()
        Me.OpenFeedbackFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportABugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnReconnection = New System.Windows.Forms.Button()
        Me.cmsOtherTabs = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ExportGridToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintCurrentRowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TmrAfterFirst = New System.Windows.Forms.Timer(Me.components)
        Me.SortColumnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsDataCell.SuspendLayout()
        Me.cmsTabTables.SuspendLayout()
        CType(Me.tbZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nud1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbClose1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsTreeview.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCount.SuspendLayout()
        Me.pnlPaging.SuspendLayout()
        CType(Me.bn1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bn1.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.tbcMenu.SuspendLayout()
        Me.TabFile.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.ToolStrip6.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.TabEdition.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.tsDiscard.SuspendLayout()
        Me.TabManagement.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TabData.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.tsVertical.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.TabOperation.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlColumnSort.SuspendLayout()
        Me.pnlDuplicates.SuspendLayout()
        Me.pnlCalculation.SuspendLayout()
        Me.TabTableLayout.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.StatusStrip6.SuspendLayout()
        Me.TabHelp.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel27.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel25.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.pnlAreaInput.SuspendLayout()
        Me.pnlAreaInputSmall.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.ToolStrip8.SuspendLayout()
        Me.cmsColumnHeader.SuspendLayout()
        CType(Me.spc1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spc1.Panel1.SuspendLayout()
        Me.spc1.Panel2.SuspendLayout()
        Me.spc1.SuspendLayout()
        Me.TCTreev.SuspendLayout()
        Me.tab1.SuspendLayout()
        Me.tab2.SuspendLayout()
        Me.tab3.SuspendLayout()
        Me.tab4.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.pnlSearchTree.SuspendLayout()
        CType(Me.scMainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.scMainTabControl.Panel1.SuspendLayout()
        Me.scMainTabControl.Panel2.SuspendLayout()
        Me.scMainTabControl.SuspendLayout()
        CType(Me.scMainChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.scMainChart.Panel1.SuspendLayout()
        Me.scMainChart.Panel2.SuspendLayout()
        Me.scMainChart.SuspendLayout()
        CType(Me.scWelcomeTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.scWelcomeTop.Panel2.SuspendLayout()
        Me.scWelcomeTop.SuspendLayout()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scWelcomeBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.scWelcomeBottom.Panel1.SuspendLayout()
        Me.scWelcomeBottom.Panel2.SuspendLayout()
        Me.scWelcomeBottom.SuspendLayout()
        Me.pnl1.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel32.SuspendLayout()
        Me.pnlback.SuspendLayout()
        CType(Me.pbNORVEDEX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcTables.SuspendLayout()
        CType(Me.scSideRigth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.scSideRigth.Panel1.SuspendLayout()
        Me.scSideRigth.Panel2.SuspendLayout()
        Me.scSideRigth.SuspendLayout()
        Me.pnlSumAvg.SuspendLayout()
        Me.MenuIcon.SuspendLayout()
        Me.cmsRowHeader.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        Me.tsAlertMessage.SuspendLayout()
        Me.cmsOtherTabs.SuspendLayout()
        Me.SuspendLayout()
        '
        'imglist
        '
        Me.imglist.ImageStream = CType(resources.GetObject("imglist.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglist.TransparentColor = System.Drawing.Color.Transparent
        Me.imglist.Images.SetKeyName(0, "1388294463_85.png")
        Me.imglist.Images.SetKeyName(1, "1390935645_meanicons_24.png")
        Me.imglist.Images.SetKeyName(2, "1390956982_layout.png")
        Me.imglist.Images.SetKeyName(3, "1388906351_write.png")
        Me.imglist.Images.SetKeyName(4, "1388360110_config.png")
        Me.imglist.Images.SetKeyName(5, "1391908904_80980.ico")
        Me.imglist.Images.SetKeyName(6, "1391135139_database.png")
        Me.imglist.Images.SetKeyName(7, "1399368153__structure.png")
        Me.imglist.Images.SetKeyName(8, "1399364534_accept_database.png")
        Me.imglist.Images.SetKeyName(9, "1399372708_view.png")
        Me.imglist.Images.SetKeyName(10, "1399364643_database.png")
        Me.imglist.Images.SetKeyName(11, "1399797704_Message_attention.png")
        Me.imglist.Images.SetKeyName(12, "1400410421_show_property.png")
        Me.imglist.Images.SetKeyName(13, "1399936788_View_Details.png")
        Me.imglist.Images.SetKeyName(14, "1403571711_key.png")
        Me.imglist.Images.SetKeyName(15, "1414815077_function.png")
        Me.imglist.Images.SetKeyName(16, "1387601811_Table_32x32.png")
        Me.imglist.Images.SetKeyName(17, "tabla_negra.png")
        '
        'CreateDataBaseRoleToolStripMenuItem
        '
        Me.CreateDataBaseRoleToolStripMenuItem.Image = CType(resources.GetObject("CreateDataBaseRoleToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CreateDataBaseRoleToolStripMenuItem.Name = "CreateDataBaseRoleToolStripMenuItem"
        Me.CreateDataBaseRoleToolStripMenuItem.Size = New System.Drawing.Size(45, 139)
        Me.CreateDataBaseRoleToolStripMenuItem.Text = "Create Database Role"
        '
        'CreateSchemaToolStripMenuItem
        '
        Me.CreateSchemaToolStripMenuItem.Image = CType(resources.GetObject("CreateSchemaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CreateSchemaToolStripMenuItem.Name = "CreateSchemaToolStripMenuItem"
        Me.CreateSchemaToolStripMenuItem.Size = New System.Drawing.Size(45, 99)
        Me.CreateSchemaToolStripMenuItem.Text = "Create Schema"
        '
        'CreateSynonymToolStripMenuItem
        '
        Me.CreateSynonymToolStripMenuItem.Image = CType(resources.GetObject("CreateSynonymToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CreateSynonymToolStripMenuItem.Name = "CreateSynonymToolStripMenuItem"
        Me.CreateSynonymToolStripMenuItem.Size = New System.Drawing.Size(45, 106)
        Me.CreateSynonymToolStripMenuItem.Text = "Create Synonym"
        '
        'CreateTableToolStripMenuItem
        '
        Me.CreateTableToolStripMenuItem.Image = CType(resources.GetObject("CreateTableToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CreateTableToolStripMenuItem.Name = "CreateTableToolStripMenuItem"
        Me.CreateTableToolStripMenuItem.Size = New System.Drawing.Size(45, 86)
        Me.CreateTableToolStripMenuItem.Text = "Create Table"
        '
        'CreateUserAsDBOToolStripMenuItem
        '
        Me.CreateUserAsDBOToolStripMenuItem.Image = CType(resources.GetObject("CreateUserAsDBOToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CreateUserAsDBOToolStripMenuItem.Name = "CreateUserAsDBOToolStripMenuItem"
        Me.CreateUserAsDBOToolStripMenuItem.Size = New System.Drawing.Size(45, 128)
        Me.CreateUserAsDBOToolStripMenuItem.Text = "Create User as DBO"
        '
        'CreateViewToolStripMenuItem
        '
        Me.CreateViewToolStripMenuItem.Image = CType(resources.GetObject("CreateViewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CreateViewToolStripMenuItem.Name = "CreateViewToolStripMenuItem"
        Me.CreateViewToolStripMenuItem.Size = New System.Drawing.Size(45, 81)
        Me.CreateViewToolStripMenuItem.Text = "Create View"
        '
        'cmsDataCell
        '
        Me.cmsDataCell.BackColor = System.Drawing.Color.White
        Me.cmsDataCell.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsCopy, Me.cmsDelete, Me.cmsPaste, Me.ToolStripSeparator4, Me.LoadAnImageOnTheCellToolStripMenuItem, Me.InsertDataFromFileToolStripMenuItem, Me.ToolStripSeparator5, Me.FindReplaceToolStripMenuItem, Me.VerticalRowsToolStripMenuItem, Me.OpenInFloatingTabToolStripMenuItem, Me.Sp3, Me.ZoomToolStripMenuItem, Me.FullScreenToolStripMenuItem, Me.Sp1, Me.PrintCurrentRowsToolStripMenuItem1, Me.CopyToClipboardToolStripMenuItem1, Me.cmsExcel})
        Me.cmsDataCell.Name = "ContextMenuStrip1"
        Me.cmsDataCell.Size = New System.Drawing.Size(258, 314)
        '
        'cmsCopy
        '
        Me.cmsCopy.Image = CType(resources.GetObject("cmsCopy.Image"), System.Drawing.Image)
        Me.cmsCopy.Name = "cmsCopy"
        Me.cmsCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.cmsCopy.Size = New System.Drawing.Size(257, 22)
        Me.cmsCopy.Text = "Copy"
        '
        'cmsDelete
        '
        Me.cmsDelete.Name = "cmsDelete"
        Me.cmsDelete.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.cmsDelete.Size = New System.Drawing.Size(257, 22)
        Me.cmsDelete.Text = "Delete"
        '
        'cmsPaste
        '
        Me.cmsPaste.Image = CType(resources.GetObject("cmsPaste.Image"), System.Drawing.Image)
        Me.cmsPaste.Name = "cmsPaste"
        Me.cmsPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.cmsPaste.Size = New System.Drawing.Size(257, 22)
        Me.cmsPaste.Text = "Paste"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(254, 6)
        '
        'LoadAnImageOnTheCellToolStripMenuItem
        '
        Me.LoadAnImageOnTheCellToolStripMenuItem.Image = CType(resources.GetObject("LoadAnImageOnTheCellToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LoadAnImageOnTheCellToolStripMenuItem.Name = "LoadAnImageOnTheCellToolStripMenuItem"
        Me.LoadAnImageOnTheCellToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.LoadAnImageOnTheCellToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.LoadAnImageOnTheCellToolStripMenuItem.Text = "Load image on selected cell"
        '
        'InsertDataFromFileToolStripMenuItem
        '
        Me.InsertDataFromFileToolStripMenuItem.Name = "InsertDataFromFileToolStripMenuItem"
        Me.InsertDataFromFileToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.InsertDataFromFileToolStripMenuItem.Text = "Insert data from file"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(254, 6)
        '
        'FindReplaceToolStripMenuItem
        '
        Me.FindReplaceToolStripMenuItem.Name = "FindReplaceToolStripMenuItem"
        Me.FindReplaceToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FindReplaceToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.FindReplaceToolStripMenuItem.Text = "Find/Replace"
        '
        'VerticalRowsToolStripMenuItem
        '
        Me.VerticalRowsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InConfrontedTabToolStripMenuItem, Me.ToolStripMenuItem9})
        Me.VerticalRowsToolStripMenuItem.Image = CType(resources.GetObject("VerticalRowsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VerticalRowsToolStripMenuItem.Name = "VerticalRowsToolStripMenuItem"
        Me.VerticalRowsToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.VerticalRowsToolStripMenuItem.Text = "Open Vertical Rows"
        '
        'InConfrontedTabToolStripMenuItem
        '
        Me.InConfrontedTabToolStripMenuItem.Name = "InConfrontedTabToolStripMenuItem"
        Me.InConfrontedTabToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.InConfrontedTabToolStripMenuItem.Text = "In confronted tab"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(166, 22)
        Me.ToolStripMenuItem9.Text = "In floating tab"
        '
        'OpenInFloatingTabToolStripMenuItem
        '
        Me.OpenInFloatingTabToolStripMenuItem.Image = CType(resources.GetObject("OpenInFloatingTabToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenInFloatingTabToolStripMenuItem.Name = "OpenInFloatingTabToolStripMenuItem"
        Me.OpenInFloatingTabToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.OpenInFloatingTabToolStripMenuItem.Text = "Open in floating tab"
        '
        'Sp3
        '
        Me.Sp3.Name = "Sp3"
        Me.Sp3.Size = New System.Drawing.Size(254, 6)
        '
        'ZoomToolStripMenuItem
        '
        Me.ZoomToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZoomToolStripMenuItem1, Me.ZoomToolStripMenuItem2})
        Me.ZoomToolStripMenuItem.Image = CType(resources.GetObject("ZoomToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ZoomToolStripMenuItem.Name = "ZoomToolStripMenuItem"
        Me.ZoomToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.ZoomToolStripMenuItem.Text = "Zoom"
        '
        'ZoomToolStripMenuItem1
        '
        Me.ZoomToolStripMenuItem1.Image = CType(resources.GetObject("ZoomToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ZoomToolStripMenuItem1.Name = "ZoomToolStripMenuItem1"
        Me.ZoomToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Oemplus), System.Windows.Forms.Keys)
        Me.ZoomToolStripMenuItem1.Size = New System.Drawing.Size(179, 22)
        Me.ZoomToolStripMenuItem1.Text = "Zoom +"
        '
        'ZoomToolStripMenuItem2
        '
        Me.ZoomToolStripMenuItem2.Image = CType(resources.GetObject("ZoomToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ZoomToolStripMenuItem2.Name = "ZoomToolStripMenuItem2"
        Me.ZoomToolStripMenuItem2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.OemMinus), System.Windows.Forms.Keys)
        Me.ZoomToolStripMenuItem2.Size = New System.Drawing.Size(179, 22)
        Me.ZoomToolStripMenuItem2.Text = "Zoom -"
        '
        'FullScreenToolStripMenuItem
        '
        Me.FullScreenToolStripMenuItem.Image = CType(resources.GetObject("FullScreenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FullScreenToolStripMenuItem.Name = "FullScreenToolStripMenuItem"
        Me.FullScreenToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.FullScreenToolStripMenuItem.Text = "Full Screen"
        '
        'Sp1
        '
        Me.Sp1.Name = "Sp1"
        Me.Sp1.Size = New System.Drawing.Size(254, 6)
        Me.Sp1.Tag = "Export menu :"
        '
        'PrintCurrentRowsToolStripMenuItem1
        '
        Me.PrintCurrentRowsToolStripMenuItem1.Name = "PrintCurrentRowsToolStripMenuItem1"
        Me.PrintCurrentRowsToolStripMenuItem1.Size = New System.Drawing.Size(257, 22)
        Me.PrintCurrentRowsToolStripMenuItem1.Text = "Print Current Rows"
        '
        'CopyToClipboardToolStripMenuItem1
        '
        Me.CopyToClipboardToolStripMenuItem1.Name = "CopyToClipboardToolStripMenuItem1"
        Me.CopyToClipboardToolStripMenuItem1.Size = New System.Drawing.Size(257, 22)
        Me.CopyToClipboardToolStripMenuItem1.Text = "Copy to Clipboard"
        '
        'cmsExcel
        '
        Me.cmsExcel.Image = CType(resources.GetObject("cmsExcel.Image"), System.Drawing.Image)
        Me.cmsExcel.Name = "cmsExcel"
        Me.cmsExcel.Size = New System.Drawing.Size(257, 22)
        Me.cmsExcel.Text = "Export to "
        '
        'cmsTabTables
        '
        Me.cmsTabTables.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmAdd, Me.tsmRemove, Me.MaximizeTabToolStripMenuItem, Me.tsmSeparator, Me.RenameTabToolStripMenuItem, Me.tsmExportExcel, Me.ToolStripSeparator14, Me.ReloadToolStripMenuItem, Me.SaveChangesToolStripMenuItem})
        Me.cmsTabTables.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.cmsTabTables.Name = "contexTab"
        Me.cmsTabTables.Size = New System.Drawing.Size(191, 170)
        '
        'tsmAdd
        '
        Me.tsmAdd.Image = CType(resources.GetObject("tsmAdd.Image"), System.Drawing.Image)
        Me.tsmAdd.Name = "tsmAdd"
        Me.tsmAdd.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.tsmAdd.Size = New System.Drawing.Size(190, 22)
        Me.tsmAdd.Text = "New tab"
        '
        'tsmRemove
        '
        Me.tsmRemove.Image = CType(resources.GetObject("tsmRemove.Image"), System.Drawing.Image)
        Me.tsmRemove.Name = "tsmRemove"
        Me.tsmRemove.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.tsmRemove.Size = New System.Drawing.Size(190, 22)
        Me.tsmRemove.Text = "Close tab"
        '
        'MaximizeTabToolStripMenuItem
        '
        Me.MaximizeTabToolStripMenuItem.Name = "MaximizeTabToolStripMenuItem"
        Me.MaximizeTabToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.MaximizeTabToolStripMenuItem.Text = "Maximize tab"
        '
        'tsmSeparator
        '
        Me.tsmSeparator.Name = "tsmSeparator"
        Me.tsmSeparator.Size = New System.Drawing.Size(187, 6)
        '
        'RenameTabToolStripMenuItem
        '
        Me.RenameTabToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.txtTabRename})
        Me.RenameTabToolStripMenuItem.Name = "RenameTabToolStripMenuItem"
        Me.RenameTabToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.RenameTabToolStripMenuItem.Text = "Rename Tab"
        '
        'txtTabRename
        '
        Me.txtTabRename.Name = "txtTabRename"
        Me.txtTabRename.Size = New System.Drawing.Size(100, 23)
        '
        'tsmExportExcel
        '
        Me.tsmExportExcel.Image = CType(resources.GetObject("tsmExportExcel.Image"), System.Drawing.Image)
        Me.tsmExportExcel.Name = "tsmExportExcel"
        Me.tsmExportExcel.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.tsmExportExcel.Size = New System.Drawing.Size(190, 22)
        Me.tsmExportExcel.Text = "Export to"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(187, 6)
        '
        'ReloadToolStripMenuItem
        '
        Me.ReloadToolStripMenuItem.Name = "ReloadToolStripMenuItem"
        Me.ReloadToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.ReloadToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ReloadToolStripMenuItem.Text = "Reload"
        '
        'SaveChangesToolStripMenuItem
        '
        Me.SaveChangesToolStripMenuItem.Image = CType(resources.GetObject("SaveChangesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveChangesToolStripMenuItem.Name = "SaveChangesToolStripMenuItem"
        Me.SaveChangesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveChangesToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.SaveChangesToolStripMenuItem.Text = "Save Changes "
        '
        'tt1
        '
        Me.tt1.AutoPopDelay = 5000
        Me.tt1.BackColor = System.Drawing.Color.LightYellow
        Me.tt1.InitialDelay = 200
        Me.tt1.ReshowDelay = 100
        Me.tt1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'tbZoom
        '
        Me.tbZoom.Location = New System.Drawing.Point(17, 11)
        Me.tbZoom.Name = "tbZoom"
        Me.tbZoom.Size = New System.Drawing.Size(112, 45)
        Me.tbZoom.TabIndex = 188
        Me.tbZoom.TickFrequency = 10
        Me.tbZoom.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.tt1.SetToolTip(Me.tbZoom, "Zoom the current value of cells on the the current table" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'btnStop
        '
        Me.btnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStop.BackColor = System.Drawing.Color.Sienna
        Me.btnStop.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnStop.FlatAppearance.BorderSize = 0
        Me.btnStop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnStop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStop.Image = CType(resources.GetObject("btnStop.Image"), System.Drawing.Image)
        Me.btnStop.Location = New System.Drawing.Point(628, 6)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(28, 22)
        Me.btnStop.TabIndex = 182
        Me.tt1.SetToolTip(Me.btnStop, "Stop")
        Me.btnStop.UseVisualStyleBackColor = False
        '
        'btnForward
        '
        Me.btnForward.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnForward.BackColor = System.Drawing.Color.Sienna
        Me.btnForward.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnForward.FlatAppearance.BorderSize = 0
        Me.btnForward.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnForward.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnForward.Image = CType(resources.GetObject("btnForward.Image"), System.Drawing.Image)
        Me.btnForward.Location = New System.Drawing.Point(653, 6)
        Me.btnForward.Name = "btnForward"
        Me.btnForward.Size = New System.Drawing.Size(28, 22)
        Me.btnForward.TabIndex = 178
        Me.tt1.SetToolTip(Me.btnForward, "Forward")
        Me.btnForward.UseVisualStyleBackColor = False
        '
        'btnHome
        '
        Me.btnHome.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnHome.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnHome.FlatAppearance.BorderSize = 0
        Me.btnHome.FlatAppearance.MouseOverBackColor = System.Drawing.Color.RoyalBlue
        Me.btnHome.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHome.Image = CType(resources.GetObject("btnHome.Image"), System.Drawing.Image)
        Me.btnHome.Location = New System.Drawing.Point(66, 4)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(29, 22)
        Me.btnHome.TabIndex = 180
        Me.tt1.SetToolTip(Me.btnHome, "Home Page")
        Me.btnHome.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnBack.FlatAppearance.BorderSize = 0
        Me.btnBack.FlatAppearance.MouseOverBackColor = System.Drawing.Color.ForestGreen
        Me.btnBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBack.Image = CType(resources.GetObject("btnBack.Image"), System.Drawing.Image)
        Me.btnBack.Location = New System.Drawing.Point(9, 5)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(26, 22)
        Me.btnBack.TabIndex = 177
        Me.tt1.SetToolTip(Me.btnBack, "Back")
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'btnRefresh
        '
        Me.btnRefresh.FlatAppearance.BorderSize = 0
        Me.btnRefresh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.ForestGreen
        Me.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.Location = New System.Drawing.Point(38, 3)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(28, 22)
        Me.btnRefresh.TabIndex = 179
        Me.tt1.SetToolTip(Me.btnRefresh, "Reload")
        Me.btnRefresh.UseVisualStyleBackColor = False
        '
        'btnhideMenu
        '
        Me.btnhideMenu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnhideMenu.BackColor = System.Drawing.Color.Transparent
        Me.btnhideMenu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnhideMenu.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnhideMenu.FlatAppearance.BorderSize = 0
        Me.btnhideMenu.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnhideMenu.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnhideMenu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnhideMenu.Image = CType(resources.GetObject("btnhideMenu.Image"), System.Drawing.Image)
        Me.btnhideMenu.Location = New System.Drawing.Point(1124, 5)
        Me.btnhideMenu.Name = "btnhideMenu"
        Me.btnhideMenu.Size = New System.Drawing.Size(22, 20)
        Me.btnhideMenu.TabIndex = 233
        Me.tt1.SetToolTip(Me.btnhideMenu, "Show/Hide Ribbon Menu")
        Me.btnhideMenu.UseVisualStyleBackColor = False
        '
        'btnShowMenu
        '
        Me.btnShowMenu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowMenu.BackColor = System.Drawing.Color.Transparent
        Me.btnShowMenu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnShowMenu.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnShowMenu.FlatAppearance.BorderSize = 0
        Me.btnShowMenu.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnShowMenu.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btnShowMenu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowMenu.Image = CType(resources.GetObject("btnShowMenu.Image"), System.Drawing.Image)
        Me.btnShowMenu.Location = New System.Drawing.Point(1127, 4)
        Me.btnShowMenu.Name = "btnShowMenu"
        Me.btnShowMenu.Size = New System.Drawing.Size(22, 20)
        Me.btnShowMenu.TabIndex = 234
        Me.tt1.SetToolTip(Me.btnShowMenu, "Show/Hide Ribbon Menu")
        Me.btnShowMenu.UseVisualStyleBackColor = False
        '
        'Nud1
        '
        Me.Nud1.Location = New System.Drawing.Point(93, 5)
        Me.Nud1.Name = "Nud1"
        Me.Nud1.ReadOnly = True
        Me.Nud1.Size = New System.Drawing.Size(47, 20)
        Me.Nud1.TabIndex = 178
        Me.tt1.SetToolTip(Me.Nud1, "Page of rows")
        Me.Nud1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cboRowPage
        '
        Me.cboRowPage.FormattingEnabled = True
        Me.cboRowPage.Location = New System.Drawing.Point(44, 4)
        Me.cboRowPage.Name = "cboRowPage"
        Me.cboRowPage.Size = New System.Drawing.Size(44, 21)
        Me.cboRowPage.TabIndex = 176
        Me.tt1.SetToolTip(Me.cboRowPage, "Rows per page")
        '
        'btnRowInWindow
        '
        Me.btnRowInWindow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRowInWindow.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnRowInWindow.FlatAppearance.BorderSize = 2
        Me.btnRowInWindow.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

End Class
