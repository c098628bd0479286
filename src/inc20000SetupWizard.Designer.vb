Partial Class inc20000SetupWizard
    Inherits smartScreenBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.wzMain = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomeWizardPage1 = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.wpStep01 = New DevExpress.XtraWizard.WizardPage()
        Me.lblConnectStatus = New DevExpress.XtraEditors.LabelControl()
        Me.txtEnableLogActivity = New DevExpress.XtraEditors.CheckEdit()
        Me.cbDatabase = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnTestLogin = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRetrieveDatabaseListing = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.tbUserName = New DevExpress.XtraEditors.TextEdit()
        Me.tbPassword = New DevExpress.XtraEditors.TextEdit()
        Me.btnSaveStep01 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAcServerPort = New DevExpress.XtraEditors.SpinEdit()
        Me.txtAcServerIPHost = New DevExpress.XtraEditors.TextEdit()
        Me.txtAcServerProtocol = New DevExpress.XtraEditors.RadioGroup()
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtStep3Result = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.lblConnectStatus5 = New DevExpress.XtraEditors.LabelControl()
        Me.btnVerify = New DevExpress.XtraEditors.SimpleButton()
        Me.txtStep4Result = New DevExpress.XtraEditors.RadioGroup()
        Me.txtStep2Result = New DevExpress.XtraEditors.RadioGroup()
        Me.txtStep1Result = New DevExpress.XtraEditors.RadioGroup()
        Me.wzStep02 = New DevExpress.XtraWizard.WizardPage()
        Me.txtMerchantID = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.lblConnectStatus2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSaveStep2Setting = New DevExpress.XtraEditors.SimpleButton()
        Me.wzStep04 = New DevExpress.XtraWizard.WizardPage()
        Me.txtAcCusGroupID = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.dtLastSuccessfulDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRecurringTime = New DevExpress.XtraEditors.TimeEdit()
        Me.txtRecurringDays = New DevExpress.XtraEditors.SpinEdit()
        Me.lblConnectStatus4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSaveStep4Setting = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.wzStep03 = New DevExpress.XtraWizard.WizardPage()
        Me.pnlSystem = New DevExpress.XtraEditors.PanelControl()
        Me.txtOtherTransaction = New DevExpress.XtraEditors.TextEdit()
        Me.txtTestTransaction = New DevExpress.XtraEditors.TextEdit()
        Me.txtTestRegistration = New DevExpress.XtraEditors.TextEdit()
        Me.txtLiveTransaction = New DevExpress.XtraEditors.TextEdit()
        Me.txtLiveRegistration = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.lblINCardMode = New DevExpress.XtraEditors.LabelControl()
        Me.rgINCardMode = New DevExpress.XtraEditors.RadioGroup()
        Me.lblConnectStatus3 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSaveStep3Setting = New DevExpress.XtraEditors.SimpleButton()
        Me.txtSecureCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblSecureCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtTerminalID = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.wzMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wzMain.SuspendLayout()
        Me.wpStep01.SuspendLayout()
        CType(Me.txtEnableLogActivity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbDatabase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbUserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAcServerPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAcServerIPHost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAcServerProtocol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CompletionWizardPage1.SuspendLayout()
        CType(Me.txtStep3Result.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStep4Result.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStep2Result.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStep1Result.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wzStep02.SuspendLayout()
        CType(Me.txtMerchantID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wzStep04.SuspendLayout()
        CType(Me.txtAcCusGroupID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtLastSuccessfulDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtLastSuccessfulDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecurringTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecurringDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wzStep03.SuspendLayout()
        CType(Me.pnlSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSystem.SuspendLayout()
        CType(Me.txtOtherTransaction.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTestTransaction.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTestRegistration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLiveTransaction.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLiveRegistration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgINCardMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSecureCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTerminalID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'wzMain
        '
        Me.wzMain.Appearance.AeroWizardTitle.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.wzMain.Appearance.AeroWizardTitle.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.wzMain.Appearance.AeroWizardTitle.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.wzMain.Appearance.AeroWizardTitle.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.wzMain.Appearance.AeroWizardTitle.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.wzMain.Appearance.AeroWizardTitle.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.wzMain.Appearance.ExteriorPage.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.wzMain.Appearance.ExteriorPage.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.wzMain.Appearance.ExteriorPage.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.wzMain.Appearance.ExteriorPage.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.wzMain.Appearance.ExteriorPage.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.wzMain.Appearance.ExteriorPage.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.wzMain.Appearance.ExteriorPageTitle.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.wzMain.Appearance.ExteriorPageTitle.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.wzMain.Appearance.ExteriorPageTitle.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.wzMain.Appearance.ExteriorPageTitle.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.wzMain.Appearance.ExteriorPageTitle.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.wzMain.Appearance.ExteriorPageTitle.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.wzMain.Appearance.Page.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.wzMain.Appearance.Page.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.wzMain.Appearance.Page.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.wzMain.Appearance.Page.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.wzMain.Appearance.Page.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.wzMain.Appearance.Page.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.wzMain.Appearance.PageTitle.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.wzMain.Appearance.PageTitle.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.wzMain.Appearance.PageTitle.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.wzMain.Appearance.PageTitle.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.wzMain.Appearance.PageTitle.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.wzMain.Appearance.PageTitle.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.wzMain.Controls.Add(Me.WelcomeWizardPage1)
        Me.wzMain.Controls.Add(Me.wpStep01)
        Me.wzMain.Controls.Add(Me.CompletionWizardPage1)
        Me.wzMain.Controls.Add(Me.wzStep02)
        Me.wzMain.Controls.Add(Me.wzStep04)
        Me.wzMain.Controls.Add(Me.wzStep03)
        Me.wzMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wzMain.ImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.wzMain.Location = New System.Drawing.Point(0, 0)
        Me.wzMain.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.wzMain.Name = "wzMain"
        Me.wzMain.NavigationMode = DevExpress.XtraWizard.NavigationMode.Sequential
        Me.wzMain.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage1, Me.wpStep01, Me.wzStep02, Me.wzStep03, Me.wzStep04, Me.CompletionWizardPage1})
        Me.wzMain.Size = New System.Drawing.Size(777, 573)
        Me.wzMain.WizardStyle = DevExpress.XtraWizard.WizardStyle.Wizard97
        '
        'WelcomeWizardPage1
        '
        Me.WelcomeWizardPage1.IntroductionText = "This screen enabled you to configure connectivity to Smart Database and INCard por" & _
            "tal for member synchronization process."
        Me.WelcomeWizardPage1.Name = "WelcomeWizardPage1"
        Me.WelcomeWizardPage1.Size = New System.Drawing.Size(560, 440)
        '
        'wpStep01
        '
        Me.wpStep01.Controls.Add(Me.lblConnectStatus)
        Me.wpStep01.Controls.Add(Me.txtEnableLogActivity)
        Me.wpStep01.Controls.Add(Me.cbDatabase)
        Me.wpStep01.Controls.Add(Me.btnTestLogin)
        Me.wpStep01.Controls.Add(Me.btnRetrieveDatabaseListing)
        Me.wpStep01.Controls.Add(Me.LabelControl11)
        Me.wpStep01.Controls.Add(Me.LabelControl10)
        Me.wpStep01.Controls.Add(Me.LabelControl9)
        Me.wpStep01.Controls.Add(Me.tbUserName)
        Me.wpStep01.Controls.Add(Me.tbPassword)
        Me.wpStep01.Controls.Add(Me.btnSaveStep01)
        Me.wpStep01.Controls.Add(Me.LabelControl5)
        Me.wpStep01.Controls.Add(Me.LabelControl4)
        Me.wpStep01.Controls.Add(Me.txtAcServerPort)
        Me.wpStep01.Controls.Add(Me.txtAcServerIPHost)
        Me.wpStep01.Controls.Add(Me.txtAcServerProtocol)
        Me.wpStep01.DescriptionText = "Please fill in the below information in order to connect to your Smart Server Soc" & _
            "ket."
        Me.wpStep01.Name = "wpStep01"
        Me.wpStep01.Size = New System.Drawing.Size(745, 428)
        Me.wpStep01.Text = "Step 1 of 4: Connect to Your Smart Server Socket"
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
        Me.lblConnectStatus.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.lblConnectStatus.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.lblConnectStatus.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.lblConnectStatus.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.lblConnectStatus.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.lblConnectStatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Default
        Me.lblConnectStatus.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.None
        Me.lblConnectStatus.LineLocation = DevExpress.XtraEditors.LineLocation.Default
        Me.lblConnectStatus.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Default
        Me.lblConnectStatus.Location = New System.Drawing.Point(26, 400)
        Me.lblConnectStatus.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.lblConnectStatus.Name = "lblConnectStatus"
        Me.lblConnectStatus.Size = New System.Drawing.Size(53, 13)
        Me.lblConnectStatus.TabIndex = 111
        Me.lblConnectStatus.Text = "Message:"
        Me.lblConnectStatus.ToolTipIconType = CType(9, DevExpress.Utils.ToolTipIconType)
        '
        'txtEnableLogActivity
        '
        Me.txtEnableLogActivity.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtEnableLogActivity.Location = New System.Drawing.Point(24, 364)
        Me.txtEnableLogActivity.Name = "txtEnableLogActivity"
        Me.txtEnableLogActivity.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.txtEnableLogActivity.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtEnableLogActivity.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtEnableLogActivity.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtEnableLogActivity.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtEnableLogActivity.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtEnableLogActivity.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtEnableLogActivity.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtEnableLogActivity.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtEnableLogActivity.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtEnableLogActivity.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtEnableLogActivity.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtEnableLogActivity.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtEnableLogActivity.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtEnableLogActivity.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtEnableLogActivity.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtEnableLogActivity.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtEnableLogActivity.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtEnableLogActivity.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtEnableLogActivity.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtEnableLogActivity.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtEnableLogActivity.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtEnableLogActivity.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtEnableLogActivity.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtEnableLogActivity.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtEnableLogActivity.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEnableLogActivity.Properties.Caption = "Enable Log"
        Me.txtEnableLogActivity.Properties.CheckStyle = CType(-2, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.txtEnableLogActivity.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.txtEnableLogActivity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Default
        Me.txtEnableLogActivity.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.txtEnableLogActivity.Properties.NullStyle = CType(2, DevExpress.XtraEditors.Controls.StyleIndeterminate)
        Me.txtEnableLogActivity.Properties.ValueChecked = "Y"
        Me.txtEnableLogActivity.Properties.ValueUnchecked = "N"
        Me.txtEnableLogActivity.Size = New System.Drawing.Size(75, 19)
        Me.txtEnableLogActivity.TabIndex = 9
        Me.txtEnableLogActivity.TabStop = False
        Me.txtEnableLogActivity.ToolTip = "Log file for your process will be created if this option checked."
        Me.txtEnableLogActivity.ToolTipIconType = CType(5, DevExpress.Utils.ToolTipIconType)
        Me.txtEnableLogActivity.ToolTipTitle = "Enable Log"
        '
        'cbDatabase
        '
        Me.cbDatabase.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.cbDatabase.Location = New System.Drawing.Point(281, 153)
        Me.cbDatabase.Name = "cbDatabase"
        Me.cbDatabase.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.cbDatabase.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[Default]
        Me.cbDatabase.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.cbDatabase.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.cbDatabase.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.cbDatabase.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.cbDatabase.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.cbDatabase.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.cbDatabase.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.cbDatabase.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.cbDatabase.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.cbDatabase.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.cbDatabase.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.cbDatabase.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.cbDatabase.Properties.AppearanceDropDown.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.cbDatabase.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.cbDatabase.Properties.AppearanceDropDown.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.cbDatabase.Properties.AppearanceDropDown.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.cbDatabase.Properties.AppearanceDropDown.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.cbDatabase.Properties.AppearanceDropDown.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.cbDatabase.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.cbDatabase.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.cbDatabase.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.cbDatabase.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.cbDatabase.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.cbDatabase.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.cbDatabase.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.cbDatabase.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.cbDatabase.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.cbDatabase.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.cbDatabase.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.cbDatabase.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.cbDatabase.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        SerializableAppearanceObject1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        SerializableAppearanceObject1.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        SerializableAppearanceObject1.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        SerializableAppearanceObject1.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        SerializableAppearanceObject1.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        SerializableAppearanceObject1.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.cbDatabase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines), "", -1, True, True, False, CType(2, DevExpress.XtraEditors.ImageLocation), Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.cbDatabase.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cbDatabase.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.cbDatabase.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Default
        Me.cbDatabase.Properties.HighlightedItemStyle = DevExpress.XtraEditors.HighlightStyle.Default
        Me.cbDatabase.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.cbDatabase.Properties.PopupResizeMode = DevExpress.XtraEditors.Controls.ResizeMode.Default
        Me.cbDatabase.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cbDatabase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cbDatabase.Size = New System.Drawing.Size(183, 20)
        Me.cbDatabase.TabIndex = 3
        Me.cbDatabase.ToolTip = "Choose your desired database for data scynchronization with your POS."
        Me.cbDatabase.ToolTipIconType = CType(5, DevExpress.Utils.ToolTipIconType)
        Me.cbDatabase.ToolTipTitle = "List of Smart Databases"
        '
        'btnTestLogin
        '
        Me.btnTestLogin.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.btnTestLogin.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.btnTestLogin.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.btnTestLogin.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.btnTestLogin.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.btnTestLogin.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.btnTestLogin.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.btnTestLogin.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.btnTestLogin.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnTestLogin.Image = My.Resources.Resources.data_connection_32
        Me.btnTestLogin.ImageLocation = DevExpress.XtraEditors.ImageLocation.Default
        Me.btnTestLogin.Location = New System.Drawing.Point(281, 249)
        Me.btnTestLogin.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.btnTestLogin.Name = "btnTestLogin"
        Me.btnTestLogin.Size = New System.Drawing.Size(183, 44)
        Me.btnTestLogin.TabIndex = 6
        Me.btnTestLogin.Text = "Test Login"
        Me.btnTestLogin.ToolTip = "Press to test whether your input of User Name and Password are able to login to i-" & _
            "Center"
        Me.btnTestLogin.ToolTipIconType = CType(5, DevExpress.Utils.ToolTipIconType)
        Me.btnTestLogin.ToolTipTitle = "Test Login"
        '
        'btnRetrieveDatabaseListing
        '
        Me.btnRetrieveDatabaseListing.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.btnRetrieveDatabaseListing.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.btnRetrieveDatabaseListing.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.btnRetrieveDatabaseListing.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.btnRetrieveDatabaseListing.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.btnRetrieveDatabaseListing.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.btnRetrieveDatabaseListing.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.btnRetrieveDatabaseListing.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.btnRetrieveDatabaseListing.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnRetrieveDatabaseListing.Image = My.Resources.Resources.data_find_32
        Me.btnRetrieveDatabaseListing.ImageLocation = DevExpress.XtraEditors.ImageLocation.Default
        Me.btnRetrieveDatabaseListing.Location = New System.Drawing.Point(281, 100)
        Me.btnRetrieveDatabaseListing.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.btnRetrieveDatabaseListing.Name = "btnRetrieveDatabaseListing"
        Me.btnRetrieveDatabaseListing.Size = New System.Drawing.Size(183, 41)
        Me.btnRetrieveDatabaseListing.TabIndex = 2
        Me.btnRetrieveDatabaseListing.Text = "Retrieve Database"
        Me.btnRetrieveDatabaseListing.ToolTip = "Press to retrieve Smart database for synchronize with this POS."
        Me.btnRetrieveDatabaseListing.ToolTipIconType = CType(5, DevExpress.Utils.ToolTipIconType)
        Me.btnRetrieveDatabaseListing.ToolTipTitle = "Retrieve Database"
        '
        'LabelControl11
        '
        Me.LabelControl11.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.LabelControl11.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.LabelControl11.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.LabelControl11.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.LabelControl11.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.LabelControl11.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.LabelControl11.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Default
        Me.LabelControl11.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.None
        Me.LabelControl11.LineLocation = DevExpress.XtraEditors.LineLocation.Default
        Me.LabelControl11.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Default
        Me.LabelControl11.Location = New System.Drawing.Point(135, 157)
        Me.LabelControl11.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl11.TabIndex = 104
        Me.LabelControl11.Text = "Database"
        Me.LabelControl11.ToolTipIconType = CType(9, DevExpress.Utils.ToolTipIconType)
        '
        'LabelControl10
        '
        Me.LabelControl10.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.LabelControl10.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.LabelControl10.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.LabelControl10.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.LabelControl10.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.LabelControl10.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.LabelControl10.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Default
        Me.LabelControl10.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.None
        Me.LabelControl10.LineLocation = DevExpress.XtraEditors.LineLocation.Default
        Me.LabelControl10.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Default
        Me.LabelControl10.Location = New System.Drawing.Point(136, 222)
        Me.LabelControl10.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl10.TabIndex = 103
        Me.LabelControl10.Text = "Password"
        Me.LabelControl10.ToolTipIconType = CType(9, DevExpress.Utils.ToolTipIconType)
        '
        'LabelControl9
        '
        Me.LabelControl9.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.LabelControl9.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.LabelControl9.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.LabelControl9.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.LabelControl9.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.LabelControl9.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.LabelControl9.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Default
        Me.LabelControl9.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.None
        Me.LabelControl9.LineLocation = DevExpress.XtraEditors.LineLocation.Default
        Me.LabelControl9.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Default
        Me.LabelControl9.Location = New System.Drawing.Point(135, 192)
        Me.LabelControl9.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl9.TabIndex = 102
        Me.LabelControl9.Text = "User Name"
        Me.LabelControl9.ToolTipIconType = CType(9, DevExpress.Utils.ToolTipIconType)
        '
        'tbUserName
        '
        Me.tbUserName.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.tbUserName.Location = New System.Drawing.Point(281, 188)
        Me.tbUserName.Name = "tbUserName"
        Me.tbUserName.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.tbUserName.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[Default]
        Me.tbUserName.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.tbUserName.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.tbUserName.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.tbUserName.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.tbUserName.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.tbUserName.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.tbUserName.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.tbUserName.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.tbUserName.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.tbUserName.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.tbUserName.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.tbUserName.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.tbUserName.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.tbUserName.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.tbUserName.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.tbUserName.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.tbUserName.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.tbUserName.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.tbUserName.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.tbUserName.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.tbUserName.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.tbUserName.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.tbUserName.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.tbUserName.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.tbUserName.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.tbUserName.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbUserName.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.tbUserName.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Default
        Me.tbUserName.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.tbUserName.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.Default
        Me.tbUserName.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.tbUserName.Size = New System.Drawing.Size(183, 20)
        Me.tbUserName.TabIndex = 4
        Me.tbUserName.ToolTip = "Enter user name to login to Smart"
        Me.tbUserName.ToolTipIconType = CType(5, DevExpress.Utils.ToolTipIconType)
        Me.tbUserName.ToolTipTitle = "Smart User Name"
        '
        'tbPassword
        '
        Me.tbPassword.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.tbPassword.Location = New System.Drawing.Point(281, 218)
        Me.tbPassword.Name = "tbPassword"
        Me.tbPassword.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.tbPassword.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[Default]
        Me.tbPassword.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.tbPassword.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.tbPassword.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.tbPassword.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.tbPassword.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.tbPassword.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.tbPassword.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.tbPassword.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.tbPassword.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.tbPassword.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.tbPassword.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.tbPassword.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.tbPassword.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.tbPassword.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.tbPassword.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.tbPassword.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.tbPassword.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.tbPassword.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.tbPassword.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.tbPassword.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.tbPassword.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.tbPassword.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.tbPassword.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.tbPassword.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.tbPassword.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.tbPassword.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.tbPassword.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.tbPassword.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Default
        Me.tbPassword.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.tbPassword.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.Default
        Me.tbPassword.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.tbPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbPassword.Size = New System.Drawing.Size(183, 20)
        Me.tbPassword.TabIndex = 5
        Me.tbPassword.ToolTip = "Enter password to login to Smart"
        Me.tbPassword.ToolTipIconType = CType(5, DevExpress.Utils.ToolTipIconType)
        Me.tbPassword.ToolTipTitle = "Smart Password"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
