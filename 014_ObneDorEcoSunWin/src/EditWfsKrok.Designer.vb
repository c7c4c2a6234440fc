<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditWfsKrok
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditWfsKrok))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditUkonceny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditPocetSchvaleni = New ObneDor.Fw.Win.bCalcEdit()
        Me.UPanelPdf1 = New ObneDor.Fw.Win.uPanelPdf()
        Me.BMemoEditTextEmailov = New ObneDor.Fw.Win.bMemoEdit()
        Me.BMemoEditTextpredoslychKrokov = New ObneDor.Fw.Win.bMemoEdit()
        Me.BMemoEditTextKroku = New ObneDor.Fw.Win.bMemoEdit()
        Me.BMemoEditTextReakcii = New ObneDor.Fw.Win.bMemoEdit()
        Me.UPanelGridUkony = New ObneDor.EcoSun.Win.uPanelGridWfsUkony()
        Me.BImageComboBoxStav = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BDateEditUkoncene = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditVytvorene = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditWfsPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditPocetZamietnuti = New ObneDor.Fw.Win.bCalcEdit()
        Me.bButtonEditOtvorDefKroku = New ObneDor.Fw.Win.bButtonEditOtvor()
        Me.BButtonEditOtvorPredošlyKrok = New ObneDor.Fw.Win.bButtonEditOtvor()
        Me.BCalcEditPoradieKroku = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.grpTextyReakcii = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.grpStavKroku = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.grpPredKrok = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.grpPriebehMailov = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lblHlavicka = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BarButtonItemGenerujUkony = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDalej = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitTexty = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditUkonceny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetSchvaleni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditTextEmailov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditTextpredoslychKrokov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditTextKroku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditTextReakcii.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditUkoncene.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditUkoncene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVytvorene.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVytvorene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditWfsPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetZamietnuti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bButtonEditOtvorDefKroku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditOtvorPredošlyKrok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoradieKroku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpTextyReakcii, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpStavKroku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPredKrok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPriebehMailov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHlavicka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemGenerujUkony, Me.BarButtonItemDalej, Me.BarButtonItemZobrazitTexty})
        Me.BarManagerEdit.MaxItemId = 22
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
        Me.BarSubItemFnc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenerujUkony), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDalej), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitTexty)})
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUkonceny)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetSchvaleni)
        Me.BLayoutControl1.Controls.Add(Me.UPanelPdf1)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditTextEmailov)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditTextpredoslychKrokov)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditTextKroku)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditTextReakcii)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridUkony)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxStav)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditUkoncene)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditVytvorene)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditWfsPopis)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetZamietnuti)
        Me.BLayoutControl1.Controls.Add(Me.bButtonEditOtvorDefKroku)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditOtvorPredošlyKrok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoradieKroku)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem9, Me.LayoutControlItem4, Me.LayoutControlItem13})
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(238, 451, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditUkonceny
        '
        Me.BCheckEditUkonceny.EnterIndex = 0
        Me.BCheckEditUkonceny.EnterStop = False
        Me.BCheckEditUkonceny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUkonceny, "BCheckEditUkonceny")
        Me.BCheckEditUkonceny.MenuManager = Me.BarManagerEdit
        Me.BCheckEditUkonceny.Name = "BCheckEditUkonceny"
        Me.BCheckEditUkonceny.Properties.Caption = resources.GetString("BCheckEditUkonceny.Properties.Caption")
        Me.BCheckEditUkonceny.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPocetSchvaleni
        '
        Me.BCalcEditPocetSchvaleni.EnterIndex = 0
        Me.BCalcEditPocetSchvaleni.EnterStop = False
        Me.BCalcEditPocetSchvaleni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPocetSchvaleni, "BCalcEditPocetSchvaleni")
        Me.BCalcEditPocetSchvaleni.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetSchvaleni.Name = "BCalcEditPocetSchvaleni"
        Me.BCalcEditPocetSchvaleni.NemenitDisabledColor = False
        Me.BCalcEditPocetSchvaleni.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetSchvaleni.NezobrazovatNulu = False
        Me.BCalcEditPocetSchvaleni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocetSchvaleni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPocetSchvaleni.Properties.ReadOnly = True
        Me.BCalcEditPocetSchvaleni.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetSchvaleni.ZobrazovatNulyZaDesCiarkou = False
        '
        'UPanelPdf1
        '
        Me.UPanelPdf1.jePrezeraciMod = False
        resources.ApplyResources(Me.UPanelPdf1, "UPanelPdf1")
        Me.UPanelPdf1.Name = "UPanelPdf1"
        Me.UPanelPdf1.PanelGridPrilohy = Nothing
        '
        'BMemoEditTextEmailov
        '
        resources.ApplyResources(Me.BMemoEditTextEmailov, "BMemoEditTextEmailov")
        Me.BMemoEditTextEmailov.MenuManager = Me.BarManagerEdit
        Me.BMemoEditTextEmailov.Name = "BMemoEditTextEmailov"
        Me.BMemoEditTextEmailov.NoUpAndDown = False
        Me.BMemoEditTextEmailov.Properties.ReadOnly = True
        Me.BMemoEditTextEmailov.StyleController = Me.BLayoutControl1
        '
        'BMemoEditTextpredoslychKrokov
        '
        resources.ApplyResources(Me.BMemoEditTextpredoslychKrokov, "BMemoEditTextpredoslychKrokov")
        Me.BMemoEditTextpredoslychKrokov.MenuManager = Me.BarManagerEdit
        Me.BMemoEditTextpredoslychKrokov.Name = "BMemoEditTextpredoslychKrokov"
        Me.BMemoEditTextpredoslychKrokov.NoUpAndDown = False
        Me.BMemoEditTextpredoslychKrokov.Properties.ReadOnly = True
        Me.BMemoEditTextpredoslychKrokov.StyleController = Me.BLayoutControl1
        '
        'BMemoEditTextKroku
        '
        resources.ApplyResources(Me.BMemoEditTextKroku, "BMemoEditTextKroku")
        Me.BMemoEditTextKroku.MenuManager = Me.BarManagerEdit
        Me.BMemoEditTextKroku.Name = "BMemoEditTextKroku"
        Me.BMemoEditTextKroku.NoUpAndDown = False
        Me.BMemoEditTextKroku.Properties.ReadOnly = True
        Me.BMemoEditTextKroku.StyleController = Me.BLayoutControl1
        '
        'BMemoEditTextReakcii
        '
        resources.ApplyResources(Me.BMemoEditTextReakcii, "BMemoEditTextReakcii")
        Me.BMemoEditTextReakcii.MenuManager = Me.BarManagerEdit
        Me.BMemoEditTextReakcii.Name = "BMemoEditTextReakcii"
        Me.BMemoEditTextReakcii.NoUpAndDown = False
        Me.BMemoEditTextReakcii.Properties.ReadOnly = True
        Me.BMemoEditTextReakcii.StyleController = Me.BLayoutControl1
        '
        'UPanelGridUkony
        '
        Me.UPanelGridUkony.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridUkony.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridUkony.ChangeColumnsDict = Nothing
        Me.UPanelGridUkony.DataObjectType = Nothing
        Me.UPanelGridUkony.DataSource = Nothing
        Me.UPanelGridUkony.DataTypeCollection = Nothing
        Me.UPanelGridUkony.DC_Postfix = ""
        Me.UPanelGridUkony.filteringUIContext = Nothing
        Me.UPanelGridUkony.FormatColumnsDict = Nothing
        Me.UPanelGridUkony.GridID = Nothing
        Me.UPanelGridUkony.GridStatusBar = 0
        Me.UPanelGridUkony.IsLinqDatasource = False
        Me.UPanelGridUkony.jePrezeraciMod = False
        Me.UPanelGridUkony.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridUkony, "UPanelGridUkony")
        Me.UPanelGridUkony.MaSumary = False
        Me.UPanelGridUkony.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridUkony.Name = "UPanelGridUkony"
        Me.UPanelGridUkony.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridUkony.NechcemNacitavatPohlady = False
        Me.UPanelGridUkony.NechcemSpravuFiltrov = False
        Me.UPanelGridUkony.NedavatMesiacDoTextu = False
        Me.UPanelGridUkony.NotSaveRestore = False
        Me.UPanelGridUkony.oAplikaciaData = Nothing
        Me.UPanelGridUkony.oAplikaciaWin = Nothing
        Me.UPanelGridUkony.ObdobiePanelu = Nothing
        Me.UPanelGridUkony.Oid = ""
        Me.UPanelGridUkony.oStlpceHelper = Nothing
        Me.UPanelGridUkony.ParentPanel = Nothing
        Me.UPanelGridUkony.PivotForm = Nothing
        Me.UPanelGridUkony.PomObjectType = Nothing
        Me.UPanelGridUkony.PovolDragDropNaPaneli = False
        Me.UPanelGridUkony.PriamaTlac = False
        Me.UPanelGridUkony.QuickSearchEnabled = False
        Me.UPanelGridUkony.RiadkovaEditacia = False
        Me.UPanelGridUkony.RokVisible = False
        Me.UPanelGridUkony.SchovavatTooBar = False
        Me.UPanelGridUkony.SchovavatZalozku = False
        Me.UPanelGridUkony.SpravcaRozlozeni = Nothing
        Me.UPanelGridUkony.StlpcePostFix = Nothing
        Me.UPanelGridUkony.StlpcePostFixPivot = Nothing
        Me.UPanelGridUkony.Uow = Nothing
        Me.UPanelGridUkony.UseQuickSearch = True
        Me.UPanelGridUkony.ZakazKopia = False
        Me.UPanelGridUkony.ZobrazitBarNadpis = True
        '
        'BImageComboBoxStav
        '
        Me.BImageComboBoxStav.EnterIndex = 0
        Me.BImageComboBoxStav.EnterStop = False
        Me.BImageComboBoxStav.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BImageComboBoxStav, "BImageComboBoxStav")
        Me.BImageComboBoxStav.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxStav.Name = "BImageComboBoxStav"
        Me.BImageComboBoxStav.NoUpAndDown = True
        Me.BImageComboBoxStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxStav.Properties.ReadOnly = True
        Me.BImageComboBoxStav.StyleController = Me.BLayoutControl1
        '
        'BDateEditUkoncene
        '
        resources.ApplyResources(Me.BDateEditUkoncene, "BDateEditUkoncene")
        Me.BDateEditUkoncene.EnterIndex = 0
        Me.BDateEditUkoncene.EnterStop = False
        Me.BDateEditUkoncene.HodnotaAutomatickyPamatat = False
        Me.BDateEditUkoncene.MenuManager = Me.BarManagerEdit
        Me.BDateEditUkoncene.Name = "BDateEditUkoncene"
        Me.BDateEditUkoncene.NoUpAndDown = True
        Me.BDateEditUkoncene.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditUkoncene.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditUkoncene.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditUkoncene.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditUkoncene.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditUkoncene.Properties.ReadOnly = True
        Me.BDateEditUkoncene.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditUkoncene.StyleController = Me.BLayoutControl1
        '
        'BDateEditVytvorene
        '
        resources.ApplyResources(Me.BDateEditVytvorene, "BDateEditVytvorene")
        Me.BDateEditVytvorene.EnterIndex = 0
        Me.BDateEditVytvorene.EnterStop = False
        Me.BDateEditVytvorene.HodnotaAutomatickyPamatat = False
        Me.BDateEditVytvorene.MenuManager = Me.BarManagerEdit
        Me.BDateEditVytvorene.Name = "BDateEditVytvorene"
        Me.BDateEditVytvorene.NoUpAndDown = True
        Me.BDateEditVytvorene.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditVytvorene.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditVytvorene.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditVytvorene.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditVytvorene.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditVytvorene.Properties.ReadOnly = True
        Me.BDateEditVytvorene.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditVytvorene.StyleController = Me.BLayoutControl1
        '
        'BTextEditWfsPopis
        '
        Me.BTextEditWfsPopis.EnterIndex = 0
        Me.BTextEditWfsPopis.EnterStop = False
        Me.BTextEditWfsPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditWfsPopis, "BTextEditWfsPopis")
        Me.BTextEditWfsPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditWfsPopis.Name = "BTextEditWfsPopis"
        Me.BTextEditWfsPopis.NoUpAndDown = True
        Me.BTextEditWfsPopis.Properties.ReadOnly = True
        Me.BTextEditWfsPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditWfsPopis.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPocetZamietnuti
        '
        Me.BCalcEditPocetZamietnuti.EnterIndex = 0
        Me.BCalcEditPocetZamietnuti.EnterStop = False
        Me.BCalcEditPocetZamietnuti.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPocetZamietnuti, "BCalcEditPocetZamietnuti")
        Me.BCalcEditPocetZamietnuti.Name = "BCalcEditPocetZamietnuti"
        Me.BCalcEditPocetZamietnuti.NemenitDisabledColor = False
        Me.BCalcEditPocetZamietnuti.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetZamietnuti.NezobrazovatNulu = False
        Me.BCalcEditPocetZamietnuti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocetZamietnuti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPocetZamietnuti.Properties.ReadOnly = True
        Me.BCalcEditPocetZamietnuti.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetZamietnuti.ZobrazovatNulyZaDesCiarkou = False
        '
        'bButtonEditOtvorDefKroku
        '
        Me.bButtonEditOtvorDefKroku.EnterIndex = 20
        Me.bButtonEditOtvorDefKroku.EnterMoveNextControl = True
        Me.bButtonEditOtvorDefKroku.EnterStop = True
        Me.bButtonEditOtvorDefKroku.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.bButtonEditOtvorDefKroku, "bButtonEditOtvorDefKroku")
        Me.bButtonEditOtvorDefKroku.MenuManager = Me.BarManagerEdit
        Me.bButtonEditOtvorDefKroku.Name = "bButtonEditOtvorDefKroku"
        Me.bButtonEditOtvorDefKroku.NoUpAndDown = True
        Me.bButtonEditOtvorDefKroku.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bButtonEditOtvorDefKroku.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bButtonEditOtvorDefKroku.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bButtonEditOtvorDefKroku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bButtonEditOtvorDefKroku.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bButtonEditOtvorDefKroku.Properties.NullText = resources.GetString("bButtonEditOtvorDefKroku.Properties.NullText")
        Me.bButtonEditOtvorDefKroku.Properties.ReadOnly = True
        Me.bButtonEditOtvorDefKroku.StyleController = Me.BLayoutControl1
        '
        'BButtonEditOtvorPredošlyKrok
        '
        Me.BButtonEditOtvorPredošlyKrok.EnterIndex = 20
        Me.BButtonEditOtvorPredošlyKrok.EnterMoveNextControl = True
        Me.BButtonEditOtvorPredošlyKrok.EnterStop = True
        Me.BButtonEditOtvorPredošlyKrok.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BButtonEditOtvorPredošlyKrok, "BButtonEditOtvorPredošlyKrok")
        Me.BButtonEditOtvorPredošlyKrok.Name = "BButtonEditOtvorPredošlyKrok"
        Me.BButtonEditOtvorPredošlyKrok.NoUpAndDown = True
        Me.BButtonEditOtvorPredošlyKrok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BButtonEditOtvorPredošlyKrok.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BButtonEditOtvorPredošlyKrok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BButtonEditOtvorPredošlyKrok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditOtvorPredošlyKrok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BButtonEditOtvorPredošlyKrok.Properties.NullText = resources.GetString("BButtonEditOtvorPredošlyKrok.Properties.NullText")
        Me.BButtonEditOtvorPredošlyKrok.Properties.ReadOnly = True
        Me.BButtonEditOtvorPredošlyKrok.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPoradieKroku
        '
        Me.BCalcEditPoradieKroku.EnterIndex = 0
        Me.BCalcEditPoradieKroku.EnterStop = False
        Me.BCalcEditPoradieKroku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPoradieKroku, "BCalcEditPoradieKroku")
        Me.BCalcEditPoradieKroku.Name = "BCalcEditPoradieKroku"
        Me.BCalcEditPoradieKroku.NemenitDisabledColor = False
        Me.BCalcEditPoradieKroku.NezobrazovatKalkulacku = True
        Me.BCalcEditPoradieKroku.NezobrazovatNulu = False
        Me.BCalcEditPoradieKroku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPoradieKroku.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPoradieKroku.Properties.ReadOnly = True
        Me.BCalcEditPoradieKroku.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoradieKroku.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditPocetZamietnuti
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 113)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(154, 24)
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(80, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditPocetSchvaleni
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 113)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(309, 24)
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(75, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 113)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(618, 196)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(77, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCheckEditUkonceny
        Me.LayoutControlItem13.Location = New System.Drawing.Point(208, 17)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(410, 24)
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.LayoutControlItem18, Me.LayoutControlItem2, Me.lblHlavicka, Me.EmptySpaceItem1, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(638, 423)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 70)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(618, 333)
        Me.TabbedControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, -2, 10, -2)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup8, Me.LayoutControlGroup6, Me.grpTextyReakcii, Me.grpStavKroku, Me.grpPredKrok, Me.grpPriebehMailov})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(594, 279)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelGridUkony
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(594, 279)
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(594, 279)
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.UPanelPdf1
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(594, 279)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem17})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(594, 279)
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.bButtonEditOtvorDefKroku
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(594, 24)
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BButtonEditOtvorPredošlyKrok
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(594, 255)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(46, 13)
        '
        'grpTextyReakcii
        '
        Me.grpTextyReakcii.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14})
        Me.grpTextyReakcii.Location = New System.Drawing.Point(0, 0)
        Me.grpTextyReakcii.Name = "grpTextyReakcii"
        Me.grpTextyReakcii.Size = New System.Drawing.Size(594, 279)
        resources.ApplyResources(Me.grpTextyReakcii, "grpTextyReakcii")
        Me.grpTextyReakcii.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BMemoEditTextReakcii
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(594, 279)
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'grpStavKroku
        '
        Me.grpStavKroku.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15})
        Me.grpStavKroku.Location = New System.Drawing.Point(0, 0)
        Me.grpStavKroku.Name = "grpStavKroku"
        Me.grpStavKroku.Size = New System.Drawing.Size(594, 279)
        resources.ApplyResources(Me.grpStavKroku, "grpStavKroku")
        Me.grpStavKroku.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BMemoEditTextKroku
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(594, 279)
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'grpPredKrok
        '
        Me.grpPredKrok.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16})
        Me.grpPredKrok.Location = New System.Drawing.Point(0, 0)
        Me.grpPredKrok.Name = "grpPredKrok"
        Me.grpPredKrok.Size = New System.Drawing.Size(594, 279)
        resources.ApplyResources(Me.grpPredKrok, "grpPredKrok")
        Me.grpPredKrok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BMemoEditTextpredoslychKrokov
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(594, 279)
        Me.LayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'grpPriebehMailov
        '
        Me.grpPriebehMailov.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20})
        Me.grpPriebehMailov.Location = New System.Drawing.Point(0, 0)
        Me.grpPriebehMailov.Name = "grpPriebehMailov"
        Me.grpPriebehMailov.Size = New System.Drawing.Size(594, 279)
        resources.ApplyResources(Me.grpPriebehMailov, "grpPriebehMailov")
        Me.grpPriebehMailov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BMemoEditTextEmailov
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(594, 279)
        Me.LayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCalcEditPoradieKroku
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 22)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(54, 24)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(54, 24)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(54, 24)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextToControlDistance = 0
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditWfsPopis
        Me.LayoutControlItem2.Location = New System.Drawing.Point(54, 22)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(422, 24)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'lblHlavicka
        '
        Me.lblHlavicka.AllowHotTrack = False
        Me.lblHlavicka.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("lblHlavicka.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.lblHlavicka.AppearanceItemCaption.Options.UseFont = True
        Me.lblHlavicka.Location = New System.Drawing.Point(0, 0)
        Me.lblHlavicka.Name = "lblHlavicka"
        Me.lblHlavicka.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 2, 2, 2)
        Me.lblHlavicka.Size = New System.Drawing.Size(618, 22)
        Me.lblHlavicka.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 5)
        resources.ApplyResources(Me.lblHlavicka, "lblHlavicka")
        Me.lblHlavicka.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lblHlavicka.TextSize = New System.Drawing.Size(50, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 46)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(54, 24)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(54, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(54, 24)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BDateEditUkoncene
        Me.LayoutControlItem5.Location = New System.Drawing.Point(203, 46)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(136, 24)
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BImageComboBoxStav
        Me.LayoutControlItem6.Location = New System.Drawing.Point(54, 46)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(149, 24)
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(339, 46)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(279, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateEditVytvorene
        Me.LayoutControlItem3.Location = New System.Drawing.Point(476, 22)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(142, 24)
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(5, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'BarButtonItemGenerujUkony
        '
        resources.ApplyResources(Me.BarButtonItemGenerujUkony, "BarButtonItemGenerujUkony")
        Me.BarButtonItemGenerujUkony.Id = 19
        Me.BarButtonItemGenerujUkony.Name = "BarButtonItemGenerujUkony"
        '
        'BarButtonItemDalej
        '
        resources.ApplyResources(Me.BarButtonItemDalej, "BarButtonItemDalej")
        Me.BarButtonItemDalej.Id = 20
        Me.BarButtonItemDalej.Name = "BarButtonItemDalej"
        '
        'BarButtonItemZobrazitTexty
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitTexty, "BarButtonItemZobrazitTexty")
        Me.BarButtonItemZobrazitTexty.Id = 21
        Me.BarButtonItemZobrazitTexty.Name = "BarButtonItemZobrazitTexty"
        '
        'EditWfsKrok
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditWfsKrok.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditWfsKrok"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditUkonceny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetSchvaleni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditTextEmailov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditTextpredoslychKrokov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditTextKroku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditTextReakcii.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditUkoncene.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditUkoncene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVytvorene.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVytvorene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditWfsPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetZamietnuti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bButtonEditOtvorDefKroku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditOtvorPredošlyKrok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoradieKroku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpTextyReakcii, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpStavKroku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPredKrok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPriebehMailov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHlavicka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bButtonEditOtvorDefKroku As ObneDor.Fw.Win.bButtonEditOtvor
    Friend WithEvents BTextEditWfsPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditVytvorene As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditUkoncene As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxStav As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridUkony As ObneDor.EcoSun.Win.uPanelGridWfsUkony
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPocetSchvaleni As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPocetZamietnuti As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditUkonceny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents grpPredKrok As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BMemoEditTextReakcii As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents grpTextyReakcii As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents grpStavKroku As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BMemoEditTextKroku As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditTextpredoslychKrokov As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditOtvorPredošlyKrok As ObneDor.Fw.Win.bButtonEditOtvor
    Friend WithEvents BCalcEditPoradieKroku As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditTextEmailov As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents grpPriebehMailov As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BarButtonItemGenerujUkony As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDalej As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblHlavicka As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents UPanelPdf1 As ObneDor.Fw.Win.uPanelPdf
    Friend WithEvents LayoutControlGroup8 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup6 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BarButtonItemZobrazitTexty As DevExpress.XtraBars.BarButtonItem

End Class
