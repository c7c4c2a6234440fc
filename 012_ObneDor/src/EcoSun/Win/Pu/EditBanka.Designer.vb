Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class EditBanka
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditBanka))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditNekontrolovatDatum = New ObneDor.Fw.Win.bCheckEdit()
        Me.BButtonEditImport = New ObneDor.Fw.Win.bButtonEdit()
        Me.BCalcEditZavKurzEur = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocStavCM = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocStav = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLabelControl2 = New ObneDor.Fw.Win.bLabelControl()
        Me.BTextEditBankaKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditBankaUcet = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcZavKurzStrata = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcZavKurzZisk = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditZavKurzDat = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXpcHs = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcUcet = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditDruhDok = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditMena = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BCheckEditDevizova = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditPocstavDat = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditBankaIban = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditBankaSwift = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditCisRad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditZavKurzDoklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditPrirastkoveCislovanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.layKRdatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKRrozdiel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem66 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKRucetZisk = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKRucetStrata = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKRlabel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPocstavCM = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem55 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5a = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItemImportVypisov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layMena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKRDruhDokladu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemPrirastkoveCislovanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNekontrolovat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditNekontrolovatDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZavKurzEur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocStavCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditBankaKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditBankaUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcZavKurzStrata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcZavKurzZisk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZavKurzDat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZavKurzDat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhDok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDevizova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPocstavDat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPocstavDat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditBankaIban.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditBankaSwift.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditCisRad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZavKurzDoklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrirastkoveCislovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKRdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKRrozdiel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKRucetZisk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKRucetStrata, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKRlabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPocstavCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemImportVypisov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKRDruhDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrirastkoveCislovanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNekontrolovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNekontrolovatDatum)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditImport)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZavKurzEur)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocStavCM)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocStav)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditBankaKod)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditBankaUcet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcZavKurzStrata)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcZavKurzZisk)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZavKurzDat)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHs)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcUcet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhDok)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMena)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDevizova)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPocstavDat)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditBankaIban)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditBankaSwift)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditCisRad)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZavKurzDoklad)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrirastkoveCislovanie)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layKRdatum, Me.layKRrozdiel})
        Me.BLayoutControl1.LayoutVersion = "6"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(793, 284, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditNekontrolovatDatum
        '
        Me.BCheckEditNekontrolovatDatum.EnterIndex = 0
        Me.BCheckEditNekontrolovatDatum.EnterStop = False
        Me.BCheckEditNekontrolovatDatum.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNekontrolovatDatum, "BCheckEditNekontrolovatDatum")
        Me.BCheckEditNekontrolovatDatum.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNekontrolovatDatum.Name = "BCheckEditNekontrolovatDatum"
        Me.BCheckEditNekontrolovatDatum.Properties.Caption = resources.GetString("BCheckEditNekontrolovatDatum.Properties.Caption")
        Me.BCheckEditNekontrolovatDatum.StyleController = Me.BLayoutControl1
        '
        'BButtonEditImport
        '
        Me.BButtonEditImport.EnterIndex = 0
        Me.BButtonEditImport.EnterStop = False
        Me.BButtonEditImport.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditImport, "BButtonEditImport")
        Me.BButtonEditImport.MenuManager = Me.BarManagerEdit
        Me.BButtonEditImport.Name = "BButtonEditImport"
        Me.BButtonEditImport.NoUpAndDown = True
        Me.BButtonEditImport.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditImport.StyleController = Me.BLayoutControl1
        '
        'BCalcEditZavKurzEur
        '
        Me.BCalcEditZavKurzEur.EnterIndex = 0
        Me.BCalcEditZavKurzEur.EnterMoveNextControl = True
        Me.BCalcEditZavKurzEur.EnterStop = False
        Me.BCalcEditZavKurzEur.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZavKurzEur, "BCalcEditZavKurzEur")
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
        'BLabelControl2
        '
        Me.BLabelControl2.Appearance.FontStyleDelta = CType(resources.GetObject("BLabelControl2.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BLabelControl2.Appearance.Options.UseFont = True
        Me.BLabelControl2.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl2, "BLabelControl2")
        Me.BLabelControl2.Name = "BLabelControl2"
        Me.BLabelControl2.StyleController = Me.BLayoutControl1
        '
        'BTextEditBankaKod
        '
        Me.BTextEditBankaKod.EnterIndex = 0
        Me.BTextEditBankaKod.EnterMoveNextControl = True
        Me.BTextEditBankaKod.EnterStop = False
        Me.BTextEditBankaKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditBankaKod, "BTextEditBankaKod")
        Me.BTextEditBankaKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditBankaKod.Name = "BTextEditBankaKod"
        Me.BTextEditBankaKod.NoUpAndDown = True
        Me.BTextEditBankaKod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditBankaKod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditBankaKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditBankaKod.StyleController = Me.BLayoutControl1
        '
        'BTextEditBankaUcet
        '
        Me.BTextEditBankaUcet.EnterIndex = 0
        Me.BTextEditBankaUcet.EnterMoveNextControl = True
        Me.BTextEditBankaUcet.EnterStop = False
        Me.BTextEditBankaUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditBankaUcet, "BTextEditBankaUcet")
        Me.BTextEditBankaUcet.MenuManager = Me.BarManagerEdit
        Me.BTextEditBankaUcet.Name = "BTextEditBankaUcet"
        Me.BTextEditBankaUcet.NoUpAndDown = True
        Me.BTextEditBankaUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditBankaUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditBankaUcet.ReadOnlyKeepNormalColors = True
        Me.BTextEditBankaUcet.StyleController = Me.BLayoutControl1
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
        'BLookUpEditXpcHs
        '
        Me.BLookUpEditXpcHs.DajLenPrezeranie = False
        Me.BLookUpEditXpcHs.EditValueObject = Nothing
        Me.BLookUpEditXpcHs.EnterIndex = 0
        Me.BLookUpEditXpcHs.EnterMoveNextControl = True
        Me.BLookUpEditXpcHs.EnterStop = False
        Me.BLookUpEditXpcHs.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcHs, "BLookUpEditXpcHs")
        Me.BLookUpEditXpcHs.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcHs.Name = "BLookUpEditXpcHs"
        Me.BLookUpEditXpcHs.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcHs.NoUpAndDown = True
        Me.BLookUpEditXpcHs.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcHs.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcHs.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcHs.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcHs.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcHs.Properties.NullText = resources.GetString("BLookUpEditXpcHs.Properties.NullText")
        Me.BLookUpEditXpcHs.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcHs.VypniTriBodkyTlacitka = False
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
        'BLabelControl1
        '
        Me.BLabelControl1.Appearance.FontStyleDelta = CType(resources.GetObject("BLabelControl1.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BLabelControl1.Appearance.Options.UseFont = True
        Me.BLabelControl1.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl1, "BLabelControl1")
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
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
        'BDateEditPocstavDat
        '
        resources.ApplyResources(Me.BDateEditPocstavDat, "BDateEditPocstavDat")
        Me.BDateEditPocstavDat.EnterIndex = 0
        Me.BDateEditPocstavDat.EnterMoveNextControl = True
        Me.BDateEditPocstavDat.EnterStop = False
        Me.BDateEditPocstavDat.HodnotaAutomatickyPamatat = False
        Me.BDateEditPocstavDat.MenuManager = Me.BarManagerEdit
        Me.BDateEditPocstavDat.Name = "BDateEditPocstavDat"
        Me.BDateEditPocstavDat.NoUpAndDown = True
        Me.BDateEditPocstavDat.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPocstavDat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPocstavDat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPocstavDat.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditPocstavDat.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPocstavDat.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPocstavDat.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPocstavDat.Properties.Mask.EditMask = resources.GetString("BDateEditPocstavDat.Properties.Mask.EditMask")
        Me.BDateEditPocstavDat.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditPocstavDat.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditPocstavDat.Properties.ShowWeekNumbers = True
        Me.BDateEditPocstavDat.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPocstavDat.StyleController = Me.BLayoutControl1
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
        'BTextEditBankaIban
        '
        Me.BTextEditBankaIban.EnterIndex = 0
        Me.BTextEditBankaIban.EnterMoveNextControl = True
        Me.BTextEditBankaIban.EnterStop = False
        Me.BTextEditBankaIban.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditBankaIban, "BTextEditBankaIban")
        Me.BTextEditBankaIban.Name = "BTextEditBankaIban"
        Me.BTextEditBankaIban.NoUpAndDown = True
        Me.BTextEditBankaIban.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditBankaIban.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditBankaIban.ReadOnlyKeepNormalColors = True
        Me.BTextEditBankaIban.StyleController = Me.BLayoutControl1
        '
        'BTextEditBankaSwift
        '
        Me.BTextEditBankaSwift.EnterIndex = 0
        Me.BTextEditBankaSwift.EnterMoveNextControl = True
        Me.BTextEditBankaSwift.EnterStop = False
        Me.BTextEditBankaSwift.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditBankaSwift, "BTextEditBankaSwift")
        Me.BTextEditBankaSwift.Name = "BTextEditBankaSwift"
        Me.BTextEditBankaSwift.NoUpAndDown = True
        Me.BTextEditBankaSwift.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditBankaSwift.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditBankaSwift.ReadOnlyKeepNormalColors = True
        Me.BTextEditBankaSwift.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditCisRad
        '
        Me.BLookUpEditCisRad.DajLenPrezeranie = False
        Me.BLookUpEditCisRad.EditValueObject = Nothing
        Me.BLookUpEditCisRad.EnterIndex = 0
        Me.BLookUpEditCisRad.EnterMoveNextControl = True
        Me.BLookUpEditCisRad.EnterStop = False
        Me.BLookUpEditCisRad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditCisRad, "BLookUpEditCisRad")
        Me.BLookUpEditCisRad.Name = "BLookUpEditCisRad"
        Me.BLookUpEditCisRad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditCisRad.NoUpAndDown = True
        Me.BLookUpEditCisRad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditCisRad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditCisRad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditCisRad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditCisRad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditCisRad.Properties.NullText = resources.GetString("BLookUpEditCisRad.Properties.NullText")
        Me.BLookUpEditCisRad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditCisRad.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditZavKurzDoklad
        '
        Me.BLookUpEditZavKurzDoklad.DajLenPrezeranie = False
        Me.BLookUpEditZavKurzDoklad.EditValueObject = Nothing
        Me.BLookUpEditZavKurzDoklad.EnterIndex = 0
        Me.BLookUpEditZavKurzDoklad.EnterMoveNextControl = True
        Me.BLookUpEditZavKurzDoklad.EnterStop = False
        Me.BLookUpEditZavKurzDoklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZavKurzDoklad, "BLookUpEditZavKurzDoklad")
        Me.BLookUpEditZavKurzDoklad.Name = "BLookUpEditZavKurzDoklad"
        Me.BLookUpEditZavKurzDoklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZavKurzDoklad.NoUpAndDown = True
        Me.BLookUpEditZavKurzDoklad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditZavKurzDoklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditZavKurzDoklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZavKurzDoklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZavKurzDoklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZavKurzDoklad.Properties.NullText = resources.GetString("BLookUpEditZavKurzDoklad.Properties.NullText")
        Me.BLookUpEditZavKurzDoklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZavKurzDoklad.VypniTriBodkyTlacitka = False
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
        'layKRdatum
        '
        Me.layKRdatum.Control = Me.BDateEditZavKurzDat
        resources.ApplyResources(Me.layKRdatum, "layKRdatum")
        Me.layKRdatum.Location = New System.Drawing.Point(0, 300)
        Me.layKRdatum.Name = "layKRdatum"
        Me.layKRdatum.Size = New System.Drawing.Size(202, 24)
        Me.layKRdatum.TextSize = New System.Drawing.Size(69, 13)
        '
        'layKRrozdiel
        '
        Me.layKRrozdiel.Control = Me.BCalcEditZavKurzEur
        resources.ApplyResources(Me.layKRrozdiel, "layKRrozdiel")
        Me.layKRrozdiel.Location = New System.Drawing.Point(212, 300)
        Me.layKRrozdiel.Name = "laylayKRrozdiel"
        Me.layKRrozdiel.Size = New System.Drawing.Size(202, 24)
        Me.layKRrozdiel.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem66, Me.LayoutControlItem11, Me.layKRucetZisk, Me.layKRucetStrata, Me.layKRlabel, Me.LayoutControlItem18, Me.LayoutControlItem20, Me.layPocstavCM, Me.EmptySpaceItem2, Me.LayoutControlItem3, Me.LayoutControlItem7, Me.LayoutControlItem9, Me.LayoutControlItem55, Me.LayoutControlItem13, Me.LayoutControlItem5a, Me.EmptySpaceItem11, Me.LayoutControlItem8, Me.LayoutControlItem10, Me.SimpleLabelItem1, Me.LayoutControlItemImportVypisov, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.layMena, Me.layKRDruhDokladu, Me.EmptySpaceItem1, Me.LayoutControlItemPrirastkoveCislovanie, Me.BLayoutControlItemNekontrolovat, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(536, 428)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditCislo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(154, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(516, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem66
        '
        Me.LayoutControlItem66.Control = Me.BLookUpEditDruhDok
        resources.ApplyResources(Me.LayoutControlItem66, "LayoutControlItem66")
        Me.LayoutControlItem66.Location = New System.Drawing.Point(0, 172)
        Me.LayoutControlItem66.Name = "LayoutControlItem66"
        Me.LayoutControlItem66.Size = New System.Drawing.Size(196, 24)
        Me.LayoutControlItem66.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BDateEditPocstavDat
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 224)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(196, 48)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(69, 13)
        '
        'layKRucetZisk
        '
        Me.layKRucetZisk.Control = Me.BLookUpEditXpcZavKurzZisk
        resources.ApplyResources(Me.layKRucetZisk, "layKRucetZisk")
        Me.layKRucetZisk.Location = New System.Drawing.Point(0, 324)
        Me.layKRucetZisk.Name = "laylayKRucetZisk"
        Me.layKRucetZisk.Size = New System.Drawing.Size(196, 24)
        Me.layKRucetZisk.TextSize = New System.Drawing.Size(69, 13)
        '
        'layKRucetStrata
        '
        Me.layKRucetStrata.Control = Me.BLookUpEditXpcZavKurzStrata
        resources.ApplyResources(Me.layKRucetStrata, "layKRucetStrata")
        Me.layKRucetStrata.Location = New System.Drawing.Point(206, 324)
        Me.layKRucetStrata.Name = "laylayKRucetStrata"
        Me.layKRucetStrata.Size = New System.Drawing.Size(173, 24)
        Me.layKRucetStrata.TextSize = New System.Drawing.Size(69, 13)
        '
        'layKRlabel
        '
        Me.layKRlabel.Control = Me.BLabelControl2
        resources.ApplyResources(Me.layKRlabel, "layKRlabel")
        Me.layKRlabel.Location = New System.Drawing.Point(0, 272)
        Me.layKRlabel.Name = "layKRlabel"
        Me.layKRlabel.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.layKRlabel.Size = New System.Drawing.Size(516, 28)
        Me.layKRlabel.TextSize = New System.Drawing.Size(0, 0)
        Me.layKRlabel.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BLabelControl1
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 196)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(516, 28)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCalcEditPocStav
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(206, 224)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(69, 13)
        '
        'layPocstavCM
        '
        Me.layPocstavCM.Control = Me.BCalcEditPocStavCM
        resources.ApplyResources(Me.layPocstavCM, "layPocstavCM")
        Me.layPocstavCM.Location = New System.Drawing.Point(206, 248)
        Me.layPocstavCM.Name = "layPocstavCM"
        Me.layPocstavCM.Size = New System.Drawing.Size(173, 24)
        Me.layPocstavCM.TextSize = New System.Drawing.Size(69, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(154, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(50, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditDevizova
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(204, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(95, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditXpcUcet
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 148)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(196, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditXpcHs
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(206, 148)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem55
        '
        Me.LayoutControlItem55.Control = Me.BTextEditBankaIban
        resources.ApplyResources(Me.LayoutControlItem55, "LayoutControlItem55")
        Me.LayoutControlItem55.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(282, 24)
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BTextEditBankaSwift
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(282, 48)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(234, 24)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem5a
        '
        Me.LayoutControlItem5a.Control = Me.BLookUpEditCisRad
        resources.ApplyResources(Me.LayoutControlItem5a, "LayoutControlItem5a")
        Me.LayoutControlItem5a.Location = New System.Drawing.Point(206, 172)
        Me.LayoutControlItem5a.Name = "LayoutControlItem5a"
        Me.LayoutControlItem5a.Size = New System.Drawing.Size(310, 24)
        Me.LayoutControlItem5a.TextSize = New System.Drawing.Size(69, 13)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem11, "EmptySpaceItem11")
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 348)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(516, 12)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditBankaUcet
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(282, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTextEditBankaKod
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(282, 72)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(234, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(69, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 120)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(516, 28)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItemImportVypisov
        '
        Me.LayoutControlItemImportVypisov.Control = Me.BButtonEditImport
        Me.LayoutControlItemImportVypisov.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItemImportVypisov.Name = "LayoutControlItemImportVypisov"
        Me.LayoutControlItemImportVypisov.Size = New System.Drawing.Size(516, 24)
        resources.ApplyResources(Me.LayoutControlItemImportVypisov, "LayoutControlItemImportVypisov")
        Me.LayoutControlItemImportVypisov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemImportVypisov.TextSize = New System.Drawing.Size(130, 13)
        Me.LayoutControlItemImportVypisov.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(196, 148)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(196, 224)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(196, 300)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'layMena
        '
        Me.layMena.Control = Me.BLookUpEditMena
        resources.ApplyResources(Me.layMena, "layMena")
        Me.layMena.Location = New System.Drawing.Point(299, 0)
        Me.layMena.Name = "layMena"
        Me.layMena.Size = New System.Drawing.Size(217, 24)
        Me.layMena.TextSize = New System.Drawing.Size(69, 13)
        '
        'layKRDruhDokladu
        '
        Me.layKRDruhDokladu.Control = Me.BLookUpEditZavKurzDoklad
        resources.ApplyResources(Me.layKRDruhDokladu, "layKRDruhDokladu")
        Me.layKRDruhDokladu.Location = New System.Drawing.Point(0, 300)
        Me.layKRDruhDokladu.Name = "layDruhDokladuZKR"
        Me.layKRDruhDokladu.Size = New System.Drawing.Size(196, 24)
        Me.layKRDruhDokladu.TextSize = New System.Drawing.Size(69, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(206, 300)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(310, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemPrirastkoveCislovanie
        '
        Me.LayoutControlItemPrirastkoveCislovanie.Control = Me.BCheckEditPrirastkoveCislovanie
        resources.ApplyResources(Me.LayoutControlItemPrirastkoveCislovanie, "LayoutControlItemPrirastkoveCislovanie")
        Me.LayoutControlItemPrirastkoveCislovanie.Location = New System.Drawing.Point(0, 360)
        Me.LayoutControlItemPrirastkoveCislovanie.Name = "LayoutControlItemPrirastkoveCislovanie"
        Me.LayoutControlItemPrirastkoveCislovanie.Size = New System.Drawing.Size(516, 24)
        Me.LayoutControlItemPrirastkoveCislovanie.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemPrirastkoveCislovanie.TextVisible = False
        '
        'BLayoutControlItemNekontrolovat
        '
        Me.BLayoutControlItemNekontrolovat.Control = Me.BCheckEditNekontrolovatDatum
        Me.BLayoutControlItemNekontrolovat.Location = New System.Drawing.Point(0, 384)
        Me.BLayoutControlItemNekontrolovat.Name = "BLayoutControlItemNekontrolovat"
        Me.BLayoutControlItemNekontrolovat.Size = New System.Drawing.Size(516, 24)
        Me.BLayoutControlItemNekontrolovat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemNekontrolovat.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(379, 148)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(137, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(379, 224)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(137, 48)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(379, 324)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(137, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditBanka
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditBanka.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditBanka"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditNekontrolovatDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZavKurzEur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocStavCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditBankaKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditBankaUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcZavKurzStrata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcZavKurzZisk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZavKurzDat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZavKurzDat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhDok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDevizova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPocstavDat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPocstavDat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditBankaIban.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditBankaSwift.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditCisRad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZavKurzDoklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrirastkoveCislovanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKRdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKRrozdiel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKRucetZisk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKRucetStrata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKRlabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPocstavCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemImportVypisov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKRDruhDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrirastkoveCislovanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNekontrolovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditDevizova As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditMena As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents layMena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditDruhDok As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem66 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcHs As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcet As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditPocstavDat As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcZavKurzStrata As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcZavKurzZisk As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BDateEditZavKurzDat As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents layKRdatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layKRucetZisk As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layKRucetStrata As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditBankaKod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditBankaUcet As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControl2 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelControl1 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents layKRlabel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPocStav As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZavKurzEur As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPocStavCM As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layPocstavCM As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layKRrozdiel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditImport As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItemImportVypisov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditBankaIban As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditBankaSwift As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem55 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditCisRad As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem5a As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditZavKurzDoklad As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents layKRDruhDokladu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPrirastkoveCislovanie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemPrirastkoveCislovanie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNekontrolovatDatum As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemNekontrolovat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
