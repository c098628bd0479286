<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class inc00000
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Form overrides dispose to clean up the tray icon.
    Protected Overrides Sub Dispose(ByVal isDisposing As Boolean)
        If isDisposing Then
            nfiMain.Dispose()
        End If
        MyBase.Dispose(isDisposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(inc00000))
        Dim utF8Encoding1 As System.Text.UTF8Encoding = New System.Text.UTF8Encoding()
        Dim binSerializer1 As RemObjects.SDK.BinSerializer = New RemObjects.SDK.BinSerializer(utF8Encoding1)
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.biClose = New DevExpress.XtraBars.BarButtonItem()
        Me.biDownloadUpload = New DevExpress.XtraBars.BarButtonItem()
        Me.biSetupConnectivity = New DevExpress.XtraBars.BarButtonItem()
        Me.biCheckUpdates = New DevExpress.XtraBars.BarButtonItem()
        Me.chkMinimize = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgFile = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgPerforme = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgHelp = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.remoteDataAdapter = New RemObjects.DataAbstract.RemoteDataAdapter()
        Me.binDataStreamer = New RemObjects.DataAbstract.Bin2DataStreamer()
        Me.remoteService = New RemObjects.SDK.RemoteService()
        Me.clientChannel = New RemObjects.SDK.IpHttpClientChannel()
        Me.message = New RemObjects.SDK.BinMessage()
        Me.gcConnectionDashBoard = New DevExpress.XtraEditors.GroupControl()
        Me.pnlConnectionAction = New DevExpress.XtraEditors.PanelControl()
        Me.lblConnectStatus = New DevExpress.XtraEditors.LabelControl()
        Me.txtMerchantID = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLastSuccessfulDate = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLastProcessDate = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRecurringTime = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRecurringDay = New DevExpress.XtraEditors.TextEdit()
        Me.txtTest03_TerminalSetting = New DevExpress.XtraEditors.RadioGroup()
        Me.txtTest04_SynchronizationSetting = New DevExpress.XtraEditors.RadioGroup()
        Me.txtTest01_iCenterConnection = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtICenterDatabase = New DevExpress.XtraEditors.TextEdit()
        Me.mdiManager = New DevExpress.XtraTabbedMdi.XtraTabbedMdiManager()
        Me.mnuSystemTray = New System.Windows.Forms.ContextMenuStrip()
        Me.MinimizeToTrayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.nfiMain = New System.Windows.Forms.NotifyIcon()
        Me.StyleController1 = New DevExpress.XtraEditors.StyleController()
        Me.DefaultBarAndDockingController1 = New DevExpress.XtraBars.DefaultBarAndDockingController()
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
        '
        '
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem, Me.biClose, Me.biDownloadUpload, Me.biSetupConnectivity, Me.biCheckUpdates, Me.chkMinimize})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 23
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage2})
        Me.RibbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2})
        Me.RibbonControl.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
        Me.RibbonControl.Size = New System.Drawing.Size(1372, 166)
        Me.RibbonControl.StatusBar = Me.RibbonStatusBar
        '
        'biClose
        '
        Me.biClose.Caption = "Minimize"
        Me.biClose.Id = 1
        Me.biClose.ImageOptions.LargeImage = Global.SmartINCardFileIntegration.My.Resources.Resources.Close
        Me.biClose.Name = "biClose"
        '
        'biDownloadUpload
        '
        Me.biDownloadUpload.Caption = "Download && Upload"
        Me.biDownloadUpload.Id = 5
        Me.biDownloadUpload.ImageOptions.Image = Global.SmartINCardFileIntegration.My.Resources.Resources.data_refresh
        Me.biDownloadUpload.ImageOptions.LargeImage = Global.SmartINCardFileIntegration.My.Resources.Resources.data_refresh
        Me.biDownloadUpload.Name = "biDownloadUpload"
        '
        'biSetupConnectivity
        '
        Me.biSetupConnectivity.Caption = "Setup Connection"
        Me.biSetupConnectivity.Id = 8
        Me.biSetupConnectivity.ImageOptions.LargeImage = CType(resources.GetObject("biSetupConnectivity.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.biSetupConnectivity.Name = "biSetupConnectivity"
        '
        'biCheckUpdates
        '
        Me.biCheckUpdates.Caption = "Check Updates"
        Me.biCheckUpdates.Id = 13
        Me.biCheckUpdates.ImageOptions.LargeImage = Global.SmartINCardFileIntegration.My.Resources.Resources.server_to_client
        Me.biCheckUpdates.Name = "biCheckUpdates"
        '
        'chkMinimize
        '
        Me.chkMinimize.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.chkMinimize.Caption = "Auto Minimize to Tray"
        Me.chkMinimize.Edit = Me.RepositoryItemCheckEdit1
        Me.chkMinimize.EditValue = True
        Me.chkMinimize.Id = 19
        Me.chkMinimize.ItemAppearance.Disabled.BackColor = System.Drawing.Color.Transparent
        Me.chkMinimize.ItemAppearance.Disabled.Options.UseBackColor = True
        Me.chkMinimize.ItemAppearance.Normal.BackColor = System.Drawing.Color.Transparent
        Me.chkMinimize.ItemAppearance.Normal.Options.UseBackColor = True
        Me.chkMinimize.Name = "chkMinimize"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RepositoryItemCheckEdit1.Appearance.Options.UseBackColor = True
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgFile, Me.RibbonPageGroup1, Me.rpgPerforme})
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
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.ItemLinks.Add(Me.chkMinimize)
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 746)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(1372, 39)
        '
        'remoteDataAdapter
        '
        Me.remoteDataAdapter.DataRequestCall.MethodName = "GetData"
        Me.remoteDataAdapter.DataRequestCall.Parameters.Clear()
        Me.remoteDataAdapter.DataRequestCall.Parameters.Add("aTableNameArray", "StringArray", RemObjects.SDK.ParameterDirection.In)
        Me.remoteDataAdapter.DataRequestCall.Parameters.Add("aTableRequestInfoArray", "TableRequestInfoArray", RemObjects.SDK.ParameterDirection.In)
        Me.remoteDataAdapter.DataRequestCall.Parameters.Add("Result", "Binary", RemObjects.SDK.ParameterDirection.Result)
        Me.remoteDataAdapter.DataRequestCall.OutgoingTableNamesParameter = "aTableNameArray"
        Me.remoteDataAdapter.DataRequestCall.IncomingDataParameter = "Result"
        Me.remoteDataAdapter.DataStreamer = Me.binDataStreamer
        Me.remoteDataAdapter.DataUpdateCall.MethodName = "UpdateData"
        Me.remoteDataAdapter.DataUpdateCall.Parameters.Clear()
        Me.remoteDataAdapter.DataUpdateCall.Parameters.Add("aDelta", "Binary", RemObjects.SDK.ParameterDirection.In)
        Me.remoteDataAdapter.DataUpdateCall.Parameters.Add("Result", "Binary", RemObjects.SDK.ParameterDirection.Result)
        Me.remoteDataAdapter.DataUpdateCall.OutgoingDeltaParameter = "aDelta"
        Me.remoteDataAdapter.DataUpdateCall.IncomingDeltaParameter = "Result"
        Me.remoteDataAdapter.DynamicSelect = True
        Me.remoteDataAdapter.RemoteService = Me.remoteService
        Me.remoteDataAdapter.SchemaCall.MethodName = "GetSchema"
        Me.remoteDataAdapter.SchemaCall.Parameters.Clear()
        Me.remoteDataAdapter.SchemaCall.Parameters.Add("aFilter", "String", RemObjects.SDK.ParameterDirection.In)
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
        Me.remoteService.ServiceName = "SmartIMSService"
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
        Me.message.InterfaceName = "SmartIMSService"
        Me.message.MaxDecompressedMessageSize = CType(524288000, Long)
        Me.message.MaxMessageSize = CType(524288000, Long)
        Me.message.MessageName = "GetSchema"
        binSerializer1.TypeFactory = Nothing
        Me.message.SerializerInstance = binSerializer1
        '
        'gcConnectionDashBoard
        '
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
        Me.gcConnectionDashBoard.Controls.Add(Me.txtTest01_iCenterConnection)
        Me.gcConnectionDashBoard.Controls.Add(Me.LabelControl26)
        Me.gcConnectionDashBoard.Controls.Add(Me.LabelControl7)
        Me.gcConnectionDashBoard.Controls.Add(Me.LabelControl24)
        Me.gcConnectionDashBoard.Controls.Add(Me.LabelControl1)
        Me.gcConnectionDashBoard.Controls.Add(Me.txtICenterDatabase)
        Me.gcConnectionDashBoard.Dock = System.Windows.Forms.DockStyle.Left
        Me.gcConnectionDashBoard.Location = New System.Drawing.Point(0, 166)
        Me.gcConnectionDashBoard.Name = "gcConnectionDashBoard"
        Me.gcConnectionDashBoard.Size = New System.Drawing.Size(298, 580)
        Me.gcConnectionDashBoard.TabIndex = 6
        Me.gcConnectionDashBoard.Text = "Connection Dash Board"
        '
        'pnlConnectionAction
        '
        Me.pnlConnectionAction.Controls.Add(Me.lblConnectStatus)
        Me.pnlConnectionAction.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlConnectionAction.Location = New System.Drawing.Point(2, 22)
        Me.pnlConnectionAction.Name = "pnlConnectionAction"
        Me.pnlConnectionAction.Size = New System.Drawing.Size(294, 66)
        Me.pnlConnectionAction.TabIndex = 78
        '
        'lblConnectStatus
        '
        Me.lblConnectStatus.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblConnectStatus.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.lblConnectStatus.Appearance.Options.UseFont = True
        Me.lblConnectStatus.Appearance.Options.UseForeColor = True
        Me.lblConnectStatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblConnectStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblConnectStatus.Location = New System.Drawing.Point(2, 2)
        Me.lblConnectStatus.Name = "lblConnectStatus"
        Me.lblConnectStatus.Size = New System.Drawing.Size(290, 13)
        Me.lblConnectStatus.TabIndex = 47
        Me.lblConnectStatus.Text = "Fail Message"
        Me.lblConnectStatus.Visible = False
        '
        'txtMerchantID
        '
        Me.txtMerchantID.Location = New System.Drawing.Point(25, 298)
        Me.txtMerchantID.MenuManager = Me.RibbonControl
        Me.txtMerchantID.Name = "txtMerchantID"
        Me.txtMerchantID.Properties.ReadOnly = True
        Me.txtMerchantID.Size = New System.Drawing.Size(252, 20)
        Me.txtMerchantID.TabIndex = 77
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(26, 279)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl8.TabIndex = 76
        Me.LabelControl8.Text = "Merchant ID"
        '
        'txtLastSuccessfulDate
        '
        Me.txtLastSuccessfulDate.Location = New System.Drawing.Point(25, 247)
        Me.txtLastSuccessfulDate.MenuManager = Me.RibbonControl
        Me.txtLastSuccessfulDate.Name = "txtLastSuccessfulDate"
        Me.txtLastSuccessfulDate.Properties.ReadOnly = True
        Me.txtLastSuccessfulDate.Size = New System.Drawing.Size(252, 20)
        Me.txtLastSuccessfulDate.TabIndex = 74
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(26, 228)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(99, 13)
        Me.LabelControl5.TabIndex = 72
        Me.LabelControl5.Text = "Last Successful Date"
        '
        'txtLastProcessDate
        '
        Me.txtLastProcessDate.Location = New System.Drawing.Point(25, 196)
        Me.txtLastProcessDate.MenuManager = Me.RibbonControl
        Me.txtLastProcessDate.Name = "txtLastProcessDate"
        Me.txtLastProcessDate.Properties.ReadOnly = True
        Me.txtLastProcessDate.Size = New System.Drawing.Size(252, 20)
        Me.txtLastProcessDate.TabIndex = 71
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(88, 140)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(14, 13)
        Me.LabelControl4.TabIndex = 70
        Me.LabelControl4.Text = "On"
        '
        'txtRecurringTime
        '
        Me.txtRecurringTime.Location = New System.Drawing.Point(108, 137)
        Me.txtRecurringTime.MenuManager = Me.RibbonControl
        Me.txtRecurringTime.Name = "txtRecurringTime"
        Me.txtRecurringTime.Properties.ReadOnly = True
        Me.txtRecurringTime.Size = New System.Drawing.Size(94, 20)
        Me.txtRecurringTime.TabIndex = 69
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(26, 177)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl6.TabIndex = 68
        Me.LabelControl6.Text = "Last Processed Date"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(216, 111)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl3.TabIndex = 67
        Me.LabelControl3.Text = "Days"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(25, 111)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl2.TabIndex = 66
        Me.LabelControl2.Text = "Recurring Every"
        '
        'txtRecurringDay
        '
        Me.txtRecurringDay.Location = New System.Drawing.Point(108, 108)
        Me.txtRecurringDay.MenuManager = Me.RibbonControl
        Me.txtRecurringDay.Name = "txtRecurringDay"
        Me.txtRecurringDay.Properties.ReadOnly = True
        Me.txtRecurringDay.Size = New System.Drawing.Size(94, 20)
        Me.txtRecurringDay.TabIndex = 65
        '
        'txtTest03_TerminalSetting
        '
        Me.txtTest03_TerminalSetting.Location = New System.Drawing.Point(25, 431)
        Me.txtTest03_TerminalSetting.Name = "txtTest03_TerminalSetting"
        Me.txtTest03_TerminalSetting.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtTest03_TerminalSetting.Properties.Appearance.Options.UseBackColor = True
        Me.txtTest03_TerminalSetting.Properties.Columns = 2
        Me.txtTest03_TerminalSetting.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Y", "Passed"), New DevExpress.XtraEditors.Controls.RadioGroupItem("N", "Failed")})
        Me.txtTest03_TerminalSetting.Size = New System.Drawing.Size(136, 31)
        Me.txtTest03_TerminalSetting.TabIndex = 64
        '
        'txtTest04_SynchronizationSetting
        '
        Me.txtTest04_SynchronizationSetting.Location = New System.Drawing.Point(26, 468)
        Me.txtTest04_SynchronizationSetting.Name = "txtTest04_SynchronizationSetting"
        Me.txtTest04_SynchronizationSetting.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtTest04_SynchronizationSetting.Properties.Appearance.Options.UseBackColor = True
        Me.txtTest04_SynchronizationSetting.Properties.Columns = 2
        Me.txtTest04_SynchronizationSetting.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Y", "Passed"), New DevExpress.XtraEditors.Controls.RadioGroupItem("N", "Failed")})
        Me.txtTest04_SynchronizationSetting.Size = New System.Drawing.Size(136, 31)
        Me.txtTest04_SynchronizationSetting.TabIndex = 64
        '
        'txtTest01_iCenterConnection
        '
        Me.txtTest01_iCenterConnection.Location = New System.Drawing.Point(25, 391)
        Me.txtTest01_iCenterConnection.Name = "txtTest01_iCenterConnection"
        Me.txtTest01_iCenterConnection.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtTest01_iCenterConnection.Properties.Appearance.Options.UseBackColor = True
        Me.txtTest01_iCenterConnection.Properties.Columns = 2
        Me.txtTest01_iCenterConnection.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Y", "Passed"), New DevExpress.XtraEditors.Controls.RadioGroupItem("N", "Failed")})
        Me.txtTest01_iCenterConnection.Size = New System.Drawing.Size(136, 31)
        Me.txtTest01_iCenterConnection.TabIndex = 55
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Location = New System.Drawing.Point(168, 470)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(91, 26)
        Me.LabelControl26.TabIndex = 61
        Me.LabelControl26.Text = "Synchronization " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Setting"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(168, 440)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl7.TabIndex = 60
        Me.LabelControl7.Text = "INCard Setting"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Location = New System.Drawing.Point(167, 400)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl24.TabIndex = 59
        Me.LabelControl24.Text = "Smart Setting"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(25, 330)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl1.TabIndex = 57
        Me.LabelControl1.Text = "Smart Database"
        '
        'txtICenterDatabase
        '
        Me.txtICenterDatabase.Location = New System.Drawing.Point(25, 349)
        Me.txtICenterDatabase.MenuManager = Me.RibbonControl
        Me.txtICenterDatabase.Name = "txtICenterDatabase"
        Me.txtICenterDatabase.Properties.ReadOnly = True
        Me.txtICenterDatabase.Size = New System.Drawing.Size(250, 20)
        Me.txtICenterDatabase.TabIndex = 56
        '
        'mdiManager
        '
        Me.mdiManager.MdiParent = Me
        '
        'mnuSystemTray
        '
        Me.mnuSystemTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MinimizeToTrayToolStripMenuItem, Me.ShowToolStripMenuItem, Me.ToolStripSeparator1, Me.CloseToolStripMenuItem})
        Me.mnuSystemTray.Name = "mnuSystemTray"
        Me.mnuSystemTray.Size = New System.Drawing.Size(165, 76)
        '
        'MinimizeToTrayToolStripMenuItem
        '
        Me.MinimizeToTrayToolStripMenuItem.Name = "MinimizeToTrayToolStripMenuItem"
        Me.MinimizeToTrayToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.MinimizeToTrayToolStripMenuItem.Text = "Minimize To Tray"
        '
        'ShowToolStripMenuItem
        '
        Me.ShowToolStripMenuItem.Name = "ShowToolStripMenuItem"
        Me.ShowToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ShowToolStripMenuItem.Text = "Show"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(161, 6)
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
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
        Me.StyleController1.LookAndFeel.SkinName = "Office 2007 Black"
        '
        'DefaultBarAndDockingController1
        '
        Me.DefaultBarAndDockingController1.Controller.LookAndFeel.SkinName = "Office 2007 Black"
        Me.DefaultBarAndDockingController1.Controller.PropertiesBar.DefaultGlyphSize = New System.Drawing.Size(16, 16)
        Me.DefaultBarAndDockingController1.Controller.PropertiesBar.DefaultLargeGlyphSize = New System.Drawing.Size(32, 32)
        '
        'inc00000
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1372, 785)
        Me.ControlBox = False
        Me.Controls.Add(Me.gcConnectionDashBoard)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "inc00000"
        Me.Ribbon = Me.RibbonControl
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "Smart - INCard File Integration 2018.1 Build 0000"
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
        CType(Me.txtTest01_iCenterConnection.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtICenterDatabase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mdiManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuSystemTray.ResumeLayout(False)
        CType(Me.StyleController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DefaultBarAndDockingController1.Controller, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgFile As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents biClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents biDownloadUpload As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgPerforme As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents biSetupConnectivity As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents remoteDataAdapter As RemObjects.DataAbstract.RemoteDataAdapter
    Friend WithEvents remoteService As RemObjects.SDK.RemoteService
    Friend WithEvents clientChannel As RemObjects.SDK.IpHttpClientChannel
    Friend WithEvents message As RemObjects.SDK.BinMessage
    Friend WithEvents binDataStreamer As RemObjects.DataAbstract.Bin2DataStreamer
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents gcConnectionDashBoard As DevExpress.XtraEditors.GroupControl
    Friend WithEvents mdiManager As DevExpress.XtraTabbedMdi.XtraTabbedMdiManager
    Friend WithEvents mnuSystemTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MinimizeToTrayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nfiMain As System.Windows.Forms.NotifyIcon
    Friend WithEvents StyleController1 As DevExpress.XtraEditors.StyleController
    Friend WithEvents DefaultBarAndDockingController1 As DevExpress.XtraBars.DefaultBarAndDockingController
    Friend WithEvents biCheckUpdates As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgHelp As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents chkMinimize As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtICenterDatabase As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTest04_SynchronizationSetting As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtTest01_iCenterConnection As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRecurringDay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRecurringTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLastSuccessfulDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLastProcessDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMerchantID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlConnectionAction As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblConnectStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTest03_TerminalSetting As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl

End Class
