Partial Class EditPokladnicnyDoklad
    Inherits EditPokladnicnyDokladBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPokladnicnyDoklad))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UcPolozkyTlacitka1 = New ObneDor.Fw.Win.ucPolozkyTlacitka()
        Me.BCheckEditERP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditKratenie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditDobropis = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKoeficient = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bMRUEditEx()
        Me.btnZrusitUhradu = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnZapisatUhradu = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditKomu = New ObneDor.Fw.Win.bButtonEditEx()
        Me.BTextEditVS = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpOrg = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditVydajDPH = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijemDPH = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVydajZaklad = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijemZaklad = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVydaj = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijem = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcZakazka = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcProtiUcet = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BcalcEditPolozka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcDruh = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditPrijemDoklad = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BCalcEditVydajDoklad = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BLookUpEditDphSadzba = New ObneDor.EcoSun.Win.bLookUpEditDphPol()
        Me.BLookUpEditPredkont = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditDphPlnenie = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetDPH = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditZjednoduseny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditCisloPovodnejFA = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKomu = New ObneDor.Fw.Win.bMRUEditEx()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.grpDoklad = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayDph = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPol = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZjednoduseny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.item0 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layERP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.item2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.item1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grpDPH = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditERP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKratenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKoeficient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditKomu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpOrg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVydajDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVydajZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVydaj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcProtiUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BcalcEditPolozka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemDoklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVydajDoklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDphSadzba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPredkont.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDphPlnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZjednoduseny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloPovodnejFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKomu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayDph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZjednoduseny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layERP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.UcPolozkyTlacitka1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditERP)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKratenie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDobropis)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKoeficient)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.btnZrusitUhradu)
        Me.BLayoutControl1.Controls.Add(Me.btnZapisatUhradu)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditKomu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVS)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpOrg)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVydajDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVydajZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVydaj)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijem)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcProtiUcet)
        Me.BLayoutControl1.Controls.Add(Me.BcalcEditPolozka)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDruh)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemDoklad)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVydajDoklad)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDphSadzba)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPredkont)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDphPlnenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZjednoduseny)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloPovodnejFA)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKomu)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22})
        Me.BLayoutControl1.LayoutVersion = "6"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(749, 243, 691, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsFocus.MoveFocusRightToLeft = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UcPolozkyTlacitka1
        '
        resources.ApplyResources(Me.UcPolozkyTlacitka1, "UcPolozkyTlacitka1")
        Me.UcPolozkyTlacitka1.Name = "UcPolozkyTlacitka1"
        '
        'BCheckEditERP
        '
        Me.BCheckEditERP.EnterIndex = 0
        Me.BCheckEditERP.EnterStop = False
        Me.BCheckEditERP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditERP, "BCheckEditERP")
        Me.BCheckEditERP.MenuManager = Me.BarManagerEdit
        Me.BCheckEditERP.Name = "BCheckEditERP"
        Me.BCheckEditERP.Properties.Caption = resources.GetString("BCheckEditERP.Properties.Caption")
        Me.BCheckEditERP.StyleController = Me.BLayoutControl1
        '
        'BCalcEditKratenie
        '
        Me.BCalcEditKratenie.EnterIndex = 0
        Me.BCalcEditKratenie.EnterStop = False
        Me.BCalcEditKratenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKratenie, "BCalcEditKratenie")
        Me.BCalcEditKratenie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKratenie.Name = "BCalcEditKratenie"
        Me.BCalcEditKratenie.NemenitDisabledColor = False
        Me.BCalcEditKratenie.NezobrazovatKalkulacku = True
        Me.BCalcEditKratenie.NezobrazovatNulu = False
        Me.BCalcEditKratenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKratenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditKratenie.StyleController = Me.BLayoutControl1
        Me.BCalcEditKratenie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditDobropis
        '
        Me.BCheckEditDobropis.EnterIndex = 0
        Me.BCheckEditDobropis.EnterStop = False
        Me.BCheckEditDobropis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDobropis, "BCheckEditDobropis")
        Me.BCheckEditDobropis.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDobropis.Name = "BCheckEditDobropis"
        Me.BCheckEditDobropis.Properties.Caption = resources.GetString("BCheckEditDobropis.Properties.Caption")
        Me.BCheckEditDobropis.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKoeficient
        '
        Me.BCheckEditKoeficient.EnterIndex = 0
        Me.BCheckEditKoeficient.EnterStop = False
        Me.BCheckEditKoeficient.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKoeficient, "BCheckEditKoeficient")
        Me.BCheckEditKoeficient.MenuManager = Me.BarManagerEdit
        Me.BCheckEditKoeficient.Name = "BCheckEditKoeficient"
        Me.BCheckEditKoeficient.Properties.Caption = resources.GetString("BCheckEditKoeficient.Properties.Caption")
        Me.BCheckEditKoeficient.StyleController = Me.BLayoutControl1
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterIndex = 60
        Me.BTextEditPoznamka.EnterMoveNextControl = True
        Me.BTextEditPoznamka.EnterStop = True
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoznamka, "BTextEditPoznamka")
        Me.BTextEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditPoznamka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        '
        'btnZrusitUhradu
        '
        Me.btnZrusitUhradu.EnterIndex = 0
        Me.btnZrusitUhradu.EnterMoveNextControl = False
        Me.btnZrusitUhradu.EnterStop = False
        Me.btnZrusitUhradu.ImageOptions.Image = My.Resources.Resources.delete_16x16
        resources.ApplyResources(Me.btnZrusitUhradu, "btnZrusitUhradu")
        Me.btnZrusitUhradu.Name = "btnZrusitUhradu"
        Me.btnZrusitUhradu.PaintDisabledAsEnabled = False
        Me.btnZrusitUhradu.StyleController = Me.BLayoutControl1
        '
        'btnZapisatUhradu
        '
        Me.btnZapisatUhradu.EnterIndex = 0
        Me.btnZapisatUhradu.EnterMoveNextControl = False
        Me.btnZapisatUhradu.EnterStop = False
        Me.btnZapisatUhradu.ImageOptions.Image = My.Resources.Resources.saldokonto
        resources.ApplyResources(Me.btnZapisatUhradu, "btnZapisatUhradu")
        Me.btnZapisatUhradu.Name = "btnZapisatUhradu"
        Me.btnZapisatUhradu.PaintDisabledAsEnabled = False
        Me.btnZapisatUhradu.StyleController = Me.BLayoutControl1
        '
        'BButtonEditKomu
        '
        Me.BButtonEditKomu.EnterIndex = 0
        Me.BButtonEditKomu.EnterStop = False
        Me.BButtonEditKomu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditKomu, "BButtonEditKomu")
        Me.BButtonEditKomu.MenuManager = Me.BarManagerEdit
        Me.BButtonEditKomu.Name = "BButtonEditKomu"
        Me.BButtonEditKomu.NoUpAndDown = True
        Me.BButtonEditKomu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditKomu.StyleController = Me.BLayoutControl1
        '
        'BTextEditVS
        '
        Me.BTextEditVS.EnterIndex = 0
        Me.BTextEditVS.EnterStop = False
        Me.BTextEditVS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVS, "BTextEditVS")
        Me.BTextEditVS.MenuManager = Me.BarManagerEdit
        Me.BTextEditVS.Name = "BTextEditVS"
        Me.BTextEditVS.NoUpAndDown = True
        Me.BTextEditVS.ReadOnlyKeepNormalColors = True
        Me.BTextEditVS.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpOrg
        '
        Me.BSearchLookUpOrg.CriteriaIgnorovat = False
        Me.BSearchLookUpOrg.DajLenPrezeranie = False
        Me.BSearchLookUpOrg.DetailMember = Nothing
        Me.BSearchLookUpOrg.EditValueObject = Nothing
        Me.BSearchLookUpOrg.EnterIndex = 50
        Me.BSearchLookUpOrg.EnterMoveNextControl = True
        Me.BSearchLookUpOrg.EnterStop = True
        Me.BSearchLookUpOrg.Funkcie = Nothing
        Me.BSearchLookUpOrg.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpOrg.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpOrg, "BSearchLookUpOrg")
        Me.BSearchLookUpOrg.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpOrg.Name = "BSearchLookUpOrg"
        Me.BSearchLookUpOrg.NoUpAndDown = True
        Me.BSearchLookUpOrg.OknoZVonka = False
        Me.BSearchLookUpOrg.ParentObject = Nothing
        Me.BSearchLookUpOrg.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpOrg.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpOrg.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpOrg.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpOrg.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpOrg.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpOrg.Properties.NullText = resources.GetString("BSearchLookUpOrg.Properties.NullText")
        Me.BSearchLookUpOrg.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpOrg.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpOrg.View = Nothing
        Me.BSearchLookUpOrg.VypniEditTlacitka = False
        Me.BSearchLookUpOrg.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpOrg.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditVydajDPH
        '
        Me.BCalcEditVydajDPH.EnterIndex = 0
        Me.BCalcEditVydajDPH.EnterMoveNextControl = True
        Me.BCalcEditVydajDPH.EnterStop = False
        Me.BCalcEditVydajDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVydajDPH, "BCalcEditVydajDPH")
        Me.BCalcEditVydajDPH.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVydajDPH.Name = "BCalcEditVydajDPH"
        Me.BCalcEditVydajDPH.NemenitDisabledColor = False
        Me.BCalcEditVydajDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditVydajDPH.NezobrazovatNulu = False
        Me.BCalcEditVydajDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditVydajDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijemDPH
        '
        Me.BCalcEditPrijemDPH.EnterIndex = 0
        Me.BCalcEditPrijemDPH.EnterMoveNextControl = True
        Me.BCalcEditPrijemDPH.EnterStop = False
        Me.BCalcEditPrijemDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrijemDPH, "BCalcEditPrijemDPH")
        Me.BCalcEditPrijemDPH.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijemDPH.Name = "BCalcEditPrijemDPH"
        Me.BCalcEditPrijemDPH.NemenitDisabledColor = False
        Me.BCalcEditPrijemDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemDPH.NezobrazovatNulu = False
        Me.BCalcEditPrijemDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVydajZaklad
        '
        Me.BCalcEditVydajZaklad.EnterIndex = 0
        Me.BCalcEditVydajZaklad.EnterMoveNextControl = True
        Me.BCalcEditVydajZaklad.EnterStop = False
        Me.BCalcEditVydajZaklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVydajZaklad, "BCalcEditVydajZaklad")
        Me.BCalcEditVydajZaklad.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVydajZaklad.Name = "BCalcEditVydajZaklad"
        Me.BCalcEditVydajZaklad.NemenitDisabledColor = False
        Me.BCalcEditVydajZaklad.NezobrazovatKalkulacku = True
        Me.BCalcEditVydajZaklad.NezobrazovatNulu = False
        Me.BCalcEditVydajZaklad.StyleController = Me.BLayoutControl1
        Me.BCalcEditVydajZaklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijemZaklad
        '
        Me.BCalcEditPrijemZaklad.EnterIndex = 0
        Me.BCalcEditPrijemZaklad.EnterMoveNextControl = True
        Me.BCalcEditPrijemZaklad.EnterStop = False
        Me.BCalcEditPrijemZaklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrijemZaklad, "BCalcEditPrijemZaklad")
        Me.BCalcEditPrijemZaklad.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijemZaklad.Name = "BCalcEditPrijemZaklad"
        Me.BCalcEditPrijemZaklad.NemenitDisabledColor = False
        Me.BCalcEditPrijemZaklad.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemZaklad.NezobrazovatNulu = False
        Me.BCalcEditPrijemZaklad.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemZaklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVydaj
        '
        Me.BCalcEditVydaj.EnterIndex = 0
        Me.BCalcEditVydaj.EnterMoveNextControl = True
        Me.BCalcEditVydaj.EnterStop = False
        Me.BCalcEditVydaj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVydaj, "BCalcEditVydaj")
        Me.BCalcEditVydaj.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVydaj.Name = "BCalcEditVydaj"
        Me.BCalcEditVydaj.NemenitDisabledColor = False
        Me.BCalcEditVydaj.NezobrazovatKalkulacku = True
        Me.BCalcEditVydaj.NezobrazovatNulu = False
        Me.BCalcEditVydaj.StyleController = Me.BLayoutControl1
        Me.BCalcEditVydaj.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijem
        '
        Me.BCalcEditPrijem.EnterIndex = 40
        Me.BCalcEditPrijem.EnterMoveNextControl = True
        Me.BCalcEditPrijem.EnterStop = True
        Me.BCalcEditPrijem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrijem, "BCalcEditPrijem")
        Me.BCalcEditPrijem.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijem.Name = "BCalcEditPrijem"
        Me.BCalcEditPrijem.NemenitDisabledColor = False
        Me.BCalcEditPrijem.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijem.NezobrazovatNulu = False
        Me.BCalcEditPrijem.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijem.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcZakazka
        '
        Me.BLookUpEditXpcZakazka.CriteriaIgnorovat = False
        Me.BLookUpEditXpcZakazka.DajLenPrezeranie = False
        Me.BLookUpEditXpcZakazka.DetailMember = Nothing
        Me.BLookUpEditXpcZakazka.EditValueObject = Nothing
        Me.BLookUpEditXpcZakazka.EnterIndex = 0
        Me.BLookUpEditXpcZakazka.EnterMoveNextControl = True
        Me.BLookUpEditXpcZakazka.EnterStop = False
        Me.BLookUpEditXpcZakazka.Funkcie = Nothing
        Me.BLookUpEditXpcZakazka.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcZakazka.LinqIFSource = Nothing
        resources.ApplyResources(Me.BLookUpEditXpcZakazka, "BLookUpEditXpcZakazka")
        Me.BLookUpEditXpcZakazka.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcZakazka.Name = "BLookUpEditXpcZakazka"
        Me.BLookUpEditXpcZakazka.NoUpAndDown = True
        Me.BLookUpEditXpcZakazka.OknoZVonka = False
        Me.BLookUpEditXpcZakazka.ParentObject = Nothing
        Me.BLookUpEditXpcZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcZakazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcZakazka.Properties.NullText = resources.GetString("BLookUpEditXpcZakazka.Properties.NullText")
        Me.BLookUpEditXpcZakazka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcZakazka.View = Nothing
        Me.BLookUpEditXpcZakazka.VypniEditTlacitka = False
        Me.BLookUpEditXpcZakazka.VypniTriBodkyTlacitka = False
        Me.BLookUpEditXpcZakazka.ZapniPictureButtons = False
        '
        'BLookUpEditXpcHS
        '
        Me.BLookUpEditXpcHS.DajLenPrezeranie = False
        Me.BLookUpEditXpcHS.EditValueObject = Nothing
        Me.BLookUpEditXpcHS.EnterIndex = 0
        Me.BLookUpEditXpcHS.EnterMoveNextControl = True
        Me.BLookUpEditXpcHS.EnterStop = False
        Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcHS, "BLookUpEditXpcHS")
        Me.BLookUpEditXpcHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
        Me.BLookUpEditXpcHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcHS.NoUpAndDown = True
        Me.BLookUpEditXpcHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcHS.Properties.NullText = resources.GetString("BLookUpEditXpcHS.Properties.NullText")
        Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcProtiUcet
        '
        Me.BLookUpEditXpcProtiUcet.DajLenPrezeranie = False
        Me.BLookUpEditXpcProtiUcet.EditValueObject = Nothing
        Me.BLookUpEditXpcProtiUcet.EnterIndex = 30
        Me.BLookUpEditXpcProtiUcet.EnterMoveNextControl = True
        Me.BLookUpEditXpcProtiUcet.EnterStop = True
        Me.BLookUpEditXpcProtiUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcProtiUcet, "BLookUpEditXpcProtiUcet")
        Me.BLookUpEditXpcProtiUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcProtiUcet.Name = "BLookUpEditXpcProtiUcet"
        Me.BLookUpEditXpcProtiUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcProtiUcet.NoUpAndDown = True
        Me.BLookUpEditXpcProtiUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcProtiUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcProtiUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcProtiUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcProtiUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcProtiUcet.Properties.NullText = resources.GetString("BLookUpEditXpcProtiUcet.Properties.NullText")
        Me.BLookUpEditXpcProtiUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcProtiUcet.VypniTriBodkyTlacitka = False
        '
        'BcalcEditPolozka
        '
        resources.ApplyResources(Me.BcalcEditPolozka, "BcalcEditPolozka")
        Me.BcalcEditPolozka.EnterIndex = 0
        Me.BcalcEditPolozka.EnterMoveNextControl = True
        Me.BcalcEditPolozka.EnterStop = False
        Me.BcalcEditPolozka.HodnotaAutomatickyPamatat = False
        Me.BcalcEditPolozka.MenuManager = Me.BarManagerEdit
        Me.BcalcEditPolozka.Name = "BcalcEditPolozka"
        Me.BcalcEditPolozka.NemenitDisabledColor = False
        Me.BcalcEditPolozka.NezobrazovatKalkulacku = True
        Me.BcalcEditPolozka.NezobrazovatNulu = False
        Me.BcalcEditPolozka.StyleController = Me.BLayoutControl1
        Me.BcalcEditPolozka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatum
        '
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterIndex = 10
        Me.BDateEditDatum.EnterMoveNextControl = True
        Me.BDateEditDatum.EnterStop = True
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatum.Properties.Mask.EditMask = resources.GetString("BDateEditDatum.Properties.Mask.EditMask")
        Me.BDateEditDatum.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatum.Properties.ShowWeekNumbers = True
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'BCalcEditCislo
        '
        resources.ApplyResources(Me.BCalcEditCislo, "BCalcEditCislo")
        Me.BCalcEditCislo.EnterIndex = 0
        Me.BCalcEditCislo.EnterMoveNextControl = True
        Me.BCalcEditCislo.EnterStop = False
        Me.BCalcEditCislo.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCislo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCislo.Name = "BCalcEditCislo"
        Me.BCalcEditCislo.NemenitDisabledColor = False
        Me.BCalcEditCislo.NezobrazovatKalkulacku = True
        Me.BCalcEditCislo.NezobrazovatNulu = False
        Me.BCalcEditCislo.StyleController = Me.BLayoutControl1
        Me.BCalcEditCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcDruh
        '
        Me.BLookUpEditXpcDruh.DajLenPrezeranie = False
        Me.BLookUpEditXpcDruh.EditValueObject = Nothing
        resources.ApplyResources(Me.BLookUpEditXpcDruh, "BLookUpEditXpcDruh")
        Me.BLookUpEditXpcDruh.EnterIndex = 0
        Me.BLookUpEditXpcDruh.EnterMoveNextControl = True
        Me.BLookUpEditXpcDruh.EnterStop = False
        Me.BLookUpEditXpcDruh.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcDruh.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcDruh.Name = "BLookUpEditXpcDruh"
        Me.BLookUpEditXpcDruh.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDruh.NoUpAndDown = True
        Me.BLookUpEditXpcDruh.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcDruh.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDruh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDruh.Properties.NullText = resources.GetString("BLookUpEditXpcDruh.Properties.NullText")
        Me.BLookUpEditXpcDruh.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDruh.VypniTriBodkyTlacitka = False
        '
        'BCalcEditPrijemDoklad
        '
        resources.ApplyResources(Me.BCalcEditPrijemDoklad, "BCalcEditPrijemDoklad")
        Me.BCalcEditPrijemDoklad.EnterIndex = 0
        Me.BCalcEditPrijemDoklad.EnterMoveNextControl = True
        Me.BCalcEditPrijemDoklad.EnterStop = False
        Me.BCalcEditPrijemDoklad.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrijemDoklad.Name = "BCalcEditPrijemDoklad"
        Me.BCalcEditPrijemDoklad.NemenitDisabledColor = False
        Me.BCalcEditPrijemDoklad.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemDoklad.NezobrazovatNulu = False
        Me.BCalcEditPrijemDoklad.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditPrijemDoklad.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditPrijemDoklad.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditPrijemDoklad.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditPrijemDoklad.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditPrijemDoklad.Properties.Mask.EditMask = resources.GetString("BCalcEditPrijemDoklad.Properties.Mask.EditMask")
        Me.BCalcEditPrijemDoklad.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditPrijemDoklad.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditPrijemDoklad.Properties.ReadOnly = True
        Me.BCalcEditPrijemDoklad.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemDoklad.TabStop = False
        Me.BCalcEditPrijemDoklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVydajDoklad
        '
        resources.ApplyResources(Me.BCalcEditVydajDoklad, "BCalcEditVydajDoklad")
        Me.BCalcEditVydajDoklad.EnterIndex = 0
        Me.BCalcEditVydajDoklad.EnterMoveNextControl = True
        Me.BCalcEditVydajDoklad.EnterStop = False
        Me.BCalcEditVydajDoklad.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVydajDoklad.Name = "BCalcEditVydajDoklad"
        Me.BCalcEditVydajDoklad.NemenitDisabledColor = False
        Me.BCalcEditVydajDoklad.NezobrazovatKalkulacku = True
        Me.BCalcEditVydajDoklad.NezobrazovatNulu = False
        Me.BCalcEditVydajDoklad.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditVydajDoklad.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditVydajDoklad.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditVydajDoklad.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditVydajDoklad.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditVydajDoklad.Properties.Mask.EditMask = resources.GetString("BCalcEditVydajDoklad.Properties.Mask.EditMask")
        Me.BCalcEditVydajDoklad.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditVydajDoklad.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditVydajDoklad.Properties.ReadOnly = True
        Me.BCalcEditVydajDoklad.StyleController = Me.BLayoutControl1
        Me.BCalcEditVydajDoklad.TabStop = False
        Me.BCalcEditVydajDoklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditDphSadzba
        '
        Me.BLookUpEditDphSadzba.DajLenPrezeranie = False
        Me.BLookUpEditDphSadzba.EditValueObject = Nothing
        Me.BLookUpEditDphSadzba.EnterIndex = 0
        Me.BLookUpEditDphSadzba.EnterStop = False
        Me.BLookUpEditDphSadzba.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditDphSadzba, "BLookUpEditDphSadzba")
        Me.BLookUpEditDphSadzba.Name = "BLookUpEditDphSadzba"
        Me.BLookUpEditDphSadzba.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDphSadzba.NoUpAndDown = True
        Me.BLookUpEditDphSadzba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDphSadzba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDphSadzba.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDphSadzba.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditPredkont
        '
        Me.BLookUpEditPredkont.DajLenPrezeranie = False
        Me.BLookUpEditPredkont.EditValueObject = Nothing
        Me.BLookUpEditPredkont.EnterIndex = 20
        Me.BLookUpEditPredkont.EnterMoveNextControl = True
        Me.BLookUpEditPredkont.EnterStop = True
        Me.BLookUpEditPredkont.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPredkont, "BLookUpEditPredkont")
        Me.BLookUpEditPredkont.Name = "BLookUpEditPredkont"
        Me.BLookUpEditPredkont.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPredkont.NoUpAndDown = True
        Me.BLookUpEditPredkont.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPredkont.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditPredkont.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPredkont.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPredkont.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPredkont.Properties.NullText = resources.GetString("BLookUpEditPredkont.Properties.NullText")
        Me.BLookUpEditPredkont.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPredkont.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDphPlnenie
        '
        Me.BLookUpEditDphPlnenie.DajLenPrezeranie = False
        Me.BLookUpEditDphPlnenie.EditValueObject = Nothing
        Me.BLookUpEditDphPlnenie.EnterIndex = 0
        Me.BLookUpEditDphPlnenie.EnterMoveNextControl = True
        Me.BLookUpEditDphPlnenie.EnterStop = False
        Me.BLookUpEditDphPlnenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDphPlnenie, "BLookUpEditDphPlnenie")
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
        'BLookUpEditUcetDPH
        '
        Me.BLookUpEditUcetDPH.DajLenPrezeranie = False
        Me.BLookUpEditUcetDPH.EditValueObject = Nothing
        resources.ApplyResources(Me.BLookUpEditUcetDPH, "BLookUpEditUcetDPH")
        Me.BLookUpEditUcetDPH.EnterIndex = 0
        Me.BLookUpEditUcetDPH.EnterMoveNextControl = True
        Me.BLookUpEditUcetDPH.EnterStop = False
        Me.BLookUpEditUcetDPH.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUcetDPH.Name = "BLookUpEditUcetDPH"
        Me.BLookUpEditUcetDPH.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetDPH.NoUpAndDown = True
        Me.BLookUpEditUcetDPH.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetDPH.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditUcetDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetDPH.Properties.NullText = resources.GetString("BLookUpEditUcetDPH.Properties.NullText")
        Me.BLookUpEditUcetDPH.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetDPH.VypniTriBodkyTlacitka = False
        '
        'BCheckEditZjednoduseny
        '
        Me.BCheckEditZjednoduseny.EnterIndex = 0
        Me.BCheckEditZjednoduseny.EnterStop = False
        Me.BCheckEditZjednoduseny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZjednoduseny, "BCheckEditZjednoduseny")
        Me.BCheckEditZjednoduseny.Name = "BCheckEditZjednoduseny"
        Me.BCheckEditZjednoduseny.Properties.Caption = resources.GetString("BCheckEditZjednoduseny.Properties.Caption")
        Me.BCheckEditZjednoduseny.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloPovodnejFA
        '
        Me.BTextEditCisloPovodnejFA.EnterIndex = 0
        Me.BTextEditCisloPovodnejFA.EnterStop = False
        Me.BTextEditCisloPovodnejFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloPovodnejFA, "BTextEditCisloPovodnejFA")
        Me.BTextEditCisloPovodnejFA.Name = "BTextEditCisloPovodnejFA"
        Me.BTextEditCisloPovodnejFA.NoUpAndDown = True
        Me.BTextEditCisloPovodnejFA.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloPovodnejFA.StyleController = Me.BLayoutControl1
        '
        'BTextEditKomu
        '
        Me.BTextEditKomu.EnterIndex = 0
        Me.BTextEditKomu.EnterMoveNextControl = True
        Me.BTextEditKomu.EnterStop = False
        Me.BTextEditKomu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKomu, "BTextEditKomu")
        Me.BTextEditKomu.Name = "BTextEditKomu"
        Me.BTextEditKomu.NoUpAndDown = True
        Me.BTextEditKomu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditKomu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTextEditKomu.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BButtonEditKomu
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 225)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(663, 24)
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.BEmptySpaceItem1, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(705, 392)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.grpDoklad
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(685, 308)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpDoklad, Me.grpDPH})
        '
        'grpDoklad
        '
        Me.grpDoklad.AppearanceGroup.Options.UseFont = True
        Me.grpDoklad.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem6, Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.SimpleLabelItem3, Me.LayoutControlItem7, Me.LayoutControlItem24, Me.LayoutControlItem10, Me.SimpleLabelItem4, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.SimpleLabelItem5, Me.LayDph, Me.LayoutControlItem20, Me.LayoutControlItem29, Me.SimpleLabelItem6, Me.LayoutControlItem11, Me.LayoutControlItem19, Me.LayoutControlItem14, Me.LayoutControlItem27, Me.LayoutControlItem21, Me.LayoutControlItem23, Me.LayoutControlItem3, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.layPol, Me.LayoutControlItem26, Me.layZjednoduseny, Me.item0, Me.EmptySpaceItem3, Me.layERP, Me.EmptySpaceItem8, Me.LayoutControlItem17, Me.EmptySpaceItem13, Me.EmptySpaceItem5, Me.EmptySpaceItem2, Me.EmptySpaceItem11, Me.item2, Me.item1})
        Me.grpDoklad.Location = New System.Drawing.Point(0, 0)
        Me.grpDoklad.Name = "grpDoklad"
        Me.grpDoklad.OptionsItemText.TextToControlDistance = 5
        Me.grpDoklad.Size = New System.Drawing.Size(661, 261)
        resources.ApplyResources(Me.grpDoklad, "grpDoklad")
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 34)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(135, 17)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(135, 34)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(122, 17)
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(36, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem2.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(257, 34)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(121, 17)
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(31, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 51)
        Me.SimpleLabelItem3.MaxSize = New System.Drawing.Size(0, 24)
        Me.SimpleLabelItem3.MinSize = New System.Drawing.Size(52, 24)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(135, 24)
        Me.SimpleLabelItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditPrijemZaklad
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(135, 51)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BCalcEditPrijem
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(135, 102)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditVydajZaklad
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(257, 51)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AllowHotTrack = False
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 75)
        Me.SimpleLabelItem4.MaxSize = New System.Drawing.Size(52, 20)
        Me.SimpleLabelItem4.MinSize = New System.Drawing.Size(52, 20)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(52, 27)
        Me.SimpleLabelItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(20, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCalcEditPrijemDPH
        Me.LayoutControlItem12.Location = New System.Drawing.Point(135, 75)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(122, 27)
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCalcEditVydajDPH
        Me.LayoutControlItem13.Location = New System.Drawing.Point(257, 75)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(121, 27)
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.AllowHotTrack = False
        resources.ApplyResources(Me.SimpleLabelItem5, "SimpleLabelItem5")
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(0, 102)
        Me.SimpleLabelItem5.MinSize = New System.Drawing.Size(52, 17)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(135, 24)
        Me.SimpleLabelItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayDph
        '
        Me.LayDph.Control = Me.BLookUpEditDphSadzba
        resources.ApplyResources(Me.LayDph, "LayDph")
        Me.LayDph.Location = New System.Drawing.Point(52, 75)
        Me.LayDph.MinSize = New System.Drawing.Size(54, 27)
        Me.LayDph.Name = "LayDph"
        Me.LayDph.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayDph.Size = New System.Drawing.Size(83, 27)
        Me.LayDph.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayDph.TextSize = New System.Drawing.Size(0, 0)
        Me.LayDph.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCalcEditPrijemDoklad
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(135, 126)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(122, 24)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BCalcEditVydajDoklad
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(257, 126)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AllowHotTrack = False
        Me.SimpleLabelItem6.AppearanceItemCaption.Font = CType(resources.GetObject("SimpleLabelItem6.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.SimpleLabelItem6.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem6, "SimpleLabelItem6")
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(0, 126)
        Me.SimpleLabelItem6.MinSize = New System.Drawing.Size(86, 21)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(135, 24)
        Me.SimpleLabelItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSearchLookUpOrg
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 186)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(378, 27)
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BTextEditVS
        Me.LayoutControlItem19.Location = New System.Drawing.Point(388, 184)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(108, 29)
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btnZapisatUhradu
        Me.LayoutControlItem14.Location = New System.Drawing.Point(506, 184)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(127, 29)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(127, 29)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(127, 29)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.btnZrusitUhradu
        Me.LayoutControlItem27.Location = New System.Drawing.Point(633, 184)
        Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(28, 29)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BTextEditPoznamka
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 213)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(661, 24)
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BTextEditKomu
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 237)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(661, 24)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditPredkont
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(205, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(173, 24)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(173, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(43, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditXpcProtiUcet
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(388, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(146, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLookUpEditXpcHS
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(544, 0)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(107, 24)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(117, 24)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(13, 13)
        Me.LayoutControlItem16.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(195, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXpcDruh
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 160)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(135, 26)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditCislo
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(145, 160)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(183, 26)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(44, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'layPol
        '
        Me.layPol.Control = Me.BcalcEditPolozka
        resources.ApplyResources(Me.layPol, "layPol")
        Me.layPol.Location = New System.Drawing.Point(328, 160)
        Me.layPol.MaxSize = New System.Drawing.Size(50, 26)
        Me.layPol.MinSize = New System.Drawing.Size(50, 26)
        Me.layPol.Name = "layPol"
        Me.layPol.Size = New System.Drawing.Size(50, 26)
        Me.layPol.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layPol.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layPol.TextSize = New System.Drawing.Size(4, 13)
        Me.layPol.TextToControlDistance = 2
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BCalcEditVydaj
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(257, 102)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'layZjednoduseny
        '
        Me.layZjednoduseny.Control = Me.BCheckEditZjednoduseny
        resources.ApplyResources(Me.layZjednoduseny, "layZjednoduseny")
        Me.layZjednoduseny.Location = New System.Drawing.Point(388, 126)
        Me.layZjednoduseny.Name = "layZjednoduseny"
        Me.layZjednoduseny.Size = New System.Drawing.Size(217, 24)
        Me.layZjednoduseny.TextSize = New System.Drawing.Size(0, 0)
        Me.layZjednoduseny.TextVisible = False
        '
        'item0
        '
        Me.item0.AllowHotTrack = False
        resources.ApplyResources(Me.item0, "item0")
        Me.item0.Location = New System.Drawing.Point(388, 24)
        Me.item0.Name = "item0"
        Me.item0.Size = New System.Drawing.Size(273, 102)
        Me.item0.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(534, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'layERP
        '
        Me.layERP.Control = Me.BCheckEditERP
        Me.layERP.Location = New System.Drawing.Point(605, 126)
        Me.layERP.Name = "layERP"
        Me.layERP.Size = New System.Drawing.Size(56, 24)
        Me.layERP.TextSize = New System.Drawing.Size(0, 0)
        Me.layERP.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 150)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(661, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BLookUpEditXpcZakazka
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(388, 160)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(273, 24)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(48, 13)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem13, "EmptySpaceItem13")
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(135, 160)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(195, 0)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(496, 184)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 29)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(378, 0)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 150)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'item2
        '
        Me.item2.AllowHotTrack = False
        resources.ApplyResources(Me.item2, "item2")
        Me.item2.Location = New System.Drawing.Point(378, 160)
        Me.item2.MaxSize = New System.Drawing.Size(10, 0)
        Me.item2.MinSize = New System.Drawing.Size(10, 10)
        Me.item2.Name = "item2"
        Me.item2.Size = New System.Drawing.Size(10, 53)
        Me.item2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.item2.TextSize = New System.Drawing.Size(0, 0)
        '
        'item1
        '
        Me.item1.AllowHotTrack = False
        resources.ApplyResources(Me.item1, "item1")
        Me.item1.Location = New System.Drawing.Point(0, 24)
        Me.item1.MaxSize = New System.Drawing.Size(0, 10)
        Me.item1.MinSize = New System.Drawing.Size(10, 10)
        Me.item1.Name = "item1"
        Me.item1.Size = New System.Drawing.Size(378, 10)
        Me.item1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.item1.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpDPH
        '
        Me.grpDPH.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem18, Me.LayoutControlItem25, Me.LayoutControlItem8, Me.EmptySpaceItem9, Me.LayoutControlItem28, Me.EmptySpaceItem10, Me.LayoutControlItem9})
        Me.grpDPH.Location = New System.Drawing.Point(0, 0)
        Me.grpDPH.Name = "grpDPH"
        Me.grpDPH.Size = New System.Drawing.Size(661, 261)
        resources.ApplyResources(Me.grpDPH, "grpDPH")
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditDphPlnenie
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(165, 24)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(57, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCheckEditDobropis
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(165, 24)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BTextEditCisloPovodnejFA
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(175, 24)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem25.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem25.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditUcetDPH
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(175, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(494, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(167, 261)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BCalcEditKratenie
        Me.LayoutControlItem28.Location = New System.Drawing.Point(175, 48)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(319, 213)
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(86, 20)
        Me.LayoutControlItem28.TextToControlDistance = 5
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(165, 0)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 261)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCheckEditKoeficient
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(165, 213)
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 308)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(685, 11)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UcPolozkyTlacitka1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 319)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(685, 53)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EditPokladnicnyDoklad
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPokladnicnyDoklad"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditERP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKratenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKoeficient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditKomu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpOrg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVydajDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVydajZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVydaj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcProtiUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BcalcEditPolozka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemDoklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVydajDoklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDphSadzba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPredkont.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDphPlnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZjednoduseny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloPovodnejFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKomu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayDph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZjednoduseny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layERP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
