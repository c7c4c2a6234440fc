Namespace EcoSun.Win.Pu

Partial Class EditPokladna
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPokladna))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXpcUcetVynosovy = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcUcetNakladovy = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditZavKurzEur = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocStavCM = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocStav = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcZavKurzStrata = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcZavKurzZisk = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditZavKurzDat = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditPocStavDat = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcUcet = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcDruhDokV = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditDruhDok = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditDevizova = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditMena = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLabelControl4 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControl5 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLookUpEditXpcCisRad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcCisRadV = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditNulovaP = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditZakladnaP = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditNulovaV = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditZakladnaV = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditZavKurzDruhDokladu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.layKRdatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKRrozdiel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKRucetZisk = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPocstavCM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5a = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblKR = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layMena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKRdruhDokladu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layKRucetStrata = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemCentoveVyrovnanie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemUcetNakladovy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemUcetVynosovy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXpcUcetVynosovy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcetNakladovy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZavKurzEur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocStavCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcZavKurzStrata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcZavKurzZisk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZavKurzDat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZavKurzDat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPocStavDat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPocStavDat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcDruhDokV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhDok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDevizova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcCisRad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcCisRadV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditNulovaP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZakladnaP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditNulovaV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZakladnaV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZavKurzDruhDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKRdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKRrozdiel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKRucetZisk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPocstavCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblKR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKRdruhDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKRucetStrata, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemCentoveVyrovnanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUcetNakladovy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUcetVynosovy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcUcetVynosovy)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcUcetNakladovy)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZavKurzEur)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocStavCM)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocStav)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcZavKurzStrata)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcZavKurzZisk)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZavKurzDat)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPocStavDat)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcUcet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDruhDokV)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhDok)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDevizova)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMena)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl4)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl5)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcCisRad)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcCisRadV)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditNulovaP)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZakladnaP)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditNulovaV)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZakladnaV)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZavKurzDruhDokladu)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layKRdatum, Me.layKRrozdiel})
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(664, 131, 352, 496)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLookUpEditXpcUcetVynosovy
        '
        Me.BLookUpEditXpcUcetVynosovy.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcetVynosovy.EditValueObject = Nothing
        Me.BLookUpEditXpcUcetVynosovy.EnterIndex = 0
        Me.BLookUpEditXpcUcetVynosovy.EnterStop = False
        Me.BLookUpEditXpcUcetVynosovy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcUcetVynosovy, "BLookUpEditXpcUcetVynosovy")
        Me.BLookUpEditXpcUcetVynosovy.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcUcetVynosovy.Name = "BLookUpEditXpcUcetVynosovy"
        Me.BLookUpEditXpcUcetVynosovy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetVynosovy.NoUpAndDown = True
        Me.BLookUpEditXpcUcetVynosovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcUcetVynosovy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcUcetVynosovy.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcUcetVynosovy.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcUcetNakladovy
        '
        Me.BLookUpEditXpcUcetNakladovy.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcetNakladovy.EditValueObject = Nothing
        Me.BLookUpEditXpcUcetNakladovy.EnterIndex = 0
        Me.BLookUpEditXpcUcetNakladovy.EnterStop = False
        Me.BLookUpEditXpcUcetNakladovy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcUcetNakladovy, "BLookUpEditXpcUcetNakladovy")
        Me.BLookUpEditXpcUcetNakladovy.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcUcetNakladovy.Name = "BLookUpEditXpcUcetNakladovy"
        Me.BLookUpEditXpcUcetNakladovy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetNakladovy.NoUpAndDown = True
        Me.BLookUpEditXpcUcetNakladovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcUcetNakladovy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcUcetNakladovy.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcUcetNakladovy.VypniTriBodkyTlacitka = False
        '
        'BCalcEditZavKurzEur
        '
        resources.ApplyResources(Me.BCalcEditZavKurzEur, "BCalcEditZavKurzEur")
        Me.BCalcEditZavKurzEur.EnterIndex = 0
        Me.BCalcEditZavKurzEur.EnterMoveNextControl = True
        Me.BCalcEditZavKurzEur.EnterStop = False
        Me.BCalcEditZavKurzEur.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZavKurzEur.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZavKurzEur.Name = "BCalcEditZavKurzEur"
        Me.BCalcEditZavKurzEur.NemenitDisabledColor = False
        Me.BCalcEditZavKurzEur.NezobrazovatKalkulacku = True
        Me.BCalcEditZavKurzEur.NezobrazovatNulu = False
        Me.BCalcEditZavKurzEur.StyleController = Me.BLayoutControl1
        Me.BCalcEditZavKurzEur.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocStavCM
        '
        Me.BCalcEditPocStavCM.EnterIndex = 0
        Me.BCalcEditPocStavCM.EnterMoveNextControl = True
        Me.BCalcEditPocStavCM.EnterStop = False
        Me.BCalcEditPocStavCM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPocStavCM, "BCalcEditPocStavCM")
        Me.BCalcEditPocStavCM.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocStavCM.Name = "BCalcEditPocStavCM"
        Me.BCalcEditPocStavCM.NemenitDisabledColor = False
        Me.BCalcEditPocStavCM.NezobrazovatKalkulacku = True
        Me.BCalcEditPocStavCM.NezobrazovatNulu = False
        Me.BCalcEditPocStavCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocStavCM.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocStav
        '
        Me.BCalcEditPocStav.EnterIndex = 0
        Me.BCalcEditPocStav.EnterMoveNextControl = True
        Me.BCalcEditPocStav.EnterStop = False
        Me.BCalcEditPocStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPocStav, "BCalcEditPocStav")
        Me.BCalcEditPocStav.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocStav.Name = "BCalcEditPocStav"
        Me.BCalcEditPocStav.NemenitDisabledColor = False
        Me.BCalcEditPocStav.NezobrazovatKalkulacku = True
        Me.BCalcEditPocStav.NezobrazovatNulu = False
        Me.BCalcEditPocStav.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocStav.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcZavKurzStrata
        '
        Me.BLookUpEditXpcZavKurzStrata.DajLenPrezeranie = False
        Me.BLookUpEditXpcZavKurzStrata.EditValueObject = Nothing
        Me.BLookUpEditXpcZavKurzStrata.EnterIndex = 0
        Me.BLookUpEditXpcZavKurzStrata.EnterMoveNextControl = True
        Me.BLookUpEditXpcZavKurzStrata.EnterStop = False
        Me.BLookUpEditXpcZavKurzStrata.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcZavKurzStrata, "BLookUpEditXpcZavKurzStrata")
        Me.BLookUpEditXpcZavKurzStrata.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcZavKurzStrata.Name = "BLookUpEditXpcZavKurzStrata"
        Me.BLookUpEditXpcZavKurzStrata.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcZavKurzStrata.NoUpAndDown = True
        Me.BLookUpEditXpcZavKurzStrata.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcZavKurzStrata.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcZavKurzStrata.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcZavKurzStrata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcZavKurzStrata.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcZavKurzStrata.Properties.NullText = resources.GetString("BLookUpEditXpcZavKurzStrata.Properties.NullText")
        Me.BLookUpEditXpcZavKurzStrata.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcZavKurzStrata.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcZavKurzZisk
        '
        Me.BLookUpEditXpcZavKurzZisk.DajLenPrezeranie = False
        Me.BLookUpEditXpcZavKurzZisk.EditValueObject = Nothing
        Me.BLookUpEditXpcZavKurzZisk.EnterIndex = 0
        Me.BLookUpEditXpcZavKurzZisk.EnterMoveNextControl = True
        Me.BLookUpEditXpcZavKurzZisk.EnterStop = False
        Me.BLookUpEditXpcZavKurzZisk.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcZavKurzZisk, "BLookUpEditXpcZavKurzZisk")
        Me.BLookUpEditXpcZavKurzZisk.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcZavKurzZisk.Name = "BLookUpEditXpcZavKurzZisk"
        Me.BLookUpEditXpcZavKurzZisk.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcZavKurzZisk.NoUpAndDown = True
        Me.BLookUpEditXpcZavKurzZisk.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcZavKurzZisk.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcZavKurzZisk.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcZavKurzZisk.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcZavKurzZisk.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcZavKurzZisk.Properties.NullText = resources.GetString("BLookUpEditXpcZavKurzZisk.Properties.NullText")
        Me.BLookUpEditXpcZavKurzZisk.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcZavKurzZisk.VypniTriBodkyTlacitka = False
        '
        'BDateEditZavKurzDat
        '
        resources.ApplyResources(Me.BDateEditZavKurzDat, "BDateEditZavKurzDat")
        Me.BDateEditZavKurzDat.EnterIndex = 0
        Me.BDateEditZavKurzDat.EnterMoveNextControl = True
        Me.BDateEditZavKurzDat.EnterStop = False
        Me.BDateEditZavKurzDat.HodnotaAutomatickyPamatat = False
        Me.BDateEditZavKurzDat.MenuManager = Me.BarManagerEdit
        Me.BDateEditZavKurzDat.Name = "BDateEditZavKurzDat"
        Me.BDateEditZavKurzDat.NoUpAndDown = True
        Me.BDateEditZavKurzDat.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZavKurzDat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZavKurzDat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZavKurzDat.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZavKurzDat.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZavKurzDat.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZavKurzDat.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZavKurzDat.Properties.Mask.EditMask = resources.GetString("BDateEditZavKurzDat.Properties.Mask.EditMask")
        Me.BDateEditZavKurzDat.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZavKurzDat.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZavKurzDat.Properties.ShowWeekNumbers = True
        Me.BDateEditZavKurzDat.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZavKurzDat.StyleController = Me.BLayoutControl1
        '
        'BDateEditPocStavDat
        '
        resources.ApplyResources(Me.BDateEditPocStavDat, "BDateEditPocStavDat")
        Me.BDateEditPocStavDat.EnterIndex = 0
        Me.BDateEditPocStavDat.EnterMoveNextControl = True
        Me.BDateEditPocStavDat.EnterStop = False
        Me.BDateEditPocStavDat.HodnotaAutomatickyPamatat = False
        Me.BDateEditPocStavDat.MenuManager = Me.BarManagerEdit
        Me.BDateEditPocStavDat.Name = "BDateEditPocStavDat"
        Me.BDateEditPocStavDat.NoUpAndDown = True
        Me.BDateEditPocStavDat.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPocStavDat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPocStavDat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPocStavDat.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditPocStavDat.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPocStavDat.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPocStavDat.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPocStavDat.Properties.Mask.EditMask = resources.GetString("BDateEditPocStavDat.Properties.Mask.EditMask")
        Me.BDateEditPocStavDat.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditPocStavDat.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditPocStavDat.Properties.ShowWeekNumbers = True
        Me.BDateEditPocStavDat.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPocStavDat.StyleController = Me.BLayoutControl1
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
        'BLookUpEditXpcUcet
        '
        Me.BLookUpEditXpcUcet.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcet.EditValueObject = Nothing
        Me.BLookUpEditXpcUcet.EnterIndex = 0
        Me.BLookUpEditXpcUcet.EnterMoveNextControl = True
        Me.BLookUpEditXpcUcet.EnterStop = False
        Me.BLookUpEditXpcUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcUcet, "BLookUpEditXpcUcet")
        Me.BLookUpEditXpcUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcUcet.Name = "BLookUpEditXpcUcet"
        Me.BLookUpEditXpcUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcet.NoUpAndDown = True
        Me.BLookUpEditXpcUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcUcet.Properties.NullText = resources.GetString("BLookUpEditXpcUcet.Properties.NullText")
        Me.BLookUpEditXpcUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcUcet.VypniTriBodkyTlacitka = False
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
        Me.BLookUpEditXpcDruhDokV.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcDruhDokV.Name = "BLookUpEditXpcDruhDokV"
        Me.BLookUpEditXpcDruhDokV.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDruhDokV.NoUpAndDown = True
        Me.BLookUpEditXpcDruhDokV.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcDruhDokV.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcDruhDokV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcDruhDokV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDruhDokV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDruhDokV.Properties.NullText = resources.GetString("BLookUpEditXpcDruhDokV.Properties.NullText")
        Me.BLookUpEditXpcDruhDokV.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDruhDokV.VypniTriBodkyTlacitka = False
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
        Me.BLookUpEditDruhDok.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDruhDok.Name = "BLookUpEditDruhDok"
        Me.BLookUpEditDruhDok.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhDok.NoUpAndDown = True
        Me.BLookUpEditDruhDok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDruhDok.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditDruhDok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDruhDok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruhDok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDruhDok.Properties.NullText = resources.GetString("BLookUpEditDruhDok.Properties.NullText")
        Me.BLookUpEditDruhDok.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhDok.VypniTriBodkyTlacitka = False
        '
        'BCheckEditDevizova
        '
        Me.BCheckEditDevizova.EnterIndex = 0
        Me.BCheckEditDevizova.EnterMoveNextControl = True
        Me.BCheckEditDevizova.EnterStop = False
        Me.BCheckEditDevizova.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDevizova, "BCheckEditDevizova")
        Me.BCheckEditDevizova.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDevizova.Name = "BCheckEditDevizova"
        Me.BCheckEditDevizova.Properties.Caption = resources.GetString("BCheckEditDevizova.Properties.Caption")
        Me.BCheckEditDevizova.StyleController = Me.BLayoutControl1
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
        resources.ApplyResources(Me.BTextEditCislo, "BTextEditCislo")
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterMoveNextControl = True
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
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
        Me.BLookUpEditMena.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditMena.Name = "BLookUpEditMena"
        Me.BLookUpEditMena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMena.NoUpAndDown = True
        Me.BLookUpEditMena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditMena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditMena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditMena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditMena.Properties.NullText = resources.GetString("BLookUpEditMena.Properties.NullText")
        Me.BLookUpEditMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMena.VypniTriBodkyTlacitka = False
        '
        'BLabelControl4
        '
        Me.BLabelControl4.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl4, "BLabelControl4")
        Me.BLabelControl4.Name = "BLabelControl4"
        Me.BLabelControl4.StyleController = Me.BLayoutControl1
        '
        'BLabelControl5
        '
        Me.BLabelControl5.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl5, "BLabelControl5")
        Me.BLabelControl5.Name = "BLabelControl5"
        Me.BLabelControl5.StyleController = Me.BLayoutControl1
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
        Me.BLookUpEditXpcCisRad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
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
        Me.BLookUpEditXpcCisRadV.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcCisRadV.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcCisRadV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcCisRadV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcCisRadV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcCisRadV.Properties.NullText = resources.GetString("BLookUpEditXpcCisRadV.Properties.NullText")
        Me.BLookUpEditXpcCisRadV.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcCisRadV.VypniTriBodkyTlacitka = False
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
        Me.BLookUpEditNulovaP.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditNulovaP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditNulovaP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditNulovaP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditNulovaP.Properties.NullText = resources.GetString("BLookUpEditNulovaP.Properties.NullText")
        Me.BLookUpEditNulovaP.StyleController = Me.BLayoutControl1
        Me.BLookUpEditNulovaP.VypniTriBodkyTlacitka = False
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
        Me.BLookUpEditZakladnaP.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditZakladnaP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZakladnaP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZakladnaP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZakladnaP.Properties.NullText = resources.GetString("BLookUpEditZakladnaP.Properties.NullText")
        Me.BLookUpEditZakladnaP.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZakladnaP.VypniTriBodkyTlacitka = False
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
        Me.BLookUpEditNulovaV.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditNulovaV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditNulovaV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditNulovaV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditNulovaV.Properties.NullText = resources.GetString("BLookUpEditNulovaV.Properties.NullText")
        Me.BLookUpEditNulovaV.StyleController = Me.BLayoutControl1
        Me.BLookUpEditNulovaV.VypniTriBodkyTlacitka = False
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
        Me.BLookUpEditZakladnaV.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditZakladnaV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZakladnaV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZakladnaV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZakladnaV.Properties.NullText = resources.GetString("BLookUpEditZakladnaV.Properties.NullText")
        Me.BLookUpEditZakladnaV.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZakladnaV.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditZavKurzDruhDokladu
        '
        Me.BLookUpEditZavKurzDruhDokladu.DajLenPrezeranie = False
        Me.BLookUpEditZavKurzDruhDokladu.EditValueObject = Nothing
        Me.BLookUpEditZavKurzDruhDokladu.EnterIndex = 0
        Me.BLookUpEditZavKurzDruhDokladu.EnterMoveNextControl = True
        Me.BLookUpEditZavKurzDruhDokladu.EnterStop = False
        Me.BLookUpEditZavKurzDruhDokladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZavKurzDruhDokladu, "BLookUpEditZavKurzDruhDokladu")
        Me.BLookUpEditZavKurzDruhDokladu.Name = "BLookUpEditZavKurzDruhDokladu"
        Me.BLookUpEditZavKurzDruhDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZavKurzDruhDokladu.NoUpAndDown = True
        Me.BLookUpEditZavKurzDruhDokladu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditZavKurzDruhDokladu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditZavKurzDruhDokladu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZavKurzDruhDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZavKurzDruhDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZavKurzDruhDokladu.Properties.NullText = resources.GetString("BLookUpEditZavKurzDruhDokladu.Properties.NullText")
        Me.BLookUpEditZavKurzDruhDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZavKurzDruhDokladu.VypniTriBodkyTlacitka = False
        '
        'layKRdatum
        '
        Me.layKRdatum.Control = Me.BDateEditZavKurzDat
        resources.ApplyResources(Me.layKRdatum, "layKRdatum")
        Me.layKRdatum.Location = New System.Drawing.Point(0, 345)
        Me.layKRdatum.Name = "layKRdatum"
        Me.layKRdatum.Size = New System.Drawing.Size(135, 24)
        Me.layKRdatum.TextSize = New System.Drawing.Size(76, 13)
        '
        'layKRrozdiel
        '
        Me.layKRrozdiel.Control = Me.BCalcEditZavKurzEur
        resources.ApplyResources(Me.layKRrozdiel, "layKRrozdiel")
        Me.layKRrozdiel.Location = New System.Drawing.Point(292, 345)
        Me.layKRrozdiel.Name = "layKRrozdiel"
        Me.layKRrozdiel.Size = New System.Drawing.Size(135, 24)
        Me.layKRrozdiel.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem10, Me.layKRucetZisk, Me.LayoutControlItem8, Me.LayoutControlItem19, Me.layPocstavCM, Me.LayoutControlItem9, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem14, Me.LayoutControlItem6, Me.LayoutControlItem5a, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.SimpleLabelItem1, Me.LayoutControlItem5, Me.LayoutControlItem25, Me.EmptySpaceItem8, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.SimpleLabelItem2, Me.SimpleLabelItem3, Me.lblKR, Me.EmptySpaceItem4, Me.EmptySpaceItem3, Me.LayoutControlItem7, Me.EmptySpaceItem6, Me.layMena, Me.layKRdruhDokladu, Me.EmptySpaceItem5, Me.layKRucetStrata, Me.EmptySpaceItem2, Me.SimpleLabelItemCentoveVyrovnanie, Me.BLayoutControlItemUcetNakladovy, Me.BLayoutControlItemUcetVynosovy, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.BEmptySpaceItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(542, 508)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditDevizova
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(268, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(85, 24)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BDateEditPocStavDat
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 269)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(257, 48)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(114, 13)
        '
        'layKRucetZisk
        '
        Me.layKRucetZisk.Control = Me.BLookUpEditXpcZavKurzZisk
        resources.ApplyResources(Me.layKRucetZisk, "layKRucetZisk")
        Me.layKRucetZisk.Location = New System.Drawing.Point(0, 369)
        Me.layKRucetZisk.Name = "layKRucetZisk"
        Me.layKRucetZisk.Size = New System.Drawing.Size(255, 24)
        Me.layKRucetZisk.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditXpcUcet
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(255, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BCalcEditPocStav
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(267, 269)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(255, 24)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(114, 13)
        '
        'layPocstavCM
        '
        Me.layPocstavCM.Control = Me.BCalcEditPocStavCM
        resources.ApplyResources(Me.layPocstavCM, "layPocstavCM")
        Me.layPocstavCM.Location = New System.Drawing.Point(267, 293)
        Me.layPocstavCM.Name = "layPocstavCMDatum"
        Me.layPocstavCM.Size = New System.Drawing.Size(255, 24)
        Me.layPocstavCM.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditXpcHS
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(265, 48)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(257, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(522, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditCislo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(114, 13)
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(173, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(95, 24)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BLabelControl4
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 100)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(0, 17)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(181, 17)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(255, 17)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditDruhDok
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 117)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(255, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem5a
        '
        Me.LayoutControlItem5a.Control = Me.BLookUpEditXpcCisRad
        resources.ApplyResources(Me.LayoutControlItem5a, "LayoutControlItem5a")
        Me.LayoutControlItem5a.Location = New System.Drawing.Point(0, 141)
        Me.LayoutControlItem5a.Name = "LayoutControlItem5a"
        Me.LayoutControlItem5a.Size = New System.Drawing.Size(255, 24)
        Me.LayoutControlItem5a.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BLabelControl5
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(265, 100)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(0, 17)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(208, 17)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(257, 17)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BLookUpEditXpcCisRadV
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(265, 141)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(257, 24)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(114, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 72)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(522, 28)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditNulovaP
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 193)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(257, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BLookUpEditZakladnaP
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 217)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(257, 24)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(114, 13)
        '
        'EmptySpaceItem8
        '
        resources.ApplyResources(Me.EmptySpaceItem8, "EmptySpaceItem8")
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(257, 193)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BLookUpEditNulovaV
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(267, 193)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(255, 24)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BLookUpEditZakladnaV
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(267, 217)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(255, 24)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(114, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 165)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(522, 28)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(89, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 241)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(522, 28)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(90, 13)
        '
        'lblKR
        '
        Me.lblKR.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("lblKR.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.lblKR.AppearanceItemCaption.Options.UseFont = True
        Me.lblKR.Location = New System.Drawing.Point(0, 317)
        Me.lblKR.Name = "lblKR"
        Me.lblKR.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.lblKR.Size = New System.Drawing.Size(522, 28)
        resources.ApplyResources(Me.lblKR, "lblKR")
        Me.lblKR.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.lblKR.TextSize = New System.Drawing.Size(241, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(257, 269)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(255, 100)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 65)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditXpcDruhDokV
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(265, 117)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(257, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(114, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(255, 48)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layMena
        '
        Me.layMena.Control = Me.BLookUpEditMena
        resources.ApplyResources(Me.layMena, "layMena")
        Me.layMena.Location = New System.Drawing.Point(353, 0)
        Me.layMena.Name = "layMena"
        Me.layMena.Size = New System.Drawing.Size(169, 24)
        Me.layMena.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.layMena.TextSize = New System.Drawing.Size(26, 13)
        Me.layMena.TextToControlDistance = 5
        '
        'layKRdruhDokladu
        '
        Me.layKRdruhDokladu.Control = Me.BLookUpEditZavKurzDruhDokladu
        resources.ApplyResources(Me.layKRdruhDokladu, "layKRdruhDokladu")
        Me.layKRdruhDokladu.Location = New System.Drawing.Point(0, 345)
        Me.layKRdruhDokladu.Name = "layKRdruhDokladu"
        Me.layKRdruhDokladu.Size = New System.Drawing.Size(255, 24)
        Me.layKRdruhDokladu.TextSize = New System.Drawing.Size(114, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(255, 369)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layKRucetStrata
        '
        Me.layKRucetStrata.Control = Me.BLookUpEditXpcZavKurzStrata
        resources.ApplyResources(Me.layKRucetStrata, "layKRucetStrata")
        Me.layKRucetStrata.Location = New System.Drawing.Point(265, 369)
        Me.layKRucetStrata.Name = "layKRucetStrata"
        Me.layKRucetStrata.Size = New System.Drawing.Size(257, 24)
        Me.layKRucetStrata.TextSize = New System.Drawing.Size(114, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(255, 345)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(267, 24)
        '
        'SimpleLabelItemCentoveVyrovnanie
        '
        Me.SimpleLabelItemCentoveVyrovnanie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemCentoveVyrovnanie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemCentoveVyrovnanie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemCentoveVyrovnanie.Location = New System.Drawing.Point(0, 393)
        Me.SimpleLabelItemCentoveVyrovnanie.Name = "SimpleLabelItemCentoveVyrovnanie"
        Me.SimpleLabelItemCentoveVyrovnanie.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItemCentoveVyrovnanie.Size = New System.Drawing.Size(522, 28)
        resources.ApplyResources(Me.SimpleLabelItemCentoveVyrovnanie, "SimpleLabelItemCentoveVyrovnanie")
        Me.SimpleLabelItemCentoveVyrovnanie.TextSize = New System.Drawing.Size(114, 13)
        '
        'BLayoutControlItemUcetNakladovy
        '
        Me.BLayoutControlItemUcetNakladovy.Control = Me.BLookUpEditXpcUcetNakladovy
        Me.BLayoutControlItemUcetNakladovy.Location = New System.Drawing.Point(0, 421)
        Me.BLayoutControlItemUcetNakladovy.Name = "BLayoutControlItemUcetNakladovy"
        Me.BLayoutControlItemUcetNakladovy.Size = New System.Drawing.Size(255, 24)
        resources.ApplyResources(Me.BLayoutControlItemUcetNakladovy, "BLayoutControlItemUcetNakladovy")
        Me.BLayoutControlItemUcetNakladovy.TextSize = New System.Drawing.Size(114, 13)
        '
        'BLayoutControlItemUcetVynosovy
        '
        Me.BLayoutControlItemUcetVynosovy.Control = Me.BLookUpEditXpcUcetVynosovy
        Me.BLayoutControlItemUcetVynosovy.Location = New System.Drawing.Point(0, 445)
        Me.BLayoutControlItemUcetVynosovy.Name = "BLayoutControlItemUcetVynosovy"
        Me.BLayoutControlItemUcetVynosovy.Size = New System.Drawing.Size(255, 24)
        resources.ApplyResources(Me.BLayoutControlItemUcetVynosovy, "BLayoutControlItemUcetVynosovy")
        Me.BLayoutControlItemUcetVynosovy.TextSize = New System.Drawing.Size(114, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 469)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(522, 19)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(255, 421)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(267, 24)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(255, 445)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(267, 24)
        '
        'EditPokladna
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPokladna"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXpcUcetVynosovy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcetNakladovy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZavKurzEur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocStavCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcZavKurzStrata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcZavKurzZisk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZavKurzDat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZavKurzDat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPocStavDat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPocStavDat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDruhDokV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhDok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDevizova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcCisRad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcCisRadV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditNulovaP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZakladnaP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditNulovaV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZakladnaV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZavKurzDruhDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKRdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKRrozdiel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKRucetZisk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPocstavCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblKR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKRdruhDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKRucetStrata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemCentoveVyrovnanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUcetNakladovy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUcetVynosovy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
