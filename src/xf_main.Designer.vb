<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xf_main
    Inherits DevExpress.XtraBars.FluentDesignSystem.FluentDesignForm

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xf_main))
        Me.FluentDesignFormContainer1 = New DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormContainer()
        Me.AccordionControl1 = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.AccordionControlElementΕπιλογές = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.AccordionControlElementΑρθρο = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.AccordionControlElementΠληρωμές = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.AccordionControlElementΡυθμίσεις = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.AccordionControlElementfADProjectGID = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.AccordionControlElementfTradeAccountGID = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.AccordionControlElementfLiquidityAccountGID = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.AccordionControlElementfItemGID_and_fSpecialAccountGID = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.AccordionControlElementΠροεπιλογές = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.FluentDesignFormControl1 = New DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl()
        Me.FluentFormDefaultManager1 = New DevExpress.XtraBars.FluentDesignSystem.FluentFormDefaultManager(Me.components)
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(WaitForm1), False, False)
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FluentDesignFormControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FluentFormDefaultManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FluentDesignFormContainer1
        '
        Me.FluentDesignFormContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FluentDesignFormContainer1.Location = New System.Drawing.Point(219, 31)
        Me.FluentDesignFormContainer1.Margin = New System.Windows.Forms.Padding(2)
        Me.FluentDesignFormContainer1.Name = "FluentDesignFormContainer1"
        Me.FluentDesignFormContainer1.Size = New System.Drawing.Size(841, 696)
        Me.FluentDesignFormContainer1.TabIndex = 0
        '
        'AccordionControl1
        '
        Me.AccordionControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.AccordionControl1.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.AccordionControlElementΕπιλογές, Me.AccordionControlElementΡυθμίσεις})
        Me.AccordionControl1.Location = New System.Drawing.Point(0, 31)
        Me.AccordionControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.AccordionControl1.Name = "AccordionControl1"
        Me.AccordionControl1.ScrollBarMode = DevExpress.XtraBars.Navigation.ScrollBarMode.Touch
        Me.AccordionControl1.Size = New System.Drawing.Size(219, 696)
        Me.AccordionControl1.TabIndex = 1
        Me.AccordionControl1.ViewType = DevExpress.XtraBars.Navigation.AccordionControlViewType.HamburgerMenu
        '
        'AccordionControlElementΕπιλογές
        '
        Me.AccordionControlElementΕπιλογές.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.AccordionControlElementΑρθρο, Me.AccordionControlElementΠληρωμές})
        Me.AccordionControlElementΕπιλογές.Expanded = True
        Me.AccordionControlElementΕπιλογές.ImageOptions.SvgImage = CType(resources.GetObject("AccordionControlElementΕπιλογές.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.AccordionControlElementΕπιλογές.Name = "AccordionControlElementΕπιλογές"
        Me.AccordionControlElementΕπιλογές.Text = "Επιλογές"
        '
        'AccordionControlElementΑρθρο
        '
        Me.AccordionControlElementΑρθρο.Name = "AccordionControlElementΑρθρο"
        Me.AccordionControlElementΑρθρο.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.AccordionControlElementΑρθρο.Text = "Αρθρο (xlsx)"
        '
        'AccordionControlElementΠληρωμές
        '
        Me.AccordionControlElementΠληρωμές.Name = "AccordionControlElementΠληρωμές"
        Me.AccordionControlElementΠληρωμές.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.AccordionControlElementΠληρωμές.Text = "Πληρωμές (csv)"
        '
        'AccordionControlElementΡυθμίσεις
        '
        Me.AccordionControlElementΡυθμίσεις.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.AccordionControlElementfADProjectGID, Me.AccordionControlElementfTradeAccountGID, Me.AccordionControlElementfLiquidityAccountGID, Me.AccordionControlElementfItemGID_and_fSpecialAccountGID, Me.AccordionControlElementΠροεπιλογές})
        Me.AccordionControlElementΡυθμίσεις.ImageOptions.SvgImage = CType(resources.GetObject("AccordionControlElementΡυθμίσεις.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.AccordionControlElementΡυθμίσεις.Name = "AccordionControlElementΡυθμίσεις"
        Me.AccordionControlElementΡυθμίσεις.Text = "Ρυθμίσεις"
        '
        'AccordionControlElementfADProjectGID
        '
        Me.AccordionControlElementfADProjectGID.Name = "AccordionControlElementfADProjectGID"
        Me.AccordionControlElementfADProjectGID.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.AccordionControlElementfADProjectGID.Text = "Έργα"
        '
        'AccordionControlElementfTradeAccountGID
        '
        Me.AccordionControlElementfTradeAccountGID.Name = "AccordionControlElementfTradeAccountGID"
        Me.AccordionControlElementfTradeAccountGID.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.AccordionControlElementfTradeAccountGID.Text = "Εμπορικοί λογαριασμοί"
        '
        'AccordionControlElementfLiquidityAccountGID
        '
        Me.AccordionControlElementfLiquidityAccountGID.Name = "AccordionControlElementfLiquidityAccountGID"
        Me.AccordionControlElementfLiquidityAccountGID.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.AccordionControlElementfLiquidityAccountGID.Text = "Χρηματικοί λογαριασμοί"
        '
        'AccordionControlElementfItemGID_and_fSpecialAccountGID
        '
        Me.AccordionControlElementfItemGID_and_fSpecialAccountGID.Name = "AccordionControlElementfItemGID_and_fSpecialAccountGID"
        Me.AccordionControlElementfItemGID_and_fSpecialAccountGID.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.AccordionControlElementfItemGID_and_fSpecialAccountGID.Text = "Κωδικοί οντοτήτων"
        '
        'AccordionControlElementΠροεπιλογές
        '
        Me.AccordionControlElementΠροεπιλογές.Name = "AccordionControlElementΠροεπιλογές"
        Me.AccordionControlElementΠροεπιλογές.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.AccordionControlElementΠροεπιλογές.Text = "Προεπιλογές"
        Me.AccordionControlElementΠροεπιλογές.Visible = False
        '
        'FluentDesignFormControl1
        '
        Me.FluentDesignFormControl1.FluentDesignForm = Me
        Me.FluentDesignFormControl1.Location = New System.Drawing.Point(0, 0)
        Me.FluentDesignFormControl1.Manager = Me.FluentFormDefaultManager1
        Me.FluentDesignFormControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.FluentDesignFormControl1.Name = "FluentDesignFormControl1"
        Me.FluentDesignFormControl1.Size = New System.Drawing.Size(1060, 31)
        Me.FluentDesignFormControl1.TabIndex = 2
        Me.FluentDesignFormControl1.TabStop = False
        '
        'FluentFormDefaultManager1
        '
        Me.FluentFormDefaultManager1.Form = Me
        '
        'SplashScreenManager1
        '
        Me.SplashScreenManager1.ClosingDelay = 500
        '
        'xf_main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1060, 727)
        Me.ControlContainer = Me.FluentDesignFormContainer1
        Me.Controls.Add(Me.FluentDesignFormContainer1)
        Me.Controls.Add(Me.AccordionControl1)
        Me.Controls.Add(Me.FluentDesignFormControl1)
        Me.FluentDesignFormControl = Me.FluentDesignFormControl1
        Me.IconOptions.LargeImage = CType(resources.GetObject("xf_main.IconOptions.LargeImage"), System.Drawing.Image)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "xf_main"
        Me.NavigationControl = Me.AccordionControl1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Epsilon -> Entersoft"
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FluentDesignFormControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FluentFormDefaultManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FluentDesignFormContainer1 As DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormContainer
    Friend WithEvents AccordionControl1 As DevExpress.XtraBars.Navigation.AccordionControl
    Friend WithEvents AccordionControlElementΡυθμίσεις As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents FluentDesignFormControl1 As DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl
    Friend WithEvents FluentFormDefaultManager1 As DevExpress.XtraBars.FluentDesignSystem.FluentFormDefaultManager
    Friend WithEvents AccordionControlElementΕπιλογές As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents AccordionControlElementΑρθρο As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents AccordionControlElementΠληρωμές As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents AccordionControlElementfADProjectGID As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents AccordionControlElementfTradeAccountGID As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents AccordionControlElementfLiquidityAccountGID As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents AccordionControlElementfItemGID_and_fSpecialAccountGID As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents AccordionControlElementΠροεπιλογές As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
End Class
