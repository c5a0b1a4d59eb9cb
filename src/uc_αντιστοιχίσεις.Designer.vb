<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_αντιστοιχίσεις(Of T)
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
        GridControl1 = New DevExpress.XtraGrid.GridControl()
        GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        ribbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        αποθηκευσηBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        κλεισιμοBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        ribbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        ribbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        CType(GridControl1, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView1, ComponentModel.ISupportInitialize).BeginInit()
        CType(ribbonControl, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' GridControl1
        ' 
        GridControl1.Dock = DockStyle.Fill
        GridControl1.Location = New Point(0, 83)
        GridControl1.MainView = GridView1
        GridControl1.Name = "GridControl1"
        GridControl1.Size = New Size(889, 572)
        GridControl1.TabIndex = 1
        GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView1})
        ' 
        ' GridView1
        ' 
        GridView1.GridControl = GridControl1
        GridView1.Name = "GridView1"
        GridView1.OptionsView.ShowGroupPanel = False
        ' 
        ' ribbonControl
        ' 
        ribbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {αποθηκευσηBarButtonItem, BarButtonItem1, κλεισιμοBarButtonItem})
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
        ' BarButtonItem1
        ' 
        BarButtonItem1.Caption = "Διαγραφή επιλεγμένης γραμμής"
        BarButtonItem1.Id = 2
        BarButtonItem1.Name = "BarButtonItem1"
        ' 
        ' κλεισιμοBarButtonItem
        ' 
        κλεισιμοBarButtonItem.Caption = "Κλείσιμο"
        κλεισιμοBarButtonItem.Id = 3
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
        ribbonPageGroup1.ItemLinks.Add(BarButtonItem1)
        ribbonPageGroup1.ItemLinks.Add(κλεισιμοBarButtonItem)
        ribbonPageGroup1.Name = "ribbonPageGroup1"
        ribbonPageGroup1.Text = "Tasks"
        ' 
        ' uc_αντιστοιχίσεις
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(GridControl1)
        Controls.Add(ribbonControl)
        Name = "uc_αντιστοιχίσεις"
        Size = New Size(889, 655)
        CType(GridControl1, ComponentModel.ISupportInitialize).EndInit()
        CType(GridView1, ComponentModel.ISupportInitialize).EndInit()
        CType(ribbonControl, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents ribbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents αποθηκευσηBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents κλεισιμοBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents ribbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Private WithEvents ribbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup

End Class
