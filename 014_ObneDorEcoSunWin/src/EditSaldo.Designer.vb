Partial Class EditSaldo
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSaldo))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSpinEditMesiacSplatky = New ObneDor.Fw.Win.bSpinEdit()
        Me.BCheckEditRocnaSplatka = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditPoslanePocstav = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditPoslanePocstav = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditCisloOP = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditNedavatDoPrikazu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNepocitatPenale = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItemNepocitatPenale = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.RtFpanelPoznamka = New ObneDor.Fw.Win.RTFpanel()
        Me.BLookUpEditStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditPoslane = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNulSplat = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatNulSpla = New ObneDor.Fw.Win.bDateEdit()
        Me.BSpinEditDenSplatky = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSpinEditPocSplat = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSimpleButtonGenerovatSplatky = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOdstranKalendar = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditVarSymbol = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelGridPolozky = New ObneDor.EcoSun.Win.uPanelGridSaldoPol()
        Me.UPanelGridSplKalendar = New ObneDor.EcoSun.Win.uPanelGridSplatkovyKalendar()
        Me.BCalcEditPredpis = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditUhrada = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPredpisCM = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUhradaCm = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditCudziaMena = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditKurz = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditMena = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCisloDokladu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditAgenda = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditOrganizacia = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatSplat = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditRozdiel = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRozdielCm = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcBankUcet = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditBanUstav = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem19 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layMesiacSplatky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlGroupDomMena = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemBu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem16 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemNedavatDoPrikazu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlCisloOP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPoslanePocstav = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPoslanePocstavDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem20 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSpinEditMesiacSplatky.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRocnaSplatka.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPoslanePocstav.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPoslanePocstav.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoslanePocstav.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloOP.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNedavatDoPrikazu.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNepocitatPenale.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNepocitatPenale, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditStav.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpZodpovedny.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoslane.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNulSplat.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatNulSpla.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatNulSpla.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditDenSplatky.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPocSplat.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVarSymbol.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPredpis.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUhrada.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPredpisCM.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUhradaCm.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCudziaMena.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKurz.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMena.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloDokladu.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAgenda.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOrganizacia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatSplat.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatSplat.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRozdiel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRozdielCm.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcBankUcet.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditBanUstav.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMesiacSplatky, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupDomMena, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemBu, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNedavatDoPrikazu, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlCisloOP, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPoslanePocstav, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPoslanePocstavDatum, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 517)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(779, 44)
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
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
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditMesiacSplatky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRocnaSplatka)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPoslanePocstav)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoslanePocstav)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloOP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNedavatDoPrikazu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNepocitatPenale)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanelPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditStav)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoslane)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNulSplat)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatNulSpla)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditDenSplatky)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPocSplat)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGenerovatSplatky)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOdstranKalendar)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVarSymbol)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPolozky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSplKalendar)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPredpis)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUhrada)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPredpisCM)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUhradaCm)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCudziaMena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKurz)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMena)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditAgenda)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatSplat)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRozdiel)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRozdielCm)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcBankUcet)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditBanUstav)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11})
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(847, 379, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(779, 493)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSpinEditMesiacSplatky
        '
        Me.BSpinEditMesiacSplatky.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditMesiacSplatky.Location = New System.Drawing.Point(412, 351)
        Me.BSpinEditMesiacSplatky.MenuManager = Me.BarManagerEdit
        Me.BSpinEditMesiacSplatky.Name = "BSpinEditMesiacSplatky"
        Me.BSpinEditMesiacSplatky.NoUpAndDown = True
        Me.BSpinEditMesiacSplatky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditMesiacSplatky.Properties.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.BSpinEditMesiacSplatky.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditMesiacSplatky.Size = New System.Drawing.Size(50, 20)
        Me.BSpinEditMesiacSplatky.StyleController = Me.BLayoutControl1
        Me.BSpinEditMesiacSplatky.TabIndex = 165
        '
        'BCheckEditRocnaSplatka
        '
        Me.BCheckEditRocnaSplatka.EnterIndex = 0
        Me.BCheckEditRocnaSplatka.EnterStop = False
        Me.BCheckEditRocnaSplatka.HodnotaAutomatickyPamatat = False
        Me.BCheckEditRocnaSplatka.Location = New System.Drawing.Point(370, 327)
        Me.BCheckEditRocnaSplatka.MenuManager = Me.BarManagerEdit
        Me.BCheckEditRocnaSplatka.Name = "BCheckEditRocnaSplatka"
        Me.BCheckEditRocnaSplatka.Properties.Caption = "Ročná splátka"
        Me.BCheckEditRocnaSplatka.Size = New System.Drawing.Size(186, 20)
        Me.BCheckEditRocnaSplatka.StyleController = Me.BLayoutControl1
        Me.BCheckEditRocnaSplatka.TabIndex = 164
        '
        'BDateEditPoslanePocstav
        '
        Me.BDateEditPoslanePocstav.EditValue = Nothing
        Me.BDateEditPoslanePocstav.EnterIndex = 0
        Me.BDateEditPoslanePocstav.EnterStop = False
        Me.BDateEditPoslanePocstav.HodnotaAutomatickyPamatat = False
        Me.BDateEditPoslanePocstav.Location = New System.Drawing.Point(643, 36)
        Me.BDateEditPoslanePocstav.MenuManager = Me.BarManagerEdit
        Me.BDateEditPoslanePocstav.Name = "BDateEditPoslanePocstav"
        Me.BDateEditPoslanePocstav.NoUpAndDown = True
        Me.BDateEditPoslanePocstav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPoslanePocstav.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPoslanePocstav.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPoslanePocstav.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPoslanePocstav.Size = New System.Drawing.Size(124, 20)
        Me.BDateEditPoslanePocstav.StyleController = Me.BLayoutControl1
        Me.BDateEditPoslanePocstav.TabIndex = 163
        '
        'BCalcEditPoslanePocstav
        '
        Me.BCalcEditPoslanePocstav.EnterIndex = 0
        Me.BCalcEditPoslanePocstav.EnterStop = False
        Me.BCalcEditPoslanePocstav.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoslanePocstav.Location = New System.Drawing.Point(464, 36)
        Me.BCalcEditPoslanePocstav.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPoslanePocstav.Name = "BCalcEditPoslanePocstav"
        Me.BCalcEditPoslanePocstav.NemenitDisabledColor = False
        Me.BCalcEditPoslanePocstav.NezobrazovatKalkulacku = True
        Me.BCalcEditPoslanePocstav.NezobrazovatNulu = False
        Me.BCalcEditPoslanePocstav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPoslanePocstav.Size = New System.Drawing.Size(91, 20)
        Me.BCalcEditPoslanePocstav.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoslanePocstav.TabIndex = 162
        Me.BCalcEditPoslanePocstav.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditCisloOP
        '
        Me.BTextEditCisloOP.EnterIndex = 0
        Me.BTextEditCisloOP.EnterStop = False
        Me.BTextEditCisloOP.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloOP.Location = New System.Drawing.Point(643, 108)
        Me.BTextEditCisloOP.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloOP.Name = "BTextEditCisloOP"
        Me.BTextEditCisloOP.NoUpAndDown = True
        Me.BTextEditCisloOP.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloOP.Size = New System.Drawing.Size(124, 20)
        Me.BTextEditCisloOP.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloOP.TabIndex = 161
        '
        'BCheckEditNepocitatPenale
        '
        Me.BCheckEditNepocitatPenale.EnterIndex = 0
        Me.BCheckEditNepocitatPenale.EnterStop = False
        Me.BCheckEditNepocitatPenale.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNepocitatPenale.Location = New System.Drawing.Point(377, 60)
        Me.BCheckEditNepocitatPenale.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNepocitatPenale.Name = "BCheckEditNepocitatPenale"
        Me.BCheckEditNepocitatPenale.Properties.Caption = "Nepočítať penále"
        Me.BCheckEditNepocitatPenale.Size = New System.Drawing.Size(390, 20)
        Me.BCheckEditNepocitatPenale.StyleController = Me.BLayoutControl1
        Me.BCheckEditNepocitatPenale.TabIndex = 210
        '
        'LayoutControlItemNepocitatPenale
        '
        Me.LayoutControlItemNepocitatPenale.Control = Me.BCheckEditNepocitatPenale
        Me.LayoutControlItemNepocitatPenale.Location = New System.Drawing.Point(365, 48)
        Me.LayoutControlItemNepocitatPenale.Name = "LayoutControlItemNepocitatPenale"
        Me.LayoutControlItemNepocitatPenale.Size = New System.Drawing.Size(394, 24)
        Me.LayoutControlItemNepocitatPenale.Text = "Nepočítať penále"
        Me.LayoutControlItemNepocitatPenale.TextVisible = False
        '
        'BCheckEditNedavatDoPrikazu
        '
        Me.BCheckEditNedavatDoPrikazu.EnterIndex = 0
        Me.BCheckEditNedavatDoPrikazu.EnterStop = False
        Me.BCheckEditNedavatDoPrikazu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNedavatDoPrikazu.Location = New System.Drawing.Point(569, 12)
        Me.BCheckEditNedavatDoPrikazu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNedavatDoPrikazu.Name = "BCheckEditNedavatDoPrikazu"
        Me.BCheckEditNedavatDoPrikazu.Properties.Caption = "Neponúkať v príkazoch na úhradu"
        Me.BCheckEditNedavatDoPrikazu.Size = New System.Drawing.Size(198, 20)
        Me.BCheckEditNedavatDoPrikazu.StyleController = Me.BLayoutControl1
        Me.BCheckEditNedavatDoPrikazu.TabIndex = 160
        '
        'RtFpanelPoznamka
        '
        Me.RtFpanelPoznamka.Location = New System.Drawing.Point(18, 301)
        Me.RtFpanelPoznamka.Name = "RtFpanelPoznamka"
        Me.RtFpanelPoznamka.ParentPanel = Nothing
        Me.RtFpanelPoznamka.SablonaKluc = Nothing
        Me.RtFpanelPoznamka.Size = New System.Drawing.Size(743, 174)
        Me.RtFpanelPoznamka.TabIndex = 159
        '
        'BLookUpEditStav
        '
        Me.BLookUpEditStav.DajLenPrezeranie = False
        Me.BLookUpEditStav.EditValueObject = Nothing
        Me.BLookUpEditStav.EnterIndex = 0
        Me.BLookUpEditStav.EnterStop = False
        Me.BLookUpEditStav.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditStav.Location = New System.Drawing.Point(272, 84)
        Me.BLookUpEditStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditStav.Name = "BLookUpEditStav"
        Me.BLookUpEditStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditStav.NoUpAndDown = True
        Me.BLookUpEditStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditStav.Size = New System.Drawing.Size(91, 20)
        Me.BLookUpEditStav.StyleController = Me.BLayoutControl1
        Me.BLookUpEditStav.TabIndex = 158
        Me.BLookUpEditStav.VypniTriBodkyTlacitka = False
        '
        'BLookUpZodpovedny
        '
        Me.BLookUpZodpovedny.DajLenPrezeranie = False
        Me.BLookUpZodpovedny.EditValueObject = Nothing
        Me.BLookUpZodpovedny.EnterIndex = 0
        Me.BLookUpZodpovedny.EnterStop = False
        Me.BLookUpZodpovedny.HodnotaAutomatickyPamatat = False
        Me.BLookUpZodpovedny.Location = New System.Drawing.Point(86, 84)
        Me.BLookUpZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpZodpovedny.Name = "BLookUpZodpovedny"
        Me.BLookUpZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpZodpovedny.NoUpAndDown = True
        Me.BLookUpZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpZodpovedny.Size = New System.Drawing.Size(98, 20)
        Me.BLookUpZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpZodpovedny.TabIndex = 156
        Me.BLookUpZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BCalcEditPoslane
        '
        Me.BCalcEditPoslane.EnterIndex = 0
        Me.BCalcEditPoslane.EnterStop = False
        Me.BCalcEditPoslane.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoslane.Location = New System.Drawing.Point(98, 236)
        Me.BCalcEditPoslane.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPoslane.Name = "BCalcEditPoslane"
        Me.BCalcEditPoslane.NemenitDisabledColor = False
        Me.BCalcEditPoslane.NezobrazovatKalkulacku = True
        Me.BCalcEditPoslane.NezobrazovatNulu = False
        Me.BCalcEditPoslane.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditPoslane.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPoslane.Properties.Mask.EditMask = "n2"
        Me.BCalcEditPoslane.Properties.ReadOnly = True
        Me.BCalcEditPoslane.Size = New System.Drawing.Size(103, 20)
        Me.BCalcEditPoslane.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoslane.TabIndex = 155
        Me.BCalcEditPoslane.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNulSplat
        '
        Me.BCalcEditNulSplat.EnterIndex = 0
        Me.BCalcEditNulSplat.EnterStop = False
        Me.BCalcEditNulSplat.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNulSplat.Location = New System.Drawing.Point(101, 327)
        Me.BCalcEditNulSplat.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNulSplat.Name = "BCalcEditNulSplat"
        Me.BCalcEditNulSplat.NemenitDisabledColor = False
        Me.BCalcEditNulSplat.NezobrazovatKalkulacku = True
        Me.BCalcEditNulSplat.NezobrazovatNulu = False
        Me.BCalcEditNulSplat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNulSplat.Properties.DisplayFormat.FormatString = "c2"
        Me.BCalcEditNulSplat.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNulSplat.Properties.Mask.EditMask = "c2"
        Me.BCalcEditNulSplat.Size = New System.Drawing.Size(52, 20)
        Me.BCalcEditNulSplat.StyleController = Me.BLayoutControl1
        Me.BCalcEditNulSplat.TabIndex = 150
        Me.BCalcEditNulSplat.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatNulSpla
        '
        Me.BDateEditDatNulSpla.EditValue = Nothing
        Me.BDateEditDatNulSpla.EnterIndex = 0
        Me.BDateEditDatNulSpla.EnterStop = False
        Me.BDateEditDatNulSpla.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatNulSpla.Location = New System.Drawing.Point(274, 327)
        Me.BDateEditDatNulSpla.Name = "BDateEditDatNulSpla"
        Me.BDateEditDatNulSpla.NoUpAndDown = True
        Me.BDateEditDatNulSpla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatNulSpla.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatNulSpla.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatNulSpla.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatNulSpla.Size = New System.Drawing.Size(82, 20)
        Me.BDateEditDatNulSpla.StyleController = Me.BLayoutControl1
        Me.BDateEditDatNulSpla.TabIndex = 149
        '
        'BSpinEditDenSplatky
        '
        Me.BSpinEditDenSplatky.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditDenSplatky.Location = New System.Drawing.Point(274, 351)
        Me.BSpinEditDenSplatky.MenuManager = Me.BarManagerEdit
        Me.BSpinEditDenSplatky.Name = "BSpinEditDenSplatky"
        Me.BSpinEditDenSplatky.NoUpAndDown = True
        Me.BSpinEditDenSplatky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditDenSplatky.Properties.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.BSpinEditDenSplatky.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditDenSplatky.Size = New System.Drawing.Size(50, 20)
        Me.BSpinEditDenSplatky.StyleController = Me.BLayoutControl1
        Me.BSpinEditDenSplatky.TabIndex = 152
        '
        'BSpinEditPocSplat
        '
        Me.BSpinEditPocSplat.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditPocSplat.Location = New System.Drawing.Point(101, 351)
        Me.BSpinEditPocSplat.MenuManager = Me.BarManagerEdit
        Me.BSpinEditPocSplat.Name = "BSpinEditPocSplat"
        Me.BSpinEditPocSplat.NoUpAndDown = True
        Me.BSpinEditPocSplat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditPocSplat.Properties.MaxValue = New Decimal(New Integer() {36, 0, 0, 0})
        Me.BSpinEditPocSplat.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditPocSplat.Size = New System.Drawing.Size(52, 20)
        Me.BSpinEditPocSplat.StyleController = Me.BLayoutControl1
        Me.BSpinEditPocSplat.TabIndex = 151
        '
        'BSimpleButtonGenerovatSplatky
        '
        Me.BSimpleButtonGenerovatSplatky.EnterIndex = 0
        Me.BSimpleButtonGenerovatSplatky.EnterMoveNextControl = False
        Me.BSimpleButtonGenerovatSplatky.EnterStop = False
        Me.BSimpleButtonGenerovatSplatky.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Execute
        Me.BSimpleButtonGenerovatSplatky.Location = New System.Drawing.Point(163, 410)
        Me.BSimpleButtonGenerovatSplatky.Name = "BSimpleButtonGenerovatSplatky"
        Me.BSimpleButtonGenerovatSplatky.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenerovatSplatky.Size = New System.Drawing.Size(173, 22)
        Me.BSimpleButtonGenerovatSplatky.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonGenerovatSplatky.TabIndex = 153
        Me.BSimpleButtonGenerovatSplatky.Text = "Generovať splátkový kalendár"
        '
        'BSimpleButtonOdstranKalendar
        '
        Me.BSimpleButtonOdstranKalendar.EnterIndex = 0
        Me.BSimpleButtonOdstranKalendar.EnterMoveNextControl = False
        Me.BSimpleButtonOdstranKalendar.EnterStop = False
        Me.BSimpleButtonOdstranKalendar.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.MenuBar_Delete
        Me.BSimpleButtonOdstranKalendar.Location = New System.Drawing.Point(340, 410)
        Me.BSimpleButtonOdstranKalendar.Name = "BSimpleButtonOdstranKalendar"
        Me.BSimpleButtonOdstranKalendar.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOdstranKalendar.Size = New System.Drawing.Size(163, 22)
        Me.BSimpleButtonOdstranKalendar.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonOdstranKalendar.TabIndex = 154
        Me.BSimpleButtonOdstranKalendar.Text = "Vymazať splátkový kalendár"
        '
        'BTextEditVarSymbol
        '
        Me.BTextEditVarSymbol.EnterIndex = 0
        Me.BTextEditVarSymbol.EnterStop = False
        Me.BTextEditVarSymbol.HodnotaAutomatickyPamatat = False
        Me.BTextEditVarSymbol.Location = New System.Drawing.Point(86, 36)
        Me.BTextEditVarSymbol.MenuManager = Me.BarManagerEdit
        Me.BTextEditVarSymbol.Name = "BTextEditVarSymbol"
        Me.BTextEditVarSymbol.NoUpAndDown = True
        Me.BTextEditVarSymbol.Properties.ReadOnly = True
        Me.BTextEditVarSymbol.ReadOnlyKeepNormalColors = True
        Me.BTextEditVarSymbol.Size = New System.Drawing.Size(98, 20)
        Me.BTextEditVarSymbol.StyleController = Me.BLayoutControl1
        Me.BTextEditVarSymbol.TabIndex = 147
        '
        'UPanelGridPolozky
        '
        Me.UPanelGridPolozky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPolozky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPolozky.ChangeColumnsDict = Nothing
        Me.UPanelGridPolozky.DataObjectType = Nothing
        Me.UPanelGridPolozky.DataSource = Nothing
        Me.UPanelGridPolozky.DataTypeCollection = Nothing
        Me.UPanelGridPolozky.DC_Postfix = ""
        Me.UPanelGridPolozky.ExportImport = False
        Me.UPanelGridPolozky.filteringUIContext = Nothing
        Me.UPanelGridPolozky.FormatColumnsDict = Nothing
        Me.UPanelGridPolozky.GridID = Nothing
        Me.UPanelGridPolozky.GridStatusBar = Fw.Win.Moznosti.Predvolene
        Me.UPanelGridPolozky.IsLinqDatasource = False
        Me.UPanelGridPolozky.jePrezeraciMod = False
        Me.UPanelGridPolozky.KontrolovatChybneSumare = False
        Me.UPanelGridPolozky.LinqIFSource = Nothing
        Me.UPanelGridPolozky.Location = New System.Drawing.Point(18, 301)
        Me.UPanelGridPolozky.MaSumary = False
        Me.UPanelGridPolozky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPolozky.Name = "UPanelGridPolozky"
        Me.UPanelGridPolozky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPolozky.NechcemNacitavatPohlady = False
        Me.UPanelGridPolozky.NechcemSpravuFiltrov = False
        Me.UPanelGridPolozky.NedavatMesiacDoTextu = False
        Me.UPanelGridPolozky.NotSaveRestore = False
        Me.UPanelGridPolozky.oAplikaciaData = Nothing
        Me.UPanelGridPolozky.oAplikaciaWin = Nothing
        Me.UPanelGridPolozky.ObdobiePanelu = Nothing
        Me.UPanelGridPolozky.Oid = ""
        Me.UPanelGridPolozky.oStlpceHelper = Nothing
        Me.UPanelGridPolozky.ParentPanel = Nothing
        Me.UPanelGridPolozky.PivotForm = Nothing
        Me.UPanelGridPolozky.PomObjectType = Nothing
        Me.UPanelGridPolozky.PovolDragDropNaPaneli = False
        Me.UPanelGridPolozky.PriamaTlac = False
        Me.UPanelGridPolozky.QuickSearchEnabled = False
        Me.UPanelGridPolozky.RiadkovaEditacia = False
        Me.UPanelGridPolozky.RokVisible = False
        Me.UPanelGridPolozky.SchovavatTooBar = False
        Me.UPanelGridPolozky.SchovavatZalozku = False
        Me.UPanelGridPolozky.Size = New System.Drawing.Size(743, 174)
        Me.UPanelGridPolozky.SpravcaRozlozeni = Nothing
        Me.UPanelGridPolozky.StlpcePostFix = Nothing
        Me.UPanelGridPolozky.StlpcePostFixPivot = Nothing
        Me.UPanelGridPolozky.TabIndex = 4
        Me.UPanelGridPolozky.Uow = Nothing
        Me.UPanelGridPolozky.UseQuickSearch = True
        Me.UPanelGridPolozky.ZakazKopia = False
        Me.UPanelGridPolozky.ZobrazitBarNadpis = True
        '
        'UPanelGridSplKalendar
        '
        Me.UPanelGridSplKalendar.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSplKalendar.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridSplKalendar.ChangeColumnsDict = Nothing
        Me.UPanelGridSplKalendar.DataObjectType = Nothing
        Me.UPanelGridSplKalendar.DataSource = Nothing
        Me.UPanelGridSplKalendar.DataTypeCollection = Nothing
        Me.UPanelGridSplKalendar.DC_Postfix = ""
        Me.UPanelGridSplKalendar.ExportImport = False
        Me.UPanelGridSplKalendar.filteringUIContext = Nothing
        Me.UPanelGridSplKalendar.FormatColumnsDict = Nothing
        Me.UPanelGridSplKalendar.GridID = Nothing
        Me.UPanelGridSplKalendar.GridStatusBar = Fw.Win.Moznosti.Predvolene
        Me.UPanelGridSplKalendar.IsLinqDatasource = False
        Me.UPanelGridSplKalendar.jePrezeraciMod = False
        Me.UPanelGridSplKalendar.KontrolovatChybneSumare = False
        Me.UPanelGridSplKalendar.LinqIFSource = Nothing
        Me.UPanelGridSplKalendar.Location = New System.Drawing.Point(20, 303)
        Me.UPanelGridSplKalendar.MaSumary = False
        Me.UPanelGridSplKalendar.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridSplKalendar.Name = "UPanelGridSplKalendar"
        Me.UPanelGridSplKalendar.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSplKalendar.NechcemNacitavatPohlady = False
        Me.UPanelGridSplKalendar.NechcemSpravuFiltrov = False
        Me.UPanelGridSplKalendar.NedavatMesiacDoTextu = False
        Me.UPanelGridSplKalendar.NotSaveRestore = False
        Me.UPanelGridSplKalendar.oAplikaciaData = Nothing
        Me.UPanelGridSplKalendar.oAplikaciaWin = Nothing
        Me.UPanelGridSplKalendar.ObdobiePanelu = Nothing
        Me.UPanelGridSplKalendar.Oid = ""
        Me.UPanelGridSplKalendar.oStlpceHelper = Nothing
        Me.UPanelGridSplKalendar.ParentPanel = Nothing
        Me.UPanelGridSplKalendar.PivotForm = Nothing
        Me.UPanelGridSplKalendar.PomObjectType = Nothing
        Me.UPanelGridSplKalendar.PovolDragDropNaPaneli = False
        Me.UPanelGridSplKalendar.PriamaTlac = False
        Me.UPanelGridSplKalendar.QuickSearchEnabled = False
        Me.UPanelGridSplKalendar.RiadkovaEditacia = False
        Me.UPanelGridSplKalendar.RokVisible = False
        Me.UPanelGridSplKalendar.SchovavatTooBar = False
        Me.UPanelGridSplKalendar.SchovavatZalozku = False
        Me.UPanelGridSplKalendar.Size = New System.Drawing.Size(739, 170)
        Me.UPanelGridSplKalendar.SpravcaRozlozeni = Nothing
        Me.UPanelGridSplKalendar.StlpcePostFix = Nothing
        Me.UPanelGridSplKalendar.StlpcePostFixPivot = Nothing
        Me.UPanelGridSplKalendar.TabIndex = 5
        Me.UPanelGridSplKalendar.Uow = Nothing
        Me.UPanelGridSplKalendar.UseQuickSearch = True
        Me.UPanelGridSplKalendar.ZakazKopia = False
        Me.UPanelGridSplKalendar.ZobrazitBarNadpis = True
        '
        'BCalcEditPredpis
        '
        Me.BCalcEditPredpis.EnterIndex = 0
        Me.BCalcEditPredpis.EnterStop = False
        Me.BCalcEditPredpis.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPredpis.Location = New System.Drawing.Point(98, 164)
        Me.BCalcEditPredpis.Name = "BCalcEditPredpis"
        Me.BCalcEditPredpis.NemenitDisabledColor = False
        Me.BCalcEditPredpis.NezobrazovatKalkulacku = True
        Me.BCalcEditPredpis.NezobrazovatNulu = False
        Me.BCalcEditPredpis.Properties.DisplayFormat.FormatString = "c2"
        Me.BCalcEditPredpis.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPredpis.Properties.Mask.EditMask = "c2"
        Me.BCalcEditPredpis.Properties.ReadOnly = True
        Me.BCalcEditPredpis.Size = New System.Drawing.Size(103, 20)
        Me.BCalcEditPredpis.StyleController = Me.BLayoutControl1
        Me.BCalcEditPredpis.TabIndex = 12
        Me.BCalcEditPredpis.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(86, 60)
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.ReadOnly = True
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(98, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        Me.BDateEditDatum.TabIndex = 11
        '
        'BCalcEditUhrada
        '
        Me.BCalcEditUhrada.EnterIndex = 0
        Me.BCalcEditUhrada.EnterStop = False
        Me.BCalcEditUhrada.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUhrada.Location = New System.Drawing.Point(98, 188)
        Me.BCalcEditUhrada.Name = "BCalcEditUhrada"
        Me.BCalcEditUhrada.NemenitDisabledColor = False
        Me.BCalcEditUhrada.NezobrazovatKalkulacku = True
        Me.BCalcEditUhrada.NezobrazovatNulu = False
        Me.BCalcEditUhrada.Properties.DisplayFormat.FormatString = "c2"
        Me.BCalcEditUhrada.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrada.Properties.Mask.EditMask = "c2"
        Me.BCalcEditUhrada.Properties.ReadOnly = True
        Me.BCalcEditUhrada.Size = New System.Drawing.Size(103, 20)
        Me.BCalcEditUhrada.StyleController = Me.BLayoutControl1
        Me.BCalcEditUhrada.TabIndex = 12
        Me.BCalcEditUhrada.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPredpisCM
        '
        Me.BCalcEditPredpisCM.EnterIndex = 0
        Me.BCalcEditPredpisCM.EnterStop = False
        Me.BCalcEditPredpisCM.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPredpisCM.Location = New System.Drawing.Point(321, 186)
        Me.BCalcEditPredpisCM.Name = "BCalcEditPredpisCM"
        Me.BCalcEditPredpisCM.NemenitDisabledColor = False
        Me.BCalcEditPredpisCM.NezobrazovatKalkulacku = True
        Me.BCalcEditPredpisCM.NezobrazovatNulu = False
        Me.BCalcEditPredpisCM.Properties.DisplayFormat.FormatString = "n5"
        Me.BCalcEditPredpisCM.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPredpisCM.Properties.Mask.EditMask = "n5"
        Me.BCalcEditPredpisCM.Properties.ReadOnly = True
        Me.BCalcEditPredpisCM.Size = New System.Drawing.Size(101, 20)
        Me.BCalcEditPredpisCM.StyleController = Me.BLayoutControl1
        Me.BCalcEditPredpisCM.TabIndex = 12
        Me.BCalcEditPredpisCM.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUhradaCm
        '
        Me.BCalcEditUhradaCm.EnterIndex = 0
        Me.BCalcEditUhradaCm.EnterStop = False
        Me.BCalcEditUhradaCm.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUhradaCm.Location = New System.Drawing.Point(321, 210)
        Me.BCalcEditUhradaCm.Name = "BCalcEditUhradaCm"
        Me.BCalcEditUhradaCm.NemenitDisabledColor = False
        Me.BCalcEditUhradaCm.NezobrazovatKalkulacku = True
        Me.BCalcEditUhradaCm.NezobrazovatNulu = False
        Me.BCalcEditUhradaCm.Properties.DisplayFormat.FormatString = "n5"
        Me.BCalcEditUhradaCm.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhradaCm.Properties.Mask.EditMask = "n5"
        Me.BCalcEditUhradaCm.Properties.ReadOnly = True
        Me.BCalcEditUhradaCm.Size = New System.Drawing.Size(101, 20)
        Me.BCalcEditUhradaCm.StyleController = Me.BLayoutControl1
        Me.BCalcEditUhradaCm.TabIndex = 12
        Me.BCalcEditUhradaCm.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditCudziaMena
        '
        Me.BCheckEditCudziaMena.EnterIndex = 0
        Me.BCheckEditCudziaMena.EnterStop = False
        Me.BCheckEditCudziaMena.HodnotaAutomatickyPamatat = False
        Me.BCheckEditCudziaMena.Location = New System.Drawing.Point(408, 8)
        Me.BCheckEditCudziaMena.Name = "BCheckEditCudziaMena"
        Me.BCheckEditCudziaMena.Properties.Caption = "Cudzia mena"
        Me.BCheckEditCudziaMena.Properties.ReadOnly = True
        Me.BCheckEditCudziaMena.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditCudziaMena.StyleController = Me.BLayoutControl1
        Me.BCheckEditCudziaMena.TabIndex = 145
        Me.BCheckEditCudziaMena.TabStop = False
        '
        'BCalcEditKurz
        '
        Me.BCalcEditKurz.EnterIndex = 0
        Me.BCalcEditKurz.EnterStop = False
        Me.BCalcEditKurz.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKurz.Location = New System.Drawing.Point(403, 162)
        Me.BCalcEditKurz.Name = "BCalcEditKurz"
        Me.BCalcEditKurz.NemenitDisabledColor = False
        Me.BCalcEditKurz.NezobrazovatKalkulacku = True
        Me.BCalcEditKurz.NezobrazovatNulu = False
        Me.BCalcEditKurz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKurz.Properties.DisplayFormat.FormatString = "n5"
        Me.BCalcEditKurz.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditKurz.Properties.Mask.EditMask = "n5"
        Me.BCalcEditKurz.Properties.ReadOnly = True
        Me.BCalcEditKurz.Size = New System.Drawing.Size(101, 20)
        Me.BCalcEditKurz.StyleController = Me.BLayoutControl1
        Me.BCalcEditKurz.TabIndex = 12
        Me.BCalcEditKurz.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditMena
        '
        Me.BTextEditMena.EnterIndex = 0
        Me.BTextEditMena.EnterStop = False
        Me.BTextEditMena.HodnotaAutomatickyPamatat = False
        Me.BTextEditMena.Location = New System.Drawing.Point(321, 162)
        Me.BTextEditMena.Name = "BTextEditMena"
        Me.BTextEditMena.NoUpAndDown = True
        Me.BTextEditMena.Properties.ReadOnly = True
        Me.BTextEditMena.ReadOnlyKeepNormalColors = True
        Me.BTextEditMena.Size = New System.Drawing.Size(52, 20)
        Me.BTextEditMena.StyleController = Me.BLayoutControl1
        Me.BTextEditMena.TabIndex = 146
        '
        'BTextEditCisloDokladu
        '
        Me.BTextEditCisloDokladu.EnterIndex = 0
        Me.BTextEditCisloDokladu.EnterStop = False
        Me.BTextEditCisloDokladu.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloDokladu.Location = New System.Drawing.Point(272, 36)
        Me.BTextEditCisloDokladu.Name = "BTextEditCisloDokladu"
        Me.BTextEditCisloDokladu.NoUpAndDown = True
        Me.BTextEditCisloDokladu.Properties.ReadOnly = True
        Me.BTextEditCisloDokladu.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloDokladu.Size = New System.Drawing.Size(91, 20)
        Me.BTextEditCisloDokladu.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloDokladu.TabIndex = 147
        '
        'BTextEditAgenda
        '
        Me.BTextEditAgenda.EnterIndex = 0
        Me.BTextEditAgenda.EnterStop = False
        Me.BTextEditAgenda.HodnotaAutomatickyPamatat = False
        Me.BTextEditAgenda.Location = New System.Drawing.Point(377, 12)
        Me.BTextEditAgenda.Name = "BTextEditAgenda"
        Me.BTextEditAgenda.NoUpAndDown = True
        Me.BTextEditAgenda.Properties.ReadOnly = True
        Me.BTextEditAgenda.ReadOnlyKeepNormalColors = True
        Me.BTextEditAgenda.Size = New System.Drawing.Size(178, 20)
        Me.BTextEditAgenda.StyleController = Me.BLayoutControl1
        Me.BTextEditAgenda.TabIndex = 147
        '
        'BTextEditOrganizacia
        '
        Me.BTextEditOrganizacia.EnterIndex = 0
        Me.BTextEditOrganizacia.EnterStop = False
        Me.BTextEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BTextEditOrganizacia.Location = New System.Drawing.Point(86, 12)
        Me.BTextEditOrganizacia.Name = "BTextEditOrganizacia"
        Me.BTextEditOrganizacia.NoUpAndDown = True
        Me.BTextEditOrganizacia.Properties.ReadOnly = True
        Me.BTextEditOrganizacia.ReadOnlyKeepNormalColors = True
        Me.BTextEditOrganizacia.Size = New System.Drawing.Size(277, 20)
        Me.BTextEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BTextEditOrganizacia.TabIndex = 147
        '
        'BDateEditDatSplat
        '
        Me.BDateEditDatSplat.EditValue = Nothing
        Me.BDateEditDatSplat.EnterIndex = 0
        Me.BDateEditDatSplat.EnterStop = False
        Me.BDateEditDatSplat.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatSplat.Location = New System.Drawing.Point(272, 60)
        Me.BDateEditDatSplat.Name = "BDateEditDatSplat"
        Me.BDateEditDatSplat.NoUpAndDown = True
        Me.BDateEditDatSplat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatSplat.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatSplat.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatSplat.Properties.ReadOnly = True
        Me.BDateEditDatSplat.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatSplat.Size = New System.Drawing.Size(91, 20)
        Me.BDateEditDatSplat.StyleController = Me.BLayoutControl1
        Me.BDateEditDatSplat.TabIndex = 11
        '
        'BCalcEditRozdiel
        '
        Me.BCalcEditRozdiel.EnterIndex = 0
        Me.BCalcEditRozdiel.EnterStop = False
        Me.BCalcEditRozdiel.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRozdiel.Location = New System.Drawing.Point(98, 212)
        Me.BCalcEditRozdiel.Name = "BCalcEditRozdiel"
        Me.BCalcEditRozdiel.NemenitDisabledColor = False
        Me.BCalcEditRozdiel.NezobrazovatKalkulacku = True
        Me.BCalcEditRozdiel.NezobrazovatNulu = False
        Me.BCalcEditRozdiel.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BCalcEditRozdiel.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditRozdiel.Properties.DisplayFormat.FormatString = "c2"
        Me.BCalcEditRozdiel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRozdiel.Properties.Mask.EditMask = "c2"
        Me.BCalcEditRozdiel.Properties.ReadOnly = True
        Me.BCalcEditRozdiel.Size = New System.Drawing.Size(103, 20)
        Me.BCalcEditRozdiel.StyleController = Me.BLayoutControl1
        Me.BCalcEditRozdiel.TabIndex = 12
        Me.BCalcEditRozdiel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRozdielCm
        '
        Me.BCalcEditRozdielCm.EnterIndex = 0
        Me.BCalcEditRozdielCm.EnterStop = False
        Me.BCalcEditRozdielCm.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRozdielCm.Location = New System.Drawing.Point(321, 234)
        Me.BCalcEditRozdielCm.Name = "BCalcEditRozdielCm"
        Me.BCalcEditRozdielCm.NemenitDisabledColor = False
        Me.BCalcEditRozdielCm.NezobrazovatKalkulacku = True
        Me.BCalcEditRozdielCm.NezobrazovatNulu = False
        Me.BCalcEditRozdielCm.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BCalcEditRozdielCm.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditRozdielCm.Properties.DisplayFormat.FormatString = "n5"
        Me.BCalcEditRozdielCm.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRozdielCm.Properties.Mask.EditMask = "n5"
        Me.BCalcEditRozdielCm.Properties.ReadOnly = True
        Me.BCalcEditRozdielCm.Size = New System.Drawing.Size(101, 20)
        Me.BCalcEditRozdielCm.StyleController = Me.BLayoutControl1
        Me.BCalcEditRozdielCm.TabIndex = 12
        Me.BCalcEditRozdielCm.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcBankUcet
        '
        Me.BLookUpEditXpcBankUcet.DajLenPrezeranie = False
        Me.BLookUpEditXpcBankUcet.DetailMember = Nothing
        Me.BLookUpEditXpcBankUcet.EditValueObject = Nothing
        Me.BLookUpEditXpcBankUcet.EnterIndex = 0
        Me.BLookUpEditXpcBankUcet.EnterMoveNextControl = True
        Me.BLookUpEditXpcBankUcet.EnterStop = False
        Me.BLookUpEditXpcBankUcet.Funkcie = Nothing
        Me.BLookUpEditXpcBankUcet.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcBankUcet.Location = New System.Drawing.Point(86, 108)
        Me.BLookUpEditXpcBankUcet.Name = "BLookUpEditXpcBankUcet"
        Me.BLookUpEditXpcBankUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcBankUcet.NoUpAndDown = True
        Me.BLookUpEditXpcBankUcet.ParentObject = Nothing
        Me.BLookUpEditXpcBankUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcBankUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcBankUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcBankUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "Kontrola IBAN na Finančnej správe", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BLookUpEditXpcBankUcet.Properties.NullText = "-"
        Me.BLookUpEditXpcBankUcet.Size = New System.Drawing.Size(277, 20)
        Me.BLookUpEditXpcBankUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcBankUcet.TabIndex = 83
        Me.BLookUpEditXpcBankUcet.VypniEditTlacitka = False
        Me.BLookUpEditXpcBankUcet.VypniGridTlacitko = False
        Me.BLookUpEditXpcBankUcet.VypniNovy = False
        Me.BLookUpEditXpcBankUcet.VypniTriBodkyTlacitka = False
        '
        'BTextEditBanUstav
        '
        Me.BTextEditBanUstav.EnterIndex = 0
        Me.BTextEditBanUstav.EnterMoveNextControl = True
        Me.BTextEditBanUstav.EnterStop = False
        Me.BTextEditBanUstav.HodnotaAutomatickyPamatat = False
        Me.BTextEditBanUstav.Location = New System.Drawing.Point(377, 108)
        Me.BTextEditBanUstav.Name = "BTextEditBanUstav"
        Me.BTextEditBanUstav.NoUpAndDown = True
        Me.BTextEditBanUstav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditBanUstav.Properties.ReadOnly = True
        Me.BTextEditBanUstav.ReadOnlyKeepNormalColors = True
        Me.BTextEditBanUstav.Size = New System.Drawing.Size(178, 20)
        Me.BTextEditBanUstav.StyleController = Me.BLayoutControl1
        Me.BTextEditBanUstav.TabIndex = 84
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCheckEditCudziaMena
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(400, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(162, 30)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemNepocitatPenale, Me.TabbedControlGroup1, Me.LayoutControlGroup6, Me.LayoutControlGroupDomMena, Me.LayoutControlItem5, Me.LayoutControlItem14, Me.LayoutControlItemBu, Me.LayoutControlItem26, Me.EmptySpaceItem12, Me.EmptySpaceItem11, Me.EmptySpaceItem13, Me.LayoutControlItem13, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem25, Me.LayoutControlItem12, Me.LayoutControlItem28, Me.EmptySpaceItem15, Me.EmptySpaceItem16, Me.LayoutControlItemNedavatDoPrikazu, Me.EmptySpaceItem14, Me.BLayoutControlCisloOP, Me.layPoslanePocstav, Me.layPoslanePocstavDatum, Me.EmptySpaceItem20})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(779, 493)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 260)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(759, 213)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup8, Me.LayoutControlGroup3, Me.LayoutControlGroup4})
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup7})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(743, 174)
        Me.LayoutControlGroup4.Text = "Parametre splátkového kalendára"
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18, Me.LayoutControlItem19, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.LayoutControlItem21, Me.LayoutControlItem20, Me.EmptySpaceItem1, Me.EmptySpaceItem6, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.EmptySpaceItem5, Me.EmptySpaceItem10, Me.EmptySpaceItem7, Me.SimpleSeparator1, Me.EmptySpaceItem17, Me.EmptySpaceItem18, Me.BLayoutControlItem1, Me.EmptySpaceItem19, Me.layMesiacSplatky})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(743, 174)
        Me.LayoutControlGroup7.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCalcEditNulSplat
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 12)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(125, 24)
        Me.LayoutControlItem18.Text = "Nultá splátka"
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BDateEditDatNulSpla
        Me.LayoutControlItem19.Location = New System.Drawing.Point(135, 12)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(193, 24)
        Me.LayoutControlItem19.Text = "Dátum nultej splátky"
        Me.LayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem19.TextToControlDistance = 5
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(528, 12)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(191, 24)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(434, 36)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(285, 24)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BSpinEditDenSplatky
        Me.LayoutControlItem21.Location = New System.Drawing.Point(135, 36)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(161, 24)
        Me.LayoutControlItem21.Text = "Deň splátky v mesiaci"
        Me.LayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem21.TextToControlDistance = 5
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BSpinEditPocSplat
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(125, 24)
        Me.LayoutControlItem20.Text = "Počet splátok"
        Me.LayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutControlItem20.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 60)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(647, 34)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(647, 34)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(719, 34)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 95)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(131, 26)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BSimpleButtonGenerovatSplatky
        Me.LayoutControlItem22.Location = New System.Drawing.Point(131, 95)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(177, 26)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BSimpleButtonOdstranKalendar
        Me.LayoutControlItem23.Location = New System.Drawing.Point(308, 95)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(167, 26)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(475, 95)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(244, 26)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 121)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(719, 29)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(719, 12)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 94)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(719, 1)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(125, 12)
        Me.EmptySpaceItem17.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem17.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(296, 36)
        Me.EmptySpaceItem18.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem18.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditRocnaSplatka
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(338, 12)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(190, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(328, 12)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(10, 24)
        '
        'layMesiacSplatky
        '
        Me.layMesiacSplatky.Control = Me.BSpinEditMesiacSplatky
        Me.layMesiacSplatky.Location = New System.Drawing.Point(306, 36)
        Me.layMesiacSplatky.Name = "layMesiacSplatky"
        Me.layMesiacSplatky.Size = New System.Drawing.Size(128, 24)
        Me.layMesiacSplatky.Text = "Mesiac splátky"
        Me.layMesiacSplatky.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(743, 174)
        Me.LayoutControlGroup2.Text = "Predpis a úhrady"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPolozky
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(743, 174)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem29})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(743, 174)
        Me.LayoutControlGroup8.Text = "Poznámka"
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.RtFpanelPoznamka
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem29.Size = New System.Drawing.Size(743, 174)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(743, 174)
        Me.LayoutControlGroup3.Text = "Splátkový kalendár"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridSplKalendar
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(743, 174)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.AppearanceGroup.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlGroup6.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup6.CustomizationFormText = "Domacej mena"
        Me.LayoutControlGroup6.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup6.GroupBordersVisible = False
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem3, Me.LayoutControlItem15, Me.LayoutControlItem10, Me.EmptySpaceItem4, Me.LayoutControlItem17, Me.SimpleLabelItem2})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(225, 120)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(534, 140)
        Me.LayoutControlGroup6.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup6.Text = "Cudzia mena"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditPredpisCM
        Me.LayoutControlItem6.CustomizationFormText = "Uhrada"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 44)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(179, 24)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(179, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(179, 24)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Predpis"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditUhradaCm
        Me.LayoutControlItem7.CustomizationFormText = "Uhrada"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(179, 24)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(179, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(179, 24)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Uhradené"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(69, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(179, 44)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(335, 76)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditMena
        Me.LayoutControlItem15.CustomizationFormText = "Mena"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 20)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(130, 24)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(130, 24)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(130, 24)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "Mena"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditKurz
        Me.LayoutControlItem10.CustomizationFormText = "Uhrada"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(130, 20)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(131, 24)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(131, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(131, 24)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Kurz"
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(21, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(261, 20)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(253, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlItem17.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem17.Control = Me.BCalcEditRozdielCm
        Me.LayoutControlItem17.CustomizationFormText = "Uhrada"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(179, 0)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(179, 24)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(179, 28)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "Rozdiel"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(69, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem2.MinSize = New System.Drawing.Size(64, 20)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(-10, 2, 2, 5)
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(514, 20)
        Me.SimpleLabelItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem2.Text = "Cudzia mena"
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlGroupDomMena
        '
        Me.LayoutControlGroupDomMena.AppearanceGroup.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlGroupDomMena.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroupDomMena.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupDomMena.GroupBordersVisible = False
        Me.LayoutControlGroupDomMena.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.LayoutControlItem24, Me.LayoutControlItem4, Me.LayoutControlItem3, Me.LayoutControlItem16, Me.SimpleLabelItem1})
        Me.LayoutControlGroupDomMena.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlGroupDomMena.Name = "LayoutControlGroupDomMena"
        Me.LayoutControlGroupDomMena.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupDomMena.Size = New System.Drawing.Size(215, 140)
        Me.LayoutControlGroupDomMena.Text = "Tuzemská mena"
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(181, 20)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 96)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BCalcEditPoslane
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(181, 24)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(181, 24)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(181, 24)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Text = "Poslané"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditPredpis
        Me.LayoutControlItem4.CustomizationFormText = "Uhrada"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 20)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(181, 24)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(181, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(181, 24)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Predpis"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditUhrada
        Me.LayoutControlItem3.CustomizationFormText = "Uhrada"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 44)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(181, 24)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(181, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(181, 24)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Uhradené"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlItem16.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem16.Control = Me.BCalcEditRozdiel
        Me.LayoutControlItem16.CustomizationFormText = "Uhrada"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(181, 24)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(181, 24)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(181, 24)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Rozdiel"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(69, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(-10, 2, 2, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(191, 20)
        Me.SimpleLabelItem1.Text = "Tuzemská mena"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BDateEditDatum
        Me.LayoutControlItem5.CustomizationFormText = "Dátum"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(176, 24)
        Me.LayoutControlItem5.Text = "Dátum"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BDateEditDatSplat
        Me.LayoutControlItem14.CustomizationFormText = "Dátum"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(186, 48)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(169, 24)
        Me.LayoutControlItem14.Text = "Splatnosť"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItemBu
        '
        Me.LayoutControlItemBu.Control = Me.BLookUpEditXpcBankUcet
        Me.LayoutControlItemBu.CustomizationFormText = "Bankovy účet"
        Me.LayoutControlItemBu.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItemBu.Name = "LayoutControlItemBu"
        Me.LayoutControlItemBu.Size = New System.Drawing.Size(355, 24)
        Me.LayoutControlItemBu.Text = "IBAN"
        Me.LayoutControlItemBu.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BTextEditBanUstav
        Me.LayoutControlItem26.CustomizationFormText = "Bankový ústav"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(365, 96)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(182, 24)
        Me.LayoutControlItem26.Text = "Bank.ústav"
        Me.LayoutControlItem26.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem26.TextToControlDistance = 0
        Me.LayoutControlItem26.TextVisible = False
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(365, 72)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(394, 24)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(176, 24)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(215, 120)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(10, 140)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BTextEditOrganizacia
        Me.LayoutControlItem13.CustomizationFormText = "Variabilný symbol"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(355, 24)
        Me.LayoutControlItem13.Text = "Organizácia"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditVarSymbol
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(176, 24)
        Me.LayoutControlItem8.Text = "VS"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditCisloDokladu
        Me.LayoutControlItem9.CustomizationFormText = "Variabilný symbol"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(186, 24)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(169, 24)
        Me.LayoutControlItem9.Text = "Číslo "
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BLookUpZodpovedny
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(176, 24)
        Me.LayoutControlItem25.Text = "Zodpovedný"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditAgenda
        Me.LayoutControlItem12.CustomizationFormText = "Variabilný symbol"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(365, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(182, 24)
        Me.LayoutControlItem12.Text = "Agenda"
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BLookUpEditStav
        Me.LayoutControlItem28.Location = New System.Drawing.Point(186, 72)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(169, 24)
        Me.LayoutControlItem28.Text = "Stav"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(69, 13)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(547, 96)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(355, 0)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(10, 120)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemNedavatDoPrikazu
        '
        Me.LayoutControlItemNedavatDoPrikazu.Control = Me.BCheckEditNedavatDoPrikazu
        Me.LayoutControlItemNedavatDoPrikazu.Location = New System.Drawing.Point(557, 0)
        Me.LayoutControlItemNedavatDoPrikazu.Name = "LayoutControlItemNedavatDoPrikazu"
        Me.LayoutControlItemNedavatDoPrikazu.Size = New System.Drawing.Size(202, 24)
        Me.LayoutControlItemNedavatDoPrikazu.Text = "Nedávať do príkazu"
        Me.LayoutControlItemNedavatDoPrikazu.TextVisible = False
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(547, 0)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlCisloOP
        '
        Me.BLayoutControlCisloOP.Control = Me.BTextEditCisloOP
        Me.BLayoutControlCisloOP.Location = New System.Drawing.Point(557, 96)
        Me.BLayoutControlCisloOP.Name = "BLayoutControlCisloOP"
        Me.BLayoutControlCisloOP.Size = New System.Drawing.Size(202, 24)
        Me.BLayoutControlCisloOP.Text = "Číslo OP"
        Me.BLayoutControlCisloOP.TextSize = New System.Drawing.Size(69, 13)
        '
        'layPoslanePocstav
        '
        Me.layPoslanePocstav.Control = Me.BCalcEditPoslanePocstav
        Me.layPoslanePocstav.Location = New System.Drawing.Point(365, 24)
        Me.layPoslanePocstav.Name = "layPoslanePocstav"
        Me.layPoslanePocstav.Size = New System.Drawing.Size(182, 24)
        Me.layPoslanePocstav.Text = "Poslané poč.stav"
        Me.layPoslanePocstav.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layPoslanePocstav.TextSize = New System.Drawing.Size(82, 13)
        Me.layPoslanePocstav.TextToControlDistance = 5
        '
        'layPoslanePocstavDatum
        '
        Me.layPoslanePocstavDatum.Control = Me.BDateEditPoslanePocstav
        Me.layPoslanePocstavDatum.Location = New System.Drawing.Point(557, 24)
        Me.layPoslanePocstavDatum.Name = "layPoslanePocstavDatum"
        Me.layPoslanePocstavDatum.Size = New System.Drawing.Size(202, 24)
        Me.layPoslanePocstavDatum.Text = "k dátumu"
        Me.layPoslanePocstavDatum.TextSize = New System.Drawing.Size(69, 13)
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(547, 24)
        Me.EmptySpaceItem20.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem20.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EditSaldo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(779, 561)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditSaldo"
        Me.Text = "Saldo"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSpinEditMesiacSplatky.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRocnaSplatka.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPoslanePocstav.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPoslanePocstav.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoslanePocstav.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloOP.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNedavatDoPrikazu.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNepocitatPenale.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNepocitatPenale, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditStav.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpZodpovedny.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoslane.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNulSplat.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatNulSpla.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatNulSpla.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditDenSplatky.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPocSplat.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVarSymbol.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPredpis.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUhrada.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPredpisCM.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUhradaCm.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCudziaMena.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKurz.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMena.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloDokladu.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAgenda.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOrganizacia.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatSplat.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatSplat.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRozdiel.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRozdielCm.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcBankUcet.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditBanUstav.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMesiacSplatky, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupDomMena, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemBu, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNedavatDoPrikazu, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlCisloOP, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPoslanePocstav, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPoslanePocstavDatum, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem20, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
