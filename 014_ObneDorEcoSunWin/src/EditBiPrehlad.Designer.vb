Imports ObneDor.Fw.Win

Partial Class EditBiPrehlad
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditBiPrehlad))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim GridViewMoveHistory7 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoXML = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoCSV = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditExtCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditExcelSubor = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BCheckEditSavePassword = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditView = New ObneDor.Fw.Win.bCheckEdit()
        Me.BMemoEditPostProcess = New ObneDor.Fw.Win.bMemoEdit()
        Me.BCheckEditEditSQL = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonObnovitSQL = New ObneDor.Fw.Win.bSimpleButton()
        Me.BMemoEditSQL = New ObneDor.Fw.Win.bMemoEdit()
        Me.UPanelGridZdruzene = New uPanelGridBIZdruzene()
        Me.btnNahlad = New ObneDor.Fw.Win.bSimpleButton()
        Me.GridControlNahlad = New ObneDor.Fw.Win.bGridControl()
        Me.BGridView1 = New ObneDor.Fw.Win.bGridView()
        Me.FilterEditorControl1 = New DevExpress.XtraEditors.FilterEditorControl()
        Me.UPanelGridStlpce1 = New ObneDor.Fw.Win.uPanelGridStlpce()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckedComboBoxEditRoky = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BButtonEditCSVsubor = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditXMLsubor = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLabelControl2 = New ObneDor.Fw.Win.bLabelControl()
        Me.BCheckedComboBoxPristup = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLabelControl3 = New ObneDor.Fw.Win.bLabelControl()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.grpCesty = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem87 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.laySQLview = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grpStlpce = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.grpParametre = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.grpFilter = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.grpNahlad = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.grpSQL = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grpPostProcess = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.grpZdruzene = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BarBIPrehlady = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemBiExcelKT = New DevExpress.XtraBars.BarButtonItem()
        Me.BPopupMenuExcel = New ObneDor.Fw.Win.bPopupMenu()
        Me.BarButtonItemExcelAktualizujBezPrehladu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExcelDefault = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExcelParametre = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBiPivotTable = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBiDashboard = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBiRawData = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRPT = New DevExpress.XtraBars.BarButtonItem()
        Me.BPopupMenuReport = New ObneDor.Fw.Win.bPopupMenu()
        Me.BarButtonReportToPdf = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItemBiSQL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemBiCSV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBi2Xml = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExcelDx = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUlozitDoSDF = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItemXLSRozlozenie = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemLookUpEditXLSRozlozenie = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoXML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoCSV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditExtCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditExcelSubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSavePassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPostProcess.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditEditSQL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditSQL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlNahlad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditRoky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditCSVsubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditXMLsubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxPristup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCesty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySQLview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpStlpce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpNahlad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSQL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPostProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpZdruzene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuExcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditXLSRozlozenie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarManagerEdit
        '
        Me.BarManagerEdit.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarBIPrehlady})
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItemBiExcelKT, Me.BarButtonItemBiPivotTable, Me.BarButtonItemBiDashboard, Me.BarButtonItemBiRawData, Me.BarButtonItemBiSQL, Me.BarButtonItemBiCSV, Me.BarButtonItemExcelAktualizujBezPrehladu, Me.BarButtonItemExcelDefault, Me.BarButtonItemRPT, Me.BarButtonItemExcelDx, Me.BarButtonItemBi2Xml, Me.BarSubItem1, Me.BarEditItemXLSRozlozenie, Me.BarButtonItemExcelParametre, Me.BarButtonItemUlozitDoSDF})
        Me.BarManagerEdit.MaxItemId = 27
        Me.BarManagerEdit.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEditXLSRozlozenie})
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoXML)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoCSV)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditExtCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditExcelSubor)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSavePassword)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditView)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPostProcess)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditEditSQL)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonObnovitSQL)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditSQL)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZdruzene)
        Me.BLayoutControl1.Controls.Add(Me.btnNahlad)
        Me.BLayoutControl1.Controls.Add(Me.GridControlNahlad)
        Me.BLayoutControl1.Controls.Add(Me.FilterEditorControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridStlpce1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditRoky)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditCSVsubor)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditXMLsubor)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxPristup)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl3)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.BLayoutControlItem3})
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(175, 483, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpEditXnoXML
        '
        Me.BLookUpEditXnoXML.DajLenPrezeranie = False
        Me.BLookUpEditXnoXML.DetailMember = Nothing
        Me.BLookUpEditXnoXML.EditValueObject = Nothing
        Me.BLookUpEditXnoXML.EnterIndex = 0
        Me.BLookUpEditXnoXML.EnterStop = False
        Me.BLookUpEditXnoXML.Funkcie = Nothing
        Me.BLookUpEditXnoXML.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoXML, "BLookUpEditXnoXML")
        Me.BLookUpEditXnoXML.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoXML.Name = "BLookUpEditXnoXML"
        Me.BLookUpEditXnoXML.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoXML.NoUpAndDown = True
        Me.BLookUpEditXnoXML.ParentObject = Nothing
        Me.BLookUpEditXnoXML.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoXML.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoXML.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoXML.VypniEditTlacitka = False
        Me.BLookUpEditXnoXML.VypniGridTlacitko = False
        Me.BLookUpEditXnoXML.VypniNovy = False
        Me.BLookUpEditXnoXML.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoCSV
        '
        Me.BLookUpEditXnoCSV.DajLenPrezeranie = False
        Me.BLookUpEditXnoCSV.DetailMember = Nothing
        Me.BLookUpEditXnoCSV.EditValueObject = Nothing
        Me.BLookUpEditXnoCSV.EnterIndex = 0
        Me.BLookUpEditXnoCSV.EnterStop = False
        Me.BLookUpEditXnoCSV.Funkcie = Nothing
        Me.BLookUpEditXnoCSV.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoCSV, "BLookUpEditXnoCSV")
        Me.BLookUpEditXnoCSV.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoCSV.Name = "BLookUpEditXnoCSV"
        Me.BLookUpEditXnoCSV.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoCSV.NoUpAndDown = True
        Me.BLookUpEditXnoCSV.ParentObject = Nothing
        Me.BLookUpEditXnoCSV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoCSV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoCSV.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoCSV.VypniEditTlacitka = False
        Me.BLookUpEditXnoCSV.VypniGridTlacitko = False
        Me.BLookUpEditXnoCSV.VypniNovy = False
        Me.BLookUpEditXnoCSV.VypniTriBodkyTlacitka = False
        '
        'BTextEditExtCislo
        '
        Me.BTextEditExtCislo.EnterIndex = 0
        Me.BTextEditExtCislo.EnterMoveNextControl = True
        Me.BTextEditExtCislo.EnterStop = False
        Me.BTextEditExtCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditExtCislo, "BTextEditExtCislo")
        Me.BTextEditExtCislo.Name = "BTextEditExtCislo"
        Me.BTextEditExtCislo.NoUpAndDown = True
        Me.BTextEditExtCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditExtCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditExtCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditExtCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditExcelSubor
        '
        Me.BTextEditExcelSubor.EnterIndex = 0
        Me.BTextEditExcelSubor.EnterStop = False
        Me.BTextEditExcelSubor.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditExcelSubor, "BTextEditExcelSubor")
        Me.BTextEditExcelSubor.MenuManager = Me.BarManagerEdit
        Me.BTextEditExcelSubor.Name = "BTextEditExcelSubor"
        Me.BTextEditExcelSubor.NoUpAndDown = True
        Me.BTextEditExcelSubor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditExcelSubor.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BTextEditExcelSubor.Properties.Buttons1"), CType(resources.GetObject("BTextEditExcelSubor.Properties.Buttons2"), Integer), CType(resources.GetObject("BTextEditExcelSubor.Properties.Buttons3"), Boolean), CType(resources.GetObject("BTextEditExcelSubor.Properties.Buttons4"), Boolean), CType(resources.GetObject("BTextEditExcelSubor.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BTextEditExcelSubor.Properties.Buttons6"), CType(resources.GetObject("BTextEditExcelSubor.Properties.Buttons7"), Object), CType(resources.GetObject("BTextEditExcelSubor.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BTextEditExcelSubor.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BTextEditExcelSubor.StyleController = Me.BLayoutControl1
        '
        'BLabelControl1
        '
        Me.BLabelControl1.Appearance.FontStyleDelta = CType(resources.GetObject("BLabelControl1.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BLabelControl1.Appearance.Options.UseFont = True
        Me.BLabelControl1.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl1, "BLabelControl1")
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSavePassword
        '
        Me.BCheckEditSavePassword.EnterIndex = 0
        Me.BCheckEditSavePassword.EnterStop = False
        Me.BCheckEditSavePassword.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSavePassword, "BCheckEditSavePassword")
        Me.BCheckEditSavePassword.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSavePassword.Name = "BCheckEditSavePassword"
        Me.BCheckEditSavePassword.Properties.Caption = resources.GetString("BCheckEditSavePassword.Properties.Caption")
        Me.BCheckEditSavePassword.StyleController = Me.BLayoutControl1
        '
        'BCheckEditView
        '
        Me.BCheckEditView.EnterIndex = 0
        Me.BCheckEditView.EnterStop = False
        Me.BCheckEditView.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditView, "BCheckEditView")
        Me.BCheckEditView.MenuManager = Me.BarManagerEdit
        Me.BCheckEditView.Name = "BCheckEditView"
        Me.BCheckEditView.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.BCheckEditView.Properties.AutoWidth = True
        Me.BCheckEditView.Properties.Caption = resources.GetString("BCheckEditView.Properties.Caption")
        Me.BCheckEditView.StyleController = Me.BLayoutControl1
        '
        'BMemoEditPostProcess
        '
        resources.ApplyResources(Me.BMemoEditPostProcess, "BMemoEditPostProcess")
        Me.BMemoEditPostProcess.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPostProcess.Name = "BMemoEditPostProcess"
        Me.BMemoEditPostProcess.NoUpAndDown = False
        Me.BMemoEditPostProcess.StyleController = Me.BLayoutControl1
        '
        'BCheckEditEditSQL
        '
        Me.BCheckEditEditSQL.EnterIndex = 0
        Me.BCheckEditEditSQL.EnterStop = False
        Me.BCheckEditEditSQL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditEditSQL, "BCheckEditEditSQL")
        Me.BCheckEditEditSQL.MenuManager = Me.BarManagerEdit
        Me.BCheckEditEditSQL.Name = "BCheckEditEditSQL"
        Me.BCheckEditEditSQL.Properties.Caption = resources.GetString("BCheckEditEditSQL.Properties.Caption")
        Me.BCheckEditEditSQL.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonObnovitSQL
        '
        Me.BSimpleButtonObnovitSQL.EnterIndex = 0
        Me.BSimpleButtonObnovitSQL.EnterMoveNextControl = False
        Me.BSimpleButtonObnovitSQL.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonObnovitSQL, "BSimpleButtonObnovitSQL")
        Me.BSimpleButtonObnovitSQL.Name = "BSimpleButtonObnovitSQL"
        Me.BSimpleButtonObnovitSQL.PaintDisabledAsEnabled = False
        Me.BSimpleButtonObnovitSQL.StyleController = Me.BLayoutControl1
        '
        'BMemoEditSQL
        '
        resources.ApplyResources(Me.BMemoEditSQL, "BMemoEditSQL")
        Me.BMemoEditSQL.MenuManager = Me.BarManagerEdit
        Me.BMemoEditSQL.Name = "BMemoEditSQL"
        Me.BMemoEditSQL.NoUpAndDown = False
        Me.BMemoEditSQL.StyleController = Me.BLayoutControl1
        '
        'UPanelGridZdruzene
        '
        Me.UPanelGridZdruzene.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZdruzene.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZdruzene.ChangeColumnsDict = Nothing
        Me.UPanelGridZdruzene.DataObjectType = Nothing
        Me.UPanelGridZdruzene.DataSource = Nothing
        Me.UPanelGridZdruzene.DataTypeCollection = Nothing
        Me.UPanelGridZdruzene.DC_Postfix = ""
        Me.UPanelGridZdruzene.ExportImport = True
        Me.UPanelGridZdruzene.filteringUIContext = Nothing
        Me.UPanelGridZdruzene.FormatColumnsDict = Nothing
        Me.UPanelGridZdruzene.GridID = Nothing
        Me.UPanelGridZdruzene.GridStatusBar = 0
        Me.UPanelGridZdruzene.IsLinqDatasource = False
        Me.UPanelGridZdruzene.jePrezeraciMod = False
        Me.UPanelGridZdruzene.KontrolovatChybneSumare = False
        Me.UPanelGridZdruzene.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZdruzene, "UPanelGridZdruzene")
        Me.UPanelGridZdruzene.MaSumary = False
        Me.UPanelGridZdruzene.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZdruzene.Name = "UPanelGridZdruzene"
        Me.UPanelGridZdruzene.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZdruzene.NechcemNacitavatPohlady = False
        Me.UPanelGridZdruzene.NechcemSpravuFiltrov = False
        Me.UPanelGridZdruzene.NedavatMesiacDoTextu = False
        Me.UPanelGridZdruzene.NotSaveRestore = False
        Me.UPanelGridZdruzene.oAplikaciaData = Nothing
        Me.UPanelGridZdruzene.oAplikaciaWin = Nothing
        Me.UPanelGridZdruzene.ObdobiePanelu = Nothing
        Me.UPanelGridZdruzene.Oid = ""
        Me.UPanelGridZdruzene.oStlpceHelper = Nothing
        Me.UPanelGridZdruzene.ParentPanel = Nothing
        Me.UPanelGridZdruzene.PivotForm = Nothing
        Me.UPanelGridZdruzene.PomObjectType = Nothing
        Me.UPanelGridZdruzene.PovolDragDropNaPaneli = False
        Me.UPanelGridZdruzene.PriamaTlac = False
        Me.UPanelGridZdruzene.QuickSearchEnabled = False
        Me.UPanelGridZdruzene.RiadkovaEditacia = False
        Me.UPanelGridZdruzene.RokVisible = False
        Me.UPanelGridZdruzene.SchovavatTooBar = False
        Me.UPanelGridZdruzene.SchovavatZalozku = False
        Me.UPanelGridZdruzene.SpravcaRozlozeni = Nothing
        Me.UPanelGridZdruzene.StlpcePostFix = Nothing
        Me.UPanelGridZdruzene.StlpcePostFixPivot = Nothing
        Me.UPanelGridZdruzene.Uow = Nothing
        Me.UPanelGridZdruzene.UseQuickSearch = True
        Me.UPanelGridZdruzene.ZakazKopia = False
        Me.UPanelGridZdruzene.ZobrazitBarNadpis = True
        '
        'btnNahlad
        '
        Me.btnNahlad.EnterIndex = 0
        Me.btnNahlad.EnterMoveNextControl = False
        Me.btnNahlad.EnterStop = False
        Me.btnNahlad.ImageOptions.Image = My.Resources.Resources.polzoznam
        resources.ApplyResources(Me.btnNahlad, "btnNahlad")
        Me.btnNahlad.Name = "btnNahlad"
        Me.btnNahlad.PaintDisabledAsEnabled = False
        Me.btnNahlad.StyleController = Me.BLayoutControl1
        '
        'GridControlNahlad
        '
        resources.ApplyResources(Me.GridControlNahlad, "GridControlNahlad")
        Me.GridControlNahlad.MainView = Me.BGridView1
        Me.GridControlNahlad.MenuManager = Me.BarManagerEdit
        Me.GridControlNahlad.Name = "GridControlNahlad"
        Me.GridControlNahlad.ShowOnlyPredefinedDetails = True
        Me.GridControlNahlad.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridView1})
        '
        'BGridView1
        '
        Me.BGridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridView1.CallingControl = Nothing
        Me.BGridView1.GridControl = Me.GridControlNahlad
        Me.BGridView1.MoveHistory = GridViewMoveHistory7
        Me.BGridView1.Name = "BGridView1"
        Me.BGridView1.Nastavovac = False
        Me.BGridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridView1.OptionsBehavior.Editable = False
        Me.BGridView1.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridView1.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Classic
        Me.BGridView1.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridView1.OptionsSelection.MultiSelect = True
        Me.BGridView1.OptionsView.ColumnAutoWidth = False
        Me.BGridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridView1.OptionsView.ShowGroupPanel = False
        Me.BGridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridView1.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.ShowSelectedRow
        '
        'FilterEditorControl1
        '
        Me.FilterEditorControl1.AppearanceEmptyValueColor = System.Drawing.Color.Empty
        Me.FilterEditorControl1.AppearanceFieldNameColor = System.Drawing.Color.Empty
        Me.FilterEditorControl1.AppearanceGroupOperatorColor = System.Drawing.Color.Empty
        Me.FilterEditorControl1.AppearanceOperatorColor = System.Drawing.Color.Empty
        Me.FilterEditorControl1.AppearanceValueColor = System.Drawing.Color.Empty
        resources.ApplyResources(Me.FilterEditorControl1, "FilterEditorControl1")
        Me.FilterEditorControl1.Name = "FilterEditorControl1"
        Me.FilterEditorControl1.NodeSeparatorHeight = 2
        Me.FilterEditorControl1.UseMenuForOperandsAndOperators = False
        '
        'UPanelGridStlpce1
        '
        Me.UPanelGridStlpce1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridStlpce1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridStlpce1.ChangeColumnsDict = Nothing
        Me.UPanelGridStlpce1.DataObjectType = Nothing
        Me.UPanelGridStlpce1.DataSource = Nothing
        Me.UPanelGridStlpce1.DataTypeCollection = Nothing
        Me.UPanelGridStlpce1.DC_Postfix = ""
        Me.UPanelGridStlpce1.ExportImport = False
        Me.UPanelGridStlpce1.filteringUIContext = Nothing
        Me.UPanelGridStlpce1.FormatColumnsDict = Nothing
        Me.UPanelGridStlpce1.GridID = Nothing
        Me.UPanelGridStlpce1.GridStatusBar = 0
        Me.UPanelGridStlpce1.IsLinqDatasource = False
        Me.UPanelGridStlpce1.jePrezeraciMod = False
        Me.UPanelGridStlpce1.KontrolovatChybneSumare = False
        Me.UPanelGridStlpce1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridStlpce1, "UPanelGridStlpce1")
        Me.UPanelGridStlpce1.MaSumary = False
        Me.UPanelGridStlpce1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridStlpce1.Name = "UPanelGridStlpce1"
        Me.UPanelGridStlpce1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridStlpce1.NechcemNacitavatPohlady = False
        Me.UPanelGridStlpce1.NechcemSpravuFiltrov = False
        Me.UPanelGridStlpce1.NedavatMesiacDoTextu = False
        Me.UPanelGridStlpce1.NotSaveRestore = False
        Me.UPanelGridStlpce1.oAplikaciaData = Nothing
        Me.UPanelGridStlpce1.oAplikaciaWin = Nothing
        Me.UPanelGridStlpce1.ObdobiePanelu = Nothing
        Me.UPanelGridStlpce1.Oid = ""
        Me.UPanelGridStlpce1.oStlpceHelper = Nothing
        Me.UPanelGridStlpce1.ParentPanel = Nothing
        Me.UPanelGridStlpce1.PivotForm = Nothing
        Me.UPanelGridStlpce1.PomObjectType = Nothing
        Me.UPanelGridStlpce1.PomoStlpceHelper = Nothing
        Me.UPanelGridStlpce1.PovolDragDropNaPaneli = False
        Me.UPanelGridStlpce1.PriamaTlac = False
        Me.UPanelGridStlpce1.QuickSearchEnabled = False
        Me.UPanelGridStlpce1.RiadkovaEditacia = False
        Me.UPanelGridStlpce1.RokVisible = False
        Me.UPanelGridStlpce1.SchovavatTooBar = False
        Me.UPanelGridStlpce1.SchovavatZalozku = False
        Me.UPanelGridStlpce1.SpravcaRozlozeni = Nothing
        Me.UPanelGridStlpce1.StlpcePostFix = Nothing
        Me.UPanelGridStlpce1.StlpcePostFixPivot = Nothing
        Me.UPanelGridStlpce1.Uow = Nothing
        Me.UPanelGridStlpce1.UseQuickSearch = True
        Me.UPanelGridStlpce1.ZakazKopia = False
        Me.UPanelGridStlpce1.ZobrazitBarNadpis = True
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BCalcEditCislo
        '
        Me.BCalcEditCislo.EnterIndex = 0
        Me.BCalcEditCislo.EnterMoveNextControl = True
        Me.BCalcEditCislo.EnterStop = False
        Me.BCalcEditCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCislo, "BCalcEditCislo")
        Me.BCalcEditCislo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCislo.Name = "BCalcEditCislo"
        Me.BCalcEditCislo.NemenitDisabledColor = False
        Me.BCalcEditCislo.NezobrazovatKalkulacku = True
        Me.BCalcEditCislo.NezobrazovatNulu = False
        Me.BCalcEditCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCislo.StyleController = Me.BLayoutControl1
        Me.BCalcEditCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckedComboBoxEditRoky
        '
        Me.BCheckedComboBoxEditRoky.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditRoky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditRoky, "BCheckedComboBoxEditRoky")
        Me.BCheckedComboBoxEditRoky.Name = "BCheckedComboBoxEditRoky"
        Me.BCheckedComboBoxEditRoky.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditRoky.NoUpAndDown = False
        Me.BCheckedComboBoxEditRoky.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditRoky.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditRoky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditRoky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditRoky.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditRoky.Properties.NullValuePrompt = resources.GetString("BCheckedComboBoxEditRoky.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditRoky.StyleController = Me.BLayoutControl1
        '
        'BButtonEditCSVsubor
        '
        Me.BButtonEditCSVsubor.EnterIndex = 0
        Me.BButtonEditCSVsubor.EnterStop = False
        Me.BButtonEditCSVsubor.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditCSVsubor, "BButtonEditCSVsubor")
        Me.BButtonEditCSVsubor.Name = "BButtonEditCSVsubor"
        Me.BButtonEditCSVsubor.NoUpAndDown = True
        Me.BButtonEditCSVsubor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditCSVsubor.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditCSVsubor.Properties.Buttons1"), CType(resources.GetObject("BButtonEditCSVsubor.Properties.Buttons2"), Integer), CType(resources.GetObject("BButtonEditCSVsubor.Properties.Buttons3"), Boolean), CType(resources.GetObject("BButtonEditCSVsubor.Properties.Buttons4"), Boolean), CType(resources.GetObject("BButtonEditCSVsubor.Properties.Buttons5"), Boolean), EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, resources.GetString("BButtonEditCSVsubor.Properties.Buttons6"), CType(resources.GetObject("BButtonEditCSVsubor.Properties.Buttons7"), Object), CType(resources.GetObject("BButtonEditCSVsubor.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditCSVsubor.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BButtonEditCSVsubor.StyleController = Me.BLayoutControl1
        '
        'BButtonEditXMLsubor
        '
        Me.BButtonEditXMLsubor.EnterIndex = 0
        Me.BButtonEditXMLsubor.EnterStop = False
        Me.BButtonEditXMLsubor.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditXMLsubor, "BButtonEditXMLsubor")
        Me.BButtonEditXMLsubor.Name = "BButtonEditXMLsubor"
        Me.BButtonEditXMLsubor.NoUpAndDown = True
        Me.BButtonEditXMLsubor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditXMLsubor.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditXMLsubor.Properties.Buttons1"), CType(resources.GetObject("BButtonEditXMLsubor.Properties.Buttons2"), Integer), CType(resources.GetObject("BButtonEditXMLsubor.Properties.Buttons3"), Boolean), CType(resources.GetObject("BButtonEditXMLsubor.Properties.Buttons4"), Boolean), CType(resources.GetObject("BButtonEditXMLsubor.Properties.Buttons5"), Boolean), EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, resources.GetString("BButtonEditXMLsubor.Properties.Buttons6"), CType(resources.GetObject("BButtonEditXMLsubor.Properties.Buttons7"), Object), CType(resources.GetObject("BButtonEditXMLsubor.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditXMLsubor.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BButtonEditXMLsubor.StyleController = Me.BLayoutControl1
        '
        'BLabelControl2
        '
        Me.BLabelControl2.Appearance.FontStyleDelta = CType(resources.GetObject("BLabelControl2.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BLabelControl2.Appearance.Options.UseFont = True
        Me.BLabelControl2.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl2, "BLabelControl2")
        Me.BLabelControl2.Name = "BLabelControl2"
        Me.BLabelControl2.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxPristup
        '
        Me.BCheckedComboBoxPristup.EnterMoveNextControl = True
        Me.BCheckedComboBoxPristup.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxPristup, "BCheckedComboBoxPristup")
        Me.BCheckedComboBoxPristup.Name = "BCheckedComboBoxPristup"
        Me.BCheckedComboBoxPristup.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxPristup.NoUpAndDown = False
        Me.BCheckedComboBoxPristup.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxPristup.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxPristup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxPristup.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxPristup.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxPristup.Properties.NullValuePrompt = resources.GetString("BCheckedComboBoxPristup.Properties.NullValuePrompt")
        Me.BCheckedComboBoxPristup.StyleController = Me.BLayoutControl1
        '
        'BLabelControl3
        '
        Me.BLabelControl3.Appearance.FontStyleDelta = CType(resources.GetObject("BLabelControl3.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BLabelControl3.Appearance.Options.UseFont = True
        Me.BLabelControl3.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl3, "BLabelControl3")
        Me.BLabelControl3.Name = "BLabelControl3"
        Me.BLabelControl3.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditExtCislo
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(234, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(236, 30)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(77, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditExcelSubor
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(603, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(55, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.BTabbedGroup1, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.EmptySpaceItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(647, 367)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditCislo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(167, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(25, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(627, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(167, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(460, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 82)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.grpStlpce
        Me.BTabbedGroup1.Size = New System.Drawing.Size(627, 265)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpStlpce, Me.grpParametre, Me.grpFilter, Me.grpNahlad, Me.grpCesty, Me.grpSQL, Me.grpPostProcess, Me.grpZdruzene})
        '
        'grpCesty
        '
        resources.ApplyResources(Me.grpCesty, "grpCesty")
        Me.grpCesty.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem14, Me.BLayoutControlItem15, Me.LayoutControlItem6, Me.BLayoutControlItem1, Me.BLayoutControlItem7, Me.LayoutControlItem7, Me.LayoutControlItem87, Me.laySQLview, Me.BLayoutControlItem13, Me.BLayoutControlItem16, Me.EmptySpaceItem5})
        Me.grpCesty.Location = New System.Drawing.Point(0, 0)
        Me.grpCesty.Name = "grpCesty"
        Me.grpCesty.Size = New System.Drawing.Size(603, 218)
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BCheckEditSavePassword
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 91)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(603, 24)
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem14.TextVisible = False
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BLabelControl1
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 64)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(603, 27)
        resources.ApplyResources(Me.BLayoutControlItem15, "BLayoutControlItem15")
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLabelControl2
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(603, 27)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BButtonEditCSVsubor
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 142)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(301, 24)
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(55, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BButtonEditXMLsubor
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 166)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(301, 24)
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(55, 13)
        Me.BLayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLabelControl3
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(603, 17)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem87
        '
        Me.LayoutControlItem87.Control = Me.BCheckedComboBoxPristup
        resources.ApplyResources(Me.LayoutControlItem87, "LayoutControlItem87")
        Me.LayoutControlItem87.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem87.Name = "LayoutControlItem87"
        Me.LayoutControlItem87.Size = New System.Drawing.Size(603, 24)
        Me.LayoutControlItem87.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem87.TextSize = New System.Drawing.Size(108, 13)
        Me.LayoutControlItem87.TextToControlDistance = 5
        '
        'laySQLview
        '
        Me.laySQLview.Control = Me.BCheckEditView
        Me.laySQLview.Location = New System.Drawing.Point(0, 41)
        Me.laySQLview.MaxSize = New System.Drawing.Size(108, 23)
        Me.laySQLview.MinSize = New System.Drawing.Size(108, 23)
        Me.laySQLview.Name = "laySQLview"
        Me.laySQLview.Size = New System.Drawing.Size(603, 23)
        Me.laySQLview.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.laySQLview.TextSize = New System.Drawing.Size(0, 0)
        Me.laySQLview.TextVisible = False
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BLookUpEditXnoCSV
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(301, 142)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(302, 24)
        resources.ApplyResources(Me.BLayoutControlItem13, "BLayoutControlItem13")
        Me.BLayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(109, 13)
        Me.BLayoutControlItem13.TextToControlDistance = 5
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BLookUpEditXnoXML
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(301, 166)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(302, 24)
        resources.ApplyResources(Me.BLayoutControlItem16, "BLayoutControlItem16")
        Me.BLayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(109, 13)
        Me.BLayoutControlItem16.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 190)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(603, 28)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpStlpce
        '
        Me.grpStlpce.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2})
        Me.grpStlpce.Location = New System.Drawing.Point(0, 0)
        Me.grpStlpce.Name = "grpStlpce"
        Me.grpStlpce.Size = New System.Drawing.Size(603, 218)
        resources.ApplyResources(Me.grpStlpce, "grpStlpce")
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.UPanelGridStlpce1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(603, 218)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'grpParametre
        '
        Me.grpParametre.Location = New System.Drawing.Point(0, 0)
        Me.grpParametre.Name = "grpParametre"
        Me.grpParametre.Size = New System.Drawing.Size(603, 218)
        resources.ApplyResources(Me.grpParametre, "grpParametre")
        '
        'grpFilter
        '
        Me.grpFilter.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem5})
        Me.grpFilter.Location = New System.Drawing.Point(0, 0)
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.Size = New System.Drawing.Size(603, 218)
        resources.ApplyResources(Me.grpFilter, "grpFilter")
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.FilterEditorControl1
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(603, 218)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'grpNahlad
        '
        Me.grpNahlad.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4, Me.BLayoutControlItem6, Me.BEmptySpaceItem1})
        Me.grpNahlad.Location = New System.Drawing.Point(0, 0)
        Me.grpNahlad.Name = "grpNahlad"
        Me.grpNahlad.Size = New System.Drawing.Size(603, 218)
        resources.ApplyResources(Me.grpNahlad, "grpNahlad")
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.GridControlNahlad
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 26)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(603, 192)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.btnNahlad
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(418, 0)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(185, 26)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(418, 26)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpSQL
        '
        Me.grpSQL.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem8, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.EmptySpaceItem3})
        Me.grpSQL.Location = New System.Drawing.Point(0, 0)
        Me.grpSQL.Name = "grpSQL"
        Me.grpSQL.Size = New System.Drawing.Size(603, 218)
        resources.ApplyResources(Me.grpSQL, "grpSQL")
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BMemoEditSQL
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 26)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(603, 192)
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BSimpleButtonObnovitSQL
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(112, 26)
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem10.TextVisible = False
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCheckEditEditSQL
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(112, 0)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(174, 26)
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(286, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(317, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpPostProcess
        '
        Me.grpPostProcess.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem12})
        Me.grpPostProcess.Location = New System.Drawing.Point(0, 0)
        Me.grpPostProcess.Name = "grpPostProcess"
        Me.grpPostProcess.Size = New System.Drawing.Size(603, 218)
        resources.ApplyResources(Me.grpPostProcess, "grpPostProcess")
        Me.grpPostProcess.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BMemoEditPostProcess
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(603, 218)
        resources.ApplyResources(Me.BLayoutControlItem12, "BLayoutControlItem12")
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem12.TextVisible = False
        '
        'grpZdruzene
        '
        Me.grpZdruzene.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem9})
        Me.grpZdruzene.Location = New System.Drawing.Point(0, 0)
        Me.grpZdruzene.Name = "grpZdruzene"
        Me.grpZdruzene.Size = New System.Drawing.Size(603, 218)
        resources.ApplyResources(Me.grpZdruzene, "grpZdruzene")
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.UPanelGridZdruzene
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(603, 218)
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(627, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(25, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckedComboBoxEditRoky
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(313, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(25, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(313, 48)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(314, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditExtCislo
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem1"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(160, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(92, 13)
        '
        'BarBIPrehlady
        '
        Me.BarBIPrehlady.BarName = "BIPrehlady"
        Me.BarBIPrehlady.DockCol = 0
        Me.BarBIPrehlady.DockRow = 1
        Me.BarBIPrehlady.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarBIPrehlady.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemBiExcelKT, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemBiPivotTable, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemBiDashboard, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemBiRawData, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRPT), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemBiSQL, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUlozitDoSDF)})
        Me.BarBIPrehlady.OptionsBar.AllowCollapse = True
        Me.BarBIPrehlady.OptionsBar.AllowQuickCustomization = False
        Me.BarBIPrehlady.OptionsBar.DisableClose = True
        Me.BarBIPrehlady.OptionsBar.DisableCustomization = True
        Me.BarBIPrehlady.OptionsBar.DrawDragBorder = False
        Me.BarBIPrehlady.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.BarBIPrehlady, "BarBIPrehlady")
        Me.BarBIPrehlady.Visible = False
        '
        'BarButtonItemBiExcelKT
        '
        Me.BarButtonItemBiExcelKT.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        resources.ApplyResources(Me.BarButtonItemBiExcelKT, "BarButtonItemBiExcelKT")
        Me.BarButtonItemBiExcelKT.DropDownControl = Me.BPopupMenuExcel
        Me.BarButtonItemBiExcelKT.Id = 105
        Me.BarButtonItemBiExcelKT.ImageOptions.Image = My.Resources.Resources.ExcelKT
        Me.BarButtonItemBiExcelKT.Name = "BarButtonItemBiExcelKT"
        '
        'BPopupMenuExcel
        '
        Me.BPopupMenuExcel.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExcelAktualizujBezPrehladu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExcelDefault), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExcelParametre)})
        Me.BPopupMenuExcel.Manager = Me.BarManager
        Me.BPopupMenuExcel.Name = "BPopupMenuExcel"
        '
        'BarButtonItemExcelAktualizujBezPrehladu
        '
        resources.ApplyResources(Me.BarButtonItemExcelAktualizujBezPrehladu, "BarButtonItemExcelAktualizujBezPrehladu")
        Me.BarButtonItemExcelAktualizujBezPrehladu.Id = 112
        Me.BarButtonItemExcelAktualizujBezPrehladu.ImageOptions.Image = My.Resources.Resources.ExcelKTbg
        Me.BarButtonItemExcelAktualizujBezPrehladu.Name = "BarButtonItemExcelAktualizujBezPrehladu"
        '
        'BarButtonItemExcelDefault
        '
        resources.ApplyResources(Me.BarButtonItemExcelDefault, "BarButtonItemExcelDefault")
        Me.BarButtonItemExcelDefault.Id = 111
        Me.BarButtonItemExcelDefault.ImageOptions.Image = My.Resources.Resources.ExcelKTdf
        Me.BarButtonItemExcelDefault.Name = "BarButtonItemExcelDefault"
        '
        'BarButtonItemExcelParametre
        '
        resources.ApplyResources(Me.BarButtonItemExcelParametre, "BarButtonItemExcelParametre")
        Me.BarButtonItemExcelParametre.Id = 25
        Me.BarButtonItemExcelParametre.ImageOptions.Image = My.Resources.Resources.ExcelKTset
        Me.BarButtonItemExcelParametre.Name = "BarButtonItemExcelParametre"
        '
        'BarButtonItemBiPivotTable
        '
        resources.ApplyResources(Me.BarButtonItemBiPivotTable, "BarButtonItemBiPivotTable")
        Me.BarButtonItemBiPivotTable.Id = 106
        Me.BarButtonItemBiPivotTable.ImageOptions.Image = My.Resources.Resources.bopivotchart_16x16
        Me.BarButtonItemBiPivotTable.Name = "BarButtonItemBiPivotTable"
        Me.BarButtonItemBiPivotTable.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemBiDashboard
        '
        resources.ApplyResources(Me.BarButtonItemBiDashboard, "BarButtonItemBiDashboard")
        Me.BarButtonItemBiDashboard.Id = 107
        Me.BarButtonItemBiDashboard.ImageOptions.Image = My.Resources.Resources.Navigation_Item_Dashboard
        Me.BarButtonItemBiDashboard.Name = "BarButtonItemBiDashboard"
        Me.BarButtonItemBiDashboard.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemBiRawData
        '
        resources.ApplyResources(Me.BarButtonItemBiRawData, "BarButtonItemBiRawData")
        Me.BarButtonItemBiRawData.Id = 108
        Me.BarButtonItemBiRawData.ImageOptions.Image = My.Resources.Resources.selectdatamember_16x161
        Me.BarButtonItemBiRawData.ImageOptions.LargeImage = My.Resources.Resources.selectdatamember_32x32
        Me.BarButtonItemBiRawData.Name = "BarButtonItemBiRawData"
        '
        'BarButtonItemRPT
        '
        Me.BarButtonItemRPT.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        resources.ApplyResources(Me.BarButtonItemRPT, "BarButtonItemRPT")
        Me.BarButtonItemRPT.DropDownControl = Me.BPopupMenuReport
        Me.BarButtonItemRPT.Id = 20
        Me.BarButtonItemRPT.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRPT.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRPT.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemRPT.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemRPT.Name = "BarButtonItemRPT"
        '
        'BPopupMenuReport
        '
        Me.BPopupMenuReport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonReportToPdf)})
        Me.BPopupMenuReport.Manager = Me.BarManager1
        Me.BPopupMenuReport.Name = "BPopupMenuReport"
        '
        'BarButtonReportToPdf
        '
        resources.ApplyResources(Me.BarButtonReportToPdf, "BarButtonReportToPdf")
        Me.BarButtonReportToPdf.Id = 0
        Me.BarButtonReportToPdf.Name = "BarButtonReportToPdf"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonReportToPdf})
        Me.BarManager1.MaxItemId = 1
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        resources.ApplyResources(Me.BarDockControl1, "BarDockControl1")
        Me.BarDockControl1.Manager = Me.BarManager1
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        resources.ApplyResources(Me.BarDockControl2, "BarDockControl2")
        Me.BarDockControl2.Manager = Me.BarManager1
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        resources.ApplyResources(Me.BarDockControl3, "BarDockControl3")
        Me.BarDockControl3.Manager = Me.BarManager1
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        resources.ApplyResources(Me.BarDockControl4, "BarDockControl4")
        Me.BarDockControl4.Manager = Me.BarManager1
        '
        'BarButtonItemBiSQL
        '
        resources.ApplyResources(Me.BarButtonItemBiSQL, "BarButtonItemBiSQL")
        Me.BarButtonItemBiSQL.Id = 109
        Me.BarButtonItemBiSQL.ImageOptions.Image = My.Resources.Resources.SQL_analyza
        Me.BarButtonItemBiSQL.Name = "BarButtonItemBiSQL"
        '
        'BarSubItem1
        '
        resources.ApplyResources(Me.BarSubItem1, "BarSubItem1")
        Me.BarSubItem1.Id = 23
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemBiCSV, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemBi2Xml), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExcelDx)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItemBiCSV
        '
        resources.ApplyResources(Me.BarButtonItemBiCSV, "BarButtonItemBiCSV")
        Me.BarButtonItemBiCSV.Id = 110
        Me.BarButtonItemBiCSV.ImageOptions.Image = My.Resources.Resources.exporttocsv_16x16
        Me.BarButtonItemBiCSV.Name = "BarButtonItemBiCSV"
        '
        'BarButtonItemBi2Xml
        '
        resources.ApplyResources(Me.BarButtonItemBi2Xml, "BarButtonItemBi2Xml")
        Me.BarButtonItemBi2Xml.Id = 22
        Me.BarButtonItemBi2Xml.ImageOptions.Image = CType(resources.GetObject("BarButtonItemBi2Xml.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemBi2Xml.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemBi2Xml.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemBi2Xml.Name = "BarButtonItemBi2Xml"
        '
        'BarButtonItemExcelDx
        '
        resources.ApplyResources(Me.BarButtonItemExcelDx, "BarButtonItemExcelDx")
        Me.BarButtonItemExcelDx.Id = 21
        Me.BarButtonItemExcelDx.ImageOptions.Image = CType(resources.GetObject("BarButtonItemExcelDx.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemExcelDx.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemExcelDx.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemExcelDx.Name = "BarButtonItemExcelDx"
        '
        'BarButtonItemUlozitDoSDF
        '
        resources.ApplyResources(Me.BarButtonItemUlozitDoSDF, "BarButtonItemUlozitDoSDF")
        Me.BarButtonItemUlozitDoSDF.Id = 26
        Me.BarButtonItemUlozitDoSDF.Name = "BarButtonItemUlozitDoSDF"
        Me.BarButtonItemUlozitDoSDF.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarEditItemXLSRozlozenie
        '
        resources.ApplyResources(Me.BarEditItemXLSRozlozenie, "BarEditItemXLSRozlozenie")
        Me.BarEditItemXLSRozlozenie.Edit = Me.RepositoryItemLookUpEditXLSRozlozenie
        Me.BarEditItemXLSRozlozenie.Id = 24
        Me.BarEditItemXLSRozlozenie.Name = "BarEditItemXLSRozlozenie"
        '
        'RepositoryItemLookUpEditXLSRozlozenie
        '
        resources.ApplyResources(Me.RepositoryItemLookUpEditXLSRozlozenie, "RepositoryItemLookUpEditXLSRozlozenie")
        Me.RepositoryItemLookUpEditXLSRozlozenie.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditXLSRozlozenie.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditXLSRozlozenie.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemLookUpEditXLSRozlozenie.Name = "RepositoryItemLookUpEditXLSRozlozenie"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 19
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'EditBiPrehlad
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditBiPrehlad.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditBiPrehlad"
        Me.Controls.SetChildIndex(Me.BarDockControl1, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl2, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl4, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl3, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoXML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoCSV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditExtCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditExcelSubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSavePassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPostProcess.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditEditSQL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditSQL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlNahlad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditRoky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditCSVsubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditXMLsubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxPristup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCesty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySQLview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpStlpce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpParametre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpNahlad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSQL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPostProcess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpZdruzene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuExcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditXLSRozlozenie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
