Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Partial Class EditKartaSkupina
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: Nasledujúci postup je vyžadovaný Návrhárom formulárov systému Windows.
    'Formulár je možné upravovať v Návrhári formulárov systému Windows.
    'Nepoužívajte na úpravu editor kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKartaSkupina))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditMaskaPreObjednavky = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditMaxZlava = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxEditTypPreVykazSpotrebnejDane = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditPoradieSkladov = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditMinimalnaPrirazka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditJazykNazov4 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditJazykNazov3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditJazykNazov2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditJazykNazov1 = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelGridKategZlavy = New ObneDor.Fw.Win.uPanelGrid()
        Me.BLookUpEditXnoPrevadzka = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BSearchLookUpHlavnyDodovatel = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCheckEditPocitatPriemCenuNaNeskl = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXnoKategoria = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckEditVyziadanaCena = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVyziadaneMnozstvo = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditDph = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BCalcEditCena8 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCena7 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCena6 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCena5 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCena4 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCena3 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCena2 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCena1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.UPanelGridZlavy = New ObneDor.Fw.Win.uPanelGrid()
        Me.BLookUpEditUcetObstarania = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditUcetNakladovy = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditHS = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditUcetTrzieb = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditUcetSkladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditOddelenie = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditWebObchod = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemTypPreVykazSpotrebnejDane = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemVyziadanaCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyziadaneMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemWebObchod = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemMaxZlava = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemMaskaPreObjednavky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemMinimalnaPrirazka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLCItemJazykNazov1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCItemJazykNazov2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCItemJazykNazov3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCItemJazykNazov4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPoradieSkladov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditMaskaPreObjednavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMaxZlava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypPreVykazSpotrebnejDane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoradieSkladov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMinimalnaPrirazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditJazykNazov4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditJazykNazov3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditJazykNazov2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditJazykNazov1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpHlavnyDodovatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPocitatPriemCenuNaNeskl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoKategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyziadanaCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyziadaneMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetObstarania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetNakladovy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetTrzieb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetSkladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditOddelenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditWebObchod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypPreVykazSpotrebnejDane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyziadanaCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyziadaneMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemWebObchod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMaxZlava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMaskaPreObjednavky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMinimalnaPrirazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCItemJazykNazov1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCItemJazykNazov2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCItemJazykNazov3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCItemJazykNazov4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoradieSkladov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Nothing
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMaskaPreObjednavky)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMaxZlava)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTypPreVykazSpotrebnejDane)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoradieSkladov)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMinimalnaPrirazka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditJazykNazov4)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditJazykNazov3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditJazykNazov2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditJazykNazov1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKategZlavy)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpHlavnyDodovatel)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPocitatPriemCenuNaNeskl)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoKategoria)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyziadanaCena)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyziadaneMnozstvo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDph)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCena8)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCena7)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCena6)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCena5)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCena4)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCena3)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCena2)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCena1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZlavy)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetObstarania)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetNakladovy)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetTrzieb)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetSkladu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditOddelenie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditWebObchod)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemTypPreVykazSpotrebnejDane})
        Me.BLayoutControl1.LayoutVersion = "6"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(0, 382, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditMaskaPreObjednavky
        '
        Me.BTextEditMaskaPreObjednavky.EnterIndex = 0
        Me.BTextEditMaskaPreObjednavky.EnterStop = False
        Me.BTextEditMaskaPreObjednavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMaskaPreObjednavky, "BTextEditMaskaPreObjednavky")
        Me.BTextEditMaskaPreObjednavky.MenuManager = Me.BarManagerEdit
        Me.BTextEditMaskaPreObjednavky.Name = "BTextEditMaskaPreObjednavky"
        Me.BTextEditMaskaPreObjednavky.NoUpAndDown = True
        Me.BTextEditMaskaPreObjednavky.ReadOnlyKeepNormalColors = True
        Me.BTextEditMaskaPreObjednavky.StyleController = Me.BLayoutControl1
        '
        'BCalcEditMaxZlava
        '
        Me.BCalcEditMaxZlava.EnterIndex = 0
        Me.BCalcEditMaxZlava.EnterStop = False
        Me.BCalcEditMaxZlava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMaxZlava, "BCalcEditMaxZlava")
        Me.BCalcEditMaxZlava.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMaxZlava.Name = "BCalcEditMaxZlava"
        Me.BCalcEditMaxZlava.NemenitDisabledColor = False
        Me.BCalcEditMaxZlava.NezobrazovatKalkulacku = True
        Me.BCalcEditMaxZlava.NezobrazovatNulu = False
        Me.BCalcEditMaxZlava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMaxZlava.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMaxZlava.StyleController = Me.BLayoutControl1
        Me.BCalcEditMaxZlava.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxEditTypPreVykazSpotrebnejDane
        '
        Me.BImageComboBoxEditTypPreVykazSpotrebnejDane.EnterIndex = 0
        Me.BImageComboBoxEditTypPreVykazSpotrebnejDane.EnterStop = False
        Me.BImageComboBoxEditTypPreVykazSpotrebnejDane.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditTypPreVykazSpotrebnejDane, "BImageComboBoxEditTypPreVykazSpotrebnejDane")
        Me.BImageComboBoxEditTypPreVykazSpotrebnejDane.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditTypPreVykazSpotrebnejDane.Name = "BImageComboBoxEditTypPreVykazSpotrebnejDane"
        Me.BImageComboBoxEditTypPreVykazSpotrebnejDane.NoUpAndDown = True
        Me.BImageComboBoxEditTypPreVykazSpotrebnejDane.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTypPreVykazSpotrebnejDane.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditTypPreVykazSpotrebnejDane.StyleController = Me.BLayoutControl1
        '
        'BTextEditPoradieSkladov
        '
        Me.BTextEditPoradieSkladov.EnterIndex = 0
        Me.BTextEditPoradieSkladov.EnterStop = False
        Me.BTextEditPoradieSkladov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoradieSkladov, "BTextEditPoradieSkladov")
        Me.BTextEditPoradieSkladov.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoradieSkladov.Name = "BTextEditPoradieSkladov"
        Me.BTextEditPoradieSkladov.NoUpAndDown = True
        Me.BTextEditPoradieSkladov.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoradieSkladov.StyleController = Me.BLayoutControl1
        '
        'BCalcEditMinimalnaPrirazka
        '
        Me.BCalcEditMinimalnaPrirazka.EnterIndex = 0
        Me.BCalcEditMinimalnaPrirazka.EnterStop = False
        Me.BCalcEditMinimalnaPrirazka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMinimalnaPrirazka, "BCalcEditMinimalnaPrirazka")
        Me.BCalcEditMinimalnaPrirazka.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMinimalnaPrirazka.Name = "BCalcEditMinimalnaPrirazka"
        Me.BCalcEditMinimalnaPrirazka.NemenitDisabledColor = False
        Me.BCalcEditMinimalnaPrirazka.NezobrazovatKalkulacku = True
        Me.BCalcEditMinimalnaPrirazka.NezobrazovatNulu = False
        Me.BCalcEditMinimalnaPrirazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMinimalnaPrirazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMinimalnaPrirazka.StyleController = Me.BLayoutControl1
        Me.BCalcEditMinimalnaPrirazka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditJazykNazov4
        '
        Me.BTextEditJazykNazov4.EnterIndex = 0
        Me.BTextEditJazykNazov4.EnterStop = False
        Me.BTextEditJazykNazov4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditJazykNazov4, "BTextEditJazykNazov4")
        Me.BTextEditJazykNazov4.MenuManager = Me.BarManagerEdit
        Me.BTextEditJazykNazov4.Name = "BTextEditJazykNazov4"
        Me.BTextEditJazykNazov4.NoUpAndDown = True
        Me.BTextEditJazykNazov4.ReadOnlyKeepNormalColors = True
        Me.BTextEditJazykNazov4.StyleController = Me.BLayoutControl1
        '
        'BTextEditJazykNazov3
        '
        Me.BTextEditJazykNazov3.EnterIndex = 0
        Me.BTextEditJazykNazov3.EnterStop = False
        Me.BTextEditJazykNazov3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditJazykNazov3, "BTextEditJazykNazov3")
        Me.BTextEditJazykNazov3.MenuManager = Me.BarManagerEdit
        Me.BTextEditJazykNazov3.Name = "BTextEditJazykNazov3"
        Me.BTextEditJazykNazov3.NoUpAndDown = True
        Me.BTextEditJazykNazov3.ReadOnlyKeepNormalColors = True
        Me.BTextEditJazykNazov3.StyleController = Me.BLayoutControl1
        '
        'BTextEditJazykNazov2
        '
        Me.BTextEditJazykNazov2.EnterIndex = 0
        Me.BTextEditJazykNazov2.EnterStop = False
        Me.BTextEditJazykNazov2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditJazykNazov2, "BTextEditJazykNazov2")
        Me.BTextEditJazykNazov2.MenuManager = Me.BarManagerEdit
        Me.BTextEditJazykNazov2.Name = "BTextEditJazykNazov2"
        Me.BTextEditJazykNazov2.NoUpAndDown = True
        Me.BTextEditJazykNazov2.ReadOnlyKeepNormalColors = True
        Me.BTextEditJazykNazov2.StyleController = Me.BLayoutControl1
        '
        'BTextEditJazykNazov1
        '
        Me.BTextEditJazykNazov1.EnterIndex = 0
        Me.BTextEditJazykNazov1.EnterStop = False
        Me.BTextEditJazykNazov1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditJazykNazov1, "BTextEditJazykNazov1")
        Me.BTextEditJazykNazov1.MenuManager = Me.BarManagerEdit
        Me.BTextEditJazykNazov1.Name = "BTextEditJazykNazov1"
        Me.BTextEditJazykNazov1.NoUpAndDown = True
        Me.BTextEditJazykNazov1.ReadOnlyKeepNormalColors = True
        Me.BTextEditJazykNazov1.StyleController = Me.BLayoutControl1
        '
        'UPanelGridKategZlavy
        '
        Me.UPanelGridKategZlavy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKategZlavy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridKategZlavy.ChangeColumnsDict = Nothing
        Me.UPanelGridKategZlavy.DataObjectType = Nothing
        Me.UPanelGridKategZlavy.DataSource = Nothing
        Me.UPanelGridKategZlavy.DataTypeCollection = Nothing
        Me.UPanelGridKategZlavy.DC_Postfix = ""
        Me.UPanelGridKategZlavy.ExportImport = False
        Me.UPanelGridKategZlavy.filteringUIContext = Nothing
        Me.UPanelGridKategZlavy.FormatColumnsDict = Nothing
        Me.UPanelGridKategZlavy.GridID = Nothing
        Me.UPanelGridKategZlavy.GridStatusBar = 0
        Me.UPanelGridKategZlavy.IsLinqDatasource = False
        Me.UPanelGridKategZlavy.jePrezeraciMod = False
        Me.UPanelGridKategZlavy.KontrolovatChybneSumare = False
        Me.UPanelGridKategZlavy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridKategZlavy, "UPanelGridKategZlavy")
        Me.UPanelGridKategZlavy.MaSumary = False
        Me.UPanelGridKategZlavy.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridKategZlavy.Name = "UPanelGridKategZlavy"
        Me.UPanelGridKategZlavy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKategZlavy.NechcemNacitavatPohlady = False
        Me.UPanelGridKategZlavy.NechcemSpravuFiltrov = False
        Me.UPanelGridKategZlavy.NedavatMesiacDoTextu = False
        Me.UPanelGridKategZlavy.NotSaveRestore = False
        Me.UPanelGridKategZlavy.oAplikaciaData = Nothing
        Me.UPanelGridKategZlavy.oAplikaciaWin = Nothing
        Me.UPanelGridKategZlavy.ObdobiePanelu = Nothing
        Me.UPanelGridKategZlavy.Oid = ""
        Me.UPanelGridKategZlavy.oStlpceHelper = Nothing
        Me.UPanelGridKategZlavy.ParentPanel = Nothing
        Me.UPanelGridKategZlavy.PivotForm = Nothing
        Me.UPanelGridKategZlavy.PomObjectType = Nothing
        Me.UPanelGridKategZlavy.PovolDragDropNaPaneli = False
        Me.UPanelGridKategZlavy.PriamaTlac = False
        Me.UPanelGridKategZlavy.QuickSearchEnabled = False
        Me.UPanelGridKategZlavy.RiadkovaEditacia = False
        Me.UPanelGridKategZlavy.RokVisible = False
        Me.UPanelGridKategZlavy.SchovavatTooBar = False
        Me.UPanelGridKategZlavy.SchovavatZalozku = False
        Me.UPanelGridKategZlavy.SpravcaRozlozeni = Nothing
        Me.UPanelGridKategZlavy.StlpcePostFix = Nothing
        Me.UPanelGridKategZlavy.StlpcePostFixPivot = Nothing
        Me.UPanelGridKategZlavy.Uow = Nothing
        Me.UPanelGridKategZlavy.UseQuickSearch = True
        Me.UPanelGridKategZlavy.ZakazKopia = False
        Me.UPanelGridKategZlavy.ZobrazitBarNadpis = True
        '
        'BLookUpEditXnoPrevadzka
        '
        Me.BLookUpEditXnoPrevadzka.DajLenPrezeranie = False
        Me.BLookUpEditXnoPrevadzka.DetailMember = Nothing
        Me.BLookUpEditXnoPrevadzka.EditValueObject = Nothing
        Me.BLookUpEditXnoPrevadzka.EnterIndex = 0
        Me.BLookUpEditXnoPrevadzka.EnterStop = False
        Me.BLookUpEditXnoPrevadzka.Funkcie = Nothing
        Me.BLookUpEditXnoPrevadzka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoPrevadzka, "BLookUpEditXnoPrevadzka")
        Me.BLookUpEditXnoPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPrevadzka.Name = "BLookUpEditXnoPrevadzka"
        Me.BLookUpEditXnoPrevadzka.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPrevadzka.NoUpAndDown = True
        Me.BLookUpEditXnoPrevadzka.ParentObject = Nothing
        Me.BLookUpEditXnoPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPrevadzka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoPrevadzka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPrevadzka.VypniEditTlacitka = False
        Me.BLookUpEditXnoPrevadzka.VypniGridTlacitko = False
        Me.BLookUpEditXnoPrevadzka.VypniNovy = False
        Me.BLookUpEditXnoPrevadzka.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpHlavnyDodovatel
        '
        Me.BSearchLookUpHlavnyDodovatel.CriteriaIgnorovat = False
        Me.BSearchLookUpHlavnyDodovatel.DajLenPrezeranie = False
        Me.BSearchLookUpHlavnyDodovatel.DetailMember = Nothing
        Me.BSearchLookUpHlavnyDodovatel.EditValueObject = Nothing
        Me.BSearchLookUpHlavnyDodovatel.EnterIndex = 0
        Me.BSearchLookUpHlavnyDodovatel.EnterMoveNextControl = True
        Me.BSearchLookUpHlavnyDodovatel.EnterStop = False
        Me.BSearchLookUpHlavnyDodovatel.Funkcie = Nothing
        Me.BSearchLookUpHlavnyDodovatel.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpHlavnyDodovatel.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpHlavnyDodovatel, "BSearchLookUpHlavnyDodovatel")
        Me.BSearchLookUpHlavnyDodovatel.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpHlavnyDodovatel.Name = "BSearchLookUpHlavnyDodovatel"
        Me.BSearchLookUpHlavnyDodovatel.NoUpAndDown = True
        Me.BSearchLookUpHlavnyDodovatel.OknoZVonka = False
        Me.BSearchLookUpHlavnyDodovatel.ParentObject = Nothing
        Me.BSearchLookUpHlavnyDodovatel.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpHlavnyDodovatel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpHlavnyDodovatel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpHlavnyDodovatel.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpHlavnyDodovatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpHlavnyDodovatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpHlavnyDodovatel.Properties.NullText = resources.GetString("BSearchLookUpHlavnyDodovatel.Properties.NullText")
        Me.BSearchLookUpHlavnyDodovatel.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpHlavnyDodovatel.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpHlavnyDodovatel.View = Nothing
        Me.BSearchLookUpHlavnyDodovatel.VypniEditTlacitka = False
        Me.BSearchLookUpHlavnyDodovatel.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpHlavnyDodovatel.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BCheckEditPocitatPriemCenuNaNeskl
        '
        Me.BCheckEditPocitatPriemCenuNaNeskl.EnterIndex = 0
        Me.BCheckEditPocitatPriemCenuNaNeskl.EnterStop = False
        Me.BCheckEditPocitatPriemCenuNaNeskl.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPocitatPriemCenuNaNeskl, "BCheckEditPocitatPriemCenuNaNeskl")
        Me.BCheckEditPocitatPriemCenuNaNeskl.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPocitatPriemCenuNaNeskl.Name = "BCheckEditPocitatPriemCenuNaNeskl"
        Me.BCheckEditPocitatPriemCenuNaNeskl.Properties.Caption = resources.GetString("BCheckEditPocitatPriemCenuNaNeskl.Properties.Caption")
        Me.BCheckEditPocitatPriemCenuNaNeskl.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoKategoria
        '
        Me.BLookUpEditXnoKategoria.DajLenPrezeranie = False
        Me.BLookUpEditXnoKategoria.DetailMember = Nothing
        Me.BLookUpEditXnoKategoria.EditValueObject = Nothing
        Me.BLookUpEditXnoKategoria.EnterIndex = 0
        Me.BLookUpEditXnoKategoria.EnterStop = False
        Me.BLookUpEditXnoKategoria.Funkcie = Nothing
        Me.BLookUpEditXnoKategoria.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoKategoria, "BLookUpEditXnoKategoria")
        Me.BLookUpEditXnoKategoria.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoKategoria.Name = "BLookUpEditXnoKategoria"
        Me.BLookUpEditXnoKategoria.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoKategoria.NoUpAndDown = True
        Me.BLookUpEditXnoKategoria.ParentObject = Nothing
        Me.BLookUpEditXnoKategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoKategoria.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoKategoria.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoKategoria.VypniEditTlacitka = False
        Me.BLookUpEditXnoKategoria.VypniGridTlacitko = False
        Me.BLookUpEditXnoKategoria.VypniNovy = False
        Me.BLookUpEditXnoKategoria.VypniTriBodkyTlacitka = False
        '
        'BCheckEditVyziadanaCena
        '
        Me.BCheckEditVyziadanaCena.EnterIndex = 0
        Me.BCheckEditVyziadanaCena.EnterStop = False
        Me.BCheckEditVyziadanaCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVyziadanaCena, "BCheckEditVyziadanaCena")
        Me.BCheckEditVyziadanaCena.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVyziadanaCena.Name = "BCheckEditVyziadanaCena"
        Me.BCheckEditVyziadanaCena.Properties.Caption = resources.GetString("BCheckEditVyziadanaCena.Properties.Caption")
        Me.BCheckEditVyziadanaCena.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVyziadaneMnozstvo
        '
        Me.BCheckEditVyziadaneMnozstvo.EnterIndex = 0
        Me.BCheckEditVyziadaneMnozstvo.EnterStop = False
        Me.BCheckEditVyziadaneMnozstvo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVyziadaneMnozstvo, "BCheckEditVyziadaneMnozstvo")
        Me.BCheckEditVyziadaneMnozstvo.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVyziadaneMnozstvo.Name = "BCheckEditVyziadaneMnozstvo"
        Me.BCheckEditVyziadaneMnozstvo.Properties.Caption = resources.GetString("BCheckEditVyziadaneMnozstvo.Properties.Caption")
        Me.BCheckEditVyziadaneMnozstvo.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditDph
        '
        Me.BLookUpEditDph.DajLenPrezeranie = False
        Me.BLookUpEditDph.EditValueObject = Nothing
        Me.BLookUpEditDph.EnterIndex = 0
        Me.BLookUpEditDph.EnterMoveNextControl = True
        Me.BLookUpEditDph.EnterStop = False
        Me.BLookUpEditDph.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDph, "BLookUpEditDph")
        Me.BLookUpEditDph.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDph.Name = "BLookUpEditDph"
        Me.BLookUpEditDph.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDph.NoUpAndDown = True
        Me.BLookUpEditDph.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDph.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditDph.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDph.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditDph.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDph.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDph.Properties.NullText = resources.GetString("BLookUpEditDph.Properties.NullText")
        Me.BLookUpEditDph.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDph.VypniTriBodkyTlacitka = False
        '
        'BLabelControl1
        '
        Me.BLabelControl1.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl1, "BLabelControl1")
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        '
        'BCalcEditCena8
        '
        Me.BCalcEditCena8.EnterIndex = 0
        Me.BCalcEditCena8.EnterStop = False
        Me.BCalcEditCena8.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCena8, "BCalcEditCena8")
        Me.BCalcEditCena8.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCena8.Name = "BCalcEditCena8"
        Me.BCalcEditCena8.NemenitDisabledColor = False
        Me.BCalcEditCena8.NezobrazovatKalkulacku = True
        Me.BCalcEditCena8.NezobrazovatNulu = False
        Me.BCalcEditCena8.StyleController = Me.BLayoutControl1
        Me.BCalcEditCena8.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCena7
        '
        Me.BCalcEditCena7.EnterIndex = 0
        Me.BCalcEditCena7.EnterStop = False
        Me.BCalcEditCena7.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCena7, "BCalcEditCena7")
        Me.BCalcEditCena7.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCena7.Name = "BCalcEditCena7"
        Me.BCalcEditCena7.NemenitDisabledColor = False
        Me.BCalcEditCena7.NezobrazovatKalkulacku = True
        Me.BCalcEditCena7.NezobrazovatNulu = False
        Me.BCalcEditCena7.StyleController = Me.BLayoutControl1
        Me.BCalcEditCena7.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCena6
        '
        Me.BCalcEditCena6.EnterIndex = 0
        Me.BCalcEditCena6.EnterStop = False
        Me.BCalcEditCena6.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCena6, "BCalcEditCena6")
        Me.BCalcEditCena6.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCena6.Name = "BCalcEditCena6"
        Me.BCalcEditCena6.NemenitDisabledColor = False
        Me.BCalcEditCena6.NezobrazovatKalkulacku = True
        Me.BCalcEditCena6.NezobrazovatNulu = False
        Me.BCalcEditCena6.StyleController = Me.BLayoutControl1
        Me.BCalcEditCena6.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCena5
        '
        Me.BCalcEditCena5.EnterIndex = 0
        Me.BCalcEditCena5.EnterStop = False
        Me.BCalcEditCena5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCena5, "BCalcEditCena5")
        Me.BCalcEditCena5.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCena5.Name = "BCalcEditCena5"
        Me.BCalcEditCena5.NemenitDisabledColor = False
        Me.BCalcEditCena5.NezobrazovatKalkulacku = True
        Me.BCalcEditCena5.NezobrazovatNulu = False
        Me.BCalcEditCena5.StyleController = Me.BLayoutControl1
        Me.BCalcEditCena5.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCena4
        '
        Me.BCalcEditCena4.EnterIndex = 0
        Me.BCalcEditCena4.EnterStop = False
        Me.BCalcEditCena4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCena4, "BCalcEditCena4")
        Me.BCalcEditCena4.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCena4.Name = "BCalcEditCena4"
        Me.BCalcEditCena4.NemenitDisabledColor = False
        Me.BCalcEditCena4.NezobrazovatKalkulacku = True
        Me.BCalcEditCena4.NezobrazovatNulu = False
        Me.BCalcEditCena4.StyleController = Me.BLayoutControl1
        Me.BCalcEditCena4.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCena3
        '
        Me.BCalcEditCena3.EnterIndex = 0
        Me.BCalcEditCena3.EnterStop = False
        Me.BCalcEditCena3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCena3, "BCalcEditCena3")
        Me.BCalcEditCena3.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCena3.Name = "BCalcEditCena3"
        Me.BCalcEditCena3.NemenitDisabledColor = False
        Me.BCalcEditCena3.NezobrazovatKalkulacku = True
        Me.BCalcEditCena3.NezobrazovatNulu = False
        Me.BCalcEditCena3.StyleController = Me.BLayoutControl1
        Me.BCalcEditCena3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCena2
        '
        Me.BCalcEditCena2.EnterIndex = 0
        Me.BCalcEditCena2.EnterStop = False
        Me.BCalcEditCena2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCena2, "BCalcEditCena2")
        Me.BCalcEditCena2.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCena2.Name = "BCalcEditCena2"
        Me.BCalcEditCena2.NemenitDisabledColor = False
        Me.BCalcEditCena2.NezobrazovatKalkulacku = True
        Me.BCalcEditCena2.NezobrazovatNulu = False
        Me.BCalcEditCena2.StyleController = Me.BLayoutControl1
        Me.BCalcEditCena2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCena1
        '
        Me.BCalcEditCena1.EnterIndex = 0
        Me.BCalcEditCena1.EnterMoveNextControl = True
        Me.BCalcEditCena1.EnterStop = False
        Me.BCalcEditCena1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCena1, "BCalcEditCena1")
        Me.BCalcEditCena1.Name = "BCalcEditCena1"
        Me.BCalcEditCena1.NemenitDisabledColor = False
        Me.BCalcEditCena1.NezobrazovatKalkulacku = True
        Me.BCalcEditCena1.NezobrazovatNulu = False
        Me.BCalcEditCena1.StyleController = Me.BLayoutControl1
        Me.BCalcEditCena1.ZobrazovatNulyZaDesCiarkou = False
        '
        'UPanelGridZlavy
        '
        Me.UPanelGridZlavy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZlavy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZlavy.ChangeColumnsDict = Nothing
        Me.UPanelGridZlavy.DataObjectType = Nothing
        Me.UPanelGridZlavy.DataSource = Nothing
        Me.UPanelGridZlavy.DataTypeCollection = Nothing
        Me.UPanelGridZlavy.DC_Postfix = ""
        Me.UPanelGridZlavy.ExportImport = False
        Me.UPanelGridZlavy.filteringUIContext = Nothing
        Me.UPanelGridZlavy.FormatColumnsDict = Nothing
        Me.UPanelGridZlavy.GridID = Nothing
        Me.UPanelGridZlavy.GridStatusBar = 0
        Me.UPanelGridZlavy.IsLinqDatasource = False
        Me.UPanelGridZlavy.jePrezeraciMod = False
        Me.UPanelGridZlavy.KontrolovatChybneSumare = False
        Me.UPanelGridZlavy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZlavy, "UPanelGridZlavy")
        Me.UPanelGridZlavy.MaSumary = False
        Me.UPanelGridZlavy.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZlavy.Name = "UPanelGridZlavy"
        Me.UPanelGridZlavy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZlavy.NechcemNacitavatPohlady = False
        Me.UPanelGridZlavy.NechcemSpravuFiltrov = False
        Me.UPanelGridZlavy.NedavatMesiacDoTextu = False
        Me.UPanelGridZlavy.NotSaveRestore = False
        Me.UPanelGridZlavy.oAplikaciaData = Nothing
        Me.UPanelGridZlavy.oAplikaciaWin = Nothing
        Me.UPanelGridZlavy.ObdobiePanelu = Nothing
        Me.UPanelGridZlavy.Oid = ""
        Me.UPanelGridZlavy.oStlpceHelper = Nothing
        Me.UPanelGridZlavy.ParentPanel = Nothing
        Me.UPanelGridZlavy.PivotForm = Nothing
        Me.UPanelGridZlavy.PomObjectType = Nothing
        Me.UPanelGridZlavy.PovolDragDropNaPaneli = False
        Me.UPanelGridZlavy.PriamaTlac = False
        Me.UPanelGridZlavy.QuickSearchEnabled = False
        Me.UPanelGridZlavy.RiadkovaEditacia = False
        Me.UPanelGridZlavy.RokVisible = False
        Me.UPanelGridZlavy.SchovavatTooBar = False
        Me.UPanelGridZlavy.SchovavatZalozku = False
        Me.UPanelGridZlavy.SpravcaRozlozeni = Nothing
        Me.UPanelGridZlavy.StlpcePostFix = Nothing
        Me.UPanelGridZlavy.StlpcePostFixPivot = Nothing
        Me.UPanelGridZlavy.Uow = Nothing
        Me.UPanelGridZlavy.UseQuickSearch = True
        Me.UPanelGridZlavy.ZakazKopia = False
        Me.UPanelGridZlavy.ZobrazitBarNadpis = True
        '
        'BLookUpEditUcetObstarania
        '
        Me.BLookUpEditUcetObstarania.DajLenPrezeranie = False
        resources.ApplyResources(Me.BLookUpEditUcetObstarania, "BLookUpEditUcetObstarania")
        Me.BLookUpEditUcetObstarania.EditValueObject = Nothing
        Me.BLookUpEditUcetObstarania.EnterIndex = 0
        Me.BLookUpEditUcetObstarania.EnterMoveNextControl = True
        Me.BLookUpEditUcetObstarania.EnterStop = False
        Me.BLookUpEditUcetObstarania.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUcetObstarania.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditUcetObstarania.Name = "BLookUpEditUcetObstarania"
        Me.BLookUpEditUcetObstarania.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetObstarania.NoUpAndDown = True
        Me.BLookUpEditUcetObstarania.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetObstarania.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditUcetObstarania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetObstarania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetObstarania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetObstarania.Properties.ImmediatePopup = True
        Me.BLookUpEditUcetObstarania.Properties.NullText = resources.GetString("BLookUpEditUcetObstarania.Properties.NullText")
        Me.BLookUpEditUcetObstarania.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetObstarania.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetNakladovy
        '
        Me.BLookUpEditUcetNakladovy.DajLenPrezeranie = False
        resources.ApplyResources(Me.BLookUpEditUcetNakladovy, "BLookUpEditUcetNakladovy")
        Me.BLookUpEditUcetNakladovy.EditValueObject = Nothing
        Me.BLookUpEditUcetNakladovy.EnterIndex = 0
        Me.BLookUpEditUcetNakladovy.EnterMoveNextControl = True
        Me.BLookUpEditUcetNakladovy.EnterStop = False
        Me.BLookUpEditUcetNakladovy.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUcetNakladovy.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditUcetNakladovy.Name = "BLookUpEditUcetNakladovy"
        Me.BLookUpEditUcetNakladovy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetNakladovy.NoUpAndDown = True
        Me.BLookUpEditUcetNakladovy.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetNakladovy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditUcetNakladovy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetNakladovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetNakladovy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetNakladovy.Properties.ImmediatePopup = True
        Me.BLookUpEditUcetNakladovy.Properties.NullText = resources.GetString("BLookUpEditUcetNakladovy.Properties.NullText")
        Me.BLookUpEditUcetNakladovy.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetNakladovy.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditHS
        '
        Me.BLookUpEditHS.DajLenPrezeranie = False
        Me.BLookUpEditHS.DetailMember = Nothing
        resources.ApplyResources(Me.BLookUpEditHS, "BLookUpEditHS")
        Me.BLookUpEditHS.EditValueObject = Nothing
        Me.BLookUpEditHS.EnterIndex = 0
        Me.BLookUpEditHS.EnterMoveNextControl = True
        Me.BLookUpEditHS.EnterStop = False
        Me.BLookUpEditHS.Funkcie = Nothing
        Me.BLookUpEditHS.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditHS.Name = "BLookUpEditHS"
        Me.BLookUpEditHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHS.NoUpAndDown = True
        Me.BLookUpEditHS.ParentObject = Nothing
        Me.BLookUpEditHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditHS.Properties.ImmediatePopup = True
        Me.BLookUpEditHS.Properties.NullText = resources.GetString("BLookUpEditHS.Properties.NullText")
        Me.BLookUpEditHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditHS.VypniEditTlacitka = False
        Me.BLookUpEditHS.VypniGridTlacitko = False
        Me.BLookUpEditHS.VypniNovy = False
        Me.BLookUpEditHS.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetTrzieb
        '
        Me.BLookUpEditUcetTrzieb.DajLenPrezeranie = False
        resources.ApplyResources(Me.BLookUpEditUcetTrzieb, "BLookUpEditUcetTrzieb")
        Me.BLookUpEditUcetTrzieb.EditValueObject = Nothing
        Me.BLookUpEditUcetTrzieb.EnterIndex = 0
        Me.BLookUpEditUcetTrzieb.EnterMoveNextControl = True
        Me.BLookUpEditUcetTrzieb.EnterStop = False
        Me.BLookUpEditUcetTrzieb.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUcetTrzieb.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditUcetTrzieb.Name = "BLookUpEditUcetTrzieb"
        Me.BLookUpEditUcetTrzieb.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetTrzieb.NoUpAndDown = True
        Me.BLookUpEditUcetTrzieb.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetTrzieb.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditUcetTrzieb.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetTrzieb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetTrzieb.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetTrzieb.Properties.ImmediatePopup = True
        Me.BLookUpEditUcetTrzieb.Properties.NullText = resources.GetString("BLookUpEditUcetTrzieb.Properties.NullText")
        Me.BLookUpEditUcetTrzieb.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetTrzieb.VypniTriBodkyTlacitka = False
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
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterMoveNextControl = True
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo, "BTextEditCislo")
        Me.BTextEditCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditUcetSkladu
        '
        Me.BLookUpEditUcetSkladu.DajLenPrezeranie = False
        resources.ApplyResources(Me.BLookUpEditUcetSkladu, "BLookUpEditUcetSkladu")
        Me.BLookUpEditUcetSkladu.EditValueObject = Nothing
        Me.BLookUpEditUcetSkladu.EnterIndex = 0
        Me.BLookUpEditUcetSkladu.EnterMoveNextControl = True
        Me.BLookUpEditUcetSkladu.EnterStop = False
        Me.BLookUpEditUcetSkladu.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUcetSkladu.Name = "BLookUpEditUcetSkladu"
        Me.BLookUpEditUcetSkladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetSkladu.NoUpAndDown = True
        Me.BLookUpEditUcetSkladu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetSkladu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditUcetSkladu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetSkladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetSkladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetSkladu.Properties.ImmediatePopup = True
        Me.BLookUpEditUcetSkladu.Properties.NullText = resources.GetString("BLookUpEditUcetSkladu.Properties.NullText")
        Me.BLookUpEditUcetSkladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetSkladu.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditOddelenie
        '
        Me.BLookUpEditOddelenie.DajLenPrezeranie = False
        resources.ApplyResources(Me.BLookUpEditOddelenie, "BLookUpEditOddelenie")
        Me.BLookUpEditOddelenie.EditValueObject = Nothing
        Me.BLookUpEditOddelenie.EnterIndex = 0
        Me.BLookUpEditOddelenie.EnterMoveNextControl = True
        Me.BLookUpEditOddelenie.EnterStop = False
        Me.BLookUpEditOddelenie.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditOddelenie.Name = "BLookUpEditOddelenie"
        Me.BLookUpEditOddelenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditOddelenie.NoUpAndDown = True
        Me.BLookUpEditOddelenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditOddelenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditOddelenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditOddelenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditOddelenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditOddelenie.Properties.ImmediatePopup = True
        Me.BLookUpEditOddelenie.Properties.NullText = resources.GetString("BLookUpEditOddelenie.Properties.NullText")
        Me.BLookUpEditOddelenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditOddelenie.VypniTriBodkyTlacitka = False
        '
        'BCheckEditWebObchod
        '
        Me.BCheckEditWebObchod.EnterIndex = 0
        Me.BCheckEditWebObchod.EnterStop = False
        Me.BCheckEditWebObchod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditWebObchod, "BCheckEditWebObchod")
        Me.BCheckEditWebObchod.Name = "BCheckEditWebObchod"
        Me.BCheckEditWebObchod.Properties.Caption = resources.GetString("BCheckEditWebObchod.Properties.Caption")
        Me.BCheckEditWebObchod.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemTypPreVykazSpotrebnejDane
        '
        Me.BLayoutControlItemTypPreVykazSpotrebnejDane.Control = Me.BImageComboBoxEditTypPreVykazSpotrebnejDane
        Me.BLayoutControlItemTypPreVykazSpotrebnejDane.Location = New System.Drawing.Point(250, 256)
        Me.BLayoutControlItemTypPreVykazSpotrebnejDane.Name = "BLayoutControlItemTypPreVykazSpotrebnejDane"
        Me.BLayoutControlItemTypPreVykazSpotrebnejDane.Size = New System.Drawing.Size(209, 24)
        resources.ApplyResources(Me.BLayoutControlItemTypPreVykazSpotrebnejDane, "BLayoutControlItemTypPreVykazSpotrebnejDane")
        Me.BLayoutControlItemTypPreVykazSpotrebnejDane.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemTypPreVykazSpotrebnejDane.TextSize = New System.Drawing.Size(150, 13)
        Me.BLayoutControlItemTypPreVykazSpotrebnejDane.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(658, 371)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(638, 351)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup4, Me.BLayoutControlGroup2, Me.LayoutControlGroup3, Me.BLayoutControlGroup1})
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.EmptySpaceItem5, Me.LayoutControlItem17, Me.LayoutControlGroup7, Me.LayoutControlGroup8, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.EmptySpaceItem9, Me.LayoutControlItem23, Me.LayoutControlItem21, Me.EmptySpaceItem11, Me.EmptySpaceItem10, Me.LayoutControlItem24, Me.EmptySpaceItem12, Me.LayoutControlItemWebObchod, Me.BLayoutControlItemMaxZlava, Me.BEmptySpaceItem3, Me.BLayoutControlItemMaskaPreObjednavky})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(612, 302)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditHS
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(183, 48)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(185, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(612, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditCislo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(356, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(52, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(356, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(256, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BLookUpEditDph
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup7.GroupBordersVisible = False
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemVyziadanaCena, Me.LayoutControlItemVyziadaneMnozstvo, Me.SimpleLabelItem1})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 10, 10, 10)
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(187, 92)
        Me.LayoutControlGroup7.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 2, 2, 2)
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        '
        'LayoutControlItemVyziadanaCena
        '
        Me.LayoutControlItemVyziadanaCena.Control = Me.BCheckEditVyziadanaCena
        Me.LayoutControlItemVyziadanaCena.Location = New System.Drawing.Point(0, 44)
        Me.LayoutControlItemVyziadanaCena.Name = "LayoutControlItemVyziadanaCena"
        Me.LayoutControlItemVyziadanaCena.Size = New System.Drawing.Size(175, 24)
        Me.LayoutControlItemVyziadanaCena.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemVyziadanaCena.TextVisible = False
        '
        'LayoutControlItemVyziadaneMnozstvo
        '
        Me.LayoutControlItemVyziadaneMnozstvo.Control = Me.BCheckEditVyziadaneMnozstvo
        Me.LayoutControlItemVyziadaneMnozstvo.Location = New System.Drawing.Point(0, 20)
        Me.LayoutControlItemVyziadaneMnozstvo.Name = "LayoutControlItemVyziadaneMnozstvo"
        Me.LayoutControlItemVyziadaneMnozstvo.Size = New System.Drawing.Size(175, 24)
        Me.LayoutControlItemVyziadaneMnozstvo.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemVyziadaneMnozstvo.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(175, 20)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup8.GroupBordersVisible = False
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem7, Me.LayoutControlItem6, Me.LayoutControlItem18, Me.SimpleLabelItem2, Me.EmptySpaceItem2})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(187, 106)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 10, 10)
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(425, 92)
        Me.LayoutControlGroup8.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 2, 2, 2)
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditUcetTrzieb
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 20)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(188, 24)
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(76, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditUcetObstarania
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 44)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(188, 24)
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(76, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditUcetNakladovy
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(198, 20)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(76, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BLookUpEditUcetSkladu
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(198, 44)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(76, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 5)
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(423, 20)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(57, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(188, 20)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BLookUpEditXnoKategoria
        Me.LayoutControlItem19.Location = New System.Drawing.Point(378, 48)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(234, 24)
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCheckEditPocitatPriemCenuNaNeskl
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 232)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(612, 24)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(171, 48)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(12, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(12, 24)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(12, 24)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(368, 48)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 222)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(612, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BSearchLookUpHlavnyDodovatel
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(250, 24)
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BLookUpEditXnoPrevadzka
        Me.LayoutControlItem21.Location = New System.Drawing.Point(260, 82)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(352, 24)
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(52, 13)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(250, 82)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(612, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BLookUpEditOddelenie
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 198)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(177, 24)
        Me.LayoutControlItem24.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem24.TextToControlDistance = 5
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(394, 198)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(218, 24)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemWebObchod
        '
        Me.LayoutControlItemWebObchod.Control = Me.BCheckEditWebObchod
        resources.ApplyResources(Me.LayoutControlItemWebObchod, "LayoutControlItemWebObchod")
        Me.LayoutControlItemWebObchod.Location = New System.Drawing.Point(177, 198)
        Me.LayoutControlItemWebObchod.Name = "LayoutControlItemWebObchod"
        Me.LayoutControlItemWebObchod.Size = New System.Drawing.Size(217, 24)
        Me.LayoutControlItemWebObchod.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemWebObchod.TextVisible = False
        Me.LayoutControlItemWebObchod.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItemMaxZlava
        '
        Me.BLayoutControlItemMaxZlava.Control = Me.BCalcEditMaxZlava
        Me.BLayoutControlItemMaxZlava.Location = New System.Drawing.Point(0, 256)
        Me.BLayoutControlItemMaxZlava.Name = "BLayoutControlItemMaxZlava"
        Me.BLayoutControlItemMaxZlava.Size = New System.Drawing.Size(260, 46)
        resources.ApplyResources(Me.BLayoutControlItemMaxZlava, "BLayoutControlItemMaxZlava")
        Me.BLayoutControlItemMaxZlava.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemMaxZlava.TextSize = New System.Drawing.Size(101, 13)
        Me.BLayoutControlItemMaxZlava.TextToControlDistance = 5
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(260, 280)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(352, 22)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemMaskaPreObjednavky
        '
        Me.BLayoutControlItemMaskaPreObjednavky.Control = Me.BTextEditMaskaPreObjednavky
        Me.BLayoutControlItemMaskaPreObjednavky.Location = New System.Drawing.Point(260, 256)
        Me.BLayoutControlItemMaskaPreObjednavky.Name = "BLayoutControlItemMaskaPreObjednavky"
        Me.BLayoutControlItemMaskaPreObjednavky.Size = New System.Drawing.Size(352, 24)
        resources.ApplyResources(Me.BLayoutControlItemMaskaPreObjednavky, "BLayoutControlItemMaskaPreObjednavky")
        Me.BLayoutControlItemMaskaPreObjednavky.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemMaskaPreObjednavky.TextSize = New System.Drawing.Size(108, 13)
        Me.BLayoutControlItemMaskaPreObjednavky.TextToControlDistance = 5
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.EmptySpaceItem1, Me.EmptySpaceItem4, Me.LayoutControlItem16, Me.BLayoutControlItemMinimalnaPrirazka, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(612, 302)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(44, 17)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCalcEditCena1
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(148, 24)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(83, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditCena2
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(148, 24)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(83, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditCena3
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(148, 24)
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(83, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCalcEditCena4
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 89)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(148, 24)
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(83, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCalcEditCena5
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 113)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(148, 24)
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(83, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCalcEditCena6
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 137)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(148, 24)
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(83, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCalcEditCena7
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 161)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(148, 24)
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(83, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BCalcEditCena8
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 185)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(148, 24)
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(83, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(148, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(464, 209)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 277)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(612, 25)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLabelControl1
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(44, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(104, 17)
        Me.LayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'BLayoutControlItemMinimalnaPrirazka
        '
        Me.BLayoutControlItemMinimalnaPrirazka.Control = Me.BCalcEditMinimalnaPrirazka
        Me.BLayoutControlItemMinimalnaPrirazka.Location = New System.Drawing.Point(0, 253)
        Me.BLayoutControlItemMinimalnaPrirazka.Name = "BLayoutControlItemMinimalnaPrirazka"
        Me.BLayoutControlItemMinimalnaPrirazka.Size = New System.Drawing.Size(168, 24)
        resources.ApplyResources(Me.BLayoutControlItemMinimalnaPrirazka, "BLayoutControlItemMinimalnaPrirazka")
        Me.BLayoutControlItemMinimalnaPrirazka.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemMinimalnaPrirazka.TextSize = New System.Drawing.Size(101, 13)
        Me.BLayoutControlItemMinimalnaPrirazka.TextToControlDistance = 5
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 209)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(612, 44)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(168, 253)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(444, 24)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem13, Me.BLCItemJazykNazov1, Me.BLCItemJazykNazov2, Me.BLCItemJazykNazov3, Me.BLCItemJazykNazov4, Me.BLayoutControlItemPoradieSkladov})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(612, 302)
        resources.ApplyResources(Me.BLayoutControlGroup2, "BLayoutControlGroup2")
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(612, 182)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLCItemJazykNazov1
        '
        Me.BLCItemJazykNazov1.Control = Me.BTextEditJazykNazov1
        Me.BLCItemJazykNazov1.Location = New System.Drawing.Point(0, 0)
        Me.BLCItemJazykNazov1.Name = "BLCItemJazykNazov1"
        Me.BLCItemJazykNazov1.Size = New System.Drawing.Size(612, 24)
        resources.ApplyResources(Me.BLCItemJazykNazov1, "BLCItemJazykNazov1")
        Me.BLCItemJazykNazov1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCItemJazykNazov1.TextSize = New System.Drawing.Size(101, 13)
        Me.BLCItemJazykNazov1.TextToControlDistance = 5
        '
        'BLCItemJazykNazov2
        '
        Me.BLCItemJazykNazov2.Control = Me.BTextEditJazykNazov2
        Me.BLCItemJazykNazov2.Location = New System.Drawing.Point(0, 24)
        Me.BLCItemJazykNazov2.Name = "BLCItemJazykNazov2"
        Me.BLCItemJazykNazov2.Size = New System.Drawing.Size(612, 24)
        resources.ApplyResources(Me.BLCItemJazykNazov2, "BLCItemJazykNazov2")
        Me.BLCItemJazykNazov2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCItemJazykNazov2.TextSize = New System.Drawing.Size(101, 13)
        Me.BLCItemJazykNazov2.TextToControlDistance = 5
        '
        'BLCItemJazykNazov3
        '
        Me.BLCItemJazykNazov3.Control = Me.BTextEditJazykNazov3
        Me.BLCItemJazykNazov3.Location = New System.Drawing.Point(0, 48)
        Me.BLCItemJazykNazov3.Name = "BLCItemJazykNazov3"
        Me.BLCItemJazykNazov3.Size = New System.Drawing.Size(612, 24)
        resources.ApplyResources(Me.BLCItemJazykNazov3, "BLCItemJazykNazov3")
        Me.BLCItemJazykNazov3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCItemJazykNazov3.TextSize = New System.Drawing.Size(101, 13)
        Me.BLCItemJazykNazov3.TextToControlDistance = 5
        '
        'BLCItemJazykNazov4
        '
        Me.BLCItemJazykNazov4.Control = Me.BTextEditJazykNazov4
        Me.BLCItemJazykNazov4.Location = New System.Drawing.Point(0, 72)
        Me.BLCItemJazykNazov4.Name = "BLCItemJazykNazov4"
        Me.BLCItemJazykNazov4.Size = New System.Drawing.Size(612, 24)
        resources.ApplyResources(Me.BLCItemJazykNazov4, "BLCItemJazykNazov4")
        Me.BLCItemJazykNazov4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCItemJazykNazov4.TextSize = New System.Drawing.Size(101, 13)
        Me.BLCItemJazykNazov4.TextToControlDistance = 5
        '
        'BLayoutControlItemPoradieSkladov
        '
        Me.BLayoutControlItemPoradieSkladov.Control = Me.BTextEditPoradieSkladov
        Me.BLayoutControlItemPoradieSkladov.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemPoradieSkladov.Name = "BLayoutControlItemPoradieSkladov"
        Me.BLayoutControlItemPoradieSkladov.Size = New System.Drawing.Size(612, 24)
        resources.ApplyResources(Me.BLayoutControlItemPoradieSkladov, "BLayoutControlItemPoradieSkladov")
        Me.BLayoutControlItemPoradieSkladov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPoradieSkladov.TextSize = New System.Drawing.Size(101, 13)
        Me.BLayoutControlItemPoradieSkladov.TextToControlDistance = 5
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(612, 302)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPanelGridZlavy
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(-5, -5, -5, -5)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(612, 302)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(612, 302)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridKategZlavy
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(-5, -5, -5, -5)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(612, 302)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BLookUpEditHS
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(418, 30)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(76, 13)
        '
        'EditKartaSkupina
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditKartaSkupina"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditMaskaPreObjednavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMaxZlava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypPreVykazSpotrebnejDane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoradieSkladov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMinimalnaPrirazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditJazykNazov4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditJazykNazov3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditJazykNazov2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditJazykNazov1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpHlavnyDodovatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPocitatPriemCenuNaNeskl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoKategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyziadanaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyziadaneMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetObstarania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetNakladovy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetTrzieb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetSkladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditOddelenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditWebObchod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypPreVykazSpotrebnejDane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyziadanaCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyziadaneMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemWebObchod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMaxZlava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMaskaPreObjednavky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMinimalnaPrirazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCItemJazykNazov1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCItemJazykNazov2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCItemJazykNazov3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCItemJazykNazov4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoradieSkladov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
