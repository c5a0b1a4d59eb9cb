<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_προεπιλογές
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        PropertyGridControl1 = New DevExpress.XtraVerticalGrid.PropertyGridControl()
        ribbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        αποθηκευσηBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        κλεισιμοBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        ribbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        ribbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        CType(PropertyGridControl1, ComponentModel.ISupportInitialize).BeginInit()
        CType(ribbonControl, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' PropertyGridControl1
        ' 
        PropertyGridControl1.Dock = DockStyle.Fill
        PropertyGridControl1.Location = New Point(0, 83)
        PropertyGridControl1.Name = "PropertyGridControl1"
        PropertyGridControl1.Size = New Size(889, 572)
        PropertyGridControl1.TabIndex = 1
        ' 
        ' ribbonControl
        ' 
        ribbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {αποθηκευσηBarButtonItem, κλεισιμοBarButtonItem})
        ribbonControl.Location = New Point(0, 0)
        ribbonControl.Name = "ribbonControl"
        ribbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {ribbonPage1})
        ribbonControl.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
        ribbonControl.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.False
        ribbonControl.Size = New Size(889, 83)
        ribbonControl.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        ' 
        ' αποθηκευσηBarButtonItem
        ' 
        αποθηκευσηBarButtonItem.Caption = "Αποθήκευση"
        αποθηκευσηBarButtonItem.Id = 1
        αποθηκευσηBarButtonItem.Name = "αποθηκευσηBarButtonItem"
        ' 
        ' κλεισιμοBarButtonItem
        ' 
        κλεισιμοBarButtonItem.Caption = "Κλείσιμο"
        κλεισιμοBarButtonItem.Id = 2
        κλεισιμοBarButtonItem.Name = "κλεισιμοBarButtonItem"
        ' 
        ' ribbonPage1
        ' 
        ribbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {ribbonPageGroup1})
        ribbonPage1.Name = "ribbonPage1"
        ribbonPage1.Text = "Home"
        ' 
        ' ribbonPageGroup1
        ' 
        ribbonPageGroup1.ItemLinks.Add(αποθηκευσηBarButtonItem)
        ribbonPageGroup1.ItemLinks.Add(κλεισιμοBarButtonItem)
        ribbonPageGroup1.Name = "ribbonPageGroup1"
        ribbonPageGroup1.Text = "Tasks"
        ' 
        ' uc_προεπιλογές
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(PropertyGridControl1)
        Controls.Add(ribbonControl)
        Name = "uc_προεπιλογές"
        Size = New Size(889, 655)
        CType(PropertyGridControl1, ComponentModel.ISupportInitialize).EndInit()
        CType(ribbonControl, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents PropertyGridControl1 As DevExpress.XtraVerticalGrid.PropertyGridControl
    Private WithEvents ribbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents αποθηκευσηBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents κλεισιμοBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents ribbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Private WithEvents ribbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup

End Class
