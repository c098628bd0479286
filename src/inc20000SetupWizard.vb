' Declares the controls of a setup wizard screen built on smartScreenBase, and prepares two fields
' for finding SQL Server instances. The form is a DevExpress WizardControl with a welcome page,
' several step pages and a completion page, each holding editors, status labels, result radio
' groups and save buttons. Every control is a Friend WithEvents field, so handlers elsewhere in
' the partial class can attach to it with Handles clauses. The constructor must run
' InitializeComponent before anything else, then takes the shared SQL Server enumerator and
' creates an empty table.
Imports SmartAccLibrary.SharedFunction
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports DevExpress.XtraEditors
Imports Atp.Ftp
Imports System.Net.Sockets
Imports System.Net.Mail
Partial Public Class inc20000SetupWizard
    Inherits smartScreenBase

    ''' <summary>
    ''' Wizard host; the WelcomeWizardPage, WizardPage and CompletionWizardPage fields that follow
    ''' are the page types it can show, and WithEvents lets handlers attach to its navigation
    ''' events.
    ''' </summary>
    Friend WithEvents wzMain As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WelcomeWizardPage1 As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents wpStep01 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CompletionWizardPage1 As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents btnTestLogin As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRetrieveDatabaseListing As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tbUserName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnSaveStep01 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A SpinEdit holds a numeric value, so the port is entered as a number rather than as free
    ''' text.
    ''' </summary>
    Friend WithEvents txtAcServerPort As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtAcServerIPHost As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A RadioGroup allows exactly one selected item from a fixed list, so the protocol can only be
    ''' one of the items set up for this control.
    ''' </summary>
    Friend WithEvents txtAcServerProtocol As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents cbDatabase As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtEnableLogActivity As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents wzStep02 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents wzStep04 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents btnSaveStep2Setting As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSaveStep4Setting As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnVerify As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The txtStep1Result to txtStep4Result groups are all single-choice RadioGroups, one for each
    ''' wizard step, and their items come from the control setup.
    ''' </summary>
    Friend WithEvents txtStep4Result As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtStep2Result As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtStep1Result As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lblConnectStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblConnectStatus5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblConnectStatus2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblConnectStatus4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A TimeEdit keeps a DateTime value, but only its time-of-day part is edited here.
    ''' </summary>
    Friend WithEvents txtRecurringTime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents txtRecurringDays As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A DateEdit keeps a DateTime value, so the date is always stored as a date rather than as
    ''' text.
    ''' </summary>
    Friend WithEvents dtLastSuccessfulDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtMerchantID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAcCusGroupID As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents wzStep03 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents btnSaveStep3Setting As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtSecureCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSecureCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTerminalID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblConnectStatus3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStep3Result As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lblINCardMode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rgINCardMode As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents pnlSystem As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtOtherTransaction As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTestTransaction As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTestRegistration As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLiveTransaction As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLiveRegistration As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Refers to the shared SqlDataSourceEnumerator that lists SQL Server instances on the network;
    ''' it is assigned once in the constructor.
    ''' </summary>
    Dim servers As SqlDataSourceEnumerator
    ''' <summary>
    ''' Created in the constructor, so it is not Nothing after construction, although it has no
    ''' columns or rows until something fills it.
    ''' </summary>
    Dim tableServers As DataTable

    ''' <summary>
    ''' Order matters: InitializeComponent runs first so that the control fields are set before any
    ''' later setup code uses them.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        servers = SqlDataSourceEnumerator.Instance
        ' Reading Instance does not scan the network; the scan happens only when GetDataSources is
        ' called on the enumerator.
        tableServers = New DataTable

    End Sub
End Class
