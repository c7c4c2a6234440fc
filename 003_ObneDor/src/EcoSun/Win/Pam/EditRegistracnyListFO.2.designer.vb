Namespace EcoSun.Win.Pam
Partial Class EditRegistracnyListFO
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditRegistracnyListFO))
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditDruhVykonavanejPrace = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRozsahPracCasu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMiestoVykonuPrace = New ObneDor.Fw.Win.bTextEdit()
        Me.BRadioGroupTypPP = New ObneDor.Fw.Win.bRadioGroup()
        Me.BCheckEditObecnyPolicajt = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPodlaParagraf7 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZam50Percent = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditZamestnanecTypRLFO = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BDateEditDatumOdoslania = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXnoZamestnanec = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoPracPomer = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCalcEditRok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMesiac = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditVznikZmeny = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXnoDovodPrerusenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BRadioGroupPracPomerTyp = New ObneDor.Fw.Win.bRadioGroup()
        Me.BTextEditVykonPraceStat = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPracovnyPomerKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditZruseniePrihlasenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditKoniecRD = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditZaciatokRD = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditKoniecMD = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditZaciatokMD = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditNarodenieDietata = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditZanikPrerusenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditVznikPrerusenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditVznikPravVztahu = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditZanikPoistenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BEnumGridLookUpEditTypRLFO = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BDateEditVznikPoistenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditPersonalistaRC = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditPersonalista = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditRodneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVariabilnySymbol = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoUcet = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditZamestnanecTyp = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckEditZamestnanec = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem38 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem41 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem43 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem45 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem47 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem48 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem49 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem51 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem53 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCVykonal = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPlanovanyTermin = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem40 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem42 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem44 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem46 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem50 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem52 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditOznUplatnenieOOP = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditOznUkoncUplatnenieOOP = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditDruhVykonavanejPrace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRozsahPracCasu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMiestoVykonuPrace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupTypPP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditObecnyPolicajt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPodlaParagraf7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZam50Percent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZamestnanecTypRLFO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOdoslania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOdoslania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPracPomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVznikZmeny.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVznikZmeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDovodPrerusenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupPracPomerTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVykonPraceStat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPracovnyPomerKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZruseniePrihlasenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZruseniePrihlasenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKoniecRD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKoniecRD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatokRD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatokRD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKoniecMD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKoniecMD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatokMD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatokMD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditNarodenieDietata.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditNarodenieDietata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZanikPrerusenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZanikPrerusenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVznikPrerusenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVznikPrerusenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVznikPravVztahu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVznikPravVztahu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZanikPoistenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZanikPoistenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditTypRLFO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVznikPoistenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVznikPoistenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPersonalistaRC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPersonalista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRodneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVariabilnySymbol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZamestnanecTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCVykonal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPlanovanyTermin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOznUplatnenieOOP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOznUplatnenieOOP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOznUkoncUplatnenieOOP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOznUkoncUplatnenieOOP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOznUkoncUplatnenieOOP)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOznUplatnenieOOP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDruhVykonavanejPrace)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRozsahPracCasu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMiestoVykonuPrace)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupTypPP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditObecnyPolicajt)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPodlaParagraf7)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZam50Percent)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZamestnanecTypRLFO)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumOdoslania)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZamestnanec)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPracPomer)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMesiac)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditVznikZmeny)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDovodPrerusenia)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupPracPomerTyp)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVykonPraceStat)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPracovnyPomerKod)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZruseniePrihlasenia)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditKoniecRD)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZaciatokRD)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditKoniecMD)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZaciatokMD)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditNarodenieDietata)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZanikPrerusenia)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditVznikPrerusenia)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditVznikPravVztahu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZanikPoistenia)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditTypRLFO)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditVznikPoistenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPersonalistaRC)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPersonalista)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRodneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVariabilnySymbol)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUcet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZamestnanecTyp)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZamestnanec)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem43, Me.LayoutControlItem45, Me.LayoutControlItem41})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(535, 619, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditDruhVykonavanejPrace
        '
        Me.BTextEditDruhVykonavanejPrace.EnterIndex = 0
        Me.BTextEditDruhVykonavanejPrace.EnterStop = False
        Me.BTextEditDruhVykonavanejPrace.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDruhVykonavanejPrace, "BTextEditDruhVykonavanejPrace")
        Me.BTextEditDruhVykonavanejPrace.MenuManager = Me.BarManagerEdit
        Me.BTextEditDruhVykonavanejPrace.Name = "BTextEditDruhVykonavanejPrace"
        Me.BTextEditDruhVykonavanejPrace.NoUpAndDown = True
        Me.BTextEditDruhVykonavanejPrace.Properties.ReadOnly = True
        Me.BTextEditDruhVykonavanejPrace.ReadOnlyKeepNormalColors = True
        Me.BTextEditDruhVykonavanejPrace.StyleController = Me.BLayoutControl1
        '
        'BTextEditRozsahPracCasu
        '
        Me.BTextEditRozsahPracCasu.EnterIndex = 0
        Me.BTextEditRozsahPracCasu.EnterStop = False
        Me.BTextEditRozsahPracCasu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRozsahPracCasu, "BTextEditRozsahPracCasu")
        Me.BTextEditRozsahPracCasu.MenuManager = Me.BarManagerEdit
        Me.BTextEditRozsahPracCasu.Name = "BTextEditRozsahPracCasu"
        Me.BTextEditRozsahPracCasu.NoUpAndDown = True
        Me.BTextEditRozsahPracCasu.Properties.ReadOnly = True
        Me.BTextEditRozsahPracCasu.ReadOnlyKeepNormalColors = True
        Me.BTextEditRozsahPracCasu.StyleController = Me.BLayoutControl1
        '
        'BTextEditMiestoVykonuPrace
        '
        Me.BTextEditMiestoVykonuPrace.EnterIndex = 0
        Me.BTextEditMiestoVykonuPrace.EnterStop = False
        Me.BTextEditMiestoVykonuPrace.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMiestoVykonuPrace, "BTextEditMiestoVykonuPrace")
        Me.BTextEditMiestoVykonuPrace.MenuManager = Me.BarManagerEdit
        Me.BTextEditMiestoVykonuPrace.Name = "BTextEditMiestoVykonuPrace"
        Me.BTextEditMiestoVykonuPrace.NoUpAndDown = True
        Me.BTextEditMiestoVykonuPrace.Properties.ReadOnly = True
        Me.BTextEditMiestoVykonuPrace.ReadOnlyKeepNormalColors = True
        Me.BTextEditMiestoVykonuPrace.StyleController = Me.BLayoutControl1
        '
        'BRadioGroupTypPP
        '
        Me.BRadioGroupTypPP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroupTypPP, "BRadioGroupTypPP")
        Me.BRadioGroupTypPP.MenuManager = Me.BarManagerEdit
        Me.BRadioGroupTypPP.Name = "BRadioGroupTypPP"
        Me.BRadioGroupTypPP.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupTypPP.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupTypPP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupTypPP.Properties.Columns = 4
        Me.BRadioGroupTypPP.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupTypPP.Properties.Items"), resources.GetString("BRadioGroupTypPP.Properties.Items1"), CType(resources.GetObject("BRadioGroupTypPP.Properties.Items2"), Boolean), resources.GetObject("BRadioGroupTypPP.Properties.Items3"), resources.GetString("BRadioGroupTypPP.Properties.Items4")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupTypPP.Properties.Items5"), resources.GetString("BRadioGroupTypPP.Properties.Items6"), CType(resources.GetObject("BRadioGroupTypPP.Properties.Items7"), Boolean), resources.GetObject("BRadioGroupTypPP.Properties.Items8"), resources.GetString("BRadioGroupTypPP.Properties.Items9")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupTypPP.Properties.Items10"), resources.GetString("BRadioGroupTypPP.Properties.Items11"), CType(resources.GetObject("BRadioGroupTypPP.Properties.Items12"), Boolean), resources.GetObject("BRadioGroupTypPP.Properties.Items13"), resources.GetString("BRadioGroupTypPP.Properties.Items14")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupTypPP.Properties.Items15"), resources.GetString("BRadioGroupTypPP.Properties.Items16"), CType(resources.GetObject("BRadioGroupTypPP.Properties.Items17"), Boolean), resources.GetObject("BRadioGroupTypPP.Properties.Items18"), resources.GetString("BRadioGroupTypPP.Properties.Items19"))})
        Me.BRadioGroupTypPP.StyleController = Me.BLayoutControl1
        '
        'BCheckEditObecnyPolicajt
        '
        Me.BCheckEditObecnyPolicajt.EnterIndex = 0
        Me.BCheckEditObecnyPolicajt.EnterStop = False
        Me.BCheckEditObecnyPolicajt.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditObecnyPolicajt, "BCheckEditObecnyPolicajt")
        Me.BCheckEditObecnyPolicajt.MenuManager = Me.BarManagerEdit
        Me.BCheckEditObecnyPolicajt.Name = "BCheckEditObecnyPolicajt"
        Me.BCheckEditObecnyPolicajt.Properties.Caption = resources.GetString("BCheckEditObecnyPolicajt.Properties.Caption")
        Me.BCheckEditObecnyPolicajt.Properties.ReadOnly = True
        Me.BCheckEditObecnyPolicajt.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPodlaParagraf7
        '
        Me.BCheckEditPodlaParagraf7.EnterIndex = 0
        Me.BCheckEditPodlaParagraf7.EnterStop = False
        Me.BCheckEditPodlaParagraf7.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPodlaParagraf7, "BCheckEditPodlaParagraf7")
        Me.BCheckEditPodlaParagraf7.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPodlaParagraf7.Name = "BCheckEditPodlaParagraf7"
        Me.BCheckEditPodlaParagraf7.Properties.Caption = resources.GetString("BCheckEditPodlaParagraf7.Properties.Caption")
        Me.BCheckEditPodlaParagraf7.Properties.ReadOnly = True
        Me.BCheckEditPodlaParagraf7.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZam50Percent
        '
        Me.BCheckEditZam50Percent.EnterIndex = 0
        Me.BCheckEditZam50Percent.EnterStop = False
        Me.BCheckEditZam50Percent.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZam50Percent, "BCheckEditZam50Percent")
        Me.BCheckEditZam50Percent.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZam50Percent.Name = "BCheckEditZam50Percent"
        Me.BCheckEditZam50Percent.Properties.Caption = resources.GetString("BCheckEditZam50Percent.Properties.Caption")
        Me.BCheckEditZam50Percent.Properties.ReadOnly = True
        Me.BCheckEditZam50Percent.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditZamestnanecTypRLFO
        '
        Me.BLookUpEditZamestnanecTypRLFO.DajLenPrezeranie = False
        Me.BLookUpEditZamestnanecTypRLFO.DetailMember = Nothing
        Me.BLookUpEditZamestnanecTypRLFO.EditValueObject = Nothing
        Me.BLookUpEditZamestnanecTypRLFO.EnterIndex = 0
        Me.BLookUpEditZamestnanecTypRLFO.EnterStop = False
        Me.BLookUpEditZamestnanecTypRLFO.Funkcie = Nothing
        Me.BLookUpEditZamestnanecTypRLFO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZamestnanecTypRLFO, "BLookUpEditZamestnanecTypRLFO")
        Me.BLookUpEditZamestnanecTypRLFO.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditZamestnanecTypRLFO.Name = "BLookUpEditZamestnanecTypRLFO"
        Me.BLookUpEditZamestnanecTypRLFO.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZamestnanecTypRLFO.NoUpAndDown = True
        Me.BLookUpEditZamestnanecTypRLFO.ParentObject = Nothing
        Me.BLookUpEditZamestnanecTypRLFO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZamestnanecTypRLFO.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZamestnanecTypRLFO.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZamestnanecTypRLFO.VypniEditTlacitka = False
        Me.BLookUpEditZamestnanecTypRLFO.VypniGridTlacitko = False
        Me.BLookUpEditZamestnanecTypRLFO.VypniNovy = False
        Me.BLookUpEditZamestnanecTypRLFO.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatumOdoslania
        '
        resources.ApplyResources(Me.BDateEditDatumOdoslania, "BDateEditDatumOdoslania")
        Me.BDateEditDatumOdoslania.EnterIndex = 0
        Me.BDateEditDatumOdoslania.EnterMoveNextControl = True
        Me.BDateEditDatumOdoslania.EnterStop = False
        Me.BDateEditDatumOdoslania.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumOdoslania.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumOdoslania.Name = "BDateEditDatumOdoslania"
        Me.BDateEditDatumOdoslania.NoUpAndDown = True
        Me.BDateEditDatumOdoslania.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumOdoslania.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumOdoslania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumOdoslania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumOdoslania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumOdoslania.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumOdoslania.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumOdoslania.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumOdoslania.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumOdoslania.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumOdoslania.Properties.Mask.EditMask = resources.GetString("BDateEditDatumOdoslania.Properties.Mask.EditMask")
        Me.BDateEditDatumOdoslania.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumOdoslania.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumOdoslania.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumOdoslania.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumOdoslania.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoZamestnanec
        '
        Me.BLookUpEditXnoZamestnanec.AllowDrop = True
        Me.BLookUpEditXnoZamestnanec.DajLenPrezeranie = False
        Me.BLookUpEditXnoZamestnanec.DetailMember = Nothing
        Me.BLookUpEditXnoZamestnanec.EditValueObject = Nothing
        Me.BLookUpEditXnoZamestnanec.EnterIndex = 0
        Me.BLookUpEditXnoZamestnanec.EnterMoveNextControl = True
        Me.BLookUpEditXnoZamestnanec.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoZamestnanec.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoZamestnanec.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoZamestnanec, "BLookUpEditXnoZamestnanec")
        Me.BLookUpEditXnoZamestnanec.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZamestnanec.Name = "BLookUpEditXnoZamestnanec"
        Me.BLookUpEditXnoZamestnanec.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZamestnanec.NoUpAndDown = True
        Me.BLookUpEditXnoZamestnanec.ParentObject = Nothing
        Me.BLookUpEditXnoZamestnanec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoZamestnanec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoZamestnanec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoZamestnanec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoZamestnanec.Properties.NullText = resources.GetString("BLookUpEditXnoZamestnanec.Properties.NullText")
        Me.BLookUpEditXnoZamestnanec.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZamestnanec.VypniEditTlacitka = True
        Me.BLookUpEditXnoZamestnanec.VypniGridTlacitko = False
        Me.BLookUpEditXnoZamestnanec.VypniNovy = False
        Me.BLookUpEditXnoZamestnanec.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoPracPomer
        '
        Me.BLookUpEditXnoPracPomer.DajLenPrezeranie = False
        Me.BLookUpEditXnoPracPomer.DetailMember = Nothing
        Me.BLookUpEditXnoPracPomer.EditValueObject = Nothing
        Me.BLookUpEditXnoPracPomer.EnterIndex = 0
        Me.BLookUpEditXnoPracPomer.EnterMoveNextControl = True
        Me.BLookUpEditXnoPracPomer.EnterStop = False
        Me.BLookUpEditXnoPracPomer.Funkcie = Nothing
        Me.BLookUpEditXnoPracPomer.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoPracPomer, "BLookUpEditXnoPracPomer")
        Me.BLookUpEditXnoPracPomer.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPracPomer.Name = "BLookUpEditXnoPracPomer"
        Me.BLookUpEditXnoPracPomer.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPracPomer.NoUpAndDown = True
        Me.BLookUpEditXnoPracPomer.ParentObject = Nothing
        Me.BLookUpEditXnoPracPomer.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoPracPomer.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoPracPomer.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoPracPomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPracPomer.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoPracPomer.Properties.NullText = resources.GetString("BLookUpEditXnoPracPomer.Properties.NullText")
        Me.BLookUpEditXnoPracPomer.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPracPomer.VypniEditTlacitka = False
        Me.BLookUpEditXnoPracPomer.VypniGridTlacitko = False
        Me.BLookUpEditXnoPracPomer.VypniNovy = False
        Me.BLookUpEditXnoPracPomer.VypniTriBodkyTlacitka = False
        '
        'BCalcEditRok
        '
        Me.BCalcEditRok.EnterIndex = 0
        Me.BCalcEditRok.EnterStop = False
        Me.BCalcEditRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRok, "BCalcEditRok")
        Me.BCalcEditRok.MenuManager = Me.BarManagerEdit
        Me.BCalcEditRok.Name = "BCalcEditRok"
        Me.BCalcEditRok.NemenitDisabledColor = False
        Me.BCalcEditRok.NezobrazovatKalkulacku = True
        Me.BCalcEditRok.NezobrazovatNulu = False
        Me.BCalcEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRok.StyleController = Me.BLayoutControl1
        Me.BCalcEditRok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMesiac
        '
        Me.BCalcEditMesiac.EnterIndex = 0
        Me.BCalcEditMesiac.EnterStop = False
        Me.BCalcEditMesiac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMesiac, "BCalcEditMesiac")
        Me.BCalcEditMesiac.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMesiac.Name = "BCalcEditMesiac"
        Me.BCalcEditMesiac.NemenitDisabledColor = False
        Me.BCalcEditMesiac.NezobrazovatKalkulacku = True
        Me.BCalcEditMesiac.NezobrazovatNulu = False
        Me.BCalcEditMesiac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMesiac.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMesiac.StyleController = Me.BLayoutControl1
        Me.BCalcEditMesiac.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditVznikZmeny
        '
        resources.ApplyResources(Me.BDateEditVznikZmeny, "BDateEditVznikZmeny")
        Me.BDateEditVznikZmeny.EnterIndex = 0
        Me.BDateEditVznikZmeny.EnterMoveNextControl = True
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

End Class
End Namespace
