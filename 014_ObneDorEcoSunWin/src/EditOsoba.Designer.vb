Partial Class EditOsoba
    Inherits Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOsoba))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControlOsoba = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditOSC = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcProfesia = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcStatObcianstvo = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXnoMiestoPodnikania = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditPriezzSlo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMenozSlo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTag1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditPlatnostIK = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumNastupu = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditHS = New ObneDor.Fw.Win.bLookUpEdit()
        Me.UPanelGridPracZarad = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelOsvedcenieOsoba = New ObneDor.EcoSun.Win.uPanelGridOsvedcenieOsoba()
        Me.BCheckEditOsobaJeSkolena = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcLoginUzivatel = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXnoPrechPobyt = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.RtFpanelPoznamka = New ObneDor.Fw.Win.RTFpanel()
        Me.BLookUpTitulZa = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpOslovenie = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXnoFax = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoAdresa = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoMail = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoMobil = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoTelefon = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.UPanelGridFilePrilohy = New uPanelGridFileEcoSun()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.UPanelGridProjekty = New ObneDor.Fw.Win.uPanelGrid()
        Me.BGridLookUpEditXnoPrevadzka = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.UPanelUlohy = New ObneDor.Fw.Win.uPanelGrid()
        Me.BGridLookUpEditOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSimpleButtonPartner = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpKategoria3 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpKategoria2 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpKategoria1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpZdroj = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpDolezitost = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditFunkcia = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumNarodenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditCOP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRodneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpFunkcia = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpTitul = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditPriezvisko = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelCisla = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelAdresy = New ObneDor.Fw.Win.uPanelGrid()
        Me.BTextEditMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumNastup = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumVystup = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMenoZaSlobodna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPriezZaSlobodna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayDatumNastup = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayDatumVystup = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayOsobneCisloOSC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem38 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemFax = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.GroupPoznamka = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupCisla = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupAdresy = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupPrilohy = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayControlOsvedceniaOsoba = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupPracovnezaradenia = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupHlavna = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup12 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemTelefon = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMobil = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMail = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup10 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemAdresa = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPlatnostIK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlOsoba, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlOsoba.SuspendLayout()
        CType(Me.BCalcEditOSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcProfesia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcStatObcianstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoMiestoPodnikania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPriezzSlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMenozSlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTag1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostIK.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostIK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNastupu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNastupu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOsobaJeSkolena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcLoginUzivatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPrechPobyt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpTitulZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpOslovenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoMobil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoTelefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKategoria3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKategoria2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKategoria1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpZdroj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpDolezitost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditFunkcia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCOP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRodneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpFunkcia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpTitul.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPriezvisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNastup.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNastup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVystup.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVystup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMenoZaSlobodna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPriezZaSlobodna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayDatumNastup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayDatumVystup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayOsobneCisloOSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupCisla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupAdresy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPrilohy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayControlOsvedceniaOsoba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPracovnezaradenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupHlavna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTelefon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMobil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPlatnostIK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'LayoutControlOsoba
        '
        Me.LayoutControlOsoba.Controls.Add(Me.BCalcEditOSC)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXpcProfesia)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXpcStatObcianstvo)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXnoMiestoPodnikania)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditPriezzSlo)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditMenozSlo)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditTag1)
        Me.LayoutControlOsoba.Controls.Add(Me.BDateEditPlatnostIK)
        Me.LayoutControlOsoba.Controls.Add(Me.BDateEditDatumNastupu)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditHS)
        Me.LayoutControlOsoba.Controls.Add(Me.UPanelGridPracZarad)
        Me.LayoutControlOsoba.Controls.Add(Me.UPanelOsvedcenieOsoba)
        Me.LayoutControlOsoba.Controls.Add(Me.BCheckEditOsobaJeSkolena)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXpcLoginUzivatel)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXnoPrechPobyt)
        Me.LayoutControlOsoba.Controls.Add(Me.RtFpanelPoznamka)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpTitulZa)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpOslovenie)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXnoFax)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXnoAdresa)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXnoMail)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXnoMobil)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXnoTelefon)
        Me.LayoutControlOsoba.Controls.Add(Me.UPanelGridFilePrilohy)
        Me.LayoutControlOsoba.Controls.Add(Me.UPanelGridProjekty)
        Me.LayoutControlOsoba.Controls.Add(Me.BGridLookUpEditXnoPrevadzka)
        Me.LayoutControlOsoba.Controls.Add(Me.UPanelUlohy)
        Me.LayoutControlOsoba.Controls.Add(Me.BGridLookUpEditOrganizacia)
        Me.LayoutControlOsoba.Controls.Add(Me.BSimpleButtonPartner)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpZodpovedny)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpKategoria3)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpKategoria2)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpKategoria1)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpZdroj)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpDolezitost)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpStav)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditFunkcia)
        Me.LayoutControlOsoba.Controls.Add(Me.BDateEditDatumNarodenia)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditCOP)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditRodneCislo)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpFunkcia)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpTitul)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditPriezvisko)
        Me.LayoutControlOsoba.Controls.Add(Me.UPanelCisla)
        Me.LayoutControlOsoba.Controls.Add(Me.UPanelAdresy)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditMeno)
        Me.LayoutControlOsoba.Controls.Add(Me.BDateEditDatumNastup)
        Me.LayoutControlOsoba.Controls.Add(Me.BDateEditDatumVystup)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditKod)
        resources.ApplyResources(Me.LayoutControlOsoba, "LayoutControlOsoba")
        Me.LayoutControlOsoba.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem29, Me.LayoutControlItem19, Me.LayoutControlItemMenoZaSlobodna, Me.LayoutControlItemPriezZaSlobodna, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayDatumNastup, Me.LayDatumVystup, Me.LayOsobneCisloOSC, Me.LayoutControlItem38, Me.LayoutControlItemFax})
        Me.LayoutControlOsoba.LayoutVersion = "5"
        Me.LayoutControlOsoba.Name = "LayoutControlOsoba"
        Me.LayoutControlOsoba.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(760, 123, 657, 350)
        Me.LayoutControlOsoba.OptionsFocus.AllowFocusGroups = False
        Me.LayoutControlOsoba.OptionsView.UseSkinIndents = False
        Me.LayoutControlOsoba.Root = Me.LayoutControlGroup1
        '
        'BCalcEditOSC
        '
        Me.BCalcEditOSC.EnterIndex = 0
        Me.BCalcEditOSC.EnterStop = False
        Me.BCalcEditOSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditOSC, "BCalcEditOSC")
        Me.BCalcEditOSC.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOSC.Name = "BCalcEditOSC"
        Me.BCalcEditOSC.NemenitDisabledColor = False
        Me.BCalcEditOSC.NezobrazovatKalkulacku = True
        Me.BCalcEditOSC.NezobrazovatNulu = False
        Me.BCalcEditOSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOSC.StyleController = Me.LayoutControlOsoba
        Me.BCalcEditOSC.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcProfesia
        '
        Me.BLookUpEditXpcProfesia.DajLenPrezeranie = False
        Me.BLookUpEditXpcProfesia.EditValueObject = Nothing
        Me.BLookUpEditXpcProfesia.EnterIndex = 0
        Me.BLookUpEditXpcProfesia.EnterMoveNextControl = True
        Me.BLookUpEditXpcProfesia.EnterStop = False
        Me.BLookUpEditXpcProfesia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcProfesia, "BLookUpEditXpcProfesia")
        Me.BLookUpEditXpcProfesia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcProfesia.Name = "BLookUpEditXpcProfesia"
        Me.BLookUpEditXpcProfesia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcProfesia.NoUpAndDown = True
        Me.BLookUpEditXpcProfesia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcProfesia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcProfesia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcProfesia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXpcProfesia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcProfesia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcProfesia.Properties.NullText = resources.GetString("BLookUpEditXpcProfesia.Properties.NullText")
        Me.BLookUpEditXpcProfesia.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXpcProfesia.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcStatObcianstvo
        '
        Me.BLookUpEditXpcStatObcianstvo.DajLenPrezeranie = False
        Me.BLookUpEditXpcStatObcianstvo.EditValueObject = Nothing
        Me.BLookUpEditXpcStatObcianstvo.EnterIndex = 0
        Me.BLookUpEditXpcStatObcianstvo.EnterMoveNextControl = True
        Me.BLookUpEditXpcStatObcianstvo.EnterStop = False
        Me.BLookUpEditXpcStatObcianstvo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcStatObcianstvo, "BLookUpEditXpcStatObcianstvo")
        Me.BLookUpEditXpcStatObcianstvo.Name = "BLookUpEditXpcStatObcianstvo"
        Me.BLookUpEditXpcStatObcianstvo.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcStatObcianstvo.NoUpAndDown = True
        Me.BLookUpEditXpcStatObcianstvo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcStatObcianstvo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcStatObcianstvo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcStatObcianstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcStatObcianstvo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcStatObcianstvo.Properties.NullText = resources.GetString("BLookUpEditXpcStatObcianstvo.Properties.NullText")
        Me.BLookUpEditXpcStatObcianstvo.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXpcStatObcianstvo.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoMiestoPodnikania
        '
        Me.BLookUpEditXnoMiestoPodnikania.DajLenPrezeranie = False
        Me.BLookUpEditXnoMiestoPodnikania.DetailMember = Nothing
        Me.BLookUpEditXnoMiestoPodnikania.EditValueObject = Nothing
        Me.BLookUpEditXnoMiestoPodnikania.EnterIndex = 0
        Me.BLookUpEditXnoMiestoPodnikania.EnterMoveNextControl = True
        Me.BLookUpEditXnoMiestoPodnikania.EnterStop = False
        Me.BLookUpEditXnoMiestoPodnikania.Funkcie = Nothing
        Me.BLookUpEditXnoMiestoPodnikania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoMiestoPodnikania, "BLookUpEditXnoMiestoPodnikania")
        Me.BLookUpEditXnoMiestoPodnikania.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMiestoPodnikania.Name = "BLookUpEditXnoMiestoPodnikania"
        Me.BLookUpEditXnoMiestoPodnikania.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoMiestoPodnikania.NoUpAndDown = True
        Me.BLookUpEditXnoMiestoPodnikania.ParentObject = Nothing
        Me.BLookUpEditXnoMiestoPodnikania.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoMiestoPodnikania.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoMiestoPodnikania.Properties.AppearanceDisabled.Options.UseForeColor = True
        resources.ApplyResources(EditorButtonImageOptions6, "EditorButtonImageOptions6")
        resources.ApplyResources(EditorButtonImageOptions7, "EditorButtonImageOptions7")
        Me.BLookUpEditXnoMiestoPodnikania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoMiestoPodnikania.Properties.Buttons2"), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons3"), Integer), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons4"), Boolean), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons5"), Boolean), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons6"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BLookUpEditXnoMiestoPodnikania.Properties.Buttons7"), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons8"), Object), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons10"), DevExpress.Utils.ToolTipAnchor)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons11"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoMiestoPodnikania.Properties.Buttons12"), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons13"), Integer), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons14"), Boolean), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons15"), Boolean), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons16"), Boolean), EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, resources.GetString("BLookUpEditXnoMiestoPodnikania.Properties.Buttons17"), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons18"), Object), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons19"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons20"), DevExpress.Utils.ToolTipAnchor)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons21"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoMiestoPodnikania.Properties.Buttons22"), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons23"), Integer), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons24"), Boolean), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons25"), Boolean), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons26"), Boolean), EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, resources.GetString("BLookUpEditXnoMiestoPodnikania.Properties.Buttons27"), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons28"), Object), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons29"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons30"), DevExpress.Utils.ToolTipAnchor))})
        Me.BLookUpEditXnoMiestoPodnikania.Properties.NullText = resources.GetString("BLookUpEditXnoMiestoPodnikania.Properties.NullText")
        Me.BLookUpEditXnoMiestoPodnikania.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXnoMiestoPodnikania.VypniEditTlacitka = False
        Me.BLookUpEditXnoMiestoPodnikania.VypniGridTlacitko = True
        Me.BLookUpEditXnoMiestoPodnikania.VypniNovy = False
        Me.BLookUpEditXnoMiestoPodnikania.VypniTriBodkyTlacitka = False
        '
        'BTextEditPriezzSlo
        '
        Me.BTextEditPriezzSlo.EnterIndex = 0
        Me.BTextEditPriezzSlo.EnterMoveNextControl = True
        Me.BTextEditPriezzSlo.EnterStop = False
        Me.BTextEditPriezzSlo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPriezzSlo, "BTextEditPriezzSlo")
        Me.BTextEditPriezzSlo.MenuManager = Me.BarManagerEdit
        Me.BTextEditPriezzSlo.Name = "BTextEditPriezzSlo"
        Me.BTextEditPriezzSlo.NoUpAndDown = True
        Me.BTextEditPriezzSlo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPriezzSlo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPriezzSlo.ReadOnlyKeepNormalColors = True
        Me.BTextEditPriezzSlo.StyleController = Me.LayoutControlOsoba
        '
        'BTextEditMenozSlo
        '
        Me.BTextEditMenozSlo.EnterIndex = 0
        Me.BTextEditMenozSlo.EnterMoveNextControl = True
        Me.BTextEditMenozSlo.EnterStop = False
        Me.BTextEditMenozSlo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMenozSlo, "BTextEditMenozSlo")
        Me.BTextEditMenozSlo.MenuManager = Me.BarManagerEdit
        Me.BTextEditMenozSlo.Name = "BTextEditMenozSlo"
        Me.BTextEditMenozSlo.NoUpAndDown = True
        Me.BTextEditMenozSlo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditMenozSlo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMenozSlo.ReadOnlyKeepNormalColors = True
        Me.BTextEditMenozSlo.StyleController = Me.LayoutControlOsoba
        '
        'BTextEditTag1
        '
        Me.BTextEditTag1.EnterIndex = 0
        Me.BTextEditTag1.EnterMoveNextControl = True
        Me.BTextEditTag1.EnterStop = False
        Me.BTextEditTag1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTag1, "BTextEditTag1")
        Me.BTextEditTag1.MenuManager = Me.BarManagerEdit
        Me.BTextEditTag1.Name = "BTextEditTag1"
        Me.BTextEditTag1.NoUpAndDown = True
        Me.BTextEditTag1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTag1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTag1.ReadOnlyKeepNormalColors = True
        Me.BTextEditTag1.StyleController = Me.LayoutControlOsoba
        '
        'BDateEditPlatnostIK
        '
        resources.ApplyResources(Me.BDateEditPlatnostIK, "BDateEditPlatnostIK")
        Me.BDateEditPlatnostIK.EnterIndex = 0
        Me.BDateEditPlatnostIK.EnterStop = False
        Me.BDateEditPlatnostIK.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnostIK.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlatnostIK.Name = "BDateEditPlatnostIK"
        Me.BDateEditPlatnostIK.NoUpAndDown = True
        Me.BDateEditPlatnostIK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPlatnostIK.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPlatnostIK.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPlatnostIK.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPlatnostIK.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnostIK.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnostIK.StyleController = Me.LayoutControlOsoba
        '
        'BDateEditDatumNastupu
        '
        resources.ApplyResources(Me.BDateEditDatumNastupu, "BDateEditDatumNastupu")
        Me.BDateEditDatumNastupu.EnterIndex = 0
        Me.BDateEditDatumNastupu.EnterStop = False
        Me.BDateEditDatumNastupu.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumNastupu.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumNastupu.Name = "BDateEditDatumNastupu"
        Me.BDateEditDatumNastupu.NoUpAndDown = True
        Me.BDateEditDatumNastupu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumNastupu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumNastupu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumNastupu.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumNastupu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumNastupu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumNastupu.StyleController = Me.LayoutControlOsoba
        '
        'BLookUpEditHS
        '
        Me.BLookUpEditHS.DajLenPrezeranie = False
        Me.BLookUpEditHS.EditValueObject = Nothing
        Me.BLookUpEditHS.EnterIndex = 0
        Me.BLookUpEditHS.EnterStop = False
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
