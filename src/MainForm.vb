' Declares the main window as a DevExpress ribbon form whose fields hold its controls: a ribbon
' with pages, groups and buttons, a status bar, a tabbed MDI manager, a tray icon with its context
' menu, dashboard editors, and a RemObjects remote data stack of adapter, service, HTTP client
' channel, binary message and Bin2 streamer. Because the control fields are WithEvents, any
' handler bound to one with Handles attaches when that field is assigned and detaches when it is
' replaced. The constructor runs InitializeComponent, and the fields below the controls keep the
' form's own state.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Container that can own non-visual components, so they can be disposed together with the
    ''' form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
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
    ''' <summary>
    ''' The remote data adapter, service, HTTP channel, binary message and Bin2 streamer are typed
    ''' to work together: the channel carries encoded messages, and the streamer packs data for the
    ''' adapter.
    ''' </summary>
    Friend WithEvents remoteDataAdapter As RemObjects.DataAbstract.RemoteDataAdapter
    Friend WithEvents remoteService As RemObjects.SDK.RemoteService
    Friend WithEvents clientChannel As RemObjects.SDK.IpHttpClientChannel
    Friend WithEvents message As RemObjects.SDK.BinMessage
    Friend WithEvents binDataStreamer As RemObjects.DataAbstract.Bin2DataStreamer
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents gcConnectionDashBoard As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' Tabbed MDI manager, which shows child forms as tabs inside this form instead of as separate
    ''' windows.
    ''' </summary>
    Friend WithEvents mdiManager As DevExpress.XtraTabbedMdi.XtraTabbedMdiManager
    Friend WithEvents mnuSystemTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MinimizeToTrayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Tray icon for the form; mnuSystemTray is the context menu whose Minimize, Show and Close
    ''' entries are declared just above.
    ''' </summary>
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
    ''' <summary>
    ''' These four radio groups, with txtTest03_TerminalSetting further down, are the numbered test
    ''' indicators on the dashboard panel.
    ''' </summary>
    Friend WithEvents txtTest04_SynchronizationSetting As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtTest02_INCardSetting As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtTest01_iCenterConnection As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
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

    ''' <summary>
    ''' Fixed string kept as a constant so every use of this name shares one spelling.
    ''' </summary>
    Private Const STR_SmartIMSService As String = "SmartIMSService"

    ''' <summary>
    ''' Private flag that starts True; only this class can change it.
    ''' </summary>
    Private bAllowSyncData As Boolean = True
    ''' <summary>
    ''' Public flag that starts True, so code outside the form can read or change it.
    ''' </summary>
    Public bAllowSetup As Boolean = True
    ''' <summary>
    ''' Starts as Nothing, so any use must check it first or assign it.
    ''' </summary>
    Private Finc10000IntegrationProcess As inc10000IntegrationProcess = Nothing

    ''' <summary>
    ''' InitializeComponent runs first so the control fields are set, and their Handles-bound
    ''' handlers attached, before other code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
