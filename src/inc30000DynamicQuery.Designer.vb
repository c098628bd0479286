<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class inc30000DynamicQuery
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtQuery = New DevExpress.XtraEditors.MemoEdit()
        Me.btnExecute = New DevExpress.XtraEditors.SimpleButton()
        Me.lblError = New DevExpress.XtraEditors.LabelControl()
        Me.gcResult = New DevExpress.XtraGrid.GridControl()
        Me.SuspendLayout()
        '
        'txtQuery
        '
        Me.txtQuery.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtQuery.Name = "txtQuery"
        Me.txtQuery.Size = New System.Drawing.Size(800, 100)
        Me.txtQuery.TabIndex = 0
        '
        'btnExecute
        '
        Me.btnExecute.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnExecute.Name = "btnExecute"
        Me.btnExecute.Size = New System.Drawing.Size(800, 40)
        Me.btnExecute.TabIndex = 1
        Me.btnExecute.Text = "Execute"
        '
        'lblError
        '
        Me.lblError.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblError.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblError.Name = "lblError"
        Me.lblError.TabIndex = 2
        '
        'gcResult
        '
        Me.gcResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcResult.Name = "gcResult"
        Me.gcResult.ReadOnly = True
        Me.gcResult.TabIndex = 3
        '
        'inc30000DynamicQuery
        '
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.gcResult)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.btnExecute)
        Me.Controls.Add(Me.txtQuery)
        Me.Name = "inc30000DynamicQuery"
        Me.Text = "Dynamic Query"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtQuery As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnExecute As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblError As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcResult As DevExpress.XtraGrid.GridControl
End Class
