<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class inc10000IntegrationProcess
    Inherits smartScreenBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(inc10000IntegrationProcess))
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.pbarSubProcess = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.pbarMainProcess = New DevExpress.XtraEditors.ProgressBarControl()
        Me.btnSynchronizeNow = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.client = New Atp.Net.Ftp(Me.components)
        Me.tSync = New System.Windows.Forms.Timer(Me.components)
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.txtProcessLog = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.pbarSubProcess.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbarMainProcess.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtProcessLog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl2
        '
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl2.TabIndex = 19
        Me.LabelControl2.Text = "Current Progress"
        '
        'pbarSubProcess
        '
        Me.pbarSubProcess.Dock = System.Windows.Forms.DockStyle.Top
        Me.pbarSubProcess.Location = New System.Drawing.Point(0, 13)
        Me.pbarSubProcess.Name = "pbarSubProcess"
        Me.pbarSubProcess.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.pbarSubProcess.Properties.ShowTitle = True
        Me.pbarSubProcess.Size = New System.Drawing.Size(632, 43)
        Me.pbarSubProcess.TabIndex = 21
        '
        'LabelControl3
        '
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.Location = New System.Drawing.Point(0, 56)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl3.TabIndex = 22
        Me.LabelControl3.Text = "Total Progress"
        '
        'pbarMainProcess
        '
        Me.pbarMainProcess.Dock = System.Windows.Forms.DockStyle.Top
        Me.pbarMainProcess.Location = New System.Drawing.Point(0, 69)
        Me.pbarMainProcess.Name = "pbarMainProcess"
        Me.pbarMainProcess.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.pbarMainProcess.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.pbarMainProcess.Properties.ShowTitle = True
        Me.pbarMainProcess.Size = New System.Drawing.Size(632, 43)
        Me.pbarMainProcess.TabIndex = 23
        '
        'btnSynchronizeNow
        '
        Me.btnSynchronizeNow.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSynchronizeNow.Appearance.Options.UseFont = True
        Me.btnSynchronizeNow.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnSynchronizeNow.Location = New System.Drawing.Point(0, 14)
        Me.btnSynchronizeNow.Name = "btnSynchronizeNow"
        Me.btnSynchronizeNow.Size = New System.Drawing.Size(632, 43)
        Me.btnSynchronizeNow.TabIndex = 24
        Me.btnSynchronizeNow.Text = "Manual Synchronize Now"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnSynchronizeNow)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 112)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(632, 57)
        Me.PanelControl1.TabIndex = 25
        '
        'client
        '
        Me.client.SynchronizingObject = Me
        '
        'tSync
        '
        Me.tSync.Interval = 1000
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 169)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(632, 16)
        Me.PanelControl3.TabIndex = 29
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.txtProcessLog)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 185)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(632, 307)
        Me.PanelControl2.TabIndex = 30
        '
        'txtProcessLog
        '
        Me.txtProcessLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtProcessLog.EditValue = ""
        Me.txtProcessLog.Location = New System.Drawing.Point(0, 13)
        Me.txtProcessLog.Name = "txtProcessLog"
        Me.txtProcessLog.Properties.ReadOnly = True
        Me.txtProcessLog.Size = New System.Drawing.Size(632, 294)
        Me.txtProcessLog.TabIndex = 26
        '
        'LabelControl1
        '
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl1.TabIndex = 17
        Me.LabelControl1.Text = "Process Log"
        '
        'inc10000IntegrationProcess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(632, 492)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.pbarMainProcess)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.pbarSubProcess)
        Me.Controls.Add(Me.LabelControl2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "inc10000IntegrationProcess"
        Me.Text = "Smart INCard Integration"
        CType(Me.pbarSubProcess.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbarMainProcess.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.txtProcessLog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbarSubProcess As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbarMainProcess As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents btnSynchronizeNow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Private WithEvents client As Atp.Net.Ftp
    Friend WithEvents tSync As System.Windows.Forms.Timer
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtProcessLog As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
End Class
