<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_Form2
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
        CSVGridControl = New DevExpress.XtraGrid.GridControl()
        CSVGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        MemoEdit2 = New DevExpress.XtraEditors.MemoEdit()
        LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        ΗμερομηνίαDateEdit = New DevExpress.XtraEditors.DateEdit()
        σειραTextEdit = New DevExpress.XtraEditors.TextEdit()
        τυποςΠαρTextEdit = New DevExpress.XtraEditors.TextEdit()
        ανοιγμαΦακέλουSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        μετατροπηCSVΣεXMLSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        entersoftΠληρωμές_xmlButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        epsilonnetΠληρωμές_csvButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Root = New DevExpress.XtraLayout.LayoutControlGroup()
        TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        ribbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        κλεισιμοBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        ribbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        ribbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        CType(CSVGridControl, ComponentModel.ISupportInitialize).BeginInit()
        CType(CSVGridView, ComponentModel.ISupportInitialize).BeginInit()
        CType(MemoEdit2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        LayoutControl1.SuspendLayout()
        CType(ΗμερομηνίαDateEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(σειραTextEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(τυποςΠαρTextEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(entersoftΠληρωμές_xmlButtonEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(epsilonnetΠληρωμές_csvButtonEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(ribbonControl, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' CSVGridControl
        ' 
        CSVGridControl.MainView = CSVGridView
        CSVGridControl.Name = "CSVGridControl"
        CSVGridControl.TabIndex = 1
        CSVGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {CSVGridView})
        ' 
        ' CSVGridView
        ' 
        CSVGridView.GridControl = CSVGridControl
        CSVGridView.Name = "CSVGridView"
        CSVGridView.OptionsView.ShowGroupPanel = False
        ' 
        ' MemoEdit2
        ' 
        MemoEdit2.Name = "MemoEdit2"
        MemoEdit2.Properties.Appearance.Font = New Font("Courier New", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(161))
        MemoEdit2.Properties.Appearance.Options.UseFont = True
        MemoEdit2.StyleController = LayoutControl1
        MemoEdit2.TabIndex = 1
        ' 
        ' LayoutControl1
        ' 
        LayoutControl1.Controls.Add(ΗμερομηνίαDateEdit)
        LayoutControl1.Controls.Add(σειραTextEdit)
        LayoutControl1.Controls.Add(τυποςΠαρTextEdit)
        LayoutControl1.Controls.Add(ανοιγμαΦακέλουSimpleButton)
        LayoutControl1.Controls.Add(μετατροπηCSVΣεXMLSimpleButton)
        LayoutControl1.Controls.Add(MemoEdit2)
        LayoutControl1.Controls.Add(CSVGridControl)
        LayoutControl1.Controls.Add(entersoftΠληρωμές_xmlButtonEdit)
        LayoutControl1.Controls.Add(epsilonnetΠληρωμές_csvButtonEdit)
        LayoutControl1.Dock = DockStyle.Fill
        LayoutControl1.Location = New Point(0, 83)
        LayoutControl1.Name = "LayoutControl1"
        LayoutControl1.Root = Root
        LayoutControl1.Size = New Size(889, 572)
        LayoutControl1.TabIndex = 5
        LayoutControl1.Text = "LayoutControl1"
        ' 
        ' ΗμερομηνίαDateEdit
        ' 
        ΗμερομηνίαDateEdit.EditValue = Nothing
        ΗμερομηνίαDateEdit.Name = "ΗμερομηνίαDateEdit"
        ΗμερομηνίαDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ΗμερομηνίαDateEdit.StyleController = LayoutControl1
        ΗμερομηνίαDateEdit.TabIndex = 10
        ' 
        ' σειραTextEdit
        ' 
        σειραTextEdit.Name = "σειραTextEdit"
        σειραTextEdit.StyleController = LayoutControl1
        σειραTextEdit.TabIndex = 9
        ' 
        ' τυποςΠαρTextEdit
        ' 
        τυποςΠαρTextEdit.Name = "τυποςΠαρTextEdit"
        τυποςΠαρTextEdit.StyleController = LayoutControl1
        τυποςΠαρTextEdit.TabIndex = 8
        ' 
        ' ανοιγμαΦακέλουSimpleButton
        ' 
        ανοιγμαΦακέλουSimpleButton.Name = "ανοιγμαΦακέλουSimpleButton"
        ανοιγμαΦακέλουSimpleButton.StyleController = LayoutControl1
        ανοιγμαΦακέλουSimpleButton.TabIndex = 7
        ανοιγμαΦακέλουSimpleButton.Text = "Άνοιγμα φακέλου"
        ' 
        ' μετατροπηCSVΣεXMLSimpleButton
        ' 
        μετατροπηCSVΣεXMLSimpleButton.Name = "μετατροπηCSVΣεXMLSimpleButton"
        μετατροπηCSVΣεXMLSimpleButton.StyleController = LayoutControl1
        μετατροπηCSVΣεXMLSimpleButton.TabIndex = 6
        μετατροπηCSVΣεXMLSimpleButton.Text = "Μετατροπή"
        ' 
        ' entersoftΠληρωμές_xmlButtonEdit
        ' 
        entersoftΠληρωμές_xmlButtonEdit.Name = "entersoftΠληρωμές_xmlButtonEdit"
        entersoftΠληρωμές_xmlButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        entersoftΠληρωμές_xmlButtonEdit.StyleController = LayoutControl1
        entersoftΠληρωμές_xmlButtonEdit.TabIndex = 5
        ' 
        ' epsilonnetΠληρωμές_csvButtonEdit
        ' 
        epsilonnetΠληρωμές_csvButtonEdit.Name = "epsilonnetΠληρωμές_csvButtonEdit"
        epsilonnetΠληρωμές_csvButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        epsilonnetΠληρωμές_csvButtonEdit.StyleController = LayoutControl1
        epsilonnetΠληρωμές_csvButtonEdit.TabIndex = 4
        ' 
        ' Root
        ' 
        Root.GroupBordersVisible = False
        Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {TabbedControlGroup2})
        Root.Name = "Root"
        Root.Size = New Size(889, 572)
        Root.TextVisible = False
        ' 
        ' TabbedControlGroup2
        ' 
        TabbedControlGroup2.Location = New Point(0, 0)
        TabbedControlGroup2.Name = "TabbedControlGroup2"
        TabbedControlGroup2.SelectedTabPage = LayoutControlGroup3
        TabbedControlGroup2.Size = New Size(869, 552)
        TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlGroup3, LayoutControlGroup4})
        ' 
        ' LayoutControlGroup3
        ' 
        LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlGroup5, LayoutControlGroup7, LayoutControlGroup6, LayoutControlItem5, LayoutControlItem6})
        LayoutControlGroup3.Name = "LayoutControlGroup3"
        LayoutControlGroup3.Size = New Size(845, 505)
        LayoutControlGroup3.Text = "Προετοιμασία"
        ' 
        ' LayoutControlGroup5
        ' 
        LayoutControlGroup5.GroupStyle = DevExpress.Utils.GroupStyle.Light
        LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem2})
        LayoutControlGroup5.Location = New Point(0, 0)
        LayoutControlGroup5.Name = "LayoutControlGroup5"
        LayoutControlGroup5.Size = New Size(503, 69)
        LayoutControlGroup5.Text = "Αρχείο CSV (Πληρωμές Epsilon)"
        ' 
        ' LayoutControlItem2
        ' 
        LayoutControlItem2.Control = epsilonnetΠληρωμές_csvButtonEdit
        LayoutControlItem2.Name = "LayoutControlItem2"
        LayoutControlItem2.Size = New Size(479, 24)
        LayoutControlItem2.TextVisible = False
        ' 
        ' LayoutControlGroup7
        ' 
        LayoutControlGroup7.GroupStyle = DevExpress.Utils.GroupStyle.Light
        LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem7, LayoutControlItem8, LayoutControlItem9})
        LayoutControlGroup7.Location = New Point(0, 69)
        LayoutControlGroup7.Name = "LayoutControlGroup7"
        LayoutControlGroup7.Size = New Size(503, 117)
        LayoutControlGroup7.Text = "Στοιχεία πληρωμής Entersoft"
        ' 
        ' LayoutControlItem7
        ' 
        LayoutControlItem7.Control = τυποςΠαρTextEdit
        LayoutControlItem7.Location = New Point(0, 0)
        LayoutControlItem7.Name = "LayoutControlItem7"
        LayoutControlItem7.Size = New Size(264, 24)
        LayoutControlItem7.Text = "Τύπος παρ."
        LayoutControlItem7.TextSize = New Size(73, 13)
        ' 
        ' LayoutControlItem8
        ' 
        LayoutControlItem8.Control = σειραTextEdit
        LayoutControlItem8.Location = New Point(0, 24)
        LayoutControlItem8.Name = "LayoutControlItem8"
        LayoutControlItem8.Size = New Size(264, 24)
        LayoutControlItem8.Text = "Σειρά"
        LayoutControlItem8.TextSize = New Size(73, 13)
        ' 
        ' LayoutControlItem9
        ' 
        LayoutControlItem9.Control = ΗμερομηνίαDateEdit
        LayoutControlItem9.Location = New Point(0, 48)
        LayoutControlItem9.Name = "LayoutControlItem9"
        LayoutControlItem9.Size = New Size(264, 24)
        LayoutControlItem9.Text = "Ημερομηνία"
        LayoutControlItem9.TextSize = New Size(73, 13)
        ' 
        ' LayoutControlGroup6
        ' 
        LayoutControlGroup6.GroupStyle = DevExpress.Utils.GroupStyle.Light
        LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1})
        LayoutControlGroup6.Location = New Point(0, 186)
        LayoutControlGroup6.Name = "LayoutControlGroup6"
        LayoutControlGroup6.Size = New Size(503, 69)
        LayoutControlGroup6.Text = "Φάκελος παραγόμενων αρχείων XML (Entersoft)"
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = entersoftΠληρωμές_xmlButtonEdit
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(479, 24)
        LayoutControlItem1.TextVisible = False
        ' 
        ' LayoutControlItem5
        ' 
        LayoutControlItem5.Control = μετατροπηCSVΣεXMLSimpleButton
        LayoutControlItem5.Location = New Point(86, 281)
        LayoutControlItem5.Name = "LayoutControlItem5"
        LayoutControlItem5.Size = New Size(178, 56)
        LayoutControlItem5.TextVisible = False
        ' 
        ' LayoutControlItem6
        ' 
        LayoutControlItem6.Control = ανοιγμαΦακέλουSimpleButton
        LayoutControlItem6.Location = New Point(86, 347)
        LayoutControlItem6.Name = "LayoutControlItem6"
        LayoutControlItem6.Size = New Size(178, 55)
        LayoutControlItem6.TextVisible = False
        ' 
        ' LayoutControlGroup4
        ' 
        LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem3, LayoutControlItem4})
        LayoutControlGroup4.Name = "LayoutControlGroup4"
        LayoutControlGroup4.Size = New Size(845, 505)
        LayoutControlGroup4.Text = "Επισκόπιση αρχείων"
        ' 
        ' LayoutControlItem3
        ' 
        LayoutControlItem3.Control = CSVGridControl
        LayoutControlItem3.Location = New Point(0, 0)
        LayoutControlItem3.Name = "LayoutControlItem3"
        LayoutControlItem3.Size = New Size(408, 505)
        LayoutControlItem3.TextVisible = False
        ' 
        ' LayoutControlItem4
        ' 
        LayoutControlItem4.Control = MemoEdit2
        LayoutControlItem4.Location = New Point(418, 0)
        LayoutControlItem4.Name = "LayoutControlItem4"
        LayoutControlItem4.Size = New Size(427, 505)
        LayoutControlItem4.TextVisible = False
        ' 
        ' ribbonControl
        ' 
        ribbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {κλεισιμοBarButtonItem})
        ribbonControl.Location = New Point(0, 0)
        ribbonControl.Name = "ribbonControl"
        ribbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {ribbonPage1})
        ribbonControl.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
        ribbonControl.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.False
        ribbonControl.Size = New Size(889, 83)
        ribbonControl.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        ' 
        ' κλεισιμοBarButtonItem
        ' 
        κλεισιμοBarButtonItem.Caption = "Κλείσιμο"
        κλεισιμοBarButtonItem.Id = 1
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
        ribbonPageGroup1.ItemLinks.Add(κλεισιμοBarButtonItem)
        ribbonPageGroup1.Name = "ribbonPageGroup1"
        ribbonPageGroup1.Text = "Tasks"
        ' 
        ' uc_Form2
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(LayoutControl1)
        Controls.Add(ribbonControl)
        Name = "uc_Form2"
        Size = New Size(889, 655)
        CType(CSVGridControl, ComponentModel.ISupportInitialize).EndInit()
        CType(CSVGridView, ComponentModel.ISupportInitialize).EndInit()
        CType(MemoEdit2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        LayoutControl1.ResumeLayout(False)
        CType(ΗμερομηνίαDateEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(σειραTextEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(τυποςΠαρTextEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(entersoftΠληρωμές_xmlButtonEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(epsilonnetΠληρωμές_csvButtonEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(ribbonControl, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents CSVGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents CSVGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MemoEdit2 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents epsilonnetΠληρωμές_csvButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents entersoftΠληρωμές_xmlButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents μετατροπηCSVΣεXMLSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ανοιγμαΦακέλουSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ΗμερομηνίαDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents σειραTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents τυποςΠαρTextEdit As DevExpress.XtraEditors.TextEdit
    Private WithEvents ribbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents κλεισιμοBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Private WithEvents ribbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Private WithEvents ribbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup

End Class
