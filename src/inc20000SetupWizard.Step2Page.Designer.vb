Partial Class inc20000SetupWizard
    Inherits SmartINCardFileIntegration.smartScreenBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.txtStep2Result.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtStep2Result.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtStep2Result.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtStep2Result.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtStep2Result.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtStep2Result.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtStep2Result.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtStep2Result.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtStep2Result.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtStep2Result.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtStep2Result.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtStep2Result.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtStep2Result.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtStep2Result.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtStep2Result.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtStep2Result.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtStep2Result.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtStep2Result.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtStep2Result.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtStep2Result.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtStep2Result.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtStep2Result.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtStep2Result.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtStep2Result.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtStep2Result.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.txtStep2Result.Properties.Columns = 2
        Me.txtStep2Result.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.txtStep2Result.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.[Default]
        Me.txtStep2Result.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtStep2Result.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Y", "OK"), New DevExpress.XtraEditors.Controls.RadioGroupItem("N", "Incomplete")})
        Me.txtStep2Result.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.txtStep2Result.Size = New System.Drawing.Size(172, 31)
        Me.txtStep2Result.TabIndex = 44
        Me.txtStep2Result.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        '
        'txtStep1Result
        '
        Me.txtStep1Result.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtStep1Result.Location = New System.Drawing.Point(268, 95)
        Me.txtStep1Result.Name = "txtStep1Result"
        Me.txtStep1Result.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.txtStep1Result.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtStep1Result.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtStep1Result.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtStep1Result.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtStep1Result.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtStep1Result.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtStep1Result.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtStep1Result.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtStep1Result.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtStep1Result.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtStep1Result.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtStep1Result.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtStep1Result.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtStep1Result.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtStep1Result.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtStep1Result.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtStep1Result.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtStep1Result.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtStep1Result.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtStep1Result.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtStep1Result.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtStep1Result.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtStep1Result.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtStep1Result.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtStep1Result.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.txtStep1Result.Properties.Columns = 2
        Me.txtStep1Result.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.txtStep1Result.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.[Default]
        Me.txtStep1Result.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtStep1Result.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Y", "OK"), New DevExpress.XtraEditors.Controls.RadioGroupItem("N", "Incomplete")})
        Me.txtStep1Result.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.txtStep1Result.Size = New System.Drawing.Size(172, 31)
        Me.txtStep1Result.TabIndex = 43
        Me.txtStep1Result.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        '
        'wzStep02
        '
        Me.wzStep02.Controls.Add(Me.txtMerchantID)
        Me.wzStep02.Controls.Add(Me.LabelControl7)
        Me.wzStep02.Controls.Add(Me.lblConnectStatus2)
        Me.wzStep02.Controls.Add(Me.btnSaveStep2Setting)
        Me.wzStep02.DescriptionText = "Please fill in the below information in order to connect to your ElviRix Portal"
        Me.wzStep02.Name = "wzStep02"
        Me.wzStep02.Size = New System.Drawing.Size(745, 428)
        Me.wzStep02.Text = "Step 2 of 4: Connect to Your ElviRix Portal"
        '
        'txtMerchantID
        '
        Me.txtMerchantID.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtMerchantID.Location = New System.Drawing.Point(281, 37)
        Me.txtMerchantID.Name = "txtMerchantID"
        Me.txtMerchantID.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.txtMerchantID.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtMerchantID.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtMerchantID.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtMerchantID.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtMerchantID.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtMerchantID.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtMerchantID.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtMerchantID.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtMerchantID.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtMerchantID.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtMerchantID.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtMerchantID.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtMerchantID.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtMerchantID.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtMerchantID.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtMerchantID.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtMerchantID.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtMerchantID.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtMerchantID.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtMerchantID.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtMerchantID.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtMerchantID.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtMerchantID.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtMerchantID.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtMerchantID.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtMerchantID.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.txtMerchantID.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtMerchantID.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.txtMerchantID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.[Default]
        Me.txtMerchantID.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.txtMerchantID.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.[Default]
        Me.txtMerchantID.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.txtMerchantID.Size = New System.Drawing.Size(183, 20)
        Me.txtMerchantID.TabIndex = 116
        Me.txtMerchantID.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        '
        'LabelControl7
        '
        Me.LabelControl7.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.LabelControl7.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.LabelControl7.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.LabelControl7.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.LabelControl7.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.LabelControl7.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.LabelControl7.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.[Default]
        Me.LabelControl7.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.None
        Me.LabelControl7.LineLocation = DevExpress.XtraEditors.LineLocation.[Default]
        Me.LabelControl7.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.[Default]
        Me.LabelControl7.Location = New System.Drawing.Point(135, 41)
        Me.LabelControl7.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl7.TabIndex = 115
        Me.LabelControl7.Text = "Merchant ID"
        Me.LabelControl7.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        '
        'lblConnectStatus2
        '
        Me.lblConnectStatus2.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.lblConnectStatus2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblConnectStatus2.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.lblConnectStatus2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.lblConnectStatus2.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblConnectStatus2.Appearance.Options.UseFont = True
        Me.lblConnectStatus2.Appearance.Options.UseForeColor = True
        Me.lblConnectStatus2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.lblConnectStatus2.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.lblConnectStatus2.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.lblConnectStatus2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.lblConnectStatus2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.lblConnectStatus2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.[Default]
        Me.lblConnectStatus2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.None
        Me.lblConnectStatus2.LineLocation = DevExpress.XtraEditors.LineLocation.[Default]
        Me.lblConnectStatus2.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.[Default]
        Me.lblConnectStatus2.Location = New System.Drawing.Point(26, 400)
        Me.lblConnectStatus2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.lblConnectStatus2.Name = "lblConnectStatus2"
        Me.lblConnectStatus2.Size = New System.Drawing.Size(53, 13)
        Me.lblConnectStatus2.TabIndex = 112
        Me.lblConnectStatus2.Text = "Message:"
        Me.lblConnectStatus2.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        '
        'btnSaveStep2Setting
        '
        Me.btnSaveStep2Setting.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.btnSaveStep2Setting.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.btnSaveStep2Setting.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.btnSaveStep2Setting.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.btnSaveStep2Setting.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.btnSaveStep2Setting.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.btnSaveStep2Setting.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.btnSaveStep2Setting.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.btnSaveStep2Setting.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSaveStep2Setting.Image = My.Resources.Resources.disk_blue_32
        Me.btnSaveStep2Setting.ImageLocation = DevExpress.XtraEditors.ImageLocation.[Default]
        Me.btnSaveStep2Setting.Location = New System.Drawing.Point(281, 308)
        Me.btnSaveStep2Setting.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.btnSaveStep2Setting.Name = "btnSaveStep2Setting"
        Me.btnSaveStep2Setting.Size = New System.Drawing.Size(183, 47)
        Me.btnSaveStep2Setting.TabIndex = 6
        Me.btnSaveStep2Setting.Text = "Save Setting"
        Me.btnSaveStep2Setting.ToolTip = "Save your current page setting."
        Me.btnSaveStep2Setting.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.btnSaveStep2Setting.ToolTipTitle = "Save Setting"
        '
        'wzStep04
        '
        Me.wzStep04.Controls.Add(Me.txtAcCusGroupID)
        Me.wzStep04.Controls.Add(Me.LabelControl12)
        Me.wzStep04.Controls.Add(Me.dtLastSuccessfulDate)
        Me.wzStep04.Controls.Add(Me.LabelControl3)
        Me.wzStep04.Controls.Add(Me.LabelControl2)
        Me.wzStep04.Controls.Add(Me.LabelControl1)
        Me.wzStep04.Controls.Add(Me.txtRecurringTime)
        Me.wzStep04.Controls.Add(Me.txtRecurringDays)
        Me.wzStep04.Controls.Add(Me.lblConnectStatus4)
        Me.wzStep04.Controls.Add(Me.btnSaveStep4Setting)
        Me.wzStep04.Controls.Add(Me.LabelControl19)
        Me.wzStep04.DescriptionText = "You will need to complete Step 1 and 2 then only able to continue with this step."
        Me.wzStep04.Name = "wzStep04"
        Me.wzStep04.Size = New System.Drawing.Size(745, 428)
        Me.wzStep04.Text = "Step 3 of 3: Synchronization Setting"
        '
        'txtAcCusGroupID
        '
        Me.txtAcCusGroupID.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtAcCusGroupID.Location = New System.Drawing.Point(281, 136)
        Me.txtAcCusGroupID.Name = "txtAcCusGroupID"
        Me.txtAcCusGroupID.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        CType(Me.txtAcCusGroupID.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[Default]
        Me.txtAcCusGroupID.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtAcCusGroupID.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtAcCusGroupID.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtAcCusGroupID.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtAcCusGroupID.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtAcCusGroupID.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtAcCusGroupID.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtAcCusGroupID.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtAcCusGroupID.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtAcCusGroupID.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtAcCusGroupID.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtAcCusGroupID.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtAcCusGroupID.Properties.AppearanceDropDown.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtAcCusGroupID.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtAcCusGroupID.Properties.AppearanceDropDown.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtAcCusGroupID.Properties.AppearanceDropDown.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtAcCusGroupID.Properties.AppearanceDropDown.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtAcCusGroupID.Properties.AppearanceDropDown.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtAcCusGroupID.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtAcCusGroupID.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtAcCusGroupID.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtAcCusGroupID.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtAcCusGroupID.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtAcCusGroupID.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtAcCusGroupID.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.txtAcCusGroupID.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.txtAcCusGroupID.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.txtAcCusGroupID.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.txtAcCusGroupID.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.txtAcCusGroupID.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtAcCusGroupID.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        SerializableAppearanceObject1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        SerializableAppearanceObject1.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        SerializableAppearanceObject1.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        SerializableAppearanceObject1.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        SerializableAppearanceObject1.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        SerializableAppearanceObject1.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.txtAcCusGroupID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        CType(Me.txtAcCusGroupID.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        CType(Me.txtAcCusGroupID.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBaseAutoSearchEdit).EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.txtAcCusGroupID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.[Default]
        Me.txtAcCusGroupID.Properties.HighlightedItemStyle = DevExpress.XtraEditors.HighlightStyle.[Default]
        Me.txtAcCusGroupID.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        CType(Me.txtAcCusGroupID.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBase).PopupResizeMode = DevExpress.XtraEditors.Controls.ResizeMode.[Default]
        CType(Me.txtAcCusGroupID.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBase).ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        CType(Me.txtAcCusGroupID.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.txtAcCusGroupID.Size = New System.Drawing.Size(183, 20)
        Me.txtAcCusGroupID.TabIndex = 120
        Me.txtAcCusGroupID.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        '
        'LabelControl12
        '
        Me.LabelControl12.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.LabelControl12.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.LabelControl12.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.LabelControl12.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.LabelControl12.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.LabelControl12.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.LabelControl12.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.[Default]
        Me.LabelControl12.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.None
        Me.LabelControl12.LineLocation = DevExpress.XtraEditors.LineLocation.[Default]
        Me.LabelControl12.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.[Default]
        Me.LabelControl12.Location = New System.Drawing.Point(122, 140)
        Me.LabelControl12.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(107, 13)
        Me.LabelControl12.TabIndex = 119
        Me.LabelControl12.Text = "ElviRix Member Group"
        Me.LabelControl12.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        '
        'dtLastSuccessfulDate
        '
        Me.dtLastSuccessfulDate.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[Default]
        Me.dtLastSuccessfulDate.EditValue = New Date(1899, 1, 1, 0, 0, 0, 0)
        Me.dtLastSuccessfulDate.Enabled = False
        Me.dtLastSuccessfulDate.Location = New System.Drawing.Point(281, 103)
        Me.dtLastSuccessfulDate.Name = "dtLastSuccessfulDate"
        Me.dtLastSuccessfulDate.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        CType(Me.dtLastSuccessfulDate.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[Default]
        Me.dtLastSuccessfulDate.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.dtLastSuccessfulDate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.dtLastSuccessfulDate.Properties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.dtLastSuccessfulDate.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.dtLastSuccessfulDate.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.dtLastSuccessfulDate.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.dtLastSuccessfulDate.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDown.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDown.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDown.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDown.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDown.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDownHeader.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDownHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDownHeader.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDownHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDownHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDownHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDownHeaderHighlight.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDownHeaderHighlight.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDownHeaderHighlight.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDownHeaderHighlight.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDownHeaderHighlight.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDownHeaderHighlight.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDownHighlight.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDownHighlight.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDownHighlight.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDownHighlight.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDownHighlight.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceDropDownHighlight.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.dtLastSuccessfulDate.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.dtLastSuccessfulDate.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceWeekNumber.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.dtLastSuccessfulDate.Properties.AppearanceWeekNumber.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceWeekNumber.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceWeekNumber.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceWeekNumber.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.dtLastSuccessfulDate.Properties.AppearanceWeekNumber.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.dtLastSuccessfulDate.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        SerializableAppearanceObject2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        SerializableAppearanceObject2.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        SerializableAppearanceObject2.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        SerializableAppearanceObject2.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        SerializableAppearanceObject2.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        SerializableAppearanceObject2.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.dtLastSuccessfulDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        CType(Me.dtLastSuccessfulDate.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.dtLastSuccessfulDate.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.dtLastSuccessfulDate.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.[Default]
        Me.dtLastSuccessfulDate.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        CType(Me.dtLastSuccessfulDate.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.[Default]
        CType(Me.dtLastSuccessfulDate.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
        CType(Me.dtLastSuccessfulDate.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBase).PopupResizeMode = DevExpress.XtraEditors.Controls.ResizeMode.[Default]
        CType(Me.dtLastSuccessfulDate.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBase).ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        CType(Me.dtLastSuccessfulDate.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.dtLastSuccessfulDate.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[Default]
        Me.dtLastSuccessfulDate.Properties.VistaEditTime = DevExpress.Utils.DefaultBoolean.[Default]
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.AccessibleRole = System.Windows.Forms.AccessibleRole.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[Default]
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.Appearance.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.AppearanceDisabled.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.AppearanceDisabled.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.AppearanceDisabled.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.AppearanceDisabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.AppearanceFocused.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.AppearanceFocused.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.AppearanceFocused.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.AppearanceReadOnly.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.AppearanceReadOnly.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.AppearanceReadOnly.TextOptions.Trimming = DevExpress.Utils.Trimming.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.AppearanceReadOnly.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.dtLastSuccessfulDate.Properties.VistaTimeProperties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
    End Sub

End Class
