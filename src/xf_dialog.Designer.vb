<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xf_dialog
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl1 = New System.Windows.Forms.Panel()
        Me.οκSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ακυροSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.ReadOnly = True
        Me.MemoEdit1.TabIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.οκSimpleButton)
        Me.PanelControl1.Controls.Add(Me.ακυροSimpleButton)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(624, 44)
        Me.PanelControl1.TabIndex = 1
        '
        'οκSimpleButton
        '
        Me.οκSimpleButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.οκSimpleButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.οκSimpleButton.Location = New System.Drawing.Point(406, 9)
        Me.οκSimpleButton.Name = "οκSimpleButton"
        Me.οκSimpleButton.Size = New System.Drawing.Size(100, 26)
        Me.οκSimpleButton.TabIndex = 0
        Me.οκSimpleButton.Text = "OK"
        '
        'ακυροSimpleButton
        '
        Me.ακυροSimpleButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ακυροSimpleButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ακυροSimpleButton.Location = New System.Drawing.Point(512, 9)
        Me.ακυροSimpleButton.Name = "ακυροSimpleButton"
        Me.ακυροSimpleButton.Size = New System.Drawing.Size(100, 26)
        Me.ακυροSimpleButton.TabIndex = 1
        Me.ακυροSimpleButton.Text = "Άκυρο"
        '
        'xf_dialog
        '
        Me.AcceptButton = Me.οκSimpleButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ακυροSimpleButton
        Me.ClientSize = New System.Drawing.Size(624, 400)
        Me.Controls.Add(Me.MemoEdit1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "xf_dialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "xf_dialog"
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PanelControl1 As System.Windows.Forms.Panel
    Friend WithEvents οκSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ακυροSimpleButton As DevExpress.XtraEditors.SimpleButton
End Class
