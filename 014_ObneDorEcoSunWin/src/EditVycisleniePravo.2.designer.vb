Partial Class EditVycisleniePravo
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVycisleniePravo))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButton3 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEdit1ZSumySDph = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcVycVeci = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditStupen = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditSumSDPH = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSumBezDPH = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditSadzbaDPH = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditXpcStupen = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpCisKonania = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditDatTlace = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditPomenovanie = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditNepocitatTarif = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditSumIneOdmeny = New ObneDor.Fw.Win.bTextEdit()
        Me.UpanelgridIneOdmeny1 = New ObneDor.Fw.Win.uPanelGrid()
        Me.BTextEditCelkom = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVydavky = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSudne = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditklient = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHotvadv = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHodin = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPAusal = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditcestovne = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSumTarif = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSumZal = New ObneDor.Fw.Win.bTextEdit()
        Me.uPanelGridZalohy = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridPausal = New ObneDor.Fw.Win.uPanelGrid()
        Me.BLookUpTypTypVycislenieTrov = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.UPanelGridSudnePop = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridOdmenaPolhodinu = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridVydKlienta = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridIneHotVydAdv = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridNáhradaCestovného = New ObneDor.Fw.Win.uPanelGrid()
        Me.BLinkLabelSpis = New ObneDor.Fw.Win.bLinkLabel()
        Me.BDateEditDatumMZ = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpTyp = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.UPanelGridTarify = New ObneDor.EcoSun.Win.uPanelGridSpracovanie()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditCisloMandZml = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup11 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupPausal = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup10 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup12 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem38 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup3 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup13 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem41 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem40 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemStupVyc = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup9 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVVV = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarSubItemSystemPravo = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemImpPravo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemTlac = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTarifa = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHodina = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPausal = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEdit1ZSumySDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcVycVeci.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditStupen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSumSDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSumBezDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSadzbaDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcStupen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpCisKonania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatTlace.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatTlace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPomenovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNepocitatTarif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSumIneOdmeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVydavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSudne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditklient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHotvadv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHodin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPAusal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditcestovne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSumTarif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSumZal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpTypTypVycislenieTrov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumMZ.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumMZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloMandZml.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPausal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemStupVyc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVVV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerEdit
        '
        Me.BarManagerEdit.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarSubItemTlac, Me.BarButtonItemTarifa, Me.BarButtonItemHodina, Me.BarButtonItemPausal, Me.BarSubItemSystemPravo, Me.BarButtonItemImpPravo})
        Me.BarManagerEdit.MaxItemId = 14
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        resources.ApplyResources(Me.BarButtonItemStromObjektu, "BarButtonItemStromObjektu")
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton3)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEdit1ZSumySDph)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcVycVeci)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditStupen)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSumSDPH)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSumBezDPH)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSadzbaDPH)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcStupen)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpCisKonania)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatTlace)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPomenovanie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNepocitatTarif)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSumIneOdmeny)
        Me.BLayoutControl1.Controls.Add(Me.UpanelgridIneOdmeny1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCelkom)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVydavky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSudne)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditklient)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHotvadv)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHodin)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPAusal)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditcestovne)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSumTarif)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSumZal)
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridZalohy)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPausal)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpTypTypVycislenieTrov)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSudnePop)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOdmenaPolhodinu)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVydKlienta)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridIneHotVydAdv)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridNáhradaCestovného)
        Me.BLayoutControl1.Controls.Add(Me.BLinkLabelSpis)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumMZ)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpTyp)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridTarify)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloMandZml)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(922, 202, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSimpleButton3
        '
        resources.ApplyResources(Me.BSimpleButton3, "BSimpleButton3")
        Me.BSimpleButton3.Name = "BSimpleButton3"
        Me.BSimpleButton3.StyleController = Me.BLayoutControl1
        '
        'BCheckEdit1ZSumySDph
        '
        Me.BCheckEdit1ZSumySDph.EnterMoveNextControl = True
        Me.BCheckEdit1ZSumySDph.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEdit1ZSumySDph, "BCheckEdit1ZSumySDph")
        Me.BCheckEdit1ZSumySDph.MenuManager = Me.BarManagerEdit
        Me.BCheckEdit1ZSumySDph.Name = "BCheckEdit1ZSumySDph"
        Me.BCheckEdit1ZSumySDph.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEdit1ZSumySDph.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEdit1ZSumySDph.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEdit1ZSumySDph.Properties.Caption = resources.GetString("BCheckEdit1ZSumySDph.Properties.Caption")
        Me.BCheckEdit1ZSumySDph.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcVycVeci
        '
        Me.BLookUpEditXpcVycVeci.EnterMoveNextControl = True
        Me.BLookUpEditXpcVycVeci.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcVycVeci, "BLookUpEditXpcVycVeci")
        Me.BLookUpEditXpcVycVeci.Name = "BLookUpEditXpcVycVeci"
        Me.BLookUpEditXpcVycVeci.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcVycVeci.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcVycVeci.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcVycVeci.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcVycVeci.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcVycVeci.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcVycVeci.Properties.NullText = resources.GetString("BLookUpEditXpcVycVeci.Properties.NullText")
        Me.BLookUpEditXpcVycVeci.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.Image = CType(resources.GetObject("BSimpleButton2.Image"), System.Drawing.Image)
        Me.BSimpleButton2.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditStupen
        '
        Me.BLookUpEditStupen.EnterMoveNextControl = True
        Me.BLookUpEditStupen.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditStupen, "BLookUpEditStupen")
        Me.BLookUpEditStupen.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditStupen.Name = "BLookUpEditStupen"
        Me.BLookUpEditStupen.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditStupen.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditStupen.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditStupen.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditStupen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditStupen.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditStupen.Properties.NullText = resources.GetString("BLookUpEditStupen.Properties.NullText")
        Me.BLookUpEditStupen.StyleController = Me.BLayoutControl1
        '
        'BTextEditSumSDPH
        '
        Me.BTextEditSumSDPH.EnterMoveNextControl = True
        Me.BTextEditSumSDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSumSDPH, "BTextEditSumSDPH")
        Me.BTextEditSumSDPH.MenuManager = Me.BarManagerEdit
        Me.BTextEditSumSDPH.Name = "BTextEditSumSDPH"
        Me.BTextEditSumSDPH.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditSumSDPH.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditSumSDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSumSDPH.Properties.AppearanceReadOnly.Font = CType(resources.GetObject("BTextEditSumSDPH.Properties.AppearanceReadOnly.Font"), System.Drawing.Font)
        Me.BTextEditSumSDPH.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.BTextEditSumSDPH.Properties.DisplayFormat.FormatString = "c2"
        Me.BTextEditSumSDPH.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditSumSDPH.Properties.Mask.EditMask = resources.GetString("BTextEditSumSDPH.Properties.Mask.EditMask")
        Me.BTextEditSumSDPH.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditSumSDPH.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditSumSDPH.Properties.ReadOnly = True
        Me.BTextEditSumSDPH.StyleController = Me.BLayoutControl1
        Me.BTextEditSumSDPH.TabStop = False
        '
        'BTextEditSumBezDPH
        '
        Me.BTextEditSumBezDPH.EnterMoveNextControl = True
        Me.BTextEditSumBezDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSumBezDPH, "BTextEditSumBezDPH")
        Me.BTextEditSumBezDPH.MenuManager = Me.BarManagerEdit
        Me.BTextEditSumBezDPH.Name = "BTextEditSumBezDPH"
        Me.BTextEditSumBezDPH.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditSumBezDPH.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditSumBezDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSumBezDPH.Properties.AppearanceReadOnly.Font = CType(resources.GetObject("BTextEditSumBezDPH.Properties.AppearanceReadOnly.Font"), System.Drawing.Font)
        Me.BTextEditSumBezDPH.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.BTextEditSumBezDPH.Properties.DisplayFormat.FormatString = "c2"
        Me.BTextEditSumBezDPH.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditSumBezDPH.Properties.Mask.EditMask = resources.GetString("BTextEditSumBezDPH.Properties.Mask.EditMask")
        Me.BTextEditSumBezDPH.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditSumBezDPH.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditSumBezDPH.Properties.ReadOnly = True
        Me.BTextEditSumBezDPH.StyleController = Me.BLayoutControl1
        Me.BTextEditSumBezDPH.TabStop = False
        '
        'BLookUpEditSadzbaDPH
        '
        Me.BLookUpEditSadzbaDPH.EnterMoveNextControl = True
        Me.BLookUpEditSadzbaDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSadzbaDPH, "BLookUpEditSadzbaDPH")
        Me.BLookUpEditSadzbaDPH.Name = "BLookUpEditSadzbaDPH"
        Me.BLookUpEditSadzbaDPH.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditSadzbaDPH.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditSadzbaDPH.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditSadzbaDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditSadzbaDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSadzbaDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditSadzbaDPH.Properties.NullText = resources.GetString("BLookUpEditSadzbaDPH.Properties.NullText")
        Me.BLookUpEditSadzbaDPH.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcStupen
        '
        Me.BLookUpEditXpcStupen.EnterMoveNextControl = True
        Me.BLookUpEditXpcStupen.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcStupen, "BLookUpEditXpcStupen")
        Me.BLookUpEditXpcStupen.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcStupen.Name = "BLookUpEditXpcStupen"
        Me.BLookUpEditXpcStupen.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcStupen.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcStupen.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcStupen.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcStupen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcStupen.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcStupen.Properties.NullText = resources.GetString("BLookUpEditXpcStupen.Properties.NullText")
        Me.BLookUpEditXpcStupen.Properties.ReadOnly = True
        Me.BLookUpEditXpcStupen.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.Image = CType(resources.GetObject("BSimpleButton1.Image"), System.Drawing.Image)
        Me.BSimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BLookUpCisKonania
        '
        Me.BLookUpCisKonania.EnterMoveNextControl = True
        Me.BLookUpCisKonania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpCisKonania, "BLookUpCisKonania")
        Me.BLookUpCisKonania.Name = "BLookUpCisKonania"
        Me.BLookUpCisKonania.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpCisKonania.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpCisKonania.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpCisKonania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpCisKonania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpCisKonania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpCisKonania.Properties.NullText = resources.GetString("BLookUpCisKonania.Properties.NullText")
        Me.BLookUpCisKonania.StyleController = Me.BLayoutControl1
        Me.BLookUpCisKonania.TabStop = False
        '
        'BDateEditDatTlace
        '
        resources.ApplyResources(Me.BDateEditDatTlace, "BDateEditDatTlace")
        Me.BDateEditDatTlace.EnterMoveNextControl = True
        Me.BDateEditDatTlace.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatTlace.Name = "BDateEditDatTlace"
        Me.BDateEditDatTlace.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatTlace.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatTlace.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatTlace.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatTlace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatTlace.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatTlace.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatTlace.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.BDateEditDatTlace.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.BDateEditDatTlace.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatTlace.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatTlace.Properties.Mask.EditMask = resources.GetString("BDateEditDatTlace.Properties.Mask.EditMask")
        Me.BDateEditDatTlace.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatTlace.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatTlace.Properties.NullDate = New Date(0L)
        Me.BDateEditDatTlace.Properties.ShowWeekNumbers = True
        Me.BDateEditDatTlace.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditPomenovanie
        '
        Me.BLookUpEditPomenovanie.EnterMoveNextControl = True
        Me.BLookUpEditPomenovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPomenovanie, "BLookUpEditPomenovanie")
        Me.BLookUpEditPomenovanie.Name = "BLookUpEditPomenovanie"
        Me.BLookUpEditPomenovanie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPomenovanie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditPomenovanie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditPomenovanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPomenovanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPomenovanie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPomenovanie.Properties.NullText = resources.GetString("BLookUpEditPomenovanie.Properties.NullText")
        Me.BLookUpEditPomenovanie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNepocitatTarif
        '
        Me.BCheckEditNepocitatTarif.EnterMoveNextControl = True
        Me.BCheckEditNepocitatTarif.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNepocitatTarif, "BCheckEditNepocitatTarif")
        Me.BCheckEditNepocitatTarif.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNepocitatTarif.Name = "BCheckEditNepocitatTarif"
        Me.BCheckEditNepocitatTarif.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditNepocitatTarif.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditNepocitatTarif.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNepocitatTarif.Properties.Caption = resources.GetString("BCheckEditNepocitatTarif.Properties.Caption")
        Me.BCheckEditNepocitatTarif.StyleController = Me.BLayoutControl1
        '
        'BTextEditSumIneOdmeny
        '
        Me.BTextEditSumIneOdmeny.EnterMoveNextControl = True
        Me.BTextEditSumIneOdmeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSumIneOdmeny, "BTextEditSumIneOdmeny")
        Me.BTextEditSumIneOdmeny.MenuManager = Me.BarManagerEdit
        Me.BTextEditSumIneOdmeny.Name = "BTextEditSumIneOdmeny"
        Me.BTextEditSumIneOdmeny.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditSumIneOdmeny.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditSumIneOdmeny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSumIneOdmeny.Properties.DisplayFormat.FormatString = "c2"
        Me.BTextEditSumIneOdmeny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditSumIneOdmeny.Properties.Mask.EditMask = resources.GetString("BTextEditSumIneOdmeny.Properties.Mask.EditMask")
        Me.BTextEditSumIneOdmeny.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditSumIneOdmeny.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditSumIneOdmeny.Properties.ReadOnly = True
        Me.BTextEditSumIneOdmeny.StyleController = Me.BLayoutControl1
        Me.BTextEditSumIneOdmeny.TabStop = False
        '
        'UpanelgridIneOdmeny1
        '
        Me.UpanelgridIneOdmeny1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UpanelgridIneOdmeny1.DataSource = Nothing
        resources.ApplyResources(Me.UpanelgridIneOdmeny1, "UpanelgridIneOdmeny1")
        Me.UpanelgridIneOdmeny1.Name = "UpanelgridIneOdmeny1"
        Me.UpanelgridIneOdmeny1.NazovPracovnehoPrvku = Nothing
        Me.UpanelgridIneOdmeny1.NechcemNacitavatPohlady = False
        Me.UpanelgridIneOdmeny1.NotSaveRestore = False
        Me.UpanelgridIneOdmeny1.oAplikaciaData = Nothing
        Me.UpanelgridIneOdmeny1.oAplikaciaWin = Nothing
        Me.UpanelgridIneOdmeny1.PivotForm = Nothing
        Me.UpanelgridIneOdmeny1.RokVisible = False
        Me.UpanelgridIneOdmeny1.SchovavatTooBar = False
        Me.UpanelgridIneOdmeny1.SchovavatZalozku = False
        Me.UpanelgridIneOdmeny1.Uow = Nothing
        '
        'BTextEditCelkom
        '
        Me.BTextEditCelkom.EnterMoveNextControl = True
        Me.BTextEditCelkom.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCelkom, "BTextEditCelkom")
        Me.BTextEditCelkom.MenuManager = Me.BarManagerEdit
        Me.BTextEditCelkom.Name = "BTextEditCelkom"
        Me.BTextEditCelkom.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCelkom.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCelkom.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCelkom.Properties.AppearanceReadOnly.Font = CType(resources.GetObject("BTextEditCelkom.Properties.AppearanceReadOnly.Font"), System.Drawing.Font)
        Me.BTextEditCelkom.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.BTextEditCelkom.Properties.DisplayFormat.FormatString = "c2"
        Me.BTextEditCelkom.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditCelkom.Properties.Mask.EditMask = resources.GetString("BTextEditCelkom.Properties.Mask.EditMask")
        Me.BTextEditCelkom.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditCelkom.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditCelkom.Properties.ReadOnly = True
        Me.BTextEditCelkom.StyleController = Me.BLayoutControl1
        Me.BTextEditCelkom.TabStop = False
        '
        'BTextEditVydavky
        '
        Me.BTextEditVydavky.EnterMoveNextControl = True
        Me.BTextEditVydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVydavky, "BTextEditVydavky")
        Me.BTextEditVydavky.MenuManager = Me.BarManagerEdit
        Me.BTextEditVydavky.Name = "BTextEditVydavky"
        Me.BTextEditVydavky.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVydavky.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVydavky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVydavky.Properties.AppearanceReadOnly.Font = CType(resources.GetObject("BTextEditVydavky.Properties.AppearanceReadOnly.Font"), System.Drawing.Font)
        Me.BTextEditVydavky.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.BTextEditVydavky.Properties.DisplayFormat.FormatString = "c2"
        Me.BTextEditVydavky.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVydavky.Properties.Mask.EditMask = resources.GetString("BTextEditVydavky.Properties.Mask.EditMask")
        Me.BTextEditVydavky.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVydavky.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVydavky.Properties.ReadOnly = True
        Me.BTextEditVydavky.StyleController = Me.BLayoutControl1
        Me.BTextEditVydavky.TabStop = False
        '
        'BTextEditSudne
        '
        Me.BTextEditSudne.EnterMoveNextControl = True
        Me.BTextEditSudne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSudne, "BTextEditSudne")
        Me.BTextEditSudne.MenuManager = Me.BarManagerEdit
        Me.BTextEditSudne.Name = "BTextEditSudne"
        Me.BTextEditSudne.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditSudne.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditSudne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSudne.Properties.DisplayFormat.FormatString = "c2"
        Me.BTextEditSudne.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditSudne.Properties.Mask.EditMask = resources.GetString("BTextEditSudne.Properties.Mask.EditMask")
        Me.BTextEditSudne.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditSudne.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditSudne.Properties.ReadOnly = True
        Me.BTextEditSudne.StyleController = Me.BLayoutControl1
        Me.BTextEditSudne.TabStop = False
        '
        'BTextEditklient
        '
        Me.BTextEditklient.EnterMoveNextControl = True
        Me.BTextEditklient.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditklient, "BTextEditklient")
        Me.BTextEditklient.MenuManager = Me.BarManagerEdit
        Me.BTextEditklient.Name = "BTextEditklient"
        Me.BTextEditklient.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditklient.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditklient.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditklient.Properties.DisplayFormat.FormatString = "c2"
        Me.BTextEditklient.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditklient.Properties.Mask.EditMask = resources.GetString("BTextEditklient.Properties.Mask.EditMask")
        Me.BTextEditklient.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditklient.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditklient.Properties.ReadOnly = True
        Me.BTextEditklient.StyleController = Me.BLayoutControl1
        Me.BTextEditklient.TabStop = False
        '
        'BTextEditHotvadv
        '
        Me.BTextEditHotvadv.EnterMoveNextControl = True
        Me.BTextEditHotvadv.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHotvadv, "BTextEditHotvadv")
        Me.BTextEditHotvadv.MenuManager = Me.BarManagerEdit
        Me.BTextEditHotvadv.Name = "BTextEditHotvadv"
        Me.BTextEditHotvadv.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditHotvadv.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditHotvadv.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHotvadv.Properties.DisplayFormat.FormatString = "c2"
        Me.BTextEditHotvadv.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditHotvadv.Properties.Mask.EditMask = resources.GetString("BTextEditHotvadv.Properties.Mask.EditMask")
        Me.BTextEditHotvadv.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditHotvadv.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditHotvadv.Properties.ReadOnly = True
        Me.BTextEditHotvadv.StyleController = Me.BLayoutControl1
        Me.BTextEditHotvadv.TabStop = False
        '
        'BTextEditHodin
        '
        Me.BTextEditHodin.EnterMoveNextControl = True
        Me.BTextEditHodin.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHodin, "BTextEditHodin")
        Me.BTextEditHodin.MenuManager = Me.BarManagerEdit
        Me.BTextEditHodin.Name = "BTextEditHodin"
        Me.BTextEditHodin.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditHodin.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditHodin.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHodin.Properties.DisplayFormat.FormatString = "c2"
        Me.BTextEditHodin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditHodin.Properties.Mask.EditMask = resources.GetString("BTextEditHodin.Properties.Mask.EditMask")
        Me.BTextEditHodin.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditHodin.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditHodin.Properties.ReadOnly = True
        Me.BTextEditHodin.StyleController = Me.BLayoutControl1
        Me.BTextEditHodin.TabStop = False
        '
        'BTextEditPAusal
        '
        Me.BTextEditPAusal.EnterMoveNextControl = True
        Me.BTextEditPAusal.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPAusal, "BTextEditPAusal")
        Me.BTextEditPAusal.MenuManager = Me.BarManagerEdit
        Me.BTextEditPAusal.Name = "BTextEditPAusal"
        Me.BTextEditPAusal.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPAusal.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPAusal.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPAusal.Properties.DisplayFormat.FormatString = "c2"
        Me.BTextEditPAusal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPAusal.Properties.Mask.EditMask = resources.GetString("BTextEditPAusal.Properties.Mask.EditMask")
        Me.BTextEditPAusal.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPAusal.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPAusal.Properties.ReadOnly = True
        Me.BTextEditPAusal.StyleController = Me.BLayoutControl1
        Me.BTextEditPAusal.TabStop = False
        '
        'BTextEditcestovne
        '
        Me.BTextEditcestovne.EnterMoveNextControl = True
        Me.BTextEditcestovne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditcestovne, "BTextEditcestovne")
        Me.BTextEditcestovne.MenuManager = Me.BarManagerEdit
        Me.BTextEditcestovne.Name = "BTextEditcestovne"
        Me.BTextEditcestovne.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditcestovne.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditcestovne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditcestovne.Properties.DisplayFormat.FormatString = "c2"
        Me.BTextEditcestovne.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditcestovne.Properties.Mask.EditMask = resources.GetString("BTextEditcestovne.Properties.Mask.EditMask")
        Me.BTextEditcestovne.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditcestovne.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditcestovne.Properties.ReadOnly = True
        Me.BTextEditcestovne.StyleController = Me.BLayoutControl1
        Me.BTextEditcestovne.TabStop = False
        '
        'BTextEditSumTarif
        '
        Me.BTextEditSumTarif.EnterMoveNextControl = True
        Me.BTextEditSumTarif.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSumTarif, "BTextEditSumTarif")
        Me.BTextEditSumTarif.MenuManager = Me.BarManagerEdit
        Me.BTextEditSumTarif.Name = "BTextEditSumTarif"
        Me.BTextEditSumTarif.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditSumTarif.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditSumTarif.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSumTarif.Properties.DisplayFormat.FormatString = "c2"
        Me.BTextEditSumTarif.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditSumTarif.Properties.Mask.EditMask = resources.GetString("BTextEditSumTarif.Properties.Mask.EditMask")
        Me.BTextEditSumTarif.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditSumTarif.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditSumTarif.Properties.ReadOnly = True
        Me.BTextEditSumTarif.StyleController = Me.BLayoutControl1
        Me.BTextEditSumTarif.TabStop = False
        '
        'BTextEditSumZal
        '
        Me.BTextEditSumZal.EnterMoveNextControl = True
        Me.BTextEditSumZal.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSumZal, "BTextEditSumZal")
        Me.BTextEditSumZal.MenuManager = Me.BarManagerEdit
        Me.BTextEditSumZal.Name = "BTextEditSumZal"
        Me.BTextEditSumZal.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditSumZal.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditSumZal.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSumZal.Properties.AppearanceReadOnly.Font = CType(resources.GetObject("BTextEditSumZal.Properties.AppearanceReadOnly.Font"), System.Drawing.Font)
        Me.BTextEditSumZal.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.BTextEditSumZal.Properties.DisplayFormat.FormatString = "c2"
        Me.BTextEditSumZal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditSumZal.Properties.Mask.EditMask = resources.GetString("BTextEditSumZal.Properties.Mask.EditMask")
        Me.BTextEditSumZal.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditSumZal.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditSumZal.Properties.ReadOnly = True
        Me.BTextEditSumZal.StyleController = Me.BLayoutControl1
        Me.BTextEditSumZal.TabStop = False
        '
        'uPanelGridZalohy
        '
        Me.uPanelGridZalohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridZalohy.DataSource = Nothing
        resources.ApplyResources(Me.uPanelGridZalohy, "uPanelGridZalohy")
        Me.uPanelGridZalohy.Name = "uPanelGridZalohy"
        Me.uPanelGridZalohy.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridZalohy.NechcemNacitavatPohlady = False
        Me.uPanelGridZalohy.NotSaveRestore = False
        Me.uPanelGridZalohy.oAplikaciaData = Nothing
        Me.uPanelGridZalohy.oAplikaciaWin = Nothing
        Me.uPanelGridZalohy.PivotForm = Nothing
        Me.uPanelGridZalohy.RokVisible = False
        Me.uPanelGridZalohy.SchovavatTooBar = False
        Me.uPanelGridZalohy.SchovavatZalozku = False
        Me.uPanelGridZalohy.Uow = Nothing
        '
        'UPanelGridPausal
        '
        Me.UPanelGridPausal.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPausal.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridPausal, "UPanelGridPausal")
        Me.UPanelGridPausal.Name = "UPanelGridPausal"
        Me.UPanelGridPausal.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPausal.NechcemNacitavatPohlady = False
        Me.UPanelGridPausal.NotSaveRestore = False
        Me.UPanelGridPausal.oAplikaciaData = Nothing
        Me.UPanelGridPausal.oAplikaciaWin = Nothing
        Me.UPanelGridPausal.PivotForm = Nothing
        Me.UPanelGridPausal.RokVisible = False
        Me.UPanelGridPausal.SchovavatTooBar = False
        Me.UPanelGridPausal.SchovavatZalozku = False
        Me.UPanelGridPausal.Uow = Nothing
        '
        'BLookUpTypTypVycislenieTrov
        '
        Me.BLookUpTypTypVycislenieTrov.EnterMoveNextControl = True
        Me.BLookUpTypTypVycislenieTrov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpTypTypVycislenieTrov, "BLookUpTypTypVycislenieTrov")
        Me.BLookUpTypTypVycislenieTrov.Name = "BLookUpTypTypVycislenieTrov"
        Me.BLookUpTypTypVycislenieTrov.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpTypTypVycislenieTrov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpTypTypVycislenieTrov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpTypTypVycislenieTrov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpTypTypVycislenieTrov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTypTypVycislenieTrov.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpTypTypVycislenieTrov.Properties.NullText = resources.GetString("BLookUpTypTypVycislenieTrov.Properties.NullText")
        Me.BLookUpTypTypVycislenieTrov.StyleController = Me.BLayoutControl1
        '
        'UPanelGridSudnePop
        '
        Me.UPanelGridSudnePop.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSudnePop.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridSudnePop, "UPanelGridSudnePop")
        Me.UPanelGridSudnePop.Name = "UPanelGridSudnePop"
        Me.UPanelGridSudnePop.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSudnePop.NechcemNacitavatPohlady = False
        Me.UPanelGridSudnePop.NotSaveRestore = False
        Me.UPanelGridSudnePop.oAplikaciaData = Nothing
        Me.UPanelGridSudnePop.oAplikaciaWin = Nothing
        Me.UPanelGridSudnePop.PivotForm = Nothing
        Me.UPanelGridSudnePop.RokVisible = False
        Me.UPanelGridSudnePop.SchovavatTooBar = False
        Me.UPanelGridSudnePop.SchovavatZalozku = False
        Me.UPanelGridSudnePop.Uow = Nothing
        '
        'UPanelGridOdmenaPolhodinu
        '
        Me.UPanelGridOdmenaPolhodinu.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOdmenaPolhodinu.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridOdmenaPolhodinu, "UPanelGridOdmenaPolhodinu")
        Me.UPanelGridOdmenaPolhodinu.Name = "UPanelGridOdmenaPolhodinu"
        Me.UPanelGridOdmenaPolhodinu.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOdmenaPolhodinu.NechcemNacitavatPohlady = False
        Me.UPanelGridOdmenaPolhodinu.NotSaveRestore = False
        Me.UPanelGridOdmenaPolhodinu.oAplikaciaData = Nothing
        Me.UPanelGridOdmenaPolhodinu.oAplikaciaWin = Nothing
        Me.UPanelGridOdmenaPolhodinu.PivotForm = Nothing
        Me.UPanelGridOdmenaPolhodinu.RokVisible = False
        Me.UPanelGridOdmenaPolhodinu.SchovavatTooBar = False
        Me.UPanelGridOdmenaPolhodinu.SchovavatZalozku = False
        Me.UPanelGridOdmenaPolhodinu.Uow = Nothing
        '
        'UPanelGridVydKlienta
        '
        Me.UPanelGridVydKlienta.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVydKlienta.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridVydKlienta, "UPanelGridVydKlienta")
        Me.UPanelGridVydKlienta.Name = "UPanelGridVydKlienta"
        Me.UPanelGridVydKlienta.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVydKlienta.NechcemNacitavatPohlady = False
        Me.UPanelGridVydKlienta.NotSaveRestore = False
        Me.UPanelGridVydKlienta.oAplikaciaData = Nothing
        Me.UPanelGridVydKlienta.oAplikaciaWin = Nothing
        Me.UPanelGridVydKlienta.PivotForm = Nothing
        Me.UPanelGridVydKlienta.RokVisible = False
        Me.UPanelGridVydKlienta.SchovavatTooBar = False
        Me.UPanelGridVydKlienta.SchovavatZalozku = False
        Me.UPanelGridVydKlienta.Uow = Nothing
        '
        'UPanelGridIneHotVydAdv
        '
        Me.UPanelGridIneHotVydAdv.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridIneHotVydAdv.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridIneHotVydAdv, "UPanelGridIneHotVydAdv")
        Me.UPanelGridIneHotVydAdv.Name = "UPanelGridIneHotVydAdv"
        Me.UPanelGridIneHotVydAdv.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridIneHotVydAdv.NechcemNacitavatPohlady = False
        Me.UPanelGridIneHotVydAdv.NotSaveRestore = False
        Me.UPanelGridIneHotVydAdv.oAplikaciaData = Nothing
        Me.UPanelGridIneHotVydAdv.oAplikaciaWin = Nothing
        Me.UPanelGridIneHotVydAdv.PivotForm = Nothing
        Me.UPanelGridIneHotVydAdv.RokVisible = False
        Me.UPanelGridIneHotVydAdv.SchovavatTooBar = False
        Me.UPanelGridIneHotVydAdv.SchovavatZalozku = False
        Me.UPanelGridIneHotVydAdv.Uow = Nothing
        '
        'UPanelGridNáhradaCestovného
        '
        Me.UPanelGridNáhradaCestovného.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridNáhradaCestovného.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridNáhradaCestovného, "UPanelGridNáhradaCestovného")
        Me.UPanelGridNáhradaCestovného.Name = "UPanelGridNáhradaCestovného"
        Me.UPanelGridNáhradaCestovného.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridNáhradaCestovného.NechcemNacitavatPohlady = False
        Me.UPanelGridNáhradaCestovného.NotSaveRestore = False
        Me.UPanelGridNáhradaCestovného.oAplikaciaData = Nothing
        Me.UPanelGridNáhradaCestovného.oAplikaciaWin = Nothing
        Me.UPanelGridNáhradaCestovného.PivotForm = Nothing
        Me.UPanelGridNáhradaCestovného.RokVisible = False
        Me.UPanelGridNáhradaCestovného.SchovavatTooBar = False
        Me.UPanelGridNáhradaCestovného.SchovavatZalozku = False
        Me.UPanelGridNáhradaCestovného.Uow = Nothing
        '
        'BLinkLabelSpis
        '
        Me.BLinkLabelSpis.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabelSpis, "BLinkLabelSpis")
        Me.BLinkLabelSpis.Name = "BLinkLabelSpis"
        Me.BLinkLabelSpis.TabStop = True
        '
        'BDateEditDatumMZ
        '
        resources.ApplyResources(Me.BDateEditDatumMZ, "BDateEditDatumMZ")
        Me.BDateEditDatumMZ.EnterMoveNextControl = True
        Me.BDateEditDatumMZ.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumMZ.Name = "BDateEditDatumMZ"
        Me.BDateEditDatumMZ.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumMZ.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumMZ.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumMZ.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumMZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumMZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumMZ.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumMZ.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.BDateEditDatumMZ.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.BDateEditDatumMZ.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumMZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumMZ.Properties.Mask.EditMask = resources.GetString("BDateEditDatumMZ.Properties.Mask.EditMask")
        Me.BDateEditDatumMZ.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumMZ.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumMZ.Properties.NullDate = New Date(0L)
        Me.BDateEditDatumMZ.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumMZ.StyleController = Me.BLayoutControl1
        '
        'BLookUpTyp
        '
        Me.BLookUpTyp.EnterMoveNextControl = True
        Me.BLookUpTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpTyp, "BLookUpTyp")
        Me.BLookUpTyp.Name = "BLookUpTyp"
        Me.BLookUpTyp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpTyp.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpTyp.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpTyp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpTyp.Properties.NullText = resources.GetString("BLookUpTyp.Properties.NullText")
        Me.BLookUpTyp.StyleController = Me.BLayoutControl1
        '
        'UPanelGridTarify
        '
        Me.UPanelGridTarify.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridTarify.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridTarify, "UPanelGridTarify")
        Me.UPanelGridTarify.Name = "UPanelGridTarify"
        Me.UPanelGridTarify.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridTarify.NechcemNacitavatPohlady = False
        Me.UPanelGridTarify.NotSaveRestore = False
        Me.UPanelGridTarify.oAplikaciaData = Nothing
        Me.UPanelGridTarify.oAplikaciaWin = Nothing
        Me.UPanelGridTarify.PivotForm = Nothing
        Me.UPanelGridTarify.RokVisible = False
        Me.UPanelGridTarify.SchovavatTooBar = False
        Me.UPanelGridTarify.SchovavatZalozku = False
        Me.UPanelGridTarify.Uow = Nothing
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatum
        '
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterMoveNextControl = True
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatum.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatum.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.BDateEditDatum.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.BDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatum.Properties.Mask.EditMask = resources.GetString("BDateEditDatum.Properties.Mask.EditMask")
        Me.BDateEditDatum.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatum.Properties.NullDate = New Date(0L)
        Me.BDateEditDatum.Properties.ShowWeekNumbers = True
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloMandZml
        '
        Me.BTextEditCisloMandZml.EnterMoveNextControl = True
        Me.BTextEditCisloMandZml.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloMandZml, "BTextEditCisloMandZml")
        Me.BTextEditCisloMandZml.Name = "BTextEditCisloMandZml"
        Me.BTextEditCisloMandZml.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCisloMandZml.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCisloMandZml.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloMandZml.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloMandZml.TabStop = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.LayoutControlGroup10, Me.TabbedControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(877, 600)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 153)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup6
        Me.TabbedControlGroup1.SelectedTabPageIndex = 1
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(875, 322)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup6, Me.LayoutControlGroup11, Me.LayoutControlGroupPausal, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlGroup5, Me.LayoutControlGroup7, Me.LayoutControlGroup8})
        '
        'LayoutControlGroup6
        '
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(867, 292)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.UPanelGridOdmenaPolhodinu
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(867, 292)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(867, 292)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridTarify
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(867, 292)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup11
        '
        resources.ApplyResources(Me.LayoutControlGroup11, "LayoutControlGroup11")
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem31})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup11.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(867, 292)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.UpanelgridIneOdmeny1
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(867, 292)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextToControlDistance = 0
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlGroupPausal
        '
        resources.ApplyResources(Me.LayoutControlGroupPausal, "LayoutControlGroupPausal")
        Me.LayoutControlGroupPausal.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19})
        Me.LayoutControlGroupPausal.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPausal.Name = "LayoutControlGroupPausal"
        Me.LayoutControlGroupPausal.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPausal.Size = New System.Drawing.Size(867, 292)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.UPanelGridPausal
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(867, 292)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextToControlDistance = 0
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(867, 292)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPanelGridNáhradaCestovného
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(867, 292)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(867, 292)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.UPanelGridIneHotVydAdv
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(867, 292)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroup5
        '
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(867, 292)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.UPanelGridVydKlienta
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(867, 292)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup7
        '
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(867, 292)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.UPanelGridSudnePop
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(867, 292)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlGroup8
        '
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(867, 292)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.uPanelGridZalohy
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(867, 292)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.CaptionImage = CType(resources.GetObject("LayoutControlGroup10.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem25, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem26, Me.LayoutControlItem30, Me.LayoutControlItem27, Me.LayoutControlItem29, Me.LayoutControlItem28, Me.LayoutControlItem24, Me.LayoutControlItem32, Me.LayoutControlItem35, Me.LayoutControlItem21, Me.LayoutControlItem6, Me.EmptySpaceItem2, Me.LayoutControlItem15})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 475)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(875, 123)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BTextEditHodin
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(204, 30)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem25.TextToControlDistance = 5
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BTextEditSumTarif
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(204, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(184, 30)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem22.TextToControlDistance = 5
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BTextEditcestovne
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(443, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(203, 30)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem23.TextToControlDistance = 5
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BTextEditHotvadv
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(204, 30)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(239, 30)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem26.TextToControlDistance = 5
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BTextEditCelkom
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(443, 60)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(178, 32)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem30.TextToControlDistance = 5
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BTextEditklient
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(443, 30)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(203, 30)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem27.TextToControlDistance = 5
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BTextEditVydavky
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(204, 32)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem29.TextToControlDistance = 5
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BTextEditSudne
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(646, 30)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(223, 30)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem28.TextToControlDistance = 5
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BTextEditPAusal
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(646, 0)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(223, 30)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem24.TextToControlDistance = 5
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BTextEditSumIneOdmeny
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(204, 30)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem32.TextToControlDistance = 5
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BCheckEditNepocitatTarif
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(388, 0)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(55, 30)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextToControlDistance = 0
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BTextEditSumZal
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(204, 60)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(239, 32)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem21.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEdit1ZSumySDph
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(726, 60)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(143, 32)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(621, 60)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BSimpleButton3
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(631, 60)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(95, 32)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'TabbedControlGroup2
        '
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup12
        Me.TabbedControlGroup2.SelectedTabPageIndex = 1
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(875, 153)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup9, Me.LayoutControlGroup12})
        '
        'LayoutControlGroup12
        '
        Me.LayoutControlGroup12.CaptionImage = CType(resources.GetObject("LayoutControlGroup12.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup12, "LayoutControlGroup12")
        Me.LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem38, Me.TabbedControlGroup3, Me.LayoutControlItem16, Me.LayoutControlItem18, Me.EmptySpaceItem5, Me.EmptySpaceItem4})
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
        Me.LayoutControlGroup12.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup12.Size = New System.Drawing.Size(867, 120)
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.BLookUpEditSadzbaDPH
        resources.ApplyResources(Me.LayoutControlItem38, "LayoutControlItem38")
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(187, 30)
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem38.TextToControlDistance = 5
        '
        'TabbedControlGroup3
        '
        resources.ApplyResources(Me.TabbedControlGroup3, "TabbedControlGroup3")
        Me.TabbedControlGroup3.Location = New System.Drawing.Point(315, 30)
        Me.TabbedControlGroup3.Name = "TabbedControlGroup3"
        Me.TabbedControlGroup3.SelectedTabPage = Me.LayoutControlGroup13
        Me.TabbedControlGroup3.SelectedTabPageIndex = 0
        Me.TabbedControlGroup3.Size = New System.Drawing.Size(552, 70)
        Me.TabbedControlGroup3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.TabbedControlGroup3.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup13})
        Me.TabbedControlGroup3.TextLocation = DevExpress.Utils.Locations.Default
        '
        'LayoutControlGroup13
        '
        resources.ApplyResources(Me.LayoutControlGroup13, "LayoutControlGroup13")
        Me.LayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem41, Me.LayoutControlItem40, Me.LayoutControlItemStupVyc, Me.LayoutControlItem11, Me.LayoutControlItem37, Me.EmptySpaceItem3})
        Me.LayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup13.Name = "LayoutControlGroup13"
        Me.LayoutControlGroup13.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup13.Size = New System.Drawing.Size(546, 64)
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.BTextEditSumSDPH
        resources.ApplyResources(Me.LayoutControlItem41, "LayoutControlItem41")
        Me.LayoutControlItem41.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(296, 32)
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem41.TextToControlDistance = 5
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.BTextEditSumBezDPH
        resources.ApplyResources(Me.LayoutControlItem40, "LayoutControlItem40")
        Me.LayoutControlItem40.Location = New System.Drawing.Point(296, 0)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(250, 32)
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem40.TextToControlDistance = 5
        '
        'LayoutControlItemStupVyc
        '
        Me.LayoutControlItemStupVyc.Control = Me.BLookUpEditStupen
        resources.ApplyResources(Me.LayoutControlItemStupVyc, "LayoutControlItemStupVyc")
        Me.LayoutControlItemStupVyc.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItemStupVyc.Name = "LayoutControlItemStupVyc"
        Me.LayoutControlItemStupVyc.Size = New System.Drawing.Size(296, 32)
        Me.LayoutControlItemStupVyc.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItemStupVyc.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSimpleButton2
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(296, 32)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(120, 32)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.Location = New System.Drawing.Point(426, 32)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(120, 32)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextToControlDistance = 0
        Me.LayoutControlItem37.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(416, 32)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 32)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLookUpEditPomenovanie
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(315, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem16.TextToControlDistance = 5
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BDateEditDatTlace
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(315, 40)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 100)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(867, 20)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(187, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(680, 30)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup9
        '
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem7, Me.LayoutControlItem10, Me.LayoutControlItem17, Me.LayoutControlItem13, Me.LayoutControlItem2, Me.LayoutControlItem39, Me.LayoutControlItem5, Me.LayoutControlItem33, Me.LayoutControlItemVVV})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(867, 120)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLinkLabelSpis
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(504, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpTyp
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(248, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(425, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BLookUpTypTypVycislenieTrov
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(352, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BDateEditDatumMZ
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(674, 90)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(193, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditCisloMandZml
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(352, 90)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(322, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.BLookUpEditXpcStupen
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(504, 30)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(363, 30)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem39.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(504, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(363, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BLookUpCisKonania
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(248, 30)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(256, 30)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem33.TextToControlDistance = 5
        '
        'LayoutControlItemVVV
        '
        Me.LayoutControlItemVVV.Control = Me.BLookUpEditXpcVycVeci
        resources.ApplyResources(Me.LayoutControlItemVVV, "LayoutControlItemVVV")
        Me.LayoutControlItemVVV.Location = New System.Drawing.Point(425, 60)
        Me.LayoutControlItemVVV.Name = "LayoutControlItemVVV"
        Me.LayoutControlItemVVV.Size = New System.Drawing.Size(442, 30)
        Me.LayoutControlItemVVV.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItemVVV.TextToControlDistance = 5
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 3"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemSystemPravo)})
        resources.ApplyResources(Me.Bar1, "Bar1")
        Me.Bar1.Visible = False
        '
        'BarSubItemSystemPravo
        '
        resources.ApplyResources(Me.BarSubItemSystemPravo, "BarSubItemSystemPravo")
        Me.BarSubItemSystemPravo.Id = 12
        Me.BarSubItemSystemPravo.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImpPravo)})
        Me.BarSubItemSystemPravo.Name = "BarSubItemSystemPravo"
        '
        'BarButtonItemImpPravo
        '
        resources.ApplyResources(Me.BarButtonItemImpPravo, "BarButtonItemImpPravo")
        Me.BarButtonItemImpPravo.Id = 13
        Me.BarButtonItemImpPravo.Name = "BarButtonItemImpPravo"
        '
        'BarSubItemTlac
        '
        Me.BarSubItemTlac.Glyph = CType(resources.GetObject("BarSubItemTlac.Glyph"), System.Drawing.Image)
        Me.BarSubItemTlac.Id = 8
        Me.BarSubItemTlac.Name = "BarSubItemTlac"
        '
        'BarButtonItemTarifa
        '
        resources.ApplyResources(Me.BarButtonItemTarifa, "BarButtonItemTarifa")
        Me.BarButtonItemTarifa.Id = 9
        Me.BarButtonItemTarifa.Name = "BarButtonItemTarifa"
        '
        'BarButtonItemHodina
        '
        resources.ApplyResources(Me.BarButtonItemHodina, "BarButtonItemHodina")
        Me.BarButtonItemHodina.Id = 10
        Me.BarButtonItemHodina.Name = "BarButtonItemHodina"
        '
        'BarButtonItemPausal
        '
        resources.ApplyResources(Me.BarButtonItemPausal, "BarButtonItemPausal")
        Me.BarButtonItemPausal.Id = 11
        Me.BarButtonItemPausal.Name = "BarButtonItemPausal"
        '
        'EditVycisleniePravo
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditVycisleniePravo"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEdit1ZSumySDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcVycVeci.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditStupen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSumSDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSumBezDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSadzbaDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcStupen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpCisKonania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatTlace.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatTlace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPomenovanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNepocitatTarif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSumIneOdmeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVydavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSudne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditklient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHotvadv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHodin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPAusal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditcestovne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSumTarif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSumZal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpTypTypVycislenieTrov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumMZ.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumMZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloMandZml.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPausal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemStupVyc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVVV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
