Partial Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim BinSerializer1 As RemObjects.SDK.BinSerializer = New RemObjects.SDK.BinSerializer
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.biClose = New DevExpress.XtraBars.BarButtonItem
        Me.biDownloadUpload = New DevExpress.XtraBars.BarButtonItem
        Me.biSetupConnectivity = New DevExpress.XtraBars.BarButtonItem
        Me.biCheckUpdates = New DevExpress.XtraBars.BarButtonItem
        Me.chkMinimize = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.rpgFile = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rpgPerforme = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.rpgHelp = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar
        Me.remoteDataAdapter = New RemObjects.DataAbstract.RemoteDataAdapter(Me.components)
        Me.binDataStreamer = New RemObjects.DataAbstract.Bin2DataStreamer(Me.components)
        Me.remoteService = New RemObjects.SDK.RemoteService(Me.components)
        Me.clientChannel = New RemObjects.SDK.IpHttpClientChannel
        Me.message = New RemObjects.SDK.BinMessage
        Me.gcConnectionDashBoard = New DevExpress.XtraEditors.GroupControl
        Me.pnlConnectionAction = New DevExpress.XtraEditors.PanelControl
        Me.lblConnectStatus = New DevExpress.XtraEditors.LabelControl
        Me.txtMerchantID = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.txtLastSuccessfulDate = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.txtLastProcessDate = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.txtRecurringTime = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.txtRecurringDay = New DevExpress.XtraEditors.TextEdit
        Me.txtTest03_TerminalSetting = New DevExpress.XtraEditors.RadioGroup
        Me.txtTest04_SynchronizationSetting = New DevExpress.XtraEditors.RadioGroup
        Me.txtTest02_INCardSetting = New DevExpress.XtraEditors.RadioGroup
        Me.txtTest01_iCenterConnection = New DevExpress.XtraEditors.RadioGroup
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.txtICenterDatabase = New DevExpress.XtraEditors.TextEdit
        Me.mdiManager = New DevExpress.XtraTabbedMdi.XtraTabbedMdiManager(Me.components)
        Me.mnuSystemTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MinimizeToTrayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.nfiMain = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.StyleController1 = New DevExpress.XtraEditors.StyleController(Me.components)
        Me.DefaultBarAndDockingController1 = New DevExpress.XtraBars.DefaultBarAndDockingController(Me.components)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.remoteDataAdapter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcConnectionDashBoard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcConnectionDashBoard.SuspendLayout()
        CType(Me.pnlConnectionAction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConnectionAction.SuspendLayout()
        CType(Me.txtMerchantID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastSuccessfulDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastProcessDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecurringTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecurringDay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTest03_TerminalSetting.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTest04_SynchronizationSetting.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTest02_INCardSetting.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTest01_iCenterConnection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtICenterDatabase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mdiManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuSystemTray.SuspendLayout()
        CType(Me.StyleController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultBarAndDockingController1.Controller, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonText = Nothing
        Me.RibbonControl.ButtonGroupsVertAlign = DevExpress.Utils.VertAlignment.[Default]
        Me.RibbonControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.biClose, Me.biDownloadUpload, Me.biSetupConnectivity, Me.biCheckUpdates, Me.chkMinimize})
        Me.RibbonControl.ItemsVertAlign = DevExpress.Utils.VertAlignment.[Default]
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 23
        Me.RibbonControl.MdiMergeStyle = DevExpress.XtraBars.Ribbon.RibbonMdiMergeStyle.[Default]
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.PageCategoryAlignment = DevExpress.XtraBars.Ribbon.RibbonPageCategoryAlignment.[Default]
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage2})
        Me.RibbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2})
        Me.RibbonControl.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
        Me.RibbonControl.SelectedPage = Me.RibbonPage1
        Me.RibbonControl.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[Default]
        Me.RibbonControl.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.[Default]
        Me.RibbonControl.Size = New System.Drawing.Size(1329, 143)
        Me.RibbonControl.StatusBar = Me.RibbonStatusBar
        Me.RibbonControl.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.[Default]
        '
        'biClose
        '
        Me.biClose.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.[Default]
        Me.biClose.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.biClose.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.biClose.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.[Default]
        Me.biClose.Caption = "Minimize"
        Me.biClose.Id = 1
        Me.biClose.ItemClickFireMode = DevExpress.XtraBars.BarItemEventFireMode.[Default]
        Me.biClose.LargeGlyph = My.Resources.Resources.Close
        Me.biClose.MergeType = DevExpress.XtraBars.BarMenuMerge.Add
        Me.biClose.Name = "biClose"
        Me.biClose.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        '
        'biDownloadUpload
        '
        Me.biDownloadUpload.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.[Default]
        Me.biDownloadUpload.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.biDownloadUpload.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.biDownloadUpload.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.[Default]
        Me.biDownloadUpload.Caption = "Download && Upload"
        Me.biDownloadUpload.Glyph = My.Resources.Resources.data_refresh
        Me.biDownloadUpload.Id = 5
        Me.biDownloadUpload.ItemClickFireMode = DevExpress.XtraBars.BarItemEventFireMode.[Default]
        Me.biDownloadUpload.LargeGlyph = My.Resources.Resources.data_refresh
        Me.biDownloadUpload.MergeType = DevExpress.XtraBars.BarMenuMerge.Add
        Me.biDownloadUpload.Name = "biDownloadUpload"
        Me.biDownloadUpload.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        '
        'biSetupConnectivity
        '
        Me.biSetupConnectivity.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.[Default]
        Me.biSetupConnectivity.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.biSetupConnectivity.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.biSetupConnectivity.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.[Default]
        Me.biSetupConnectivity.Caption = "Setup Connection"
        Me.biSetupConnectivity.Id = 8
        Me.biSetupConnectivity.ItemClickFireMode = DevExpress.XtraBars.BarItemEventFireMode.[Default]
        Me.biSetupConnectivity.LargeGlyph = My.Resources.Resources.InCard
        Me.biSetupConnectivity.MergeType = DevExpress.XtraBars.BarMenuMerge.Add
        Me.biSetupConnectivity.Name = "biSetupConnectivity"
        Me.biSetupConnectivity.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        '
        'biCheckUpdates
        '
        Me.biCheckUpdates.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.[Default]
        Me.biCheckUpdates.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.biCheckUpdates.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.biCheckUpdates.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.[Default]
        Me.biCheckUpdates.Caption = "Check Updates"
        Me.biCheckUpdates.Id = 13
        Me.biCheckUpdates.ItemClickFireMode = DevExpress.XtraBars.BarItemEventFireMode.[Default]
        Me.biCheckUpdates.LargeGlyph = My.Resources.Resources.server_to_client
        Me.biCheckUpdates.MergeType = DevExpress.XtraBars.BarMenuMerge.Add
        Me.biCheckUpdates.Name = "biCheckUpdates"
        Me.biCheckUpdates.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        '
        'chkMinimize
        '
        Me.chkMinimize.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.chkMinimize.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chkMinimize.Appearance.Options.UseBackColor = True
        Me.chkMinimize.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.chkMinimize.AppearanceDisabled.BackColor = System.Drawing.Color.Transparent
        Me.chkMinimize.AppearanceDisabled.Options.UseBackColor = True
        Me.chkMinimize.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.chkMinimize.Caption = "Auto Minimize to Tray"
        Me.chkMinimize.CaptionAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.chkMinimize.Edit = Me.RepositoryItemCheckEdit1
        Me.chkMinimize.EditorShowMode = DevExpress.Utils.EditorShowMode.[Default]
        Me.chkMinimize.EditValue = True
        Me.chkMinimize.Id = 19
        Me.chkMinimize.ItemClickFireMode = DevExpress.XtraBars.BarItemEventFireMode.[Default]
        Me.chkMinimize.MergeType = DevExpress.XtraBars.BarMenuMerge.Add
        Me.chkMinimize.Name = "chkMinimize"
        Me.chkMinimize.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.RepositoryItemCheckEdit1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RepositoryItemCheckEdit1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RepositoryItemCheckEdit1.Appearance.Options.UseBackColor = True
        Me.RepositoryItemCheckEdit1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RepositoryItemCheckEdit1.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.RepositoryItemCheckEdit1.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.RepositoryItemCheckEdit1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.RepositoryItemCheckEdit1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.RepositoryItemCheckEdit1.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RepositoryItemCheckEdit1.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RepositoryItemCheckEdit1.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.RepositoryItemCheckEdit1.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.RepositoryItemCheckEdit1.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.RepositoryItemCheckEdit1.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.RepositoryItemCheckEdit1.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RepositoryItemCheckEdit1.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RepositoryItemCheckEdit1.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.RepositoryItemCheckEdit1.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.RepositoryItemCheckEdit1.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.RepositoryItemCheckEdit1.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.RepositoryItemCheckEdit1.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RepositoryItemCheckEdit1.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RepositoryItemCheckEdit1.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.RepositoryItemCheckEdit1.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.RepositoryItemCheckEdit1.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.RepositoryItemCheckEdit1.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RepositoryItemCheckEdit1.CheckStyle = CType(-2, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RepositoryItemCheckEdit1.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.RepositoryItemCheckEdit1.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.[Default]
        Me.RepositoryItemCheckEdit1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Inactive
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgFile, Me.RibbonPageGroup1, Me.rpgPerforme})
        Me.RibbonPage1.ImageAlign = DevExpress.Utils.HorzAlignment.[Default]
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Main"
        '
        'rpgFile
        '
        Me.rpgFile.ItemLinks.Add(Me.biClose)
        Me.rpgFile.Name = "rpgFile"
        Me.rpgFile.Text = "File"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.biSetupConnectivity)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Connectivity"
        '
        'rpgPerforme
        '
        Me.rpgPerforme.ItemLinks.Add(Me.biDownloadUpload)
        Me.rpgPerforme.Name = "rpgPerforme"
        Me.rpgPerforme.Text = "Perform"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgHelp})
        Me.RibbonPage2.ImageAlign = DevExpress.Utils.HorzAlignment.[Default]
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Help"
        '
        'rpgHelp
        '
        Me.rpgHelp.ItemLinks.Add(Me.biCheckUpdates)
        Me.rpgHelp.Name = "rpgHelp"
        Me.rpgHelp.Text = "Check Updates"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.RepositoryItemTextEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[Default]
        Me.RepositoryItemTextEdit1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RepositoryItemTextEdit1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RepositoryItemTextEdit1.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.RepositoryItemTextEdit1.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.RepositoryItemTextEdit1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.RepositoryItemTextEdit1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.RepositoryItemTextEdit1.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RepositoryItemTextEdit1.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RepositoryItemTextEdit1.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.RepositoryItemTextEdit1.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.RepositoryItemTextEdit1.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.RepositoryItemTextEdit1.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.RepositoryItemTextEdit1.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RepositoryItemTextEdit1.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RepositoryItemTextEdit1.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.RepositoryItemTextEdit1.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.RepositoryItemTextEdit1.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.RepositoryItemTextEdit1.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.RepositoryItemTextEdit1.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RepositoryItemTextEdit1.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RepositoryItemTextEdit1.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.RepositoryItemTextEdit1.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.RepositoryItemTextEdit1.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.RepositoryItemTextEdit1.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.RepositoryItemTextEdit1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.RepositoryItemTextEdit1.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.RepositoryItemTextEdit1.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.[Default]
        Me.RepositoryItemTextEdit1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.RepositoryItemTextEdit1.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.[Default]
        Me.RepositoryItemTextEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.RepositoryItemCheckEdit2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RepositoryItemCheckEdit2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RepositoryItemCheckEdit2.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.RepositoryItemCheckEdit2.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.RepositoryItemCheckEdit2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.RepositoryItemCheckEdit2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.RepositoryItemCheckEdit2.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RepositoryItemCheckEdit2.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RepositoryItemCheckEdit2.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.RepositoryItemCheckEdit2.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.RepositoryItemCheckEdit2.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.RepositoryItemCheckEdit2.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.RepositoryItemCheckEdit2.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RepositoryItemCheckEdit2.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RepositoryItemCheckEdit2.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.RepositoryItemCheckEdit2.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.RepositoryItemCheckEdit2.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.RepositoryItemCheckEdit2.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.RepositoryItemCheckEdit2.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RepositoryItemCheckEdit2.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RepositoryItemCheckEdit2.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.RepositoryItemCheckEdit2.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.RepositoryItemCheckEdit2.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.RepositoryItemCheckEdit2.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RepositoryItemCheckEdit2.CheckStyle = CType(-2, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.RepositoryItemCheckEdit2.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.RepositoryItemCheckEdit2.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.[Default]
        Me.RepositoryItemCheckEdit2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        Me.RepositoryItemCheckEdit2.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Inactive
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.RibbonStatusBar.ItemLinks.Add(Me.chkMinimize)
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 760)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(1329, 25)
        '
        'remoteDataAdapter
        '
        Me.remoteDataAdapter.DataRequestCall.MethodName = "GetData"
        Me.remoteDataAdapter.DataRequestCall.Parameters.Clear()
        Me.remoteDataAdapter.DataRequestCall.Parameters.Add("aTableNameArray", "StringArray", RemObjects.SDK.ParameterDirection.[In])
        Me.remoteDataAdapter.DataRequestCall.Parameters.Add("aTableRequestInfoArray", "TableRequestInfoArray", RemObjects.SDK.ParameterDirection.[In])
        Me.remoteDataAdapter.DataRequestCall.Parameters.Add("Result", "Binary", RemObjects.SDK.ParameterDirection.Result)
        Me.remoteDataAdapter.DataRequestCall.OutgoingTableNamesParameter = "aTableNameArray"
        Me.remoteDataAdapter.DataRequestCall.IncomingDataParameter = "Result"
        Me.remoteDataAdapter.DataStreamer = Me.binDataStreamer
        Me.remoteDataAdapter.DataUpdateCall.MethodName = "UpdateData"
        Me.remoteDataAdapter.DataUpdateCall.Parameters.Clear()
        Me.remoteDataAdapter.DataUpdateCall.Parameters.Add("aDelta", "Binary", RemObjects.SDK.ParameterDirection.[In])
        Me.remoteDataAdapter.DataUpdateCall.Parameters.Add("Result", "Binary", RemObjects.SDK.ParameterDirection.Result)
        Me.remoteDataAdapter.DataUpdateCall.OutgoingDeltaParameter = "aDelta"
        Me.remoteDataAdapter.DataUpdateCall.IncomingDeltaParameter = "Result"
        Me.remoteDataAdapter.DynamicSelect = True
        Me.remoteDataAdapter.RemoteService = Me.remoteService
        Me.remoteDataAdapter.SchemaCall.MethodName = "GetSchema"
        Me.remoteDataAdapter.SchemaCall.Parameters.Clear()
        Me.remoteDataAdapter.SchemaCall.Parameters.Add("aFilter", "String", RemObjects.SDK.ParameterDirection.[In])
        Me.remoteDataAdapter.SchemaCall.Parameters.Add("Result", "String", RemObjects.SDK.ParameterDirection.Result)
        Me.remoteDataAdapter.SchemaCall.IncomingSchemaParameter = "Result"
        Me.remoteDataAdapter.ScriptProvider = Nothing
        '
        'binDataStreamer
        '
        Me.binDataStreamer.SendReducedDelta = False
        '
        'remoteService
        '
        Me.remoteService.Channel = Me.clientChannel
        Me.remoteService.Message = Me.message
        Me.remoteService.ServiceName = STR_SmartIMSService
        '
        'clientChannel
        '
        Me.clientChannel.Password = ""
        Me.clientChannel.TargetUrl = "http://localhost:8000/bin"
        Me.clientChannel.UseConnectionPooling = True
        Me.clientChannel.UserName = ""
        '
        'message
        '
        Me.message.ContentType = "application/octet-stream"
        Me.message.InterfaceName = STR_SmartIMSService
        Me.message.MaxDecompressedMessageSize = 524288000
        Me.message.MaxMessageSize = 524288000
        Me.message.MessageName = "GetSchema"
        BinSerializer1.TypeFactory = Nothing
        Me.message.SerializerInstance = BinSerializer1
        '
        'gcConnectionDashBoard
        '
        Me.gcConnectionDashBoard.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.gcConnectionDashBoard.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.gcConnectionDashBoard.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.gcConnectionDashBoard.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.gcConnectionDashBoard.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.gcConnectionDashBoard.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.gcConnectionDashBoard.AppearanceCaption.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.gcConnectionDashBoard.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.gcConnectionDashBoard.AppearanceCaption.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.gcConnectionDashBoard.AppearanceCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.gcConnectionDashBoard.AppearanceCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.gcConnectionDashBoard.AppearanceCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.gcConnectionDashBoard.CaptionImageLocation = DevExpress.Utils.GroupElementLocation.[Default]
        Me.gcConnectionDashBoard.CaptionLocation = DevExpress.Utils.Locations.[Default]
        Me.gcConnectionDashBoard.ContentImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.gcConnectionDashBoard.Controls.Add(Me.pnlConnectionAction)
        Me.gcConnectionDashBoard.Controls.Add(Me.txtMerchantID)
        Me.gcConnectionDashBoard.Controls.Add(Me.LabelControl8)
        Me.gcConnectionDashBoard.Controls.Add(Me.txtLastSuccessfulDate)
        Me.gcConnectionDashBoard.Controls.Add(Me.LabelControl5)
        Me.gcConnectionDashBoard.Controls.Add(Me.txtLastProcessDate)
        Me.gcConnectionDashBoard.Controls.Add(Me.LabelControl4)
        Me.gcConnectionDashBoard.Controls.Add(Me.txtRecurringTime)
        Me.gcConnectionDashBoard.Controls.Add(Me.LabelControl6)
        Me.gcConnectionDashBoard.Controls.Add(Me.LabelControl3)
        Me.gcConnectionDashBoard.Controls.Add(Me.LabelControl2)
        Me.gcConnectionDashBoard.Controls.Add(Me.txtRecurringDay)
        Me.gcConnectionDashBoard.Controls.Add(Me.txtTest03_TerminalSetting)
        Me.gcConnectionDashBoard.Controls.Add(Me.txtTest04_SynchronizationSetting)
        Me.gcConnectionDashBoard.Controls.Add(Me.txtTest02_INCardSetting)
        Me.gcConnectionDashBoard.Controls.Add(Me.txtTest01_iCenterConnection)
        Me.gcConnectionDashBoard.Controls.Add(Me.LabelControl26)
        Me.gcConnectionDashBoard.Controls.Add(Me.LabelControl7)
        Me.gcConnectionDashBoard.Controls.Add(Me.LabelControl25)
        Me.gcConnectionDashBoard.Controls.Add(Me.LabelControl24)
        Me.gcConnectionDashBoard.Controls.Add(Me.LabelControl1)
        Me.gcConnectionDashBoard.Controls.Add(Me.txtICenterDatabase)
        Me.gcConnectionDashBoard.Dock = System.Windows.Forms.DockStyle.Left
        Me.gcConnectionDashBoard.Location = New System.Drawing.Point(0, 143)
        Me.gcConnectionDashBoard.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.gcConnectionDashBoard.Name = "gcConnectionDashBoard"
        Me.gcConnectionDashBoard.Size = New System.Drawing.Size(298, 617)
        Me.gcConnectionDashBoard.TabIndex = 6
        Me.gcConnectionDashBoard.Text = "Connection Dash Board"
        '
        'pnlConnectionAction
        '
        Me.pnlConnectionAction.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.pnlConnectionAction.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.pnlConnectionAction.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.pnlConnectionAction.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.pnlConnectionAction.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.pnlConnectionAction.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.pnlConnectionAction.ContentImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.pnlConnectionAction.Controls.Add(Me.lblConnectStatus)
        Me.pnlConnectionAction.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlConnectionAction.Location = New System.Drawing.Point(2, 22)
        Me.pnlConnectionAction.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.pnlConnectionAction.Name = "pnlConnectionAction"
        Me.pnlConnectionAction.Size = New System.Drawing.Size(294, 66)
        Me.pnlConnectionAction.TabIndex = 78
        '
        'lblConnectStatus
        '
        Me.lblConnectStatus.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.lblConnectStatus.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblConnectStatus.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.lblConnectStatus.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.lblConnectStatus.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblConnectStatus.Appearance.Options.UseFont = True
        Me.lblConnectStatus.Appearance.Options.UseForeColor = True
        Me.lblConnectStatus.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.lblConnectStatus.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.lblConnectStatus.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.lblConnectStatus.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.lblConnectStatus.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.lblConnectStatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblConnectStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblConnectStatus.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.None
        Me.lblConnectStatus.LineLocation = DevExpress.XtraEditors.LineLocation.[Default]
        Me.lblConnectStatus.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.[Default]
        Me.lblConnectStatus.Location = New System.Drawing.Point(2, 2)
        Me.lblConnectStatus.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.lblConnectStatus.Name = "lblConnectStatus"
        Me.lblConnectStatus.Size = New System.Drawing.Size(290, 13)
        Me.lblConnectStatus.TabIndex = 47
        Me.lblConnectStatus.Text = "Fail Message"
        Me.lblConnectStatus.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        Me.lblConnectStatus.Visible = False
        '
        'txtMerchantID
        '
        Me.txtMerchantID.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtMerchantID.Location = New System.Drawing.Point(25, 298)
        Me.txtMerchantID.MenuManager = Me.RibbonControl
        Me.txtMerchantID.Name = "txtMerchantID"
        Me.txtMerchantID.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.txtMerchantID.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtMerchantID.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtMerchantID.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtMerchantID.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtMerchantID.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtMerchantID.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtMerchantID.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtMerchantID.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtMerchantID.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtMerchantID.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtMerchantID.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtMerchantID.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtMerchantID.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtMerchantID.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtMerchantID.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtMerchantID.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtMerchantID.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtMerchantID.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtMerchantID.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtMerchantID.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtMerchantID.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtMerchantID.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtMerchantID.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtMerchantID.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtMerchantID.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtMerchantID.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.txtMerchantID.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtMerchantID.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.txtMerchantID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.[Default]
        Me.txtMerchantID.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.txtMerchantID.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.[Default]
        Me.txtMerchantID.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.txtMerchantID.Properties.ReadOnly = True
        Me.txtMerchantID.Size = New System.Drawing.Size(252, 20)
        Me.txtMerchantID.TabIndex = 77
        Me.txtMerchantID.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'LabelControl8
        '
        Me.LabelControl8.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.LabelControl8.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.LabelControl8.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.LabelControl8.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.LabelControl8.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.LabelControl8.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.LabelControl8.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.[Default]
        Me.LabelControl8.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.None
        Me.LabelControl8.LineLocation = DevExpress.XtraEditors.LineLocation.[Default]
        Me.LabelControl8.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.[Default]
        Me.LabelControl8.Location = New System.Drawing.Point(26, 279)
        Me.LabelControl8.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl8.TabIndex = 76
        Me.LabelControl8.Text = "Merchant ID"
        Me.LabelControl8.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'txtLastSuccessfulDate
        '
        Me.txtLastSuccessfulDate.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtLastSuccessfulDate.Location = New System.Drawing.Point(25, 247)
        Me.txtLastSuccessfulDate.MenuManager = Me.RibbonControl
        Me.txtLastSuccessfulDate.Name = "txtLastSuccessfulDate"
        Me.txtLastSuccessfulDate.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.txtLastSuccessfulDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtLastSuccessfulDate.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtLastSuccessfulDate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtLastSuccessfulDate.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtLastSuccessfulDate.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtLastSuccessfulDate.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtLastSuccessfulDate.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtLastSuccessfulDate.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtLastSuccessfulDate.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtLastSuccessfulDate.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtLastSuccessfulDate.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtLastSuccessfulDate.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtLastSuccessfulDate.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtLastSuccessfulDate.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtLastSuccessfulDate.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtLastSuccessfulDate.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtLastSuccessfulDate.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtLastSuccessfulDate.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtLastSuccessfulDate.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtLastSuccessfulDate.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtLastSuccessfulDate.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtLastSuccessfulDate.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtLastSuccessfulDate.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtLastSuccessfulDate.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtLastSuccessfulDate.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtLastSuccessfulDate.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.txtLastSuccessfulDate.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtLastSuccessfulDate.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.txtLastSuccessfulDate.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.[Default]
        Me.txtLastSuccessfulDate.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.txtLastSuccessfulDate.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.[Default]
        Me.txtLastSuccessfulDate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.txtLastSuccessfulDate.Properties.ReadOnly = True
        Me.txtLastSuccessfulDate.Size = New System.Drawing.Size(252, 20)
        Me.txtLastSuccessfulDate.TabIndex = 74
        Me.txtLastSuccessfulDate.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'LabelControl5
        '
        Me.LabelControl5.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.LabelControl5.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.LabelControl5.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.LabelControl5.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.LabelControl5.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.LabelControl5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.LabelControl5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.[Default]
        Me.LabelControl5.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.None
        Me.LabelControl5.LineLocation = DevExpress.XtraEditors.LineLocation.[Default]
        Me.LabelControl5.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.[Default]
        Me.LabelControl5.Location = New System.Drawing.Point(26, 228)
        Me.LabelControl5.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(99, 13)
        Me.LabelControl5.TabIndex = 72
        Me.LabelControl5.Text = "Last Successful Date"
        Me.LabelControl5.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'txtLastProcessDate
        '
        Me.txtLastProcessDate.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtLastProcessDate.Location = New System.Drawing.Point(25, 196)
        Me.txtLastProcessDate.MenuManager = Me.RibbonControl
        Me.txtLastProcessDate.Name = "txtLastProcessDate"
        Me.txtLastProcessDate.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.txtLastProcessDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtLastProcessDate.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtLastProcessDate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtLastProcessDate.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtLastProcessDate.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtLastProcessDate.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtLastProcessDate.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtLastProcessDate.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtLastProcessDate.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtLastProcessDate.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtLastProcessDate.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtLastProcessDate.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtLastProcessDate.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtLastProcessDate.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtLastProcessDate.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtLastProcessDate.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtLastProcessDate.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtLastProcessDate.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtLastProcessDate.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtLastProcessDate.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtLastProcessDate.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtLastProcessDate.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtLastProcessDate.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtLastProcessDate.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtLastProcessDate.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtLastProcessDate.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.txtLastProcessDate.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtLastProcessDate.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.txtLastProcessDate.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.[Default]
        Me.txtLastProcessDate.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.txtLastProcessDate.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.[Default]
        Me.txtLastProcessDate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.txtLastProcessDate.Properties.ReadOnly = True
        Me.txtLastProcessDate.Size = New System.Drawing.Size(252, 20)
        Me.txtLastProcessDate.TabIndex = 71
        Me.txtLastProcessDate.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'LabelControl4
        '
        Me.LabelControl4.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.LabelControl4.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.LabelControl4.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.LabelControl4.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.LabelControl4.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.LabelControl4.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.LabelControl4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.[Default]
        Me.LabelControl4.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.None
        Me.LabelControl4.LineLocation = DevExpress.XtraEditors.LineLocation.[Default]
        Me.LabelControl4.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.[Default]
        Me.LabelControl4.Location = New System.Drawing.Point(88, 140)
        Me.LabelControl4.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(14, 13)
        Me.LabelControl4.TabIndex = 70
        Me.LabelControl4.Text = "On"
        Me.LabelControl4.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'txtRecurringTime
        '
        Me.txtRecurringTime.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtRecurringTime.Location = New System.Drawing.Point(108, 137)
        Me.txtRecurringTime.MenuManager = Me.RibbonControl
        Me.txtRecurringTime.Name = "txtRecurringTime"
        Me.txtRecurringTime.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.txtRecurringTime.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtRecurringTime.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtRecurringTime.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtRecurringTime.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtRecurringTime.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtRecurringTime.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtRecurringTime.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtRecurringTime.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtRecurringTime.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtRecurringTime.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtRecurringTime.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtRecurringTime.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtRecurringTime.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtRecurringTime.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtRecurringTime.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtRecurringTime.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtRecurringTime.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtRecurringTime.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtRecurringTime.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtRecurringTime.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtRecurringTime.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtRecurringTime.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtRecurringTime.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtRecurringTime.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtRecurringTime.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtRecurringTime.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.txtRecurringTime.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtRecurringTime.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.txtRecurringTime.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.[Default]
        Me.txtRecurringTime.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.txtRecurringTime.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.[Default]
        Me.txtRecurringTime.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.txtRecurringTime.Properties.ReadOnly = True
        Me.txtRecurringTime.Size = New System.Drawing.Size(94, 20)
        Me.txtRecurringTime.TabIndex = 69
        Me.txtRecurringTime.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'LabelControl6
        '
        Me.LabelControl6.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.LabelControl6.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.LabelControl6.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.LabelControl6.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.LabelControl6.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.LabelControl6.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.LabelControl6.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.[Default]
        Me.LabelControl6.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.None
        Me.LabelControl6.LineLocation = DevExpress.XtraEditors.LineLocation.[Default]
        Me.LabelControl6.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.[Default]
        Me.LabelControl6.Location = New System.Drawing.Point(26, 177)
        Me.LabelControl6.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl6.TabIndex = 68
        Me.LabelControl6.Text = "Last Processed Date"
        Me.LabelControl6.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'LabelControl3
        '
        Me.LabelControl3.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.LabelControl3.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.LabelControl3.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.LabelControl3.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.LabelControl3.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.LabelControl3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.[Default]
        Me.LabelControl3.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.None
        Me.LabelControl3.LineLocation = DevExpress.XtraEditors.LineLocation.[Default]
        Me.LabelControl3.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.[Default]
        Me.LabelControl3.Location = New System.Drawing.Point(216, 111)
        Me.LabelControl3.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl3.TabIndex = 67
        Me.LabelControl3.Text = "Days"
        Me.LabelControl3.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'LabelControl2
        '
        Me.LabelControl2.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.LabelControl2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.LabelControl2.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.LabelControl2.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.LabelControl2.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.[Default]
        Me.LabelControl2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.None
        Me.LabelControl2.LineLocation = DevExpress.XtraEditors.LineLocation.[Default]
        Me.LabelControl2.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.[Default]
        Me.LabelControl2.Location = New System.Drawing.Point(25, 111)
        Me.LabelControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl2.TabIndex = 66
        Me.LabelControl2.Text = "Recurring Every"
        Me.LabelControl2.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'txtRecurringDay
        '
        Me.txtRecurringDay.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtRecurringDay.Location = New System.Drawing.Point(108, 108)
        Me.txtRecurringDay.MenuManager = Me.RibbonControl
        Me.txtRecurringDay.Name = "txtRecurringDay"
        Me.txtRecurringDay.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.txtRecurringDay.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtRecurringDay.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtRecurringDay.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtRecurringDay.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtRecurringDay.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtRecurringDay.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtRecurringDay.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtRecurringDay.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtRecurringDay.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtRecurringDay.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtRecurringDay.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtRecurringDay.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtRecurringDay.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtRecurringDay.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtRecurringDay.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtRecurringDay.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtRecurringDay.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtRecurringDay.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtRecurringDay.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtRecurringDay.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtRecurringDay.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtRecurringDay.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtRecurringDay.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtRecurringDay.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtRecurringDay.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtRecurringDay.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.txtRecurringDay.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtRecurringDay.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.txtRecurringDay.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.[Default]
        Me.txtRecurringDay.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.txtRecurringDay.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.[Default]
        Me.txtRecurringDay.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.txtRecurringDay.Properties.ReadOnly = True
        Me.txtRecurringDay.Size = New System.Drawing.Size(94, 20)
        Me.txtRecurringDay.TabIndex = 65
        Me.txtRecurringDay.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'txtTest03_TerminalSetting
        '
        Me.txtTest03_TerminalSetting.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtTest03_TerminalSetting.Location = New System.Drawing.Point(25, 468)
        Me.txtTest03_TerminalSetting.Name = "txtTest03_TerminalSetting"
        Me.txtTest03_TerminalSetting.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.txtTest03_TerminalSetting.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtTest03_TerminalSetting.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtTest03_TerminalSetting.Properties.Appearance.Options.UseBackColor = True
        Me.txtTest03_TerminalSetting.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtTest03_TerminalSetting.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtTest03_TerminalSetting.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtTest03_TerminalSetting.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtTest03_TerminalSetting.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtTest03_TerminalSetting.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtTest03_TerminalSetting.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtTest03_TerminalSetting.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtTest03_TerminalSetting.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtTest03_TerminalSetting.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtTest03_TerminalSetting.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtTest03_TerminalSetting.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtTest03_TerminalSetting.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtTest03_TerminalSetting.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtTest03_TerminalSetting.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtTest03_TerminalSetting.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtTest03_TerminalSetting.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtTest03_TerminalSetting.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtTest03_TerminalSetting.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtTest03_TerminalSetting.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtTest03_TerminalSetting.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtTest03_TerminalSetting.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtTest03_TerminalSetting.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtTest03_TerminalSetting.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.txtTest03_TerminalSetting.Properties.Columns = 2
        Me.txtTest03_TerminalSetting.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.txtTest03_TerminalSetting.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.[Default]
        Me.txtTest03_TerminalSetting.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTest03_TerminalSetting.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Y", "Passed"), New DevExpress.XtraEditors.Controls.RadioGroupItem("N", "Failed")})
        Me.txtTest03_TerminalSetting.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.txtTest03_TerminalSetting.Size = New System.Drawing.Size(136, 31)
        Me.txtTest03_TerminalSetting.TabIndex = 64
        Me.txtTest03_TerminalSetting.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'txtTest04_SynchronizationSetting
        '
        Me.txtTest04_SynchronizationSetting.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtTest04_SynchronizationSetting.Location = New System.Drawing.Point(26, 505)
        Me.txtTest04_SynchronizationSetting.Name = "txtTest04_SynchronizationSetting"
        Me.txtTest04_SynchronizationSetting.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.txtTest04_SynchronizationSetting.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtTest04_SynchronizationSetting.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtTest04_SynchronizationSetting.Properties.Appearance.Options.UseBackColor = True
        Me.txtTest04_SynchronizationSetting.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtTest04_SynchronizationSetting.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtTest04_SynchronizationSetting.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtTest04_SynchronizationSetting.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.Columns = 2
        Me.txtTest04_SynchronizationSetting.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.[Default]
        Me.txtTest04_SynchronizationSetting.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTest04_SynchronizationSetting.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Y", "Passed"), New DevExpress.XtraEditors.Controls.RadioGroupItem("N", "Failed")})
        Me.txtTest04_SynchronizationSetting.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.txtTest04_SynchronizationSetting.Size = New System.Drawing.Size(136, 31)
        Me.txtTest04_SynchronizationSetting.TabIndex = 64
        Me.txtTest04_SynchronizationSetting.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'txtTest02_INCardSetting
        '
        Me.txtTest02_INCardSetting.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtTest02_INCardSetting.Location = New System.Drawing.Point(25, 431)
        Me.txtTest02_INCardSetting.Name = "txtTest02_INCardSetting"
        Me.txtTest02_INCardSetting.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.txtTest02_INCardSetting.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtTest02_INCardSetting.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtTest02_INCardSetting.Properties.Appearance.Options.UseBackColor = True
        Me.txtTest02_INCardSetting.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtTest02_INCardSetting.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtTest02_INCardSetting.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtTest02_INCardSetting.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtTest02_INCardSetting.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtTest02_INCardSetting.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtTest02_INCardSetting.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtTest02_INCardSetting.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtTest02_INCardSetting.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtTest02_INCardSetting.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtTest02_INCardSetting.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtTest02_INCardSetting.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtTest02_INCardSetting.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtTest02_INCardSetting.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtTest02_INCardSetting.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtTest02_INCardSetting.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtTest02_INCardSetting.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtTest02_INCardSetting.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtTest02_INCardSetting.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtTest02_INCardSetting.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtTest02_INCardSetting.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtTest02_INCardSetting.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtTest02_INCardSetting.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtTest02_INCardSetting.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.txtTest02_INCardSetting.Properties.Columns = 2
        Me.txtTest02_INCardSetting.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.txtTest02_INCardSetting.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.[Default]
        Me.txtTest02_INCardSetting.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTest02_INCardSetting.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Y", "Passed"), New DevExpress.XtraEditors.Controls.RadioGroupItem("N", "Failed")})
        Me.txtTest02_INCardSetting.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.txtTest02_INCardSetting.Size = New System.Drawing.Size(136, 31)
        Me.txtTest02_INCardSetting.TabIndex = 63
        Me.txtTest02_INCardSetting.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'txtTest01_iCenterConnection
        '
        Me.txtTest01_iCenterConnection.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtTest01_iCenterConnection.Location = New System.Drawing.Point(25, 391)
        Me.txtTest01_iCenterConnection.Name = "txtTest01_iCenterConnection"
        Me.txtTest01_iCenterConnection.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.txtTest01_iCenterConnection.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtTest01_iCenterConnection.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtTest01_iCenterConnection.Properties.Appearance.Options.UseBackColor = True
        Me.txtTest01_iCenterConnection.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtTest01_iCenterConnection.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtTest01_iCenterConnection.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtTest01_iCenterConnection.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtTest01_iCenterConnection.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtTest01_iCenterConnection.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtTest01_iCenterConnection.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtTest01_iCenterConnection.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtTest01_iCenterConnection.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtTest01_iCenterConnection.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtTest01_iCenterConnection.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtTest01_iCenterConnection.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtTest01_iCenterConnection.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtTest01_iCenterConnection.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtTest01_iCenterConnection.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtTest01_iCenterConnection.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtTest01_iCenterConnection.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtTest01_iCenterConnection.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtTest01_iCenterConnection.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtTest01_iCenterConnection.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtTest01_iCenterConnection.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtTest01_iCenterConnection.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtTest01_iCenterConnection.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtTest01_iCenterConnection.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.txtTest01_iCenterConnection.Properties.Columns = 2
        Me.txtTest01_iCenterConnection.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.txtTest01_iCenterConnection.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.[Default]
        Me.txtTest01_iCenterConnection.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtTest01_iCenterConnection.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Y", "Passed"), New DevExpress.XtraEditors.Controls.RadioGroupItem("N", "Failed")})
        Me.txtTest01_iCenterConnection.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.txtTest01_iCenterConnection.Size = New System.Drawing.Size(136, 31)
        Me.txtTest01_iCenterConnection.TabIndex = 55
        Me.txtTest01_iCenterConnection.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'LabelControl26
        '
        Me.LabelControl26.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl26.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.LabelControl26.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.LabelControl26.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.LabelControl26.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.LabelControl26.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.LabelControl26.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.[Default]
        Me.LabelControl26.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.None
        Me.LabelControl26.LineLocation = DevExpress.XtraEditors.LineLocation.[Default]
        Me.LabelControl26.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.[Default]
        Me.LabelControl26.Location = New System.Drawing.Point(168, 507)
        Me.LabelControl26.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(91, 26)
        Me.LabelControl26.TabIndex = 61
        Me.LabelControl26.Text = "Synchronization " & ChrW(13) & ChrW(10) & "Setting"
        Me.LabelControl26.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'LabelControl7
        '
        Me.LabelControl7.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.LabelControl7.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.LabelControl7.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.LabelControl7.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.LabelControl7.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.LabelControl7.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.[Default]
        Me.LabelControl7.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.None
        Me.LabelControl7.LineLocation = DevExpress.XtraEditors.LineLocation.[Default]
        Me.LabelControl7.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.[Default]
        Me.LabelControl7.Location = New System.Drawing.Point(168, 477)
        Me.LabelControl7.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl7.TabIndex = 60
        Me.LabelControl7.Text = "Terminal Setting"
        Me.LabelControl7.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'LabelControl25
        '
        Me.LabelControl25.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl25.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.LabelControl25.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.LabelControl25.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.LabelControl25.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.LabelControl25.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.LabelControl25.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.[Default]
        Me.LabelControl25.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.None
        Me.LabelControl25.LineLocation = DevExpress.XtraEditors.LineLocation.[Default]
        Me.LabelControl25.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.[Default]
        Me.LabelControl25.Location = New System.Drawing.Point(167, 440)
        Me.LabelControl25.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl25.TabIndex = 60
        Me.LabelControl25.Text = "INCard Setting"
        Me.LabelControl25.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'LabelControl24
        '
        Me.LabelControl24.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl24.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.LabelControl24.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.LabelControl24.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.LabelControl24.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.LabelControl24.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.LabelControl24.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.[Default]
        Me.LabelControl24.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.None
        Me.LabelControl24.LineLocation = DevExpress.XtraEditors.LineLocation.[Default]
        Me.LabelControl24.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.[Default]
        Me.LabelControl24.Location = New System.Drawing.Point(167, 400)
        Me.LabelControl24.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl24.TabIndex = 59
        Me.LabelControl24.Text = "Smart Setting"
        Me.LabelControl24.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'LabelControl1
        '
        Me.LabelControl1.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.LabelControl1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.LabelControl1.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.LabelControl1.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.LabelControl1.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.[Default]
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.None
        Me.LabelControl1.LineLocation = DevExpress.XtraEditors.LineLocation.[Default]
        Me.LabelControl1.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.[Default]
        Me.LabelControl1.Location = New System.Drawing.Point(25, 330)
        Me.LabelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl1.TabIndex = 57
        Me.LabelControl1.Text = "Smart Database"
        Me.LabelControl1.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'txtICenterDatabase
        '
        Me.txtICenterDatabase.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtICenterDatabase.Location = New System.Drawing.Point(25, 349)
        Me.txtICenterDatabase.MenuManager = Me.RibbonControl
        Me.txtICenterDatabase.Name = "txtICenterDatabase"
        Me.txtICenterDatabase.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.txtICenterDatabase.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtICenterDatabase.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtICenterDatabase.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtICenterDatabase.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtICenterDatabase.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtICenterDatabase.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtICenterDatabase.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtICenterDatabase.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtICenterDatabase.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtICenterDatabase.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtICenterDatabase.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtICenterDatabase.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtICenterDatabase.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtICenterDatabase.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtICenterDatabase.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtICenterDatabase.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtICenterDatabase.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtICenterDatabase.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtICenterDatabase.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtICenterDatabase.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtICenterDatabase.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.txtICenterDatabase.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.txtICenterDatabase.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.txtICenterDatabase.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.txtICenterDatabase.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.txtICenterDatabase.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.txtICenterDatabase.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtICenterDatabase.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.txtICenterDatabase.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.[Default]
        Me.txtICenterDatabase.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.txtICenterDatabase.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.[Default]
        Me.txtICenterDatabase.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.txtICenterDatabase.Properties.ReadOnly = True
        Me.txtICenterDatabase.Size = New System.Drawing.Size(250, 20)
        Me.txtICenterDatabase.TabIndex = 56
        Me.txtICenterDatabase.ToolTipIconType = DevExpress.Utils.ToolTipIconType.WindLogo
        '
        'mdiManager
        '
        Me.mdiManager.AllowDragDrop = DevExpress.Utils.DefaultBoolean.[Default]
        Me.mdiManager.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.mdiManager.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.mdiManager.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.mdiManager.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.mdiManager.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.mdiManager.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.mdiManager.AppearancePage.Header.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.mdiManager.AppearancePage.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.mdiManager.AppearancePage.Header.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.mdiManager.AppearancePage.Header.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.mdiManager.AppearancePage.Header.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.mdiManager.AppearancePage.Header.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.mdiManager.AppearancePage.HeaderActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.mdiManager.AppearancePage.HeaderActive.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.mdiManager.AppearancePage.HeaderActive.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.mdiManager.AppearancePage.HeaderActive.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.mdiManager.AppearancePage.HeaderActive.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.mdiManager.AppearancePage.HeaderActive.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.mdiManager.AppearancePage.HeaderDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.mdiManager.AppearancePage.HeaderDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.mdiManager.AppearancePage.HeaderDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.mdiManager.AppearancePage.HeaderDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.mdiManager.AppearancePage.HeaderDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.mdiManager.AppearancePage.HeaderDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.mdiManager.AppearancePage.HeaderHotTracked.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.mdiManager.AppearancePage.HeaderHotTracked.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.mdiManager.AppearancePage.HeaderHotTracked.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.mdiManager.AppearancePage.HeaderHotTracked.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.mdiManager.AppearancePage.HeaderHotTracked.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.mdiManager.AppearancePage.HeaderHotTracked.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.mdiManager.AppearancePage.PageClient.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.mdiManager.AppearancePage.PageClient.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.mdiManager.AppearancePage.PageClient.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.mdiManager.AppearancePage.PageClient.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.mdiManager.AppearancePage.PageClient.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.mdiManager.AppearancePage.PageClient.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.mdiManager.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.mdiManager.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.mdiManager.ClosePageButtonShowMode = DevExpress.XtraTab.ClosePageButtonShowMode.[Default]
        Me.mdiManager.FloatOnDoubleClick = DevExpress.Utils.DefaultBoolean.[Default]
        Me.mdiManager.FloatOnDrag = DevExpress.Utils.DefaultBoolean.[Default]
        Me.mdiManager.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[Default]
        Me.mdiManager.HeaderButtons = DevExpress.XtraTab.TabButtons.[Default]
        Me.mdiManager.HeaderButtonsShowMode = DevExpress.XtraTab.TabButtonShowMode.[Default]
        Me.mdiManager.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Top
        Me.mdiManager.HeaderOrientation = DevExpress.XtraTab.TabOrientation.[Default]
        Me.mdiManager.MdiParent = Me
        Me.mdiManager.MultiLine = DevExpress.Utils.DefaultBoolean.[Default]
        Me.mdiManager.PageImagePosition = DevExpress.XtraTab.TabPageImagePosition.Near
        Me.mdiManager.SetNextMdiChildMode = DevExpress.XtraTabbedMdi.SetNextMdiChildMode.[Default]
        Me.mdiManager.ShowHeaderFocus = DevExpress.Utils.DefaultBoolean.[Default]
        Me.mdiManager.ShowToolTips = DevExpress.Utils.DefaultBoolean.[Default]
        '
        'mnuSystemTray
        '
        Me.mnuSystemTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MinimizeToTrayToolStripMenuItem, Me.ShowToolStripMenuItem, Me.ToolStripSeparator1, Me.CloseToolStripMenuItem})
        Me.mnuSystemTray.Name = "mnuSystemTray"
        Me.mnuSystemTray.Size = New System.Drawing.Size(167, 76)
        '
        'MinimizeToTrayToolStripMenuItem
        '
        Me.MinimizeToTrayToolStripMenuItem.Name = "MinimizeToTrayToolStripMenuItem"
        Me.MinimizeToTrayToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.MinimizeToTrayToolStripMenuItem.Text = "Minimize To Tray"
        '
        'ShowToolStripMenuItem
        '
        Me.ShowToolStripMenuItem.Name = "ShowToolStripMenuItem"
        Me.ShowToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.ShowToolStripMenuItem.Text = "Show"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(163, 6)
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'nfiMain
        '
        Me.nfiMain.ContextMenuStrip = Me.mnuSystemTray
        Me.nfiMain.Icon = CType(resources.GetObject("nfiMain.Icon"), System.Drawing.Icon)
        Me.nfiMain.Text = "Smart - INCard Integration Build 9999"
        '
        'StyleController1
        '
        Me.StyleController1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.StyleController1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.StyleController1.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.StyleController1.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.StyleController1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.StyleController1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.StyleController1.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.StyleController1.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.StyleController1.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.StyleController1.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.StyleController1.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.StyleController1.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.StyleController1.AppearanceDropDown.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.StyleController1.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.StyleController1.AppearanceDropDown.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.StyleController1.AppearanceDropDown.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.StyleController1.AppearanceDropDown.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.StyleController1.AppearanceDropDown.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.StyleController1.AppearanceDropDownHeader.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.StyleController1.AppearanceDropDownHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.StyleController1.AppearanceDropDownHeader.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.StyleController1.AppearanceDropDownHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.StyleController1.AppearanceDropDownHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.StyleController1.AppearanceDropDownHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.StyleController1.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.StyleController1.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.StyleController1.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.StyleController1.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.StyleController1.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.StyleController1.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.StyleController1.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.StyleController1.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.StyleController1.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.StyleController1.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.StyleController1.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.StyleController1.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.StyleController1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.StyleController1.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.StyleController1.LookAndFeel.SkinName = "Office 2007 Black"
        Me.StyleController1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.StyleController1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        '
        'DefaultBarAndDockingController1
        '
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.Bar.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.Bar.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.Bar.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.Bar.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.Bar.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.Bar.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.Dock.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.Dock.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.Dock.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.Dock.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.Dock.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.Dock.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.MainMenu.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.MainMenu.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.MainMenu.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.MainMenu.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.MainMenu.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.MainMenu.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.StatusBar.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.StatusBar.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.StatusBar.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.StatusBar.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.StatusBar.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.StatusBar.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.Menu.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.Menu.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.Menu.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.Menu.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.Menu.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.Menu.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.MenuBar.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.MenuBar.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.MenuBar.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.MenuBar.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.MenuBar.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.MenuBar.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.MenuCaption.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.MenuCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.MenuCaption.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.MenuCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.MenuCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.MenuCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.SideStrip.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.SideStrip.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.SideStrip.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.SideStrip.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.SideStrip.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.SideStripNonRecent.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.SideStripNonRecent.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.SideStripNonRecent.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.SideStripNonRecent.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.SideStripNonRecent.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesBar.SubMenu.SideStripNonRecent.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.ActiveTab.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.ActiveTab.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.ActiveTab.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.ActiveTab.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.ActiveTab.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.ActiveTab.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.FloatFormCaption.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.FloatFormCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.FloatFormCaption.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.FloatFormCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.FloatFormCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.FloatFormCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.FloatFormCaptionActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.FloatFormCaptionActive.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.FloatFormCaptionActive.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.FloatFormCaptionActive.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.FloatFormCaptionActive.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.FloatFormCaptionActive.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.HideContainer.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.HideContainer.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.HideContainer.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.HideContainer.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.HideContainer.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.HideContainer.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.HidePanelButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.HidePanelButton.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.HidePanelButton.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.HidePanelButton.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.HidePanelButton.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.HidePanelButton.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.HidePanelButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.HidePanelButtonActive.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.HidePanelButtonActive.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.HidePanelButtonActive.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.HidePanelButtonActive.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.HidePanelButtonActive.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.Panel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.Panel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.Panel.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.Panel.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.Panel.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.Panel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.PanelCaption.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.PanelCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.PanelCaption.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.PanelCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.PanelCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.PanelCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.PanelCaptionActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.PanelCaptionActive.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.PanelCaptionActive.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.PanelCaptionActive.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.PanelCaptionActive.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.PanelCaptionActive.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.Tabs.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.Tabs.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.Tabs.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.Tabs.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.Tabs.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesDocking.Tabs.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.FormCaption.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.FormCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.FormCaption.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.FormCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.FormCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.FormCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.FilterPanelCaption.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.FilterPanelCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.FilterPanelCaption.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.FilterPanelCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.FilterPanelCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.FilterPanelCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.GroupCaption.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.GroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.GroupCaption.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.GroupCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.GroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.GroupCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.ItemCaption.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.ItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.ItemCaption.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.ItemCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.ItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.ItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.ItemDescription.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.ItemDescription.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.ItemDescription.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.ItemDescription.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.ItemDescription.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Gallery.ItemDescription.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Item.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Item.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Item.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Item.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Item.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.Item.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.ItemDescription.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.ItemDescription.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.ItemDescription.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.ItemDescription.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.ItemDescription.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.ItemDescription.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.ItemDescriptionDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.ItemDescriptionDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.ItemDescriptionDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.ItemDescriptionDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.ItemDescriptionDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.ItemDescriptionDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.ItemDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.ItemDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.ItemDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.ItemDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.ItemDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.ItemDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.PageCategory.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.PageCategory.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.PageCategory.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.PageCategory.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.PageCategory.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.PageCategory.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.PageGroupCaption.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.PageGroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.PageGroupCaption.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.PageGroupCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.PageGroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.PageGroupCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.PageHeader.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.PageHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.PageHeader.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.PageHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.PageHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.DefaultBarAndDockingController1.Controller.AppearancesRibbon.PageHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.DefaultBarAndDockingController1.Controller.LookAndFeel.SkinName = "Office 2007 Black"
        Me.DefaultBarAndDockingController1.Controller.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.DefaultBarAndDockingController1.Controller.PropertiesBar.MenuAnimationType = DevExpress.XtraBars.AnimationType.[Default]
        '
        'MainForm
        '
        Me.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.[Default]
        Me.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.[Default]
        Me.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1329, 785)
        Me.ControlBox = False
        Me.Controls.Add(Me.gcConnectionDashBoard)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "MainForm"
        Me.Ribbon = Me.RibbonControl
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "Smart - INCard File Integration 2014.1 Build 0000"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.remoteDataAdapter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcConnectionDashBoard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcConnectionDashBoard.ResumeLayout(False)
        Me.gcConnectionDashBoard.PerformLayout()
        CType(Me.pnlConnectionAction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConnectionAction.ResumeLayout(False)
        CType(Me.txtMerchantID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastSuccessfulDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastProcessDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecurringTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecurringDay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTest03_TerminalSetting.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTest04_SynchronizationSetting.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTest02_INCardSetting.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTest01_iCenterConnection.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtICenterDatabase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mdiManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuSystemTray.ResumeLayout(False)
        CType(Me.StyleController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DefaultBarAndDockingController1.Controller, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
