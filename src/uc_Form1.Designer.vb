<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Form1))
        XLSxGridControl = New DevExpress.XtraGrid.GridControl()
        XLSxGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        MemoEdit2 = New DevExpress.XtraEditors.MemoEdit()
        LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        τυποςΓραμμήςTextEdit = New DevExpress.XtraEditors.TextEdit()
        ΗμερομηνίαDateEdit = New DevExpress.XtraEditors.DateEdit()
        σειραTextEdit = New DevExpress.XtraEditors.TextEdit()
        τυποςΠαρTextEdit = New DevExpress.XtraEditors.TextEdit()
        ανοιγμαΦακέλουSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        μετατροπηXLSxΣεXMLSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        entersoftΑρθρο_xlsxButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        epsilonnetΑρθρο_xlsxButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Root = New DevExpress.XtraLayout.LayoutControlGroup()
        TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        ribbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        bbiPrintPreview = New DevExpress.XtraBars.BarButtonItem()
        bsiRecordsCount = New DevExpress.XtraBars.BarStaticItem()
        bbiNew = New DevExpress.XtraBars.BarButtonItem()
        bbiEdit = New DevExpress.XtraBars.BarButtonItem()
        bbiDelete = New DevExpress.XtraBars.BarButtonItem()
        bbiRefresh = New DevExpress.XtraBars.BarButtonItem()
        αποθηκευσηBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        κλεισιμοBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        ribbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        ribbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        CType(XLSxGridControl, ComponentModel.ISupportInitialize).BeginInit()
        CType(XLSxGridView, ComponentModel.ISupportInitialize).BeginInit()
        CType(MemoEdit2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        LayoutControl1.SuspendLayout()
        CType(τυποςΓραμμήςTextEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(ΗμερομηνίαDateEdit.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(ΗμερομηνίαDateEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(σειραTextEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(τυποςΠαρTextEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(entersoftΑρθρο_xlsxButtonEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(epsilonnetΑρθρο_xlsxButtonEdit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Root, ComponentModel.ISupportInitialize).BeginInit()
        CType(TabbedControlGroup2, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup3, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup5, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup6, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup7, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem7, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem8, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem9, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem9, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem10, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup4, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(SplitterItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(ribbonControl, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' XLSxGridControl
        ' 
        XLSxGridControl.Location = New Point(24, 47)
        XLSxGridControl.MainView = XLSxGridView
        XLSxGridControl.Name = "XLSxGridControl"
        XLSxGridControl.Size = New Size(404, 501)
        XLSxGridControl.TabIndex = 1
        XLSxGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {XLSxGridView})
        ' 
        ' XLSxGridView
        ' 
        XLSxGridView.GridControl = XLSxGridControl
        XLSxGridView.Name = "XLSxGridView"
        XLSxGridView.OptionsView.ShowGroupPanel = False
        ' 
        ' MemoEdit2
        ' 
        MemoEdit2.Location = New Point(442, 47)
        MemoEdit2.Name = "MemoEdit2"
        MemoEdit2.Properties.Appearance.Font = New Font("Courier New", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(161))
        MemoEdit2.Properties.Appearance.Options.UseFont = True
        MemoEdit2.Size = New Size(423, 501)
        MemoEdit2.StyleController = LayoutControl1
        MemoEdit2.TabIndex = 1
        ' 
        ' LayoutControl1
        ' 
        LayoutControl1.Controls.Add(τυποςΓραμμήςTextEdit)
        LayoutControl1.Controls.Add(ΗμερομηνίαDateEdit)
        LayoutControl1.Controls.Add(σειραTextEdit)
        LayoutControl1.Controls.Add(τυποςΠαρTextEdit)
        LayoutControl1.Controls.Add(ανοιγμαΦακέλουSimpleButton)
        LayoutControl1.Controls.Add(μετατροπηXLSxΣεXMLSimpleButton)
        LayoutControl1.Controls.Add(MemoEdit2)
        LayoutControl1.Controls.Add(XLSxGridControl)
        LayoutControl1.Controls.Add(entersoftΑρθρο_xlsxButtonEdit)
        LayoutControl1.Controls.Add(epsilonnetΑρθρο_xlsxButtonEdit)
        LayoutControl1.Dock = DockStyle.Fill
        LayoutControl1.Location = New Point(0, 83)
        LayoutControl1.Name = "LayoutControl1"
        LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(1139, 185, 637, 754)
        LayoutControl1.Root = Root
        LayoutControl1.Size = New Size(889, 572)
        LayoutControl1.TabIndex = 5
        LayoutControl1.Text = "LayoutControl1"
        ' 
        ' τυποςΓραμμήςTextEdit
        ' 
        τυποςΓραμμήςTextEdit.EditValue = "5"
        τυποςΓραμμήςTextEdit.Location = New Point(121, 221)
        τυποςΓραμμήςTextEdit.Name = "τυποςΓραμμήςTextEdit"
        τυποςΓραμμήςTextEdit.Size = New Size(175, 20)
        τυποςΓραμμήςTextEdit.StyleController = LayoutControl1
        τυποςΓραμμήςTextEdit.TabIndex = 11
        ' 
        ' ΗμερομηνίαDateEdit
        ' 
        ΗμερομηνίαDateEdit.EditValue = Nothing
        ΗμερομηνίαDateEdit.Location = New Point(121, 197)
        ΗμερομηνίαDateEdit.Name = "ΗμερομηνίαDateEdit"
        ΗμερομηνίαDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ΗμερομηνίαDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ΗμερομηνίαDateEdit.Size = New Size(175, 20)
        ΗμερομηνίαDateEdit.StyleController = LayoutControl1
        ΗμερομηνίαDateEdit.TabIndex = 10
        ' 
        ' σειραTextEdit
        ' 
        σειραTextEdit.EditValue = "1Λ"
        σειραTextEdit.Location = New Point(121, 173)
        σειραTextEdit.Name = "σειραTextEdit"
        σειραTextEdit.Size = New Size(175, 20)
        σειραTextEdit.StyleController = LayoutControl1
        σειραTextEdit.TabIndex = 9
        ' 
        ' τυποςΠαρTextEdit
        ' 
        τυποςΠαρTextEdit.EditValue = "ΜΣΘ"
        τυποςΠαρTextEdit.Location = New Point(121, 149)
        τυποςΠαρTextEdit.Name = "τυποςΠαρTextEdit"
        τυποςΠαρTextEdit.Size = New Size(175, 20)
        τυποςΠαρTextEdit.StyleController = LayoutControl1
        τυποςΠαρTextEdit.TabIndex = 8
        ' 
        ' ανοιγμαΦακέλουSimpleButton
        ' 
        ανοιγμαΦακέλουSimpleButton.ImageOptions.Image = CType(resources.GetObject("ανοιγμαΦακέλουSimpleButton.ImageOptions.Image"), Image)
        ανοιγμαΦακέλουSimpleButton.Location = New Point(110, 418)
        ανοιγμαΦακέλουSimpleButton.Name = "ανοιγμαΦακέλουSimpleButton"
        ανοιγμαΦακέλουSimpleButton.Size = New Size(174, 51)
        ανοιγμαΦακέλουSimpleButton.StyleController = LayoutControl1
        ανοιγμαΦακέλουSimpleButton.TabIndex = 7
        ανοιγμαΦακέλουSimpleButton.Text = "Άνοιγμα φακέλου"
        ' 
        ' μετατροπηXLSxΣεXMLSimpleButton
        ' 
        μετατροπηXLSxΣεXMLSimpleButton.ImageOptions.Image = CType(resources.GetObject("μετατροπηXLSxΣεXMLSimpleButton.ImageOptions.Image"), Image)
        μετατροπηXLSxΣεXMLSimpleButton.Location = New Point(110, 352)
        μετατροπηXLSxΣεXMLSimpleButton.Name = "μετατροπηXLSxΣεXMLSimpleButton"
        μετατροπηXLSxΣεXMLSimpleButton.Size = New Size(174, 52)
        μετατροπηXLSxΣεXMLSimpleButton.StyleController = LayoutControl1
        μετατροπηXLSxΣεXMLSimpleButton.TabIndex = 6
        μετατροπηXLSxΣεXMLSimpleButton.Text = "Μετατροπή"
        ' 
        ' entersoftΑρθρο_xlsxButtonEdit
        ' 
        entersoftΑρθρο_xlsxButtonEdit.EditValue = "C:\Users\User\source\repos\ok\ElbeNia\ΕΧΠΣΙΛΟΝ_ΜΙΣΘ\_02_ΜΣΘ-1.xml"
        entersoftΑρθρο_xlsxButtonEdit.Location = New Point(36, 290)
        entersoftΑρθρο_xlsxButtonEdit.Name = "entersoftΑρθρο_xlsxButtonEdit"
        entersoftΑρθρο_xlsxButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        entersoftΑρθρο_xlsxButtonEdit.Size = New Size(475, 20)
        entersoftΑρθρο_xlsxButtonEdit.StyleController = LayoutControl1
        entersoftΑρθρο_xlsxButtonEdit.TabIndex = 5
        ' 
        ' epsilonnetΑρθρο_xlsxButtonEdit
        ' 
        epsilonnetΑρθρο_xlsxButtonEdit.EditValue = "C:\Users\User\source\repos\ok\ElbeNia\ΕΧΠΣΙΛΟΝ_ΜΙΣΘ\_01_epsilonnet.xlsx"
        epsilonnetΑρθρο_xlsxButtonEdit.Location = New Point(36, 80)
        epsilonnetΑρθρο_xlsxButtonEdit.Name = "epsilonnetΑρθρο_xlsxButtonEdit"
        epsilonnetΑρθρο_xlsxButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        epsilonnetΑρθρο_xlsxButtonEdit.Size = New Size(475, 20)
        epsilonnetΑρθρο_xlsxButtonEdit.StyleController = LayoutControl1
        epsilonnetΑρθρο_xlsxButtonEdit.TabIndex = 4
        ' 
        ' Root
        ' 
        Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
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
        LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {EmptySpaceItem1, LayoutControlGroup5, LayoutControlItem5, EmptySpaceItem3, EmptySpaceItem4, EmptySpaceItem5, EmptySpaceItem6, EmptySpaceItem2, LayoutControlGroup6, LayoutControlItem6, LayoutControlGroup7})
        LayoutControlGroup3.Location = New Point(0, 0)
        LayoutControlGroup3.Name = "LayoutControlGroup3"
        LayoutControlGroup3.Size = New Size(845, 505)
        LayoutControlGroup3.Text = "Προετοιμασία"
        ' 
        ' EmptySpaceItem1
        ' 
        EmptySpaceItem1.AllowHotTrack = False
        EmptySpaceItem1.Location = New Point(503, 0)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Size(342, 505)
        EmptySpaceItem1.TextSize = New Size(0, 0)
        ' 
        ' LayoutControlGroup5
        ' 
        LayoutControlGroup5.GroupStyle = DevExpress.Utils.GroupStyle.Light
        LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem2})
        LayoutControlGroup5.Location = New Point(0, 0)
        LayoutControlGroup5.Name = "LayoutControlGroup5"
        LayoutControlGroup5.Size = New Size(503, 69)
        LayoutControlGroup5.Text = "Αρχείο XLSx (Αρθρο Epsilon)"
        ' 
        ' LayoutControlItem2
        ' 
        LayoutControlItem2.Control = epsilonnetΑρθρο_xlsxButtonEdit
        LayoutControlItem2.Location = New Point(0, 0)
        LayoutControlItem2.MaxSize = New Size(479, 24)
        LayoutControlItem2.MinSize = New Size(479, 24)
        LayoutControlItem2.Name = "LayoutControlItem2"
        LayoutControlItem2.Size = New Size(479, 24)
        LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem2.Text = "XLSx_FN"
        LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Left
        LayoutControlItem2.TextSize = New Size(0, 0)
        LayoutControlItem2.TextVisible = False
        ' 
        ' LayoutControlItem5
        ' 
        LayoutControlItem5.Control = μετατροπηXLSxΣεXMLSimpleButton
        LayoutControlItem5.Location = New Point(86, 305)
        LayoutControlItem5.MaxSize = New Size(178, 56)
        LayoutControlItem5.MinSize = New Size(178, 56)
        LayoutControlItem5.Name = "LayoutControlItem5"
        LayoutControlItem5.Size = New Size(178, 56)
        LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem5.TextSize = New Size(0, 0)
        LayoutControlItem5.TextVisible = False
        ' 
        ' EmptySpaceItem3
        ' 
        EmptySpaceItem3.AllowHotTrack = False
        EmptySpaceItem3.Location = New Point(264, 279)
        EmptySpaceItem3.Name = "EmptySpaceItem3"
        EmptySpaceItem3.Size = New Size(239, 147)
        EmptySpaceItem3.TextSize = New Size(0, 0)
        ' 
        ' EmptySpaceItem4
        ' 
        EmptySpaceItem4.AllowHotTrack = False
        EmptySpaceItem4.Location = New Point(0, 279)
        EmptySpaceItem4.Name = "EmptySpaceItem4"
        EmptySpaceItem4.Size = New Size(86, 147)
        EmptySpaceItem4.TextSize = New Size(0, 0)
        ' 
        ' EmptySpaceItem5
        ' 
        EmptySpaceItem5.AllowHotTrack = False
        EmptySpaceItem5.Location = New Point(86, 361)
        EmptySpaceItem5.MaxSize = New Size(0, 10)
        EmptySpaceItem5.MinSize = New Size(10, 10)
        EmptySpaceItem5.Name = "EmptySpaceItem5"
        EmptySpaceItem5.Size = New Size(178, 10)
        EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem5.TextSize = New Size(0, 0)
        ' 
        ' EmptySpaceItem6
        ' 
        EmptySpaceItem6.AllowHotTrack = False
        EmptySpaceItem6.Location = New Point(86, 279)
        EmptySpaceItem6.MaxSize = New Size(0, 26)
        EmptySpaceItem6.MinSize = New Size(10, 26)
        EmptySpaceItem6.Name = "EmptySpaceItem6"
        EmptySpaceItem6.Size = New Size(178, 26)
        EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem6.TextSize = New Size(0, 0)
        ' 
        ' EmptySpaceItem2
        ' 
        EmptySpaceItem2.AllowHotTrack = False
        EmptySpaceItem2.Location = New Point(0, 426)
        EmptySpaceItem2.Name = "EmptySpaceItem2"
        EmptySpaceItem2.Size = New Size(503, 79)
        EmptySpaceItem2.TextSize = New Size(0, 0)
        ' 
        ' LayoutControlGroup6
        ' 
        LayoutControlGroup6.GroupStyle = DevExpress.Utils.GroupStyle.Light
        LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1})
        LayoutControlGroup6.Location = New Point(0, 210)
        LayoutControlGroup6.Name = "LayoutControlGroup6"
        LayoutControlGroup6.Size = New Size(503, 69)
        LayoutControlGroup6.Text = "Όνομα παραγόμενου αρχείου XML (Entersoft)"
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = entersoftΑρθρο_xlsxButtonEdit
        LayoutControlItem1.Location = New Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(479, 24)
        LayoutControlItem1.Text = "XML_FN"
        LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Left
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextVisible = False
        ' 
        ' LayoutControlItem6
        ' 
        LayoutControlItem6.Control = ανοιγμαΦακέλουSimpleButton
        LayoutControlItem6.Location = New Point(86, 371)
        LayoutControlItem6.MaxSize = New Size(178, 55)
        LayoutControlItem6.MinSize = New Size(178, 55)
        LayoutControlItem6.Name = "LayoutControlItem6"
        LayoutControlItem6.Size = New Size(178, 55)
        LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem6.TextSize = New Size(0, 0)
        LayoutControlItem6.TextVisible = False
        ' 
        ' LayoutControlGroup7
        ' 
        LayoutControlGroup7.GroupStyle = DevExpress.Utils.GroupStyle.Light
        LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem7, LayoutControlItem8, LayoutControlItem9, EmptySpaceItem9, LayoutControlItem10})
        LayoutControlGroup7.Location = New Point(0, 69)
        LayoutControlGroup7.Name = "LayoutControlGroup7"
        LayoutControlGroup7.Size = New Size(503, 141)
        LayoutControlGroup7.Text = "Στοιχία άρθρου Entersoft"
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
        ' EmptySpaceItem9
        ' 
        EmptySpaceItem9.AllowHotTrack = False
        EmptySpaceItem9.Location = New Point(264, 0)
        EmptySpaceItem9.Name = "EmptySpaceItem9"
        EmptySpaceItem9.Size = New Size(215, 96)
        EmptySpaceItem9.TextSize = New Size(0, 0)
        ' 
        ' LayoutControlItem10
        ' 
        LayoutControlItem10.Control = τυποςΓραμμήςTextEdit
        LayoutControlItem10.Location = New Point(0, 72)
        LayoutControlItem10.Name = "LayoutControlItem10"
        LayoutControlItem10.Size = New Size(264, 24)
        LayoutControlItem10.Text = "Τύπος γραμμής"
        LayoutControlItem10.TextSize = New Size(73, 13)
        ' 
        ' LayoutControlGroup4
        ' 
        LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem3, LayoutControlItem4, SplitterItem1})
        LayoutControlGroup4.Location = New Point(0, 0)
        LayoutControlGroup4.Name = "LayoutControlGroup4"
        LayoutControlGroup4.Size = New Size(845, 505)
        LayoutControlGroup4.Text = "Επισκόπιση αρχείων"
        ' 
        ' LayoutControlItem3
        ' 
        LayoutControlItem3.Control = XLSxGridControl
        LayoutControlItem3.Location = New Point(0, 0)
        LayoutControlItem3.Name = "LayoutControlItem3"
        LayoutControlItem3.Size = New Size(408, 505)
        LayoutControlItem3.TextSize = New Size(0, 0)
        LayoutControlItem3.TextVisible = False
        ' 
        ' LayoutControlItem4
        ' 
        LayoutControlItem4.Control = MemoEdit2
        LayoutControlItem4.Location = New Point(418, 0)
        LayoutControlItem4.Name = "LayoutControlItem4"
        LayoutControlItem4.Size = New Size(427, 505)
        LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        LayoutControlItem4.TextSize = New Size(0, 0)
        LayoutControlItem4.TextVisible = False
        ' 
        ' SplitterItem1
        ' 
        SplitterItem1.AllowHotTrack = True
        SplitterItem1.Location = New Point(408, 0)
        SplitterItem1.Name = "SplitterItem1"
        SplitterItem1.Size = New Size(10, 505)
        ' 
        ' ribbonControl
        ' 
        ribbonControl.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.False
        ribbonControl.ExpandCollapseItem.Id = 0
        ribbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {ribbonControl.ExpandCollapseItem, ribbonControl.SearchEditItem, bbiPrintPreview, bsiRecordsCount, bbiNew, bbiEdit, bbiDelete, bbiRefresh, αποθηκευσηBarButtonItem, κλεισιμοBarButtonItem, BarButtonItem1})
        ribbonControl.Location = New Point(0, 0)
        ribbonControl.MaxItemId = 23
        ribbonControl.Name = "ribbonControl"
        ribbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {ribbonPage1})
        ribbonControl.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
        ribbonControl.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.False
        ribbonControl.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        ribbonControl.ShowQatLocationSelector = False
        ribbonControl.ShowToolbarCustomizeItem = False
        ribbonControl.Size = New Size(889, 83)
        ribbonControl.Toolbar.ShowCustomizeItem = False
        ribbonControl.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        ' 
        ' bbiPrintPreview
        ' 
        bbiPrintPreview.Caption = "Print Preview"
        bbiPrintPreview.Id = 14
        bbiPrintPreview.ImageOptions.ImageUri.Uri = "Preview"
        bbiPrintPreview.Name = "bbiPrintPreview"
        ' 
        ' bsiRecordsCount
        ' 
        bsiRecordsCount.Caption = "RECORDS : 0"
        bsiRecordsCount.Id = 15
        bsiRecordsCount.Name = "bsiRecordsCount"
        ' 
        ' bbiNew
        ' 
        bbiNew.Caption = "New"
        bbiNew.Id = 16
        bbiNew.ImageOptions.ImageUri.Uri = "New"
        bbiNew.Name = "bbiNew"
        ' 
        ' bbiEdit
        ' 
        bbiEdit.Caption = "Edit"
        bbiEdit.Id = 17
        bbiEdit.ImageOptions.ImageUri.Uri = "Edit"
        bbiEdit.Name = "bbiEdit"
        ' 
        ' bbiDelete
        ' 
        bbiDelete.Caption = "Delete"
        bbiDelete.Id = 18
        bbiDelete.ImageOptions.ImageUri.Uri = "Delete"
        bbiDelete.Name = "bbiDelete"
        ' 
        ' bbiRefresh
        ' 
        bbiRefresh.Caption = "Refresh"
        bbiRefresh.Id = 19
        bbiRefresh.ImageOptions.ImageUri.Uri = "Refresh"
        bbiRefresh.Name = "bbiRefresh"
        ' 
        ' αποθηκευσηBarButtonItem
        ' 
        αποθηκευσηBarButtonItem.Caption = "Αποθήκευση"
        αποθηκευσηBarButtonItem.Id = 20
        αποθηκευσηBarButtonItem.ImageOptions.SvgImage = CType(resources.GetObject("αποθηκευσηBarButtonItem.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        αποθηκευσηBarButtonItem.Name = "αποθηκευσηBarButtonItem"
        ' 
        ' κλεισιμοBarButtonItem
        ' 
        κλεισιμοBarButtonItem.Caption = "Κλείσιμο"
        κλεισιμοBarButtonItem.Id = 21
        κλεισιμοBarButtonItem.ImageOptions.SvgImage = CType(resources.GetObject("κλεισιμοBarButtonItem.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        κλεισιμοBarButtonItem.Name = "κλεισιμοBarButtonItem"
        ' 
        ' BarButtonItem1
        ' 
        BarButtonItem1.Caption = "Διαγραφή επιλεγμένης γραμμής"
        BarButtonItem1.Id = 22
        BarButtonItem1.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        BarButtonItem1.Name = "BarButtonItem1"
        ' 
        ' ribbonPage1
        ' 
        ribbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {ribbonPageGroup1})
        ribbonPage1.MergeOrder = 0
        ribbonPage1.Name = "ribbonPage1"
        ribbonPage1.Text = "Home"
        ' 
        ' ribbonPageGroup1
        ' 
        ribbonPageGroup1.AllowTextClipping = False
        ribbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.False
        ribbonPageGroup1.ItemLinks.Add(κλεισιμοBarButtonItem)
        ribbonPageGroup1.Name = "ribbonPageGroup1"
        ribbonPageGroup1.Text = "Tasks"
        ' 
        ' uc_Form1
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(LayoutControl1)
        Controls.Add(ribbonControl)
        Name = "uc_Form1"
        Size = New Size(889, 655)
        CType(XLSxGridControl, ComponentModel.ISupportInitialize).EndInit()
        CType(XLSxGridView, ComponentModel.ISupportInitialize).EndInit()
        CType(MemoEdit2.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        LayoutControl1.ResumeLayout(False)
        CType(τυποςΓραμμήςTextEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(ΗμερομηνίαDateEdit.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(ΗμερομηνίαDateEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(σειραTextEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(τυποςΠαρTextEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(entersoftΑρθρο_xlsxButtonEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(epsilonnetΑρθρο_xlsxButtonEdit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Root, ComponentModel.ISupportInitialize).EndInit()
        CType(TabbedControlGroup2, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup3, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup5, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem5, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem5, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem6, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup6, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem6, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup7, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem7, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem8, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem9, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem9, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem10, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup4, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(SplitterItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(ribbonControl, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents XLSxGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents XLSxGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MemoEdit2 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents epsilonnetΑρθρο_xlsxButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents entersoftΑρθρο_xlsxButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents μετατροπηXLSxΣεXMLSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ανοιγμαΦακέλουSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ΗμερομηνίαDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents σειραTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents τυποςΠαρTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents τυποςΓραμμήςTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents ribbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Private WithEvents bbiPrintPreview As DevExpress.XtraBars.BarButtonItem
    Private WithEvents bsiRecordsCount As DevExpress.XtraBars.BarStaticItem
    Private WithEvents bbiNew As DevExpress.XtraBars.BarButtonItem
    Private WithEvents bbiEdit As DevExpress.XtraBars.BarButtonItem
    Private WithEvents bbiDelete As DevExpress.XtraBars.BarButtonItem
    Private WithEvents bbiRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents αποθηκευσηBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents κλεισιμοBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Private WithEvents ribbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Private WithEvents ribbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup

End Class
