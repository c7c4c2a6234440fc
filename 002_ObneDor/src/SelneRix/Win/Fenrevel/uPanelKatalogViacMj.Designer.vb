Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelKatalogViacMj
    Inherits ObneDor.Fw.Win.bXtraUserControl

    'Control overrides dispose to clean up the component list.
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

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  Do not modify it
    ' using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        BLayoutControlKatalogViacMj = New ObneDor.Fw.Win.bLayoutControl()
        UPanelGridObalovyMaterialKatalog1 = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridObalovyMaterialKatalog()
        BLookUpEditMJP = New ObneDor.Fw.Win.bLookUpEdit()
        BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        UPanelGridMJPrijem = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridMJPV()
        BLookUpEditMJV = New ObneDor.Fw.Win.bLookUpEdit()
        LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(BLayoutControlKatalogViacMj, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControlKatalogViacMj.SuspendLayout()
        CType(BLookUpEditMJP.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLookUpEditMJV.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(SplitterItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTabbedGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControlKatalogViacMj
        ' 
        BLayoutControlKatalogViacMj.Controls.Add(UPanelGridObalovyMaterialKatalog1)
        BLayoutControlKatalogViacMj.Controls.Add(BLookUpEditMJP)
        BLayoutControlKatalogViacMj.Controls.Add(BSimpleButton2)
        BLayoutControlKatalogViacMj.Controls.Add(UPanelGridMJPrijem)
        BLayoutControlKatalogViacMj.Controls.Add(BLookUpEditMJV)
        BLayoutControlKatalogViacMj.Dock = DockStyle.Fill
        BLayoutControlKatalogViacMj.Location = New Point(0, 0)
        BLayoutControlKatalogViacMj.Name = "BLayoutControlKatalogViacMj"
        BLayoutControlKatalogViacMj.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(996, 292, 450, 400)
        BLayoutControlKatalogViacMj.OptionsFocus.AllowFocusGroups = False
        BLayoutControlKatalogViacMj.OptionsView.UseSkinIndents = False
        BLayoutControlKatalogViacMj.Root = LayoutControlGroup1
        BLayoutControlKatalogViacMj.Size = New Size(897, 544)
        BLayoutControlKatalogViacMj.TabIndex = 0
        BLayoutControlKatalogViacMj.Text = "BLayoutControl1"
        ' 
        ' UPanelGridObalovyMaterialKatalog1
        ' 
        UPanelGridObalovyMaterialKatalog1.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridObalovyMaterialKatalog1.BarBackgroundColor = Color.Transparent
        UPanelGridObalovyMaterialKatalog1.ChangeColumnsDict = Nothing
        UPanelGridObalovyMaterialKatalog1.DataObjectType = Nothing
        UPanelGridObalovyMaterialKatalog1.DataSource = Nothing
        UPanelGridObalovyMaterialKatalog1.DataTypeCollection = Nothing
        UPanelGridObalovyMaterialKatalog1.DC_Postfix = ""
        UPanelGridObalovyMaterialKatalog1.ExportImport = False
        UPanelGridObalovyMaterialKatalog1.filteringUIContext = Nothing
        UPanelGridObalovyMaterialKatalog1.FormatColumnsDict = Nothing
        UPanelGridObalovyMaterialKatalog1.GridID = Nothing
        UPanelGridObalovyMaterialKatalog1.GridStatusBar = 0
        UPanelGridObalovyMaterialKatalog1.IsLinqDatasource = False
        UPanelGridObalovyMaterialKatalog1.jePrezeraciMod = False
        UPanelGridObalovyMaterialKatalog1.LinqIFSource = Nothing
        UPanelGridObalovyMaterialKatalog1.Location = New Point(7, 291)
        UPanelGridObalovyMaterialKatalog1.MaSumary = False
        UPanelGridObalovyMaterialKatalog1.NahradnyTypPreTlacak = Nothing
        UPanelGridObalovyMaterialKatalog1.Name = "UPanelGridObalovyMaterialKatalog1"
        UPanelGridObalovyMaterialKatalog1.NazovPracovnehoPrvku = Nothing
        UPanelGridObalovyMaterialKatalog1.NechcemNacitavatPohlady = False
        UPanelGridObalovyMaterialKatalog1.NechcemSpravuFiltrov = False
        UPanelGridObalovyMaterialKatalog1.NedavatMesiacDoTextu = False
        UPanelGridObalovyMaterialKatalog1.NotSaveRestore = False
        UPanelGridObalovyMaterialKatalog1.oAplikaciaData = Nothing
        UPanelGridObalovyMaterialKatalog1.oAplikaciaWin = Nothing
        UPanelGridObalovyMaterialKatalog1.ObdobiePanelu = Nothing
        UPanelGridObalovyMaterialKatalog1.Oid = ""
        UPanelGridObalovyMaterialKatalog1.oStlpceHelper = Nothing
        UPanelGridObalovyMaterialKatalog1.ParentPanel = Nothing
        UPanelGridObalovyMaterialKatalog1.PivotForm = Nothing
        UPanelGridObalovyMaterialKatalog1.PomObjectType = Nothing
        UPanelGridObalovyMaterialKatalog1.PovolDragDropNaPaneli = False
        UPanelGridObalovyMaterialKatalog1.PriamaTlac = False
        UPanelGridObalovyMaterialKatalog1.QuickSearchEnabled = False
        UPanelGridObalovyMaterialKatalog1.RiadkovaEditacia = False
        UPanelGridObalovyMaterialKatalog1.RokVisible = False
        UPanelGridObalovyMaterialKatalog1.SchovavatTooBar = False
        UPanelGridObalovyMaterialKatalog1.SchovavatZalozku = False
        UPanelGridObalovyMaterialKatalog1.Size = New Size(883, 214)
        UPanelGridObalovyMaterialKatalog1.SpravcaRozlozeni = Nothing
        UPanelGridObalovyMaterialKatalog1.StlpcePostFix = Nothing
        UPanelGridObalovyMaterialKatalog1.StlpcePostFixPivot = Nothing
        UPanelGridObalovyMaterialKatalog1.TabIndex = 29
        UPanelGridObalovyMaterialKatalog1.Uow = Nothing
        UPanelGridObalovyMaterialKatalog1.UseQuickSearch = True
        UPanelGridObalovyMaterialKatalog1.ZakazKopia = False
        UPanelGridObalovyMaterialKatalog1.ZobrazitBarNadpis = True
        ' 
        ' BLookUpEditMJP
        ' 
        BLookUpEditMJP.DajLenPrezeranie = False
        BLookUpEditMJP.EditValueObject = Nothing
        BLookUpEditMJP.EnterIndex = 0
        BLookUpEditMJP.EnterStop = False
        BLookUpEditMJP.HodnotaAutomatickyPamatat = False
        BLookUpEditMJP.Location = New Point(176, 517)
        BLookUpEditMJP.Name = "BLookUpEditMJP"
        BLookUpEditMJP.NoCriteriaAutoHodnota = False
        BLookUpEditMJP.NoUpAndDown = True
        BLookUpEditMJP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BLookUpEditMJP.Size = New Size(87, 20)
        BLookUpEditMJP.StyleController = BLayoutControlKatalogViacMj
        BLookUpEditMJP.TabIndex = 28
        BLookUpEditMJP.VypniTriBodkyTlacitka = False
        ' 
        ' BSimpleButton2
        ' 
        BSimpleButton2.EnterIndex = 0
        BSimpleButton2.EnterMoveNextControl = False
        BSimpleButton2.EnterStop = False
        BSimpleButton2.Location = New Point(710, 517)
        BSimpleButton2.Name = "BSimpleButton2"
        BSimpleButton2.PaintDisabledAsEnabled = False
        BSimpleButton2.Size = New Size(182, 22)
        BSimpleButton2.StyleController = BLayoutControlKatalogViacMj
        BSimpleButton2.TabIndex = 26
        BSimpleButton2.Tag = "0"
        BSimpleButton2.Text = "Skopírovať MJ a balenia z inej karty"
        ' 
        ' UPanelGridMJPrijem
        ' 
        UPanelGridMJPrijem.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridMJPrijem.BarBackgroundColor = Color.Transparent
        UPanelGridMJPrijem.ChangeColumnsDict = Nothing
        UPanelGridMJPrijem.DataObjectType = Nothing
        UPanelGridMJPrijem.DataSource = Nothing
        UPanelGridMJPrijem.DataTypeCollection = Nothing
        UPanelGridMJPrijem.DC_Postfix = ""
        UPanelGridMJPrijem.ExportImport = False
        UPanelGridMJPrijem.filteringUIContext = Nothing
        UPanelGridMJPrijem.FormatColumnsDict = Nothing
        UPanelGridMJPrijem.GridID = Nothing
        UPanelGridMJPrijem.GridStatusBar = 0
        UPanelGridMJPrijem.IsLinqDatasource = False
        UPanelGridMJPrijem.jePrezeraciMod = False
        UPanelGridMJPrijem.LinqIFSource = Nothing
        UPanelGridMJPrijem.Location = New Point(5, 5)
        UPanelGridMJPrijem.Margin = New Padding(3, 5, 3, 5)
        UPanelGridMJPrijem.MaSumary = False
        UPanelGridMJPrijem.NahradnyTypPreTlacak = Nothing
        UPanelGridMJPrijem.Name = "UPanelGridMJPrijem"
        UPanelGridMJPrijem.NazovPracovnehoPrvku = Nothing
        UPanelGridMJPrijem.NechcemNacitavatPohlady = False
        UPanelGridMJPrijem.NechcemSpravuFiltrov = False
        UPanelGridMJPrijem.NedavatMesiacDoTextu = False
        UPanelGridMJPrijem.NotSaveRestore = False
        UPanelGridMJPrijem.oAplikaciaData = Nothing
        UPanelGridMJPrijem.oAplikaciaWin = Nothing
        UPanelGridMJPrijem.ObdobiePanelu = Nothing
        UPanelGridMJPrijem.Oid = ""
        UPanelGridMJPrijem.oStlpceHelper = Nothing
        UPanelGridMJPrijem.ParentPanel = Nothing
        UPanelGridMJPrijem.PivotForm = Nothing
        UPanelGridMJPrijem.PomObjectType = Nothing
        UPanelGridMJPrijem.PovolDragDropNaPaneli = False
        UPanelGridMJPrijem.PriamaTlac = False
        UPanelGridMJPrijem.QuickSearchEnabled = False
        UPanelGridMJPrijem.RiadkovaEditacia = False
        UPanelGridMJPrijem.RokVisible = False
        UPanelGridMJPrijem.SchovavatTooBar = False
        UPanelGridMJPrijem.SchovavatZalozku = False
        UPanelGridMJPrijem.Size = New Size(887, 241)
        UPanelGridMJPrijem.SpravcaRozlozeni = Nothing
        UPanelGridMJPrijem.StlpcePostFix = Nothing
        UPanelGridMJPrijem.StlpcePostFixPivot = Nothing
        UPanelGridMJPrijem.TabIndex = 27
        UPanelGridMJPrijem.Uow = Nothing
        UPanelGridMJPrijem.UseQuickSearch = True
        UPanelGridMJPrijem.ZakazKopia = False
        UPanelGridMJPrijem.ZobrazitBarNadpis = True
        ' 
        ' BLookUpEditMJV
        ' 
        BLookUpEditMJV.DajLenPrezeranie = False
        BLookUpEditMJV.EditValueObject = Nothing
        BLookUpEditMJV.EnterIndex = 0
        BLookUpEditMJV.EnterStop = False
        BLookUpEditMJV.HodnotaAutomatickyPamatat = False
        BLookUpEditMJV.Location = New Point(324, 517)
        BLookUpEditMJV.Name = "BLookUpEditMJV"
        BLookUpEditMJV.NoCriteriaAutoHodnota = False
        BLookUpEditMJV.NoUpAndDown = True
        BLookUpEditMJV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BLookUpEditMJV.Size = New Size(80, 20)
        BLookUpEditMJV.StyleController = BLayoutControlKatalogViacMj
        BLookUpEditMJV.TabIndex = 28
        BLookUpEditMJV.VypniTriBodkyTlacitka = False
        ' 
        ' LayoutControlGroup1
        ' 
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem2, EmptySpaceItem1, LayoutControlItem3, LayoutControlItem1, LayoutControlItem4, SimpleLabelItem1, SplitterItem1, BTabbedGroup1})
        LayoutControlGroup1.Name = "Root"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New Size(897, 544)
        LayoutControlGroup1.TextVisible = False
        ' 
        ' LayoutControlItem2
        ' 
        LayoutControlItem2.Control = UPanelGridMJPrijem
        LayoutControlItem2.Location = New Point(0, 0)
        LayoutControlItem2.Name = "LayoutControlItem2"
        LayoutControlItem2.Size = New Size(897, 251)
        LayoutControlItem2.TextSize = New Size(0, 0)
        LayoutControlItem2.TextVisible = False
        ' 
        ' EmptySpaceItem1
        ' 
        EmptySpaceItem1.AllowHotTrack = False
        EmptySpaceItem1.Location = New Point(409, 512)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Size(296, 32)
        EmptySpaceItem1.TextSize = New Size(0, 0)
        ' 
        ' LayoutControlItem3
        ' 
        LayoutControlItem3.Control = BLookUpEditMJP
        LayoutControlItem3.Location = New Point(118, 512)
        LayoutControlItem3.Name = "LayoutControlItem3"
        LayoutControlItem3.Size = New Size(150, 32)
        LayoutControlItem3.Text = "pre príjem"
        LayoutControlItem3.TextSize = New Size(48, 13)
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = BSimpleButton2
        LayoutControlItem1.Location = New Point(705, 512)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(192, 32)
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextVisible = False
        ' 
        ' LayoutControlItem4
        ' 
        LayoutControlItem4.Control = BLookUpEditMJV
        LayoutControlItem4.CustomizationFormText = "Prednastavená MJ pre výdaj"
        LayoutControlItem4.Location = New Point(268, 512)
        LayoutControlItem4.Name = "LayoutControlItem4"
        LayoutControlItem4.Size = New Size(141, 32)
        LayoutControlItem4.Text = "pre výdaj"
        LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        LayoutControlItem4.TextSize = New Size(46, 13)
        LayoutControlItem4.TextToControlDistance = 5
        ' 
        ' SimpleLabelItem1
        ' 
        SimpleLabelItem1.AllowHotTrack = False
        SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = FontStyle.Bold
        SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        SimpleLabelItem1.Location = New Point(0, 512)
        SimpleLabelItem1.Name = "SimpleLabelItem1"
        SimpleLabelItem1.Size = New Size(118, 32)
        SimpleLabelItem1.Text = "Prednastavená MJ:"
        SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        SimpleLabelItem1.TextSize = New Size(108, 13)
        ' 
        ' SplitterItem1
        ' 
        SplitterItem1.AllowHotTrack = True
        SplitterItem1.Location = New Point(0, 251)
        SplitterItem1.Name = "SplitterItem1"
        SplitterItem1.Size = New Size(897, 10)
        ' 
        ' BTabbedGroup1
        ' 
        BTabbedGroup1.Location = New Point(0, 261)
        BTabbedGroup1.Name = "BTabbedGroup1"
        BTabbedGroup1.SelectedTabPage = BLayoutControlGroup1
        BTabbedGroup1.Size = New Size(897, 251)
        BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlGroup1})
        ' 
        ' BLayoutControlGroup1
        ' 
        BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem1})
        BLayoutControlGroup1.Location = New Point(0, 0)
        BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        BLayoutControlGroup1.Size = New Size(893, 224)
        BLayoutControlGroup1.Text = "Obalové materiály k vedľajšej MJ"
        ' 
        ' BLayoutControlItem1
        ' 
        BLayoutControlItem1.Control = UPanelGridObalovyMaterialKatalog1
        BLayoutControlItem1.Location = New Point(0, 0)
        BLayoutControlItem1.Name = "BLayoutControlItem1"
        BLayoutControlItem1.Size = New Size(893, 224)
        BLayoutControlItem1.TextSize = New Size(0, 0)
        BLayoutControlItem1.TextVisible = False
        ' 
        ' uPanelKatalogViacMj
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(BLayoutControlKatalogViacMj)
        Name = "uPanelKatalogViacMj"
        Size = New Size(897, 544)
        CType(BLayoutControlKatalogViacMj, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControlKatalogViacMj.ResumeLayout(False)
        CType(BLookUpEditMJP.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditMJV.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleLabelItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(SplitterItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(BTabbedGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents BLayoutControlKatalogViacMj As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents UPanelGridMJPrijem As uPanelGridMJPV
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditMJP As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditMJV As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents UPanelGridObalovyMaterialKatalog1 As uPanelGridObalovyMaterialKatalog
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents BTabbedGroup1 As ObneDor.Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
