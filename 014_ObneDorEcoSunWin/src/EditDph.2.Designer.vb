Partial Class EditDph
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDph))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditManualnaUprava = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditDoklad = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpEditOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditCisloPreKV = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCisloPovodnejFA = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditDphPredKr = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZakladPredKr = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatumKV = New ObneDor.Fw.Win.bDateEdit()
        Me.pBCheckEditZjednoduseny = New ObneDor.Fw.Win.bCheckEdit()
        Me.pBCheckEditDobropis = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditCelkomCM = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDphCM = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZakladCM = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDPH = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditDphSadzba = New ObneDor.EcoSun.Win.LookUpEditDphSadzba()
        Me.BLookUpEditDphPlnenie = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCalcEditZaklad = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCelkom = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatumVykaz = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditZakladVykaz = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDPHVykaz = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditERP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNezdanOsobaObcan = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKratena = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKoeficient = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditParagraf68 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSamozdanenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItemDaumPln = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZaklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemZakladCM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDPH = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDPHCM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemCelkomCM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCelkom = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layManualnaUprava = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditKodMJ = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditVydajMJ = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditManualnaUprava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDoklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloPreKV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloPovodnejFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDphPredKr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZakladPredKr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumKV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumKV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pBCheckEditZjednoduseny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pBCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCelkomCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDphCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZakladCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDphSadzba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDphPlnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVykaz.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVykaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZakladVykaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDPHVykaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditERP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNezdanOsobaObcan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKratena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKoeficient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditParagraf68.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSamozdanenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDaumPln, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZaklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZakladCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDPHCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCelkomCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCelkom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layManualnaUprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKodMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVydajMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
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
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Nothing
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVydajMJ)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditKodMJ)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditManualnaUprava)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDoklad)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloPreKV)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloPovodnejFA)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDphPredKr)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZakladPredKr)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumKV)
        Me.BLayoutControl1.Controls.Add(Me.pBCheckEditZjednoduseny)
        Me.BLayoutControl1.Controls.Add(Me.pBCheckEditDobropis)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCelkomCM)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDphCM)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZakladCM)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDPH)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDphSadzba)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDphPlnenie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCelkom)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVykaz)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZakladVykaz)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDPHVykaz)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditERP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNezdanOsobaObcan)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKratena)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKoeficient)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditParagraf68)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSamozdanenie)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "5"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1106, 145, 438, 440))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditManualnaUprava
        '
        Me.BCheckEditManualnaUprava.EnterIndex = 0
        Me.BCheckEditManualnaUprava.EnterStop = False
        Me.BCheckEditManualnaUprava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditManualnaUprava, "BCheckEditManualnaUprava")
        Me.BCheckEditManualnaUprava.Name = "BCheckEditManualnaUprava"
        Me.BCheckEditManualnaUprava.Properties.Caption = resources.GetString("BCheckEditManualnaUprava.Properties.Caption")
        Me.BCheckEditManualnaUprava.StyleController = Me.BLayoutControl1
        '
        'BTextEditDoklad
        '
        Me.BTextEditDoklad.EnterIndex = 0
        Me.BTextEditDoklad.EnterStop = False
        Me.BTextEditDoklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDoklad, "BTextEditDoklad")
        Me.BTextEditDoklad.MenuManager = Me.BarManagerEdit
        Me.BTextEditDoklad.Name = "BTextEditDoklad"
        Me.BTextEditDoklad.NoUpAndDown = True
        Me.BTextEditDoklad.ReadOnlyKeepNormalColors = True
        Me.BTextEditDoklad.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditOrganizacia
        '
        Me.BSearchLookUpEditOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditOrganizacia.EnterIndex = 0
        Me.BSearchLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditOrganizacia.EnterStop = False
        Me.BSearchLookUpEditOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditOrganizacia.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditOrganizacia, "BSearchLookUpEditOrganizacia")
        Me.BSearchLookUpEditOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditOrganizacia.Name = "BSearchLookUpEditOrganizacia"
        Me.BSearchLookUpEditOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditOrganizacia.OknoZVonka = False
        Me.BSearchLookUpEditOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditOrganizacia.Properties.NullText = resources.GetString("BSearchLookUpEditOrganizacia.Properties.NullText")
        Me.BSearchLookUpEditOrganizacia.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditOrganizacia.View = Nothing
        Me.BSearchLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditCisloPreKV
        '
        Me.BTextEditCisloPreKV.EnterIndex = 0
        Me.BTextEditCisloPreKV.EnterStop = False
        Me.BTextEditCisloPreKV.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloPreKV, "BTextEditCisloPreKV")
        Me.BTextEditCisloPreKV.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloPreKV.Name = "BTextEditCisloPreKV"
        Me.BTextEditCisloPreKV.NoUpAndDown = True
        Me.BTextEditCisloPreKV.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloPreKV.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloPovodnejFA
        '
        Me.BTextEditCisloPovodnejFA.EnterIndex = 0
        Me.BTextEditCisloPovodnejFA.EnterStop = False
        Me.BTextEditCisloPovodnejFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloPovodnejFA, "BTextEditCisloPovodnejFA")
        Me.BTextEditCisloPovodnejFA.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloPovodnejFA.Name = "BTextEditCisloPovodnejFA"
        Me.BTextEditCisloPovodnejFA.NoUpAndDown = True
        Me.BTextEditCisloPovodnejFA.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloPovodnejFA.StyleController = Me.BLayoutControl1
        '
        'BCalcEditDphPredKr
        '
        Me.BCalcEditDphPredKr.EnterIndex = 0
        Me.BCalcEditDphPredKr.EnterStop = False
        Me.BCalcEditDphPredKr.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDphPredKr, "BCalcEditDphPredKr")
        Me.BCalcEditDphPredKr.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDphPredKr.Name = "BCalcEditDphPredKr"
        Me.BCalcEditDphPredKr.NemenitDisabledColor = False
        Me.BCalcEditDphPredKr.NezobrazovatKalkulacku = True
        Me.BCalcEditDphPredKr.NezobrazovatNulu = False
        Me.BCalcEditDphPredKr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDphPredKr.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDphPredKr.StyleController = Me.BLayoutControl1
        Me.BCalcEditDphPredKr.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZakladPredKr
        '
        Me.BCalcEditZakladPredKr.EnterIndex = 0
        Me.BCalcEditZakladPredKr.EnterStop = False
        Me.BCalcEditZakladPredKr.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZakladPredKr, "BCalcEditZakladPredKr")
        Me.BCalcEditZakladPredKr.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZakladPredKr.Name = "BCalcEditZakladPredKr"
        Me.BCalcEditZakladPredKr.NemenitDisabledColor = False
        Me.BCalcEditZakladPredKr.NezobrazovatKalkulacku = True
        Me.BCalcEditZakladPredKr.NezobrazovatNulu = False
        Me.BCalcEditZakladPredKr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZakladPredKr.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZakladPredKr.StyleController = Me.BLayoutControl1
        Me.BCalcEditZakladPredKr.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatumKV
        '
        resources.ApplyResources(Me.BDateEditDatumKV, "BDateEditDatumKV")
        Me.BDateEditDatumKV.EnterIndex = 0
        Me.BDateEditDatumKV.EnterStop = False
        Me.BDateEditDatumKV.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumKV.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumKV.Name = "BDateEditDatumKV"
        Me.BDateEditDatumKV.NoUpAndDown = True
        Me.BDateEditDatumKV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumKV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumKV.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumKV.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumKV.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumKV.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumKV.StyleController = Me.BLayoutControl1
        '
        'pBCheckEditZjednoduseny
        '
        Me.pBCheckEditZjednoduseny.EnterIndex = 0
        Me.pBCheckEditZjednoduseny.EnterStop = False
        Me.pBCheckEditZjednoduseny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.pBCheckEditZjednoduseny, "pBCheckEditZjednoduseny")
        Me.pBCheckEditZjednoduseny.MenuManager = Me.BarManagerEdit
        Me.pBCheckEditZjednoduseny.Name = "pBCheckEditZjednoduseny"
        Me.pBCheckEditZjednoduseny.Properties.Caption = resources.GetString("pBCheckEditZjednoduseny.Properties.Caption")
        Me.pBCheckEditZjednoduseny.StyleController = Me.BLayoutControl1
        '
        'pBCheckEditDobropis
        '
        Me.pBCheckEditDobropis.EnterIndex = 0
        Me.pBCheckEditDobropis.EnterStop = False
        Me.pBCheckEditDobropis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.pBCheckEditDobropis, "pBCheckEditDobropis")
        Me.pBCheckEditDobropis.MenuManager = Me.BarManagerEdit
        Me.pBCheckEditDobropis.Name = "pBCheckEditDobropis"
        Me.pBCheckEditDobropis.Properties.Caption = resources.GetString("pBCheckEditDobropis.Properties.Caption")
        Me.pBCheckEditDobropis.StyleController = Me.BLayoutControl1
        '
        'BCalcEditCelkomCM
        '
        Me.BCalcEditCelkomCM.EnterIndex = 0
        Me.BCalcEditCelkomCM.EnterStop = False
        Me.BCalcEditCelkomCM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCelkomCM, "BCalcEditCelkomCM")
        Me.BCalcEditCelkomCM.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCelkomCM.Name = "BCalcEditCelkomCM"
        Me.BCalcEditCelkomCM.NemenitDisabledColor = False
        Me.BCalcEditCelkomCM.NezobrazovatKalkulacku = True
        Me.BCalcEditCelkomCM.NezobrazovatNulu = False
        Me.BCalcEditCelkomCM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCelkomCM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCelkomCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditCelkomCM.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDphCM
        '
        Me.BCalcEditDphCM.EnterIndex = 0
        Me.BCalcEditDphCM.EnterStop = False
        Me.BCalcEditDphCM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDphCM, "BCalcEditDphCM")
        Me.BCalcEditDphCM.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDphCM.Name = "BCalcEditDphCM"
        Me.BCalcEditDphCM.NemenitDisabledColor = False
        Me.BCalcEditDphCM.NezobrazovatKalkulacku = True
        Me.BCalcEditDphCM.NezobrazovatNulu = False
        Me.BCalcEditDphCM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDphCM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDphCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditDphCM.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZakladCM
        '
        Me.BCalcEditZakladCM.EnterIndex = 0
        Me.BCalcEditZakladCM.EnterStop = False
        Me.BCalcEditZakladCM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZakladCM, "BCalcEditZakladCM")
        Me.BCalcEditZakladCM.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZakladCM.Name = "BCalcEditZakladCM"
        Me.BCalcEditZakladCM.NemenitDisabledColor = False
        Me.BCalcEditZakladCM.NezobrazovatKalkulacku = True
        Me.BCalcEditZakladCM.NezobrazovatNulu = False
        Me.BCalcEditZakladCM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZakladCM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZakladCM.Properties.Mask.EditMask = resources.GetString("BCalcEditZakladCM.Properties.Mask.EditMask")
        Me.BCalcEditZakladCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditZakladCM.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDPH
        '
        Me.BCalcEditDPH.EnterIndex = 0
        Me.BCalcEditDPH.EnterStop = False
        Me.BCalcEditDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDPH, "BCalcEditDPH")
        Me.BCalcEditDPH.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDPH.Name = "BCalcEditDPH"
        Me.BCalcEditDPH.NemenitDisabledColor = False
        Me.BCalcEditDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditDPH.NezobrazovatNulu = False
        Me.BCalcEditDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDPH.Properties.EditValueChangedDelay = 500
        Me.BCalcEditDPH.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.BCalcEditDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatum
        '
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditDphSadzba
        '
        Me.BLookUpEditDphSadzba.DajLenPrezeranie = False
        Me.BLookUpEditDphSadzba.EditValueObject = Nothing
        Me.BLookUpEditDphSadzba.EnterIndex = 0
        Me.BLookUpEditDphSadzba.EnterMoveNextControl = True
        Me.BLookUpEditDphSadzba.EnterStop = False
        Me.BLookUpEditDphSadzba.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditDphSadzba, "BLookUpEditDphSadzba")
        Me.BLookUpEditDphSadzba.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDphSadzba.Name = "BLookUpEditDphSadzba"
        Me.BLookUpEditDphSadzba.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDphSadzba.NoUpAndDown = True
        Me.BLookUpEditDphSadzba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDphSadzba.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditDphSadzba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDphSadzba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDphSadzba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDphSadzba.Properties.NullText = resources.GetString("BLookUpEditDphSadzba.Properties.NullText")
        Me.BLookUpEditDphSadzba.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDphSadzba.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDphPlnenie
        '
        Me.BLookUpEditDphPlnenie.DajLenPrezeranie = False
        Me.BLookUpEditDphPlnenie.EditValueObject = Nothing
        Me.BLookUpEditDphPlnenie.EnterIndex = 0
        Me.BLookUpEditDphPlnenie.EnterMoveNextControl = True
        Me.BLookUpEditDphPlnenie.EnterStop = False
        Me.BLookUpEditDphPlnenie.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditDphPlnenie, "BLookUpEditDphPlnenie")
        Me.BLookUpEditDphPlnenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDphPlnenie.Name = "BLookUpEditDphPlnenie"
        Me.BLookUpEditDphPlnenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDphPlnenie.NoUpAndDown = True
        Me.BLookUpEditDphPlnenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDphPlnenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditDphPlnenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDphPlnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDphPlnenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDphPlnenie.Properties.NullText = resources.GetString("BLookUpEditDphPlnenie.Properties.NullText")
        Me.BLookUpEditDphPlnenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDphPlnenie.VypniTriBodkyTlacitka = False
        '
        'BCalcEditZaklad
        '
        Me.BCalcEditZaklad.EnterIndex = 0
        Me.BCalcEditZaklad.EnterStop = False
        Me.BCalcEditZaklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZaklad, "BCalcEditZaklad")
        Me.BCalcEditZaklad.Name = "BCalcEditZaklad"
        Me.BCalcEditZaklad.NemenitDisabledColor = False
        Me.BCalcEditZaklad.NezobrazovatKalkulacku = True
        Me.BCalcEditZaklad.NezobrazovatNulu = False
        Me.BCalcEditZaklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZaklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZaklad.Properties.EditValueChangedDelay = 500
        Me.BCalcEditZaklad.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.BCalcEditZaklad.StyleController = Me.BLayoutControl1
        Me.BCalcEditZaklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCelkom
        '
        Me.BCalcEditCelkom.EnterIndex = 0
        Me.BCalcEditCelkom.EnterStop = False
        Me.BCalcEditCelkom.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCelkom, "BCalcEditCelkom")
        Me.BCalcEditCelkom.Name = "BCalcEditCelkom"
        Me.BCalcEditCelkom.NemenitDisabledColor = False
        Me.BCalcEditCelkom.NezobrazovatKalkulacku = True
        Me.BCalcEditCelkom.NezobrazovatNulu = False
        Me.BCalcEditCelkom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCelkom.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCelkom.StyleController = Me.BLayoutControl1
        Me.BCalcEditCelkom.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatumVykaz
        '
        resources.ApplyResources(Me.BDateEditDatumVykaz, "BDateEditDatumVykaz")
        Me.BDateEditDatumVykaz.EnterIndex = 0
        Me.BDateEditDatumVykaz.EnterStop = False
        Me.BDateEditDatumVykaz.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVykaz.Name = "BDateEditDatumVykaz"
        Me.BDateEditDatumVykaz.NoUpAndDown = True
        Me.BDateEditDatumVykaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVykaz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVykaz.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVykaz.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVykaz.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVykaz.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVykaz.StyleController = Me.BLayoutControl1
        '
        'BCalcEditZakladVykaz
        '
        Me.BCalcEditZakladVykaz.EnterIndex = 0
        Me.BCalcEditZakladVykaz.EnterStop = False
        Me.BCalcEditZakladVykaz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZakladVykaz, "BCalcEditZakladVykaz")
        Me.BCalcEditZakladVykaz.Name = "BCalcEditZakladVykaz"
        Me.BCalcEditZakladVykaz.NemenitDisabledColor = False
        Me.BCalcEditZakladVykaz.NezobrazovatKalkulacku = True
        Me.BCalcEditZakladVykaz.NezobrazovatNulu = False
        Me.BCalcEditZakladVykaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZakladVykaz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZakladVykaz.StyleController = Me.BLayoutControl1
        Me.BCalcEditZakladVykaz.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDPHVykaz
        '
        Me.BCalcEditDPHVykaz.EnterIndex = 0
        Me.BCalcEditDPHVykaz.EnterStop = False
        Me.BCalcEditDPHVykaz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDPHVykaz, "BCalcEditDPHVykaz")
        Me.BCalcEditDPHVykaz.Name = "BCalcEditDPHVykaz"
        Me.BCalcEditDPHVykaz.NemenitDisabledColor = False
        Me.BCalcEditDPHVykaz.NezobrazovatKalkulacku = True
        Me.BCalcEditDPHVykaz.NezobrazovatNulu = False
        Me.BCalcEditDPHVykaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDPHVykaz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDPHVykaz.StyleController = Me.BLayoutControl1
        Me.BCalcEditDPHVykaz.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditERP
        '
        Me.BCheckEditERP.EnterIndex = 0
        Me.BCheckEditERP.EnterStop = False
        Me.BCheckEditERP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditERP, "BCheckEditERP")
        Me.BCheckEditERP.Name = "BCheckEditERP"
        Me.BCheckEditERP.Properties.Caption = resources.GetString("BCheckEditERP.Properties.Caption")
        Me.BCheckEditERP.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNezdanOsobaObcan
        '
        Me.BCheckEditNezdanOsobaObcan.EnterIndex = 0
        Me.BCheckEditNezdanOsobaObcan.EnterStop = False
        Me.BCheckEditNezdanOsobaObcan.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNezdanOsobaObcan, "BCheckEditNezdanOsobaObcan")
        Me.BCheckEditNezdanOsobaObcan.Name = "BCheckEditNezdanOsobaObcan"
        Me.BCheckEditNezdanOsobaObcan.Properties.Caption = resources.GetString("BCheckEditNezdanOsobaObcan.Properties.Caption")
        Me.BCheckEditNezdanOsobaObcan.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKratena
        '
        Me.BCheckEditKratena.EnterIndex = 0
        Me.BCheckEditKratena.EnterStop = False
        Me.BCheckEditKratena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKratena, "BCheckEditKratena")
        Me.BCheckEditKratena.Name = "BCheckEditKratena"
        Me.BCheckEditKratena.Properties.Caption = resources.GetString("BCheckEditKratena.Properties.Caption")
        Me.BCheckEditKratena.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKoeficient
        '
        Me.BCheckEditKoeficient.EnterIndex = 0
        Me.BCheckEditKoeficient.EnterStop = False
        Me.BCheckEditKoeficient.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKoeficient, "BCheckEditKoeficient")
        Me.BCheckEditKoeficient.Name = "BCheckEditKoeficient"
        Me.BCheckEditKoeficient.Properties.Caption = resources.GetString("BCheckEditKoeficient.Properties.Caption")
        Me.BCheckEditKoeficient.StyleController = Me.BLayoutControl1
        '
        'BCheckEditParagraf68
        '
        Me.BCheckEditParagraf68.EnterIndex = 0
        Me.BCheckEditParagraf68.EnterStop = False
        Me.BCheckEditParagraf68.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditParagraf68, "BCheckEditParagraf68")
        Me.BCheckEditParagraf68.Name = "BCheckEditParagraf68"
        Me.BCheckEditParagraf68.Properties.Caption = resources.GetString("BCheckEditParagraf68.Properties.Caption")
        Me.BCheckEditParagraf68.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSamozdanenie
        '
        Me.BCheckEditSamozdanenie.EnterIndex = 0
        Me.BCheckEditSamozdanenie.EnterStop = False
        Me.BCheckEditSamozdanenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSamozdanenie, "BCheckEditSamozdanenie")
        Me.BCheckEditSamozdanenie.Name = "BCheckEditSamozdanenie"
        Me.BCheckEditSamozdanenie.Properties.Caption = resources.GetString("BCheckEditSamozdanenie.Properties.Caption")
        Me.BCheckEditSamozdanenie.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(577, 544)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem1, Me.LayoutControlItemDaumPln, Me.LayoutControlItemZaklad, Me.EmptySpaceItem3, Me.LayoutControlItemZakladCM, Me.LayoutControlItemDPH, Me.LayoutControlItemDPHCM, Me.EmptySpaceItem2, Me.LayoutControlItemCelkomCM, Me.LayoutControlItemCelkom, Me.SimpleLabelItem2, Me.LayoutControlItem7, Me.LayoutControlItem5, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem18, Me.SimpleLabelItem3, Me.LayoutControlItem19, Me.EmptySpaceItem5, Me.LayoutControlItem15, Me.LayoutControlItem14, Me.LayoutControlItem16, Me.EmptySpaceItem1, Me.LayoutControlItem17, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.LayoutControlItem2, Me.EmptySpaceItem10, Me.LayoutControlItem1, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.EmptySpaceItem13, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem11, Me.BLayoutControlItem1, Me.layManualnaUprava, Me.BLayoutControlItem2, Me.BLayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(577, 544)
        Me.LayoutControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(555, 23)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemDaumPln
        '
        Me.LayoutControlItemDaumPln.Control = Me.BDateEditDatum
        Me.LayoutControlItemDaumPln.Location = New System.Drawing.Point(0, 83)
        Me.LayoutControlItemDaumPln.Name = "LayoutControlItemDaumPln"
        Me.LayoutControlItemDaumPln.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemDaumPln.Size = New System.Drawing.Size(200, 24)
        resources.ApplyResources(Me.LayoutControlItemDaumPln, "LayoutControlItemDaumPln")
        Me.LayoutControlItemDaumPln.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItemZaklad
        '
        Me.LayoutControlItemZaklad.Control = Me.BCalcEditZaklad
        resources.ApplyResources(Me.LayoutControlItemZaklad, "LayoutControlItemZaklad")
        Me.LayoutControlItemZaklad.Location = New System.Drawing.Point(0, 107)
        Me.LayoutControlItemZaklad.Name = "LayoutControlItemZaklad"
        Me.LayoutControlItemZaklad.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemZaklad.Size = New System.Drawing.Size(200, 24)
        Me.LayoutControlItemZaklad.TextSize = New System.Drawing.Size(86, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(402, 83)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(153, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemZakladCM
        '
        Me.LayoutControlItemZakladCM.Control = Me.BCalcEditZakladCM
        Me.LayoutControlItemZakladCM.Location = New System.Drawing.Point(210, 107)
        Me.LayoutControlItemZakladCM.Name = "LayoutControlItemZakladCM"
        Me.LayoutControlItemZakladCM.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemZakladCM.Size = New System.Drawing.Size(192, 24)
        resources.ApplyResources(Me.LayoutControlItemZakladCM, "LayoutControlItemZakladCM")
        Me.LayoutControlItemZakladCM.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItemDPH
        '
        Me.LayoutControlItemDPH.Control = Me.BCalcEditDPH
        Me.LayoutControlItemDPH.Location = New System.Drawing.Point(0, 131)
        Me.LayoutControlItemDPH.Name = "LayoutControlItemDPH"
        Me.LayoutControlItemDPH.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemDPH.Size = New System.Drawing.Size(200, 24)
        resources.ApplyResources(Me.LayoutControlItemDPH, "LayoutControlItemDPH")
        Me.LayoutControlItemDPH.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItemDPHCM
        '
        Me.LayoutControlItemDPHCM.Control = Me.BCalcEditDphCM
        Me.LayoutControlItemDPHCM.Location = New System.Drawing.Point(210, 131)
        Me.LayoutControlItemDPHCM.Name = "LayoutControlItemDPHCM"
        Me.LayoutControlItemDPHCM.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemDPHCM.Size = New System.Drawing.Size(192, 24)
        resources.ApplyResources(Me.LayoutControlItemDPHCM, "LayoutControlItemDPHCM")
        Me.LayoutControlItemDPHCM.TextSize = New System.Drawing.Size(86, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(402, 107)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(153, 72)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemCelkomCM
        '
        Me.LayoutControlItemCelkomCM.Control = Me.BCalcEditCelkomCM
        Me.LayoutControlItemCelkomCM.Location = New System.Drawing.Point(210, 155)
        Me.LayoutControlItemCelkomCM.Name = "LayoutControlItemCelkomCM"
        Me.LayoutControlItemCelkomCM.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemCelkomCM.Size = New System.Drawing.Size(192, 24)
        resources.ApplyResources(Me.LayoutControlItemCelkomCM, "LayoutControlItemCelkomCM")
        Me.LayoutControlItemCelkomCM.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItemCelkom
        '
        Me.LayoutControlItemCelkom.Control = Me.BCalcEditCelkom
        resources.ApplyResources(Me.LayoutControlItemCelkom, "LayoutControlItemCelkom")
        Me.LayoutControlItemCelkom.Location = New System.Drawing.Point(0, 155)
        Me.LayoutControlItemCelkom.Name = "LayoutControlItemCelkom"
        Me.LayoutControlItemCelkom.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemCelkom.Size = New System.Drawing.Size(200, 24)
        Me.LayoutControlItemCelkom.TextSize = New System.Drawing.Size(86, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 189)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(374, 30)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BDateEditDatumVykaz
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 219)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(200, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditDphPlnenie
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(210, 219)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(229, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCalcEditZakladVykaz
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 243)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(200, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditDPHVykaz
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 267)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(200, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BTextEditCisloPovodnejFA
        Me.LayoutControlItem18.Location = New System.Drawing.Point(210, 267)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(345, 24)
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(86, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 301)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(555, 23)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(153, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BTextEditCisloPreKV
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 324)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(308, 24)
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(86, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(308, 324)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(247, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.pBCheckEditZjednoduseny
        Me.LayoutControlItem15.Location = New System.Drawing.Point(220, 348)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 4)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(190, 26)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BDateEditDatumKV
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 348)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(210, 24)
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCalcEditZakladPredKr
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 372)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(210, 24)
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(86, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(220, 398)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(335, 82)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCalcEditDphPredKr
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 396)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(210, 24)
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(86, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 179)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(555, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 291)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(555, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 480)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(555, 42)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSearchLookUpEditOrganizacia
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 47)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(555, 24)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(86, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 71)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(555, 12)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditDphSadzba
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(210, 83)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(192, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(86, 13)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(200, 83)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 96)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(200, 219)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(210, 348)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(10, 132)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditERP
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(410, 348)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(145, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditNezdanOsobaObcan
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(220, 374)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(335, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditKratena
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(210, 243)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(77, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckEditKoeficient
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(287, 243)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(87, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCheckEditSamozdanenie
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(439, 243)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(116, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.pBCheckEditDobropis
        Me.LayoutControlItem13.Location = New System.Drawing.Point(439, 219)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(116, 24)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCheckEditParagraf68
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(374, 243)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(65, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditDoklad
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 23)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(555, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(86, 13)
        '
        'layManualnaUprava
        '
        Me.layManualnaUprava.Control = Me.BCheckEditManualnaUprava
        Me.layManualnaUprava.Location = New System.Drawing.Point(374, 189)
        Me.layManualnaUprava.Name = "layManualnaUprava"
        Me.layManualnaUprava.Size = New System.Drawing.Size(181, 30)
        Me.layManualnaUprava.TextSize = New System.Drawing.Size(0, 0)
        Me.layManualnaUprava.TextVisible = False
        '
        'BLookUpEditKodMJ
        '
        Me.BLookUpEditKodMJ.DajLenPrezeranie = False
        Me.BLookUpEditKodMJ.EditValueObject = Nothing
        Me.BLookUpEditKodMJ.EnterIndex = 0
        Me.BLookUpEditKodMJ.EnterStop = False
        Me.BLookUpEditKodMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKodMJ, "BLookUpEditKodMJ")
        Me.BLookUpEditKodMJ.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditKodMJ.Name = "BLookUpEditKodMJ"
        Me.BLookUpEditKodMJ.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKodMJ.NoUpAndDown = True
        Me.BLookUpEditKodMJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKodMJ.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKodMJ.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditKodMJ
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 420)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(210, 30)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(86, 13)
        '
        'BCalcEditVydajMJ
        '
        Me.BCalcEditVydajMJ.EnterIndex = 0
        Me.BCalcEditVydajMJ.EnterStop = False
        Me.BCalcEditVydajMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVydajMJ, "BCalcEditVydajMJ")
        Me.BCalcEditVydajMJ.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVydajMJ.Name = "BCalcEditVydajMJ"
        Me.BCalcEditVydajMJ.NemenitDisabledColor = False
        Me.BCalcEditVydajMJ.NezobrazovatKalkulacku = True
        Me.BCalcEditVydajMJ.NezobrazovatNulu = False
        Me.BCalcEditVydajMJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVydajMJ.StyleController = Me.BLayoutControl1
        Me.BCalcEditVydajMJ.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditVydajMJ
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 450)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(210, 30)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(86, 13)
        '
        'EditDph
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDph"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditManualnaUprava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDoklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloPreKV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloPovodnejFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDphPredKr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakladPredKr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumKV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumKV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pBCheckEditZjednoduseny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pBCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCelkomCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDphCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakladCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDphSadzba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDphPlnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVykaz.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVykaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakladVykaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDPHVykaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditERP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNezdanOsobaObcan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKratena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKoeficient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditParagraf68.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSamozdanenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDaumPln, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZaklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZakladCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDPHCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCelkomCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCelkom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layManualnaUprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKodMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVydajMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
