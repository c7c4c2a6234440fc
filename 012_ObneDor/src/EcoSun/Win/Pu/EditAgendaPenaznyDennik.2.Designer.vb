Namespace EcoSun.Win.Pu
Partial Class EditAgendaPenaznyDennik
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: Nasledujúci postup je nevyhnutný pre programátor Windows Forms
    'Pri jeho úprave postupujte opatrne. Neupravujte ho pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditAgendaPenaznyDennik))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXpcVydaj = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcPrijem = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcUctDoklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BLookUpEditXpcCVvydavok = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditZlucitPolozky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditTextNaVypise = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxAgenda = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditTextDruhPohybu = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditMena = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditPocStav = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditPocStavDat = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditPocStavCM = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditZavierkovyDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditZavierkovyKR = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditIBAN = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditUcet = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKBU = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSwift = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditNulovaP = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditNulovaV = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditZakladnaP = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditZakladnaV = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditDruhDok = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcDruhDokV = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditAdresar = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLookUpEditXpcCisRad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcCisRadV = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcCVprijem = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditPrirastkoveCislovanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemAgenda = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhPohybu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTextNaVypise = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItemPrijemVydaj = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItemDruhDPH = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layMena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPocstavTM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPocstavdatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPocstavCM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemZavKR = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItemZavKrDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZavKrEUR = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemIBAN = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKBU = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSwift = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPrijemNulova = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVydajNulova = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrijemZakladna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVydajZakladna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemPrijem = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemVydaj = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItemDruhDok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhDokV = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemAdresar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCisRad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCisRadV = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemCentove = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layCentovePrijem = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layCentoveVydaj = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPrirastkoveCislovanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXpcVydaj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcPrijem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUctDoklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcCVvydavok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZlucitPolozky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTextNaVypise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxAgenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTextDruhPohybu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPocStavDat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPocStavDat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocStavCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZavierkovyDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZavierkovyDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZavierkovyKR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditIBAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKBU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSwift.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditNulovaP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditNulovaV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZakladnaP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZakladnaV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhDok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcDruhDokV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcCisRad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcCisRadV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcCVprijem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrirastkoveCislovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemAgenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhPohybu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTextNaVypise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemPrijemVydaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemDruhDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPocstavTM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPocstavdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPocstavCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZavKR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZavKrDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZavKrEUR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKBU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSwift, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrijemNulova, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVydajNulova, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrijemZakladna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVydajZakladna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPrijem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVydaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhDok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhDokV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCisRad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCisRadV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemCentove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCentovePrijem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCentoveVydaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrirastkoveCislovanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcVydaj)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcPrijem)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcUctDoklad)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcCVvydavok)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZlucitPolozky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTextNaVypise)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxAgenda)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTextDruhPohybu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocStav)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPocStavDat)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocStavCM)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZavierkovyDatum)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZavierkovyKR)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditIBAN)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUcet)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKBU)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSwift)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditNulovaP)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditNulovaV)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZakladnaP)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZakladnaV)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhDok)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDruhDokV)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditAdresar)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcCisRad)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcCisRadV)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcCVprijem)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrirastkoveCislovanie)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "5"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(582, 429, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLookUpEditXpcVydaj
        '
        Me.BLookUpEditXpcVydaj.DajLenPrezeranie = False
        Me.BLookUpEditXpcVydaj.EditValueObject = Nothing
        Me.BLookUpEditXpcVydaj.EnterIndex = 0
        Me.BLookUpEditXpcVydaj.EnterStop = False
        Me.BLookUpEditXpcVydaj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcVydaj, "BLookUpEditXpcVydaj")
        Me.BLookUpEditXpcVydaj.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcVydaj.Name = "BLookUpEditXpcVydaj"
        Me.BLookUpEditXpcVydaj.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcVydaj.NoUpAndDown = True
        Me.BLookUpEditXpcVydaj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcVydaj.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcVydaj.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcVydaj.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcPrijem
        '
        Me.BLookUpEditXpcPrijem.DajLenPrezeranie = False
        Me.BLookUpEditXpcPrijem.EditValueObject = Nothing
        Me.BLookUpEditXpcPrijem.EnterIndex = 0
        Me.BLookUpEditXpcPrijem.EnterStop = False
        Me.BLookUpEditXpcPrijem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcPrijem, "BLookUpEditXpcPrijem")
        Me.BLookUpEditXpcPrijem.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcPrijem.Name = "BLookUpEditXpcPrijem"
        Me.BLookUpEditXpcPrijem.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcPrijem.NoUpAndDown = True
        Me.BLookUpEditXpcPrijem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcPrijem.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcPrijem.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcPrijem.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcUctDoklad
        '
        Me.BLookUpEditXpcUctDoklad.DajLenPrezeranie = False
        Me.BLookUpEditXpcUctDoklad.EditValueObject = Nothing
        Me.BLookUpEditXpcUctDoklad.EnterIndex = 0
        Me.BLookUpEditXpcUctDoklad.EnterStop = False
        Me.BLookUpEditXpcUctDoklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcUctDoklad, "BLookUpEditXpcUctDoklad")
        Me.BLookUpEditXpcUctDoklad.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcUctDoklad.Name = "BLookUpEditXpcUctDoklad"
        Me.BLookUpEditXpcUctDoklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUctDoklad.NoUpAndDown = True
        Me.BLookUpEditXpcUctDoklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcUctDoklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcUctDoklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcUctDoklad.VypniTriBodkyTlacitka = False
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'BLookUpEditXpcCVvydavok
        '
        Me.BLookUpEditXpcCVvydavok.DajLenPrezeranie = False
        Me.BLookUpEditXpcCVvydavok.EditValueObject = Nothing
        Me.BLookUpEditXpcCVvydavok.EnterIndex = 0
        Me.BLookUpEditXpcCVvydavok.EnterStop = False
        Me.BLookUpEditXpcCVvydavok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcCVvydavok, "BLookUpEditXpcCVvydavok")
        Me.BLookUpEditXpcCVvydavok.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcCVvydavok.Name = "BLookUpEditXpcCVvydavok"
        Me.BLookUpEditXpcCVvydavok.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcCVvydavok.NoUpAndDown = True
        Me.BLookUpEditXpcCVvydavok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcCVvydavok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcCVvydavok.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcCVvydavok.VypniTriBodkyTlacitka = False
        '
        'BCheckEditZlucitPolozky
        '
        Me.BCheckEditZlucitPolozky.EnterIndex = 0
        Me.BCheckEditZlucitPolozky.EnterMoveNextControl = True
        Me.BCheckEditZlucitPolozky.EnterStop = False
        Me.BCheckEditZlucitPolozky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZlucitPolozky, "BCheckEditZlucitPolozky")
        Me.BCheckEditZlucitPolozky.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZlucitPolozky.Name = "BCheckEditZlucitPolozky"
        Me.BCheckEditZlucitPolozky.Properties.Caption = resources.GetString("BCheckEditZlucitPolozky.Properties.Caption")
        Me.BCheckEditZlucitPolozky.StyleController = Me.BLayoutControl1
        '
        'BTextEditTextNaVypise
        '
        Me.BTextEditTextNaVypise.EnterIndex = 0
        Me.BTextEditTextNaVypise.EnterMoveNextControl = True
        Me.BTextEditTextNaVypise.EnterStop = False
        Me.BTextEditTextNaVypise.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTextNaVypise, "BTextEditTextNaVypise")
        Me.BTextEditTextNaVypise.MenuManager = Me.BarManagerEdit
        Me.BTextEditTextNaVypise.Name = "BTextEditTextNaVypise"
        Me.BTextEditTextNaVypise.NoUpAndDown = True
        Me.BTextEditTextNaVypise.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTextNaVypise.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTextNaVypise.ReadOnlyKeepNormalColors = True
        Me.BTextEditTextNaVypise.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxAgenda
        '
        Me.BImageComboBoxAgenda.EnterIndex = 0
        Me.BImageComboBoxAgenda.EnterMoveNextControl = True
        Me.BImageComboBoxAgenda.EnterStop = False
        Me.BImageComboBoxAgenda.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxAgenda, "BImageComboBoxAgenda")
        Me.BImageComboBoxAgenda.Name = "BImageComboBoxAgenda"
        Me.BImageComboBoxAgenda.NoUpAndDown = True
        Me.BImageComboBoxAgenda.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BImageComboBoxAgenda.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxAgenda.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxAgenda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxAgenda.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxAgenda.Properties.NullText = resources.GetString("BImageComboBoxAgenda.Properties.NullText")
        Me.BImageComboBoxAgenda.StyleController = Me.BLayoutControl1
        '
        'BTextEditTextDruhPohybu
        '
        Me.BTextEditTextDruhPohybu.EnterIndex = 0
        Me.BTextEditTextDruhPohybu.EnterMoveNextControl = True
        Me.BTextEditTextDruhPohybu.EnterStop = False
        Me.BTextEditTextDruhPohybu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTextDruhPohybu, "BTextEditTextDruhPohybu")
        Me.BTextEditTextDruhPohybu.Name = "BTextEditTextDruhPohybu"
        Me.BTextEditTextDruhPohybu.NoUpAndDown = True
        Me.BTextEditTextDruhPohybu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTextDruhPohybu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTextDruhPohybu.ReadOnlyKeepNormalColors = True
        Me.BTextEditTextDruhPohybu.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditMena
        '
        Me.BLookUpEditMena.DajLenPrezeranie = False
        Me.BLookUpEditMena.EditValueObject = Nothing
        Me.BLookUpEditMena.EnterIndex = 0
        Me.BLookUpEditMena.EnterMoveNextControl = True
        Me.BLookUpEditMena.EnterStop = False
        Me.BLookUpEditMena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditMena, "BLookUpEditMena")
        Me.BLookUpEditMena.Name = "BLookUpEditMena"
        Me.BLookUpEditMena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMena.NoUpAndDown = True
        Me.BLookUpEditMena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditMena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditMena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditMena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditMena.Properties.NullText = resources.GetString("BLookUpEditMena.Properties.NullText")
        Me.BLookUpEditMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMena.VypniTriBodkyTlacitka = False
        '
        'BCalcEditPocStav
        '
        Me.BCalcEditPocStav.EnterIndex = 0
        Me.BCalcEditPocStav.EnterMoveNextControl = True
        Me.BCalcEditPocStav.EnterStop = False
        Me.BCalcEditPocStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPocStav, "BCalcEditPocStav")
        Me.BCalcEditPocStav.Name = "BCalcEditPocStav"
        Me.BCalcEditPocStav.NemenitDisabledColor = False
        Me.BCalcEditPocStav.NezobrazovatKalkulacku = True
        Me.BCalcEditPocStav.NezobrazovatNulu = False
        Me.BCalcEditPocStav.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocStav.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditPocStavDat
        '
        resources.ApplyResources(Me.BDateEditPocStavDat, "BDateEditPocStavDat")
        Me.BDateEditPocStavDat.EnterIndex = 0
        Me.BDateEditPocStavDat.EnterMoveNextControl = True
        Me.BDateEditPocStavDat.EnterStop = False
        Me.BDateEditPocStavDat.HodnotaAutomatickyPamatat = False
        Me.BDateEditPocStavDat.Name = "BDateEditPocStavDat"
        Me.BDateEditPocStavDat.NoUpAndDown = True
        Me.BDateEditPocStavDat.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPocStavDat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPocStavDat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPocStavDat.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditPocStavDat.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPocStavDat.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPocStavDat.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPocStavDat.Properties.Mask.EditMask = resources.GetString("BDateEditPocStavDat.Properties.Mask.EditMask")
        Me.BDateEditPocStavDat.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditPocStavDat.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditPocStavDat.Properties.ShowWeekNumbers = True
        Me.BDateEditPocStavDat.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPocStavDat.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPocStavCM
        '
        Me.BCalcEditPocStavCM.EnterIndex = 0
        Me.BCalcEditPocStavCM.EnterMoveNextControl = True
        Me.BCalcEditPocStavCM.EnterStop = False
        Me.BCalcEditPocStavCM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPocStavCM, "BCalcEditPocStavCM")
        Me.BCalcEditPocStavCM.Name = "BCalcEditPocStavCM"
        Me.BCalcEditPocStavCM.NemenitDisabledColor = False
        Me.BCalcEditPocStavCM.NezobrazovatKalkulacku = True
        Me.BCalcEditPocStavCM.NezobrazovatNulu = False
        Me.BCalcEditPocStavCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocStavCM.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditZavierkovyDatum
        '
        resources.ApplyResources(Me.BDateEditZavierkovyDatum, "BDateEditZavierkovyDatum")
        Me.BDateEditZavierkovyDatum.EnterIndex = 0
        Me.BDateEditZavierkovyDatum.EnterMoveNextControl = True
        Me.BDateEditZavierkovyDatum.EnterStop = False
        Me.BDateEditZavierkovyDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditZavierkovyDatum.Name = "BDateEditZavierkovyDatum"
        Me.BDateEditZavierkovyDatum.NoUpAndDown = True
        Me.BDateEditZavierkovyDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZavierkovyDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZavierkovyDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZavierkovyDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZavierkovyDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZavierkovyDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZavierkovyDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZavierkovyDatum.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.BDateEditZavierkovyDatum.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.BDateEditZavierkovyDatum.Properties.MaskSettings.Set("mask", "ddd dd.MM.yyyy")
        Me.BDateEditZavierkovyDatum.Properties.ShowWeekNumbers = True
        Me.BDateEditZavierkovyDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZavierkovyDatum.StyleController = Me.BLayoutControl1
        '
        'BCalcEditZavierkovyKR
        '
        Me.BCalcEditZavierkovyKR.EnterIndex = 0
        Me.BCalcEditZavierkovyKR.EnterMoveNextControl = True
        Me.BCalcEditZavierkovyKR.EnterStop = False
        Me.BCalcEditZavierkovyKR.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZavierkovyKR, "BCalcEditZavierkovyKR")
        Me.BCalcEditZavierkovyKR.Name = "BCalcEditZavierkovyKR"
        Me.BCalcEditZavierkovyKR.NemenitDisabledColor = False
        Me.BCalcEditZavierkovyKR.NezobrazovatKalkulacku = True
        Me.BCalcEditZavierkovyKR.NezobrazovatNulu = False
        Me.BCalcEditZavierkovyKR.StyleController = Me.BLayoutControl1
        Me.BCalcEditZavierkovyKR.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditIBAN
        '
        Me.BTextEditIBAN.EnterIndex = 0
        Me.BTextEditIBAN.EnterMoveNextControl = True
        Me.BTextEditIBAN.EnterStop = False
        Me.BTextEditIBAN.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditIBAN, "BTextEditIBAN")
        Me.BTextEditIBAN.Name = "BTextEditIBAN"
        Me.BTextEditIBAN.NoUpAndDown = True
        Me.BTextEditIBAN.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditIBAN.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditIBAN.ReadOnlyKeepNormalColors = True
        Me.BTextEditIBAN.StyleController = Me.BLayoutControl1
        '
        'BTextEditUcet
        '
        Me.BTextEditUcet.EnterIndex = 0
        Me.BTextEditUcet.EnterMoveNextControl = True
        Me.BTextEditUcet.EnterStop = False
        Me.BTextEditUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUcet, "BTextEditUcet")
        Me.BTextEditUcet.Name = "BTextEditUcet"
        Me.BTextEditUcet.NoUpAndDown = True
        Me.BTextEditUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUcet.ReadOnlyKeepNormalColors = True
        Me.BTextEditUcet.StyleController = Me.BLayoutControl1
        '
        'BTextEditKBU
        '
        Me.BTextEditKBU.EnterIndex = 0
        Me.BTextEditKBU.EnterMoveNextControl = True
        Me.BTextEditKBU.EnterStop = False
        Me.BTextEditKBU.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKBU, "BTextEditKBU")
        Me.BTextEditKBU.Name = "BTextEditKBU"
        Me.BTextEditKBU.NoUpAndDown = True
        Me.BTextEditKBU.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKBU.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKBU.ReadOnlyKeepNormalColors = True
        Me.BTextEditKBU.StyleController = Me.BLayoutControl1
        '
        'BTextEditSwift
        '
        Me.BTextEditSwift.EnterIndex = 0
        Me.BTextEditSwift.EnterMoveNextControl = True
        Me.BTextEditSwift.EnterStop = False
        Me.BTextEditSwift.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSwift, "BTextEditSwift")
        Me.BTextEditSwift.Name = "BTextEditSwift"
        Me.BTextEditSwift.NoUpAndDown = True
        Me.BTextEditSwift.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSwift.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSwift.ReadOnlyKeepNormalColors = True
        Me.BTextEditSwift.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditNulovaP
        '
        Me.BLookUpEditNulovaP.DajLenPrezeranie = False
        Me.BLookUpEditNulovaP.EditValueObject = Nothing
        Me.BLookUpEditNulovaP.EnterIndex = 0
        Me.BLookUpEditNulovaP.EnterMoveNextControl = True
        Me.BLookUpEditNulovaP.EnterStop = False
        Me.BLookUpEditNulovaP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditNulovaP, "BLookUpEditNulovaP")
        Me.BLookUpEditNulovaP.Name = "BLookUpEditNulovaP"
        Me.BLookUpEditNulovaP.NoCriteriaAutoHodnota = False
        Me.BLookUpEditNulovaP.NoUpAndDown = True
        Me.BLookUpEditNulovaP.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditNulovaP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditNulovaP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditNulovaP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditNulovaP.Properties.NullText = resources.GetString("BLookUpEditNulovaP.Properties.NullText")
        Me.BLookUpEditNulovaP.StyleController = Me.BLayoutControl1
        Me.BLookUpEditNulovaP.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditNulovaV
        '
        Me.BLookUpEditNulovaV.DajLenPrezeranie = False
        Me.BLookUpEditNulovaV.EditValueObject = Nothing
        Me.BLookUpEditNulovaV.EnterIndex = 0
        Me.BLookUpEditNulovaV.EnterMoveNextControl = True
        Me.BLookUpEditNulovaV.EnterStop = False
        Me.BLookUpEditNulovaV.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditNulovaV, "BLookUpEditNulovaV")
        Me.BLookUpEditNulovaV.Name = "BLookUpEditNulovaV"
        Me.BLookUpEditNulovaV.NoCriteriaAutoHodnota = False
        Me.BLookUpEditNulovaV.NoUpAndDown = True
        Me.BLookUpEditNulovaV.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditNulovaV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditNulovaV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditNulovaV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditNulovaV.Properties.NullText = resources.GetString("BLookUpEditNulovaV.Properties.NullText")
        Me.BLookUpEditNulovaV.StyleController = Me.BLayoutControl1
        Me.BLookUpEditNulovaV.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditZakladnaP
        '
        Me.BLookUpEditZakladnaP.DajLenPrezeranie = False
        Me.BLookUpEditZakladnaP.EditValueObject = Nothing
        Me.BLookUpEditZakladnaP.EnterIndex = 0
        Me.BLookUpEditZakladnaP.EnterMoveNextControl = True
        Me.BLookUpEditZakladnaP.EnterStop = False
        Me.BLookUpEditZakladnaP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZakladnaP, "BLookUpEditZakladnaP")
        Me.BLookUpEditZakladnaP.Name = "BLookUpEditZakladnaP"
        Me.BLookUpEditZakladnaP.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZakladnaP.NoUpAndDown = True
        Me.BLookUpEditZakladnaP.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditZakladnaP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZakladnaP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZakladnaP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZakladnaP.Properties.NullText = resources.GetString("BLookUpEditZakladnaP.Properties.NullText")
        Me.BLookUpEditZakladnaP.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZakladnaP.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditZakladnaV
        '
        Me.BLookUpEditZakladnaV.DajLenPrezeranie = False
        Me.BLookUpEditZakladnaV.EditValueObject = Nothing
        Me.BLookUpEditZakladnaV.EnterIndex = 0
        Me.BLookUpEditZakladnaV.EnterMoveNextControl = True
        Me.BLookUpEditZakladnaV.EnterStop = False
        Me.BLookUpEditZakladnaV.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZakladnaV, "BLookUpEditZakladnaV")
        Me.BLookUpEditZakladnaV.Name = "BLookUpEditZakladnaV"
        Me.BLookUpEditZakladnaV.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZakladnaV.NoUpAndDown = True
        Me.BLookUpEditZakladnaV.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditZakladnaV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZakladnaV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZakladnaV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZakladnaV.Properties.NullText = resources.GetString("BLookUpEditZakladnaV.Properties.NullText")
        Me.BLookUpEditZakladnaV.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZakladnaV.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDruhDok
        '
        Me.BLookUpEditDruhDok.DajLenPrezeranie = False
        Me.BLookUpEditDruhDok.EditValueObject = Nothing
        Me.BLookUpEditDruhDok.EnterIndex = 0
        Me.BLookUpEditDruhDok.EnterMoveNextControl = True
        Me.BLookUpEditDruhDok.EnterStop = False
        Me.BLookUpEditDruhDok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDruhDok, "BLookUpEditDruhDok")
        Me.BLookUpEditDruhDok.Name = "BLookUpEditDruhDok"
        Me.BLookUpEditDruhDok.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhDok.NoUpAndDown = True
        Me.BLookUpEditDruhDok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditDruhDok.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditDruhDok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDruhDok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruhDok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDruhDok.Properties.NullText = resources.GetString("BLookUpEditDruhDok.Properties.NullText")
        Me.BLookUpEditDruhDok.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhDok.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcDruhDokV
        '
        Me.BLookUpEditXpcDruhDokV.DajLenPrezeranie = False
        Me.BLookUpEditXpcDruhDokV.EditValueObject = Nothing
        Me.BLookUpEditXpcDruhDokV.EnterIndex = 0
        Me.BLookUpEditXpcDruhDokV.EnterMoveNextControl = True
        Me.BLookUpEditXpcDruhDokV.EnterStop = False
        Me.BLookUpEditXpcDruhDokV.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcDruhDokV, "BLookUpEditXpcDruhDokV")
        Me.BLookUpEditXpcDruhDokV.Name = "BLookUpEditXpcDruhDokV"
        Me.BLookUpEditXpcDruhDokV.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDruhDokV.NoUpAndDown = True
        Me.BLookUpEditXpcDruhDokV.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXpcDruhDokV.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcDruhDokV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcDruhDokV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDruhDokV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDruhDokV.Properties.NullText = resources.GetString("BLookUpEditXpcDruhDokV.Properties.NullText")
        Me.BLookUpEditXpcDruhDokV.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDruhDokV.VypniTriBodkyTlacitka = False
        '
        'BTextEditAdresar
        '
        Me.BehaviorManager1.SetBehaviors(Me.BTextEditAdresar, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.Behaviors.Common.OpenFolderBehavior.Create(GetType(DevExpress.XtraEditors.Behaviors.OpenFolderBehaviorSourceForButtonEdit), True, CType(1, DevExpress.Utils.Behaviors.Common.FileIconSize), Nothing, Nothing, CType(2, DevExpress.Utils.Behaviors.Common.CompletionMode), Nothing, CType(0, DevExpress.Utils.CommonDialogs.FolderBrowserStyle))})
        Me.BTextEditAdresar.EnterIndex = 0
        Me.BTextEditAdresar.EnterMoveNextControl = True
        Me.BTextEditAdresar.EnterStop = False
        Me.BTextEditAdresar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditAdresar, "BTextEditAdresar")
        Me.BTextEditAdresar.Name = "BTextEditAdresar"
        Me.BTextEditAdresar.NoUpAndDown = True
        Me.BTextEditAdresar.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditAdresar.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditAdresar.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcCisRad
        '
        Me.BLookUpEditXpcCisRad.DajLenPrezeranie = False
        Me.BLookUpEditXpcCisRad.EditValueObject = Nothing
        Me.BLookUpEditXpcCisRad.EnterIndex = 0
        Me.BLookUpEditXpcCisRad.EnterMoveNextControl = True
        Me.BLookUpEditXpcCisRad.EnterStop = False
        Me.BLookUpEditXpcCisRad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcCisRad, "BLookUpEditXpcCisRad")
        Me.BLookUpEditXpcCisRad.Name = "BLookUpEditXpcCisRad"
        Me.BLookUpEditXpcCisRad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcCisRad.NoUpAndDown = True
        Me.BLookUpEditXpcCisRad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXpcCisRad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcCisRad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcCisRad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcCisRad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcCisRad.Properties.NullText = resources.GetString("BLookUpEditXpcCisRad.Properties.NullText")
        Me.BLookUpEditXpcCisRad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcCisRad.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcCisRadV
        '
        Me.BLookUpEditXpcCisRadV.DajLenPrezeranie = False
        Me.BLookUpEditXpcCisRadV.EditValueObject = Nothing
        Me.BLookUpEditXpcCisRadV.EnterIndex = 0
        Me.BLookUpEditXpcCisRadV.EnterMoveNextControl = True
        Me.BLookUpEditXpcCisRadV.EnterStop = False
        Me.BLookUpEditXpcCisRadV.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcCisRadV, "BLookUpEditXpcCisRadV")
        Me.BLookUpEditXpcCisRadV.Name = "BLookUpEditXpcCisRadV"
        Me.BLookUpEditXpcCisRadV.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcCisRadV.NoUpAndDown = True
        Me.BLookUpEditXpcCisRadV.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXpcCisRadV.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcCisRadV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcCisRadV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcCisRadV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcCisRadV.Properties.NullText = resources.GetString("BLookUpEditXpcCisRadV.Properties.NullText")
        Me.BLookUpEditXpcCisRadV.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcCisRadV.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcCVprijem
        '
        Me.BLookUpEditXpcCVprijem.DajLenPrezeranie = False
        Me.BLookUpEditXpcCVprijem.EditValueObject = Nothing
        Me.BLookUpEditXpcCVprijem.EnterIndex = 0
        Me.BLookUpEditXpcCVprijem.EnterStop = False
        Me.BLookUpEditXpcCVprijem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcCVprijem, "BLookUpEditXpcCVprijem")
        Me.BLookUpEditXpcCVprijem.Name = "BLookUpEditXpcCVprijem"
        Me.BLookUpEditXpcCVprijem.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcCVprijem.NoUpAndDown = True
        Me.BLookUpEditXpcCVprijem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcCVprijem.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcCVprijem.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcCVprijem.VypniTriBodkyTlacitka = False
        '
        'BCheckEditPrirastkoveCislovanie
        '
        Me.BCheckEditPrirastkoveCislovanie.EnterIndex = 0
        Me.BCheckEditPrirastkoveCislovanie.EnterMoveNextControl = True
        Me.BCheckEditPrirastkoveCislovanie.EnterStop = False
        Me.BCheckEditPrirastkoveCislovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPrirastkoveCislovanie, "BCheckEditPrirastkoveCislovanie")
        Me.BCheckEditPrirastkoveCislovanie.Name = "BCheckEditPrirastkoveCislovanie"
        Me.BCheckEditPrirastkoveCislovanie.Properties.Caption = resources.GetString("BCheckEditPrirastkoveCislovanie.Properties.Caption")
        Me.BCheckEditPrirastkoveCislovanie.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemAgenda, Me.LayoutControlItemDruhPohybu, Me.LayoutControlItemTextNaVypise, Me.BEmptySpaceItemPrijemVydaj, Me.LayoutControlItem1, Me.BEmptySpaceItemDruhDPH, Me.layMena, Me.LayoutControlItemPocstavTM, Me.LayoutControlItemPocstavdatum, Me.LayoutControlItemPocstavCM, Me.SimpleLabelItem1, Me.SimpleLabelItemZavKR, Me.LayoutControlItemZavKrDatum, Me.LayoutControlItemZavKrEUR, Me.LayoutControlItemIBAN, Me.LayoutControlItemUcet, Me.LayoutControlItemKBU, Me.LayoutControlItemSwift, Me.BEmptySpaceItem3, Me.BEmptySpaceItem5, Me.LayoutControlItemPrijemNulova, Me.LayoutControlItemVydajNulova, Me.LayoutControlItemPrijemZakladna, Me.LayoutControlItemVydajZakladna, Me.SimpleLabelItem3, Me.SimpleLabelItem4, Me.SimpleLabelItemPrijem, Me.SimpleLabelItemVydaj, Me.LayoutControlItemDruhDok, Me.LayoutControlItemDruhDokV, Me.BEmptySpaceItem12, Me.BEmptySpaceItem7, Me.BEmptySpaceItem11, Me.LayoutControlItemAdresar, Me.LayoutControlItemCisRad, Me.LayoutControlItemCisRadV, Me.SimpleLabelItemCentove, Me.layCentovePrijem, Me.EmptySpaceItem1, Me.layCentoveVydaj, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BEmptySpaceItem2, Me.LayoutControlItemPrirastkoveCislovanie})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(488, 619)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemAgenda
        '
        Me.LayoutControlItemAgenda.Control = Me.BImageComboBoxAgenda
        resources.ApplyResources(Me.LayoutControlItemAgenda, "LayoutControlItemAgenda")
        Me.LayoutControlItemAgenda.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemAgenda.Name = "LayoutControlItemAgenda"
        Me.LayoutControlItemAgenda.Size = New System.Drawing.Size(135, 24)
        Me.LayoutControlItemAgenda.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItemDruhPohybu
        '
        Me.LayoutControlItemDruhPohybu.Control = Me.BTextEditTextDruhPohybu
        resources.ApplyResources(Me.LayoutControlItemDruhPohybu, "LayoutControlItemDruhPohybu")
        Me.LayoutControlItemDruhPohybu.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemDruhPohybu.Name = "LayoutControlItemDruhPohybu"
        Me.LayoutControlItemDruhPohybu.Size = New System.Drawing.Size(135, 24)
        Me.LayoutControlItemDruhPohybu.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItemTextNaVypise
        '
        Me.LayoutControlItemTextNaVypise.Control = Me.BTextEditTextNaVypise
        resources.ApplyResources(Me.LayoutControlItemTextNaVypise, "LayoutControlItemTextNaVypise")
        Me.LayoutControlItemTextNaVypise.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemTextNaVypise.Name = "LayoutControlItemTextNaVypise"
        Me.LayoutControlItemTextNaVypise.Size = New System.Drawing.Size(468, 24)
        Me.LayoutControlItemTextNaVypise.TextSize = New System.Drawing.Size(76, 13)
        '
        'BEmptySpaceItemPrijemVydaj
        '
        Me.BEmptySpaceItemPrijemVydaj.Location = New System.Drawing.Point(135, 0)
        Me.BEmptySpaceItemPrijemVydaj.Name = "BEmptySpaceItemPrijemVydaj"
        Me.BEmptySpaceItemPrijemVydaj.Size = New System.Drawing.Size(333, 24)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckEditZlucitPolozky
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(145, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(69, 24)
        Me.LayoutControlItem1.TextVisible = False
        '
        'BEmptySpaceItemDruhDPH
        '
        Me.BEmptySpaceItemDruhDPH.Location = New System.Drawing.Point(135, 24)
        Me.BEmptySpaceItemDruhDPH.Name = "BEmptySpaceItemDruhDPH"
        Me.BEmptySpaceItemDruhDPH.Size = New System.Drawing.Size(10, 24)
        '
        'layMena
        '
        Me.layMena.Control = Me.BLookUpEditMena
        resources.ApplyResources(Me.layMena, "layMena")
        Me.layMena.Location = New System.Drawing.Point(214, 24)
        Me.layMena.Name = "layMena"
        Me.layMena.Size = New System.Drawing.Size(254, 24)
        Me.layMena.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layMena.TextSize = New System.Drawing.Size(26, 13)
        Me.layMena.TextToControlDistance = 5
        '
        'LayoutControlItemPocstavTM
        '
        Me.LayoutControlItemPocstavTM.Control = Me.BCalcEditPocStav
        resources.ApplyResources(Me.LayoutControlItemPocstavTM, "LayoutControlItemPocstavTM")
        Me.LayoutControlItemPocstavTM.Location = New System.Drawing.Point(145, 347)
        Me.LayoutControlItemPocstavTM.Name = "LayoutControlItemPocstavTM"
        Me.LayoutControlItemPocstavTM.Size = New System.Drawing.Size(323, 24)
        Me.LayoutControlItemPocstavTM.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItemPocstavdatum
        '
        Me.LayoutControlItemPocstavdatum.Control = Me.BDateEditPocStavDat
        resources.ApplyResources(Me.LayoutControlItemPocstavdatum, "LayoutControlItemPocstavdatum")
        Me.LayoutControlItemPocstavdatum.Location = New System.Drawing.Point(0, 347)
        Me.LayoutControlItemPocstavdatum.Name = "LayoutControlItemPocstavdatum"
        Me.LayoutControlItemPocstavdatum.Size = New System.Drawing.Size(135, 48)
        Me.LayoutControlItemPocstavdatum.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItemPocstavCM
        '
        Me.LayoutControlItemPocstavCM.Control = Me.BCalcEditPocStavCM
        resources.ApplyResources(Me.LayoutControlItemPocstavCM, "LayoutControlItemPocstavCM")
        Me.LayoutControlItemPocstavCM.Location = New System.Drawing.Point(145, 371)
        Me.LayoutControlItemPocstavCM.Name = "LayoutControlItemPocstavCM"
        Me.LayoutControlItemPocstavCM.Size = New System.Drawing.Size(323, 24)
        Me.LayoutControlItemPocstavCM.TextSize = New System.Drawing.Size(76, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.Font = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 327)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(468, 20)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(90, 13)
        '
        'SimpleLabelItemZavKR
        '
        Me.SimpleLabelItemZavKR.AppearanceItemCaption.Font = CType(resources.GetObject("SimpleLabelItemZavKR.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.SimpleLabelItemZavKR.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemZavKR.Location = New System.Drawing.Point(0, 405)
        Me.SimpleLabelItemZavKR.Name = "SimpleLabelItemZavKR"
        Me.SimpleLabelItemZavKR.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 5)
        Me.SimpleLabelItemZavKR.Size = New System.Drawing.Size(468, 20)
        resources.ApplyResources(Me.SimpleLabelItemZavKR, "SimpleLabelItemZavKR")
        Me.SimpleLabelItemZavKR.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemZavKR.TextSize = New System.Drawing.Size(154, 13)
        Me.SimpleLabelItemZavKR.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItemZavKrDatum
        '
        Me.LayoutControlItemZavKrDatum.Control = Me.BDateEditZavierkovyDatum
        resources.ApplyResources(Me.LayoutControlItemZavKrDatum, "LayoutControlItemZavKrDatum")
        Me.LayoutControlItemZavKrDatum.Location = New System.Drawing.Point(0, 425)
        Me.LayoutControlItemZavKrDatum.Name = "LayoutControlItemZavKrDatum"
        Me.LayoutControlItemZavKrDatum.Size = New System.Drawing.Size(135, 24)
        Me.LayoutControlItemZavKrDatum.TextSize = New System.Drawing.Size(76, 13)
        Me.LayoutControlItemZavKrDatum.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItemZavKrEUR
        '
        Me.LayoutControlItemZavKrEUR.Control = Me.BCalcEditZavierkovyKR
        resources.ApplyResources(Me.LayoutControlItemZavKrEUR, "LayoutControlItemZavKrEUR")
        Me.LayoutControlItemZavKrEUR.Location = New System.Drawing.Point(145, 425)
        Me.LayoutControlItemZavKrEUR.Name = "LayoutControlItemZavKrEUR"
        Me.LayoutControlItemZavKrEUR.Size = New System.Drawing.Size(323, 24)
        Me.LayoutControlItemZavKrEUR.TextSize = New System.Drawing.Size(76, 13)
        Me.LayoutControlItemZavKrEUR.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItemIBAN
        '
        Me.LayoutControlItemIBAN.Control = Me.BTextEditIBAN
        resources.ApplyResources(Me.LayoutControlItemIBAN, "LayoutControlItemIBAN")
        Me.LayoutControlItemIBAN.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemIBAN.Name = "LayoutControlItemIBAN"
        Me.LayoutControlItemIBAN.Size = New System.Drawing.Size(331, 24)
        Me.LayoutControlItemIBAN.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItemUcet
        '
        Me.LayoutControlItemUcet.Control = Me.BTextEditUcet
        resources.ApplyResources(Me.LayoutControlItemUcet, "LayoutControlItemUcet")
        Me.LayoutControlItemUcet.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItemUcet.Name = "LayoutControlItemUcet"
        Me.LayoutControlItemUcet.Size = New System.Drawing.Size(331, 24)
        Me.LayoutControlItemUcet.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItemKBU
        '
        Me.LayoutControlItemKBU.Control = Me.BTextEditKBU
        resources.ApplyResources(Me.LayoutControlItemKBU, "LayoutControlItemKBU")
        Me.LayoutControlItemKBU.Location = New System.Drawing.Point(341, 96)
        Me.LayoutControlItemKBU.Name = "LayoutControlItemKBU"
        Me.LayoutControlItemKBU.Size = New System.Drawing.Size(127, 24)
        Me.LayoutControlItemKBU.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemKBU.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItemKBU.TextToControlDistance = 5
        '
        'LayoutControlItemSwift
        '
        Me.LayoutControlItemSwift.Control = Me.BTextEditSwift
        resources.ApplyResources(Me.LayoutControlItemSwift, "LayoutControlItemSwift")
        Me.LayoutControlItemSwift.Location = New System.Drawing.Point(341, 72)
        Me.LayoutControlItemSwift.Name = "LayoutControlItemSwift"
        Me.LayoutControlItemSwift.Size = New System.Drawing.Size(127, 24)
        Me.LayoutControlItemSwift.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemSwift.TextSize = New System.Drawing.Size(24, 13)
        Me.LayoutControlItemSwift.TextToControlDistance = 5
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(135, 347)
        Me.BEmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(10, 48)
        Me.BEmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(135, 425)
        Me.BEmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemPrijemNulova
        '
        Me.LayoutControlItemPrijemNulova.Control = Me.BLookUpEditNulovaP
        resources.ApplyResources(Me.LayoutControlItemPrijemNulova, "LayoutControlItemPrijemNulova")
        Me.LayoutControlItemPrijemNulova.Location = New System.Drawing.Point(0, 269)
        Me.LayoutControlItemPrijemNulova.Name = "LayoutControlItemPrijemNulova"
        Me.LayoutControlItemPrijemNulova.Size = New System.Drawing.Size(135, 24)
        Me.LayoutControlItemPrijemNulova.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItemVydajNulova
        '
        Me.LayoutControlItemVydajNulova.Control = Me.BLookUpEditNulovaV
        resources.ApplyResources(Me.LayoutControlItemVydajNulova, "LayoutControlItemVydajNulova")
        Me.LayoutControlItemVydajNulova.Location = New System.Drawing.Point(145, 269)
        Me.LayoutControlItemVydajNulova.Name = "LayoutControlItemVydajNulova"
        Me.LayoutControlItemVydajNulova.Size = New System.Drawing.Size(323, 24)
        Me.LayoutControlItemVydajNulova.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItemPrijemZakladna
        '
        Me.LayoutControlItemPrijemZakladna.Control = Me.BLookUpEditZakladnaP
        resources.ApplyResources(Me.LayoutControlItemPrijemZakladna, "LayoutControlItemPrijemZakladna")
        Me.LayoutControlItemPrijemZakladna.Location = New System.Drawing.Point(0, 293)
        Me.LayoutControlItemPrijemZakladna.Name = "LayoutControlItemPrijemZakladna"
        Me.LayoutControlItemPrijemZakladna.Size = New System.Drawing.Size(135, 24)
        Me.LayoutControlItemPrijemZakladna.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItemVydajZakladna
        '
        Me.LayoutControlItemVydajZakladna.Control = Me.BLookUpEditZakladnaV
        resources.ApplyResources(Me.LayoutControlItemVydajZakladna, "LayoutControlItemVydajZakladna")
        Me.LayoutControlItemVydajZakladna.Location = New System.Drawing.Point(145, 293)
        Me.LayoutControlItemVydajZakladna.Name = "LayoutControlItemVydajZakladna"
        Me.LayoutControlItemVydajZakladna.Size = New System.Drawing.Size(323, 24)
        Me.LayoutControlItemVydajZakladna.TextSize = New System.Drawing.Size(76, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AppearanceItemCaption.Font = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 154)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 5)
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(468, 20)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(46, 13)
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AppearanceItemCaption.Font = CType(resources.GetObject("SimpleLabelItem4.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 249)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 5)
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(468, 20)
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(89, 13)
        '
        'SimpleLabelItemPrijem
        '
        Me.SimpleLabelItemPrijem.Location = New System.Drawing.Point(0, 174)
        Me.SimpleLabelItemPrijem.Name = "SimpleLabelItemPrijem"
        Me.SimpleLabelItemPrijem.Size = New System.Drawing.Size(135, 17)
        resources.ApplyResources(Me.SimpleLabelItemPrijem, "SimpleLabelItemPrijem")
        Me.SimpleLabelItemPrijem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemPrijem.TextSize = New System.Drawing.Size(41, 13)
        '
        'SimpleLabelItemVydaj
        '
        Me.SimpleLabelItemVydaj.Location = New System.Drawing.Point(145, 174)
        Me.SimpleLabelItemVydaj.Name = "SimpleLabelItemVydaj"
        Me.SimpleLabelItemVydaj.Size = New System.Drawing.Size(323, 17)
        resources.ApplyResources(Me.SimpleLabelItemVydaj, "SimpleLabelItemVydaj")
        Me.SimpleLabelItemVydaj.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemVydaj.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItemDruhDok
        '
        Me.LayoutControlItemDruhDok.Control = Me.BLookUpEditDruhDok
        resources.ApplyResources(Me.LayoutControlItemDruhDok, "LayoutControlItemDruhDok")
        Me.LayoutControlItemDruhDok.Location = New System.Drawing.Point(0, 191)
        Me.LayoutControlItemDruhDok.Name = "LayoutControlItemDruhDok"
        Me.LayoutControlItemDruhDok.Size = New System.Drawing.Size(135, 24)
        Me.LayoutControlItemDruhDok.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItemDruhDokV
        '
        Me.LayoutControlItemDruhDokV.Control = Me.BLookUpEditXpcDruhDokV
        resources.ApplyResources(Me.LayoutControlItemDruhDokV, "LayoutControlItemDruhDokV")
        Me.LayoutControlItemDruhDokV.Location = New System.Drawing.Point(145, 191)
        Me.LayoutControlItemDruhDokV.Name = "LayoutControlItemDruhDokV"
        Me.LayoutControlItemDruhDokV.Size = New System.Drawing.Size(323, 24)
        Me.LayoutControlItemDruhDokV.TextSize = New System.Drawing.Size(76, 13)
        '
        'BEmptySpaceItem12
        '
        Me.BEmptySpaceItem12.Location = New System.Drawing.Point(331, 72)
        Me.BEmptySpaceItem12.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem12.Name = "BEmptySpaceItem12"
        Me.BEmptySpaceItem12.Size = New System.Drawing.Size(10, 48)
        Me.BEmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(135, 269)
        Me.BEmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(10, 48)
        Me.BEmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem11
        '
        Me.BEmptySpaceItem11.Location = New System.Drawing.Point(135, 174)
        Me.BEmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem11.Name = "BEmptySpaceItem11"
        Me.BEmptySpaceItem11.Size = New System.Drawing.Size(10, 65)
        Me.BEmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemAdresar
        '
        Me.LayoutControlItemAdresar.Control = Me.BTextEditAdresar
        resources.ApplyResources(Me.LayoutControlItemAdresar, "LayoutControlItemAdresar")
        Me.LayoutControlItemAdresar.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItemAdresar.Name = "LayoutControlItemAdresar"
        Me.LayoutControlItemAdresar.Size = New System.Drawing.Size(331, 24)
        Me.LayoutControlItemAdresar.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemAdresar.TextSize = New System.Drawing.Size(130, 13)
        Me.LayoutControlItemAdresar.TextToControlDistance = 5
        '
        'LayoutControlItemCisRad
        '
        Me.LayoutControlItemCisRad.Control = Me.BLookUpEditXpcCisRad
        resources.ApplyResources(Me.LayoutControlItemCisRad, "LayoutControlItemCisRad")
        Me.LayoutControlItemCisRad.Location = New System.Drawing.Point(0, 215)
        Me.LayoutControlItemCisRad.Name = "LayoutControlItemCisRad"
        Me.LayoutControlItemCisRad.Size = New System.Drawing.Size(135, 24)
        Me.LayoutControlItemCisRad.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItemCisRadV
        '
        Me.LayoutControlItemCisRadV.Control = Me.BLookUpEditXpcCisRadV
        resources.ApplyResources(Me.LayoutControlItemCisRadV, "LayoutControlItemCisRadV")
        Me.LayoutControlItemCisRadV.Location = New System.Drawing.Point(145, 215)
        Me.LayoutControlItemCisRadV.Name = "LayoutControlItemCisRadV"
        Me.LayoutControlItemCisRadV.Size = New System.Drawing.Size(323, 24)
        Me.LayoutControlItemCisRadV.TextSize = New System.Drawing.Size(76, 13)
        '
        'SimpleLabelItemCentove
        '
        Me.SimpleLabelItemCentove.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemCentove.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemCentove.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemCentove.Location = New System.Drawing.Point(0, 459)
        Me.SimpleLabelItemCentove.Name = "SimpleLabelItemCentove"
        Me.SimpleLabelItemCentove.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 5)
        Me.SimpleLabelItemCentove.Size = New System.Drawing.Size(468, 20)
        resources.ApplyResources(Me.SimpleLabelItemCentove, "SimpleLabelItemCentove")
        Me.SimpleLabelItemCentove.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemCentove.TextSize = New System.Drawing.Size(114, 13)
        '
        'layCentovePrijem
        '
        Me.layCentovePrijem.Control = Me.BLookUpEditXpcCVprijem
        resources.ApplyResources(Me.layCentovePrijem, "layCentovePrijem")
        Me.layCentovePrijem.Location = New System.Drawing.Point(0, 479)
        Me.layCentovePrijem.Name = "layCentovePrijem"
        Me.layCentovePrijem.Size = New System.Drawing.Size(135, 24)
        Me.layCentovePrijem.TextSize = New System.Drawing.Size(76, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(135, 479)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 24)
        '
        'layCentoveVydaj
        '
        Me.layCentoveVydaj.Control = Me.BLookUpEditXpcCVvydavok
        Me.layCentoveVydaj.Location = New System.Drawing.Point(145, 479)
        Me.layCentoveVydaj.Name = "layCentoveVydaj"
        Me.layCentoveVydaj.Size = New System.Drawing.Size(323, 24)
        resources.ApplyResources(Me.layCentoveVydaj, "layCentoveVydaj")
        Me.layCentoveVydaj.TextSize = New System.Drawing.Size(76, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 144)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(468, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 239)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(468, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 317)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(468, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 395)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(468, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 449)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(468, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLabel1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 503)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(468, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditXpcUctDoklad
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 527)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(135, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(76, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BLookUpEditXpcPrijem
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 551)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(135, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(76, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BLookUpEditXpcVydaj
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 575)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(135, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(76, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(135, 527)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(333, 72)
        '
        'LayoutControlItemPrirastkoveCislovanie
        '
        Me.LayoutControlItemPrirastkoveCislovanie.Control = Me.BCheckEditPrirastkoveCislovanie
        resources.ApplyResources(Me.LayoutControlItemPrirastkoveCislovanie, "LayoutControlItemPrirastkoveCislovanie")
        Me.LayoutControlItemPrirastkoveCislovanie.Location = New System.Drawing.Point(331, 120)
        Me.LayoutControlItemPrirastkoveCislovanie.Name = "LayoutControlItemPrirastkoveCislovanie"
        Me.LayoutControlItemPrirastkoveCislovanie.Size = New System.Drawing.Size(137, 24)
        Me.LayoutControlItemPrirastkoveCislovanie.TextVisible = False
        '
        'EditAgendaPenaznyDennik
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.LayNewPouzit = False
        Me.Name = "EditAgendaPenaznyDennik"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXpcVydaj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcPrijem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUctDoklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcCVvydavok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZlucitPolozky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTextNaVypise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxAgenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTextDruhPohybu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPocStavDat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPocStavDat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocStavCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZavierkovyDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZavierkovyDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZavierkovyKR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditIBAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKBU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSwift.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditNulovaP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditNulovaV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZakladnaP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZakladnaV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhDok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDruhDokV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcCisRad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcCisRadV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcCVprijem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrirastkoveCislovanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemAgenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhPohybu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTextNaVypise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemPrijemVydaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemDruhDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPocstavTM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPocstavdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPocstavCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZavKR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZavKrDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZavKrEUR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKBU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSwift, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrijemNulova, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVydajNulova, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrijemZakladna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVydajZakladna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPrijem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVydaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhDok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhDokV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCisRad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCisRadV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemCentove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCentovePrijem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCentoveVydaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrirastkoveCislovanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
