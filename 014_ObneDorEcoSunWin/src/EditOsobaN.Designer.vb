Imports ObneDor.Fw.Data
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors

Partial Class EditOsobaN
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOsobaN))
        Me.LayoutControlOsoba = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditMailyPreNotifikacieTerminomOsvedceni = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoSkupinaOOPP = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckEditReviznyTechnik = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditUvazok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditPlatnostIK = New ObneDor.Fw.Win.bDateEdit()
        Me.BLinkLabelOrganizacia = New ObneDor.Fw.Win.bHyperLinkEdit()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabPoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabCisla = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabAdresy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPripady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabOsvedcenia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPracZaradenia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPracovnyFond = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabOOPP = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabSkolenia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BCalcEditOSC = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcProfesia = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcStatObcianstvo = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditPriezzSlo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMenozSlo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTag1 = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelAdresaPrechodna = New ObneDor.EcoSun.Win.uPanelAdresa()
        Me.BDateEditDatumNastupu = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumVystup = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpKategoria3 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpKategoria2 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpKategoria1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpZdroj = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpDolezitost = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.UPanelAdresaTrvala = New ObneDor.EcoSun.Win.uPanelAdresa()
        Me.UPanelCisla1 = New ObneDor.EcoSun.Win.uPanelCisla()
        Me.BTextEditCeleMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditHS = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditOsobaJeSkolena = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcLoginUzivatel = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpTitulZa = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpOslovenie = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BGridLookUpEditXnoPrevadzka = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditFunkcia = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumNarodenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditCOP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRodneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpFunkcia = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpTitul = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditPriezvisko = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMenoZaSlobodna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPriezZaSlobodna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayDatumVystup = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayOsobneCisloOSC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPrechodnyPobyt = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.item0 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPlatnostIK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemReviznyTechnik = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layUvazok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSkupinaOOPP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemMailoveAdresyPreNotifikacieKuTerminomOsvedceni = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOsobaJeSkolena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup12 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKontakty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup10 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layTrvalyPobyt = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layTabs = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlOsoba, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlOsoba.SuspendLayout()
        CType(Me.BTextEditMailyPreNotifikacieTerminomOsvedceni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSkupinaOOPP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditReviznyTechnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUvazok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostIK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostIK.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLinkLabelOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BCalcEditOSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcProfesia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcStatObcianstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPriezzSlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMenozSlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTag1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNastupu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNastupu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVystup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVystup.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKategoria3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKategoria2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKategoria1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpZdroj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpDolezitost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCeleMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOsobaJeSkolena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcLoginUzivatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpTitulZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpOslovenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditFunkcia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCOP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRodneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpFunkcia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpTitul.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPriezvisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMenoZaSlobodna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPriezZaSlobodna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayDatumVystup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayOsobneCisloOSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPrechodnyPobyt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPlatnostIK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemReviznyTechnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUvazok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSkupinaOOPP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMailoveAdresyPreNotifikacieKuTerminomOsvedceni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOsobaJeSkolena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKontakty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTrvalyPobyt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = false
        Me.BarHlavny.OptionsBar.DisableClose = true
        Me.BarHlavny.OptionsBar.DisableCustomization = true
        Me.BarHlavny.OptionsBar.DrawDragBorder = false
        Me.BarHlavny.OptionsBar.UseWholeRow = true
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = true
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = true
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'LayoutControlOsoba
        '
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditMailyPreNotifikacieTerminomOsvedceni)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXnoSkupinaOOPP)
        Me.LayoutControlOsoba.Controls.Add(Me.BCheckEditReviznyTechnik)
        Me.LayoutControlOsoba.Controls.Add(Me.BCalcEditUvazok)
        Me.LayoutControlOsoba.Controls.Add(Me.BDateEditPlatnostIK)
        Me.LayoutControlOsoba.Controls.Add(Me.BLinkLabelOrganizacia)
        Me.LayoutControlOsoba.Controls.Add(Me.BXtraTabControl1)
        Me.LayoutControlOsoba.Controls.Add(Me.BCalcEditOSC)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXpcProfesia)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXpcStatObcianstvo)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditPriezzSlo)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditMenozSlo)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditTag1)
        Me.LayoutControlOsoba.Controls.Add(Me.UPanelAdresaPrechodna)
        Me.LayoutControlOsoba.Controls.Add(Me.BDateEditDatumNastupu)
        Me.LayoutControlOsoba.Controls.Add(Me.BDateEditDatumVystup)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpZodpovedny)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpKategoria3)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpKategoria2)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpKategoria1)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpZdroj)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpDolezitost)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpStav)
        Me.LayoutControlOsoba.Controls.Add(Me.UPanelAdresaTrvala)
        Me.LayoutControlOsoba.Controls.Add(Me.UPanelCisla1)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditCeleMeno)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditHS)
        Me.LayoutControlOsoba.Controls.Add(Me.BCheckEditOsobaJeSkolena)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXpcLoginUzivatel)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpTitulZa)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpOslovenie)
        Me.LayoutControlOsoba.Controls.Add(Me.BGridLookUpEditXnoPrevadzka)
        Me.LayoutControlOsoba.Controls.Add(Me.BGridLookUpEditOrganizacia)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditFunkcia)
        Me.LayoutControlOsoba.Controls.Add(Me.BDateEditDatumNarodenia)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditCOP)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditRodneCislo)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpFunkcia)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpTitul)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditPriezvisko)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditMeno)
        resources.ApplyResources(Me.LayoutControlOsoba, "LayoutControlOsoba")
        Me.LayoutControlOsoba.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItemMenoZaSlobodna, Me.LayoutControlItemPriezZaSlobodna, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayDatumVystup, Me.LayOsobneCisloOSC, Me.layPrechodnyPobyt, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem25, Me.LayoutControlItem28, Me.LayoutControlItem37})
        Me.LayoutControlOsoba.LayoutVersion = "6"
        Me.LayoutControlOsoba.Name = "LayoutControlOsoba"
        Me.LayoutControlOsoba.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(977, 264, 641, 622))
        Me.LayoutControlOsoba.OptionsFocus.AllowFocusGroups = false
        Me.LayoutControlOsoba.Root = Me.LayoutControlGroup1
        Me.LayoutControlOsoba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditMailyPreNotifikacieTerminomOsvedceni
        '
        Me.BTextEditMailyPreNotifikacieTerminomOsvedceni.EnterIndex = 0
        Me.BTextEditMailyPreNotifikacieTerminomOsvedceni.EnterStop = false
        Me.BTextEditMailyPreNotifikacieTerminomOsvedceni.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTextEditMailyPreNotifikacieTerminomOsvedceni, "BTextEditMailyPreNotifikacieTerminomOsvedceni")
        Me.BTextEditMailyPreNotifikacieTerminomOsvedceni.MenuManager = Me.BarManagerEdit
        Me.BTextEditMailyPreNotifikacieTerminomOsvedceni.Name = "BTextEditMailyPreNotifikacieTerminomOsvedceni"
        Me.BTextEditMailyPreNotifikacieTerminomOsvedceni.NoUpAndDown = true
        Me.BTextEditMailyPreNotifikacieTerminomOsvedceni.Properties.NullText = resources.GetString("BTextEditMailyPreNotifikacieTerminomOsvedceni.Properties.NullText")
        Me.BTextEditMailyPreNotifikacieTerminomOsvedceni.ReadOnlyKeepNormalColors = true
        Me.BTextEditMailyPreNotifikacieTerminomOsvedceni.StyleController = Me.LayoutControlOsoba
        '
        'BLookUpEditXnoSkupinaOOPP
        '
        Me.BLookUpEditXnoSkupinaOOPP.DajLenPrezeranie = false
        Me.BLookUpEditXnoSkupinaOOPP.DetailMember = Nothing
        Me.BLookUpEditXnoSkupinaOOPP.EditValueObject = Nothing
        Me.BLookUpEditXnoSkupinaOOPP.EnterIndex = 0
        Me.BLookUpEditXnoSkupinaOOPP.EnterStop = false
        Me.BLookUpEditXnoSkupinaOOPP.Funkcie = Nothing
        Me.BLookUpEditXnoSkupinaOOPP.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpEditXnoSkupinaOOPP, "BLookUpEditXnoSkupinaOOPP")
        Me.BLookUpEditXnoSkupinaOOPP.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoSkupinaOOPP.Name = "BLookUpEditXnoSkupinaOOPP"
        Me.BLookUpEditXnoSkupinaOOPP.NoCriteriaAutoHodnota = false
        Me.BLookUpEditXnoSkupinaOOPP.NoUpAndDown = true
        Me.BLookUpEditXnoSkupinaOOPP.ParentObject = Nothing
        Me.BLookUpEditXnoSkupinaOOPP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoSkupinaOOPP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoSkupinaOOPP.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXnoSkupinaOOPP.VypniEditTlacitka = false
        Me.BLookUpEditXnoSkupinaOOPP.VypniGridTlacitko = false
        Me.BLookUpEditXnoSkupinaOOPP.VypniNovy = false
        Me.BLookUpEditXnoSkupinaOOPP.VypniTriBodkyTlacitka = false
        '
        'BCheckEditReviznyTechnik
        '
        Me.BCheckEditReviznyTechnik.EnterIndex = 0
        Me.BCheckEditReviznyTechnik.EnterStop = false
        Me.BCheckEditReviznyTechnik.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCheckEditReviznyTechnik, "BCheckEditReviznyTechnik")
        Me.BCheckEditReviznyTechnik.MenuManager = Me.BarManagerEdit
        Me.BCheckEditReviznyTechnik.Name = "BCheckEditReviznyTechnik"
        Me.BCheckEditReviznyTechnik.Properties.Caption = resources.GetString("BCheckEditReviznyTechnik.Properties.Caption")
        Me.BCheckEditReviznyTechnik.StyleController = Me.LayoutControlOsoba
        '
        'BCalcEditUvazok
        '
        Me.BCalcEditUvazok.EnterIndex = 0
        Me.BCalcEditUvazok.EnterStop = false
        Me.BCalcEditUvazok.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCalcEditUvazok, "BCalcEditUvazok")
        Me.BCalcEditUvazok.MenuManager = Me.BarManagerEdit
        Me.BCalcEditUvazok.Name = "BCalcEditUvazok"
        Me.BCalcEditUvazok.NemenitDisabledColor = false
        Me.BCalcEditUvazok.NezobrazovatKalkulacku = true
        Me.BCalcEditUvazok.NezobrazovatNulu = false
        Me.BCalcEditUvazok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditUvazok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditUvazok.StyleController = Me.LayoutControlOsoba
        Me.BCalcEditUvazok.ZobrazovatNulyZaDesCiarkou = false
        '
        'BDateEditPlatnostIK
        '
        resources.ApplyResources(Me.BDateEditPlatnostIK, "BDateEditPlatnostIK")
        Me.BDateEditPlatnostIK.EnterIndex = 0
        Me.BDateEditPlatnostIK.EnterStop = false
        Me.BDateEditPlatnostIK.HodnotaAutomatickyPamatat = false
        Me.BDateEditPlatnostIK.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlatnostIK.Name = "BDateEditPlatnostIK"
        Me.BDateEditPlatnostIK.NoUpAndDown = true
        Me.BDateEditPlatnostIK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPlatnostIK.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPlatnostIK.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPlatnostIK.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPlatnostIK.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnostIK.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnostIK.StyleController = Me.LayoutControlOsoba
        '
        'BLinkLabelOrganizacia
        '
        resources.ApplyResources(Me.BLinkLabelOrganizacia, "BLinkLabelOrganizacia")
        Me.BLinkLabelOrganizacia.Name = "BLinkLabelOrganizacia"
        Me.BLinkLabelOrganizacia.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BLinkLabelOrganizacia.Properties.Appearance.Options.UseBackColor = true
        Me.BLinkLabelOrganizacia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BLinkLabelOrganizacia.StyleController = Me.LayoutControlOsoba
        Me.BLinkLabelOrganizacia.TabStop = false
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = true
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = false
        Me.BXtraTabControl1.SelectedTabPage = Me.tabPoznamka
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPoznamka, Me.tabCisla, Me.tabAdresy, Me.tabPrilohy, Me.tabPripady, Me.tabOsvedcenia, Me.tabPracZaradenia, Me.tabPracovnyFond, Me.tabOOPP, Me.tabSkolenia})
        Me.BXtraTabControl1.TabStop = false
        '
        'tabPoznamka
        '
        Me.tabPoznamka.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Note
        Me.tabPoznamka.Name = "tabPoznamka"
        Me.tabPoznamka.PageVisibleByUser = true
        Me.tabPoznamka.PageVisibleOnFirstStart = true
        Me.tabPoznamka.RefreshPanelDataOnDeactivate = false
        resources.ApplyResources(Me.tabPoznamka, "tabPoznamka")
        Me.tabPoznamka.Visibility = true
        '
        'tabCisla
        '
        Me.tabCisla.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Telephone
        Me.tabCisla.Name = "tabCisla"
        Me.tabCisla.PageVisibleByUser = true
        Me.tabCisla.PageVisibleOnFirstStart = true
        Me.tabCisla.RefreshPanelDataOnDeactivate = false
        resources.ApplyResources(Me.tabCisla, "tabCisla")
        Me.tabCisla.Visibility = true
        '
        'tabAdresy
        '
        Me.tabAdresy.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Address
        Me.tabAdresy.Name = "tabAdresy"
        Me.tabAdresy.PageVisibleByUser = true
        Me.tabAdresy.PageVisibleOnFirstStart = false
        Me.tabAdresy.RefreshPanelDataOnDeactivate = false
        resources.ApplyResources(Me.tabAdresy, "tabAdresy")
        Me.tabAdresy.Visibility = true
        '
        'tabPrilohy
        '
        Me.tabPrilohy.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Paper_Clip
        Me.tabPrilohy.Name = "tabPrilohy"
        Me.tabPrilohy.PageVisibleByUser = true
        Me.tabPrilohy.PageVisibleOnFirstStart = true
        Me.tabPrilohy.RefreshPanelDataOnDeactivate = false
        resources.ApplyResources(Me.tabPrilohy, "tabPrilohy")
        Me.tabPrilohy.Visibility = true
        '
        'tabPripady
        '
        Me.tabPripady.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.ProjektOP
        Me.tabPripady.Name = "tabPripady"
        Me.tabPripady.PageVisibleByUser = true
        Me.tabPripady.PageVisibleOnFirstStart = false
        Me.tabPripady.RefreshPanelDataOnDeactivate = false
        resources.ApplyResources(Me.tabPripady, "tabPripady")
        Me.tabPripady.Visibility = true
        '
        'tabOsvedcenia
        '
        Me.tabOsvedcenia.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Contract
        Me.tabOsvedcenia.Name = "tabOsvedcenia"
        Me.tabOsvedcenia.PageVisibleByUser = true
        Me.tabOsvedcenia.PageVisibleOnFirstStart = false
        Me.tabOsvedcenia.RefreshPanelDataOnDeactivate = false
        resources.ApplyResources(Me.tabOsvedcenia, "tabOsvedcenia")
        Me.tabOsvedcenia.Visibility = true
        '
        'tabPracZaradenia
        '
        Me.tabPracZaradenia.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.vendors
        Me.tabPracZaradenia.Name = "tabPracZaradenia"
        Me.tabPracZaradenia.PageVisibleByUser = true
        Me.tabPracZaradenia.PageVisibleOnFirstStart = false
        Me.tabPracZaradenia.RefreshPanelDataOnDeactivate = false
        resources.ApplyResources(Me.tabPracZaradenia, "tabPracZaradenia")
        Me.tabPracZaradenia.Visibility = true
        '
        'tabPracovnyFond
        '
        Me.tabPracovnyFond.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.calendar_user
        Me.tabPracovnyFond.Name = "tabPracovnyFond"
        Me.tabPracovnyFond.PageVisibleByUser = true
        Me.tabPracovnyFond.PageVisibleOnFirstStart = false
        Me.tabPracovnyFond.RefreshPanelDataOnDeactivate = false
        resources.ApplyResources(Me.tabPracovnyFond, "tabPracovnyFond")
        Me.tabPracovnyFond.Visibility = true
        '
        'tabOOPP
        '
        Me.tabOOPP.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.boemployee_16x16
        Me.tabOOPP.Name = "tabOOPP"
        Me.tabOOPP.PageVisibleByUser = true
        Me.tabOOPP.PageVisibleOnFirstStart = false
        Me.tabOOPP.RefreshPanelDataOnDeactivate = false
        resources.ApplyResources(Me.tabOOPP, "tabOOPP")
        Me.tabOOPP.Visibility = true
        '
        'tabSkolenia
        '
        Me.tabSkolenia.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.boposition2_16x16
        Me.tabSkolenia.Name = "tabSkolenia"
        Me.tabSkolenia.PageVisibleByUser = true
        Me.tabSkolenia.PageVisibleOnFirstStart = false
        Me.tabSkolenia.RefreshPanelDataOnDeactivate = false
        resources.ApplyResources(Me.tabSkolenia, "tabSkolenia")
        Me.tabSkolenia.Visibility = true
        '
        'BCalcEditOSC
        '
        Me.BCalcEditOSC.EnterIndex = 0
        Me.BCalcEditOSC.EnterStop = false
        Me.BCalcEditOSC.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCalcEditOSC, "BCalcEditOSC")
        Me.BCalcEditOSC.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOSC.Name = "BCalcEditOSC"
        Me.BCalcEditOSC.NemenitDisabledColor = false
        Me.BCalcEditOSC.NezobrazovatKalkulacku = true
        Me.BCalcEditOSC.NezobrazovatNulu = false
        Me.BCalcEditOSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOSC.StyleController = Me.LayoutControlOsoba
        Me.BCalcEditOSC.ZobrazovatNulyZaDesCiarkou = false
        '
        'BLookUpEditXpcProfesia
        '
        Me.BLookUpEditXpcProfesia.DajLenPrezeranie = false
        Me.BLookUpEditXpcProfesia.EditValueObject = Nothing
        Me.BLookUpEditXpcProfesia.EnterIndex = 0
        Me.BLookUpEditXpcProfesia.EnterMoveNextControl = true
        Me.BLookUpEditXpcProfesia.EnterStop = false
        Me.BLookUpEditXpcProfesia.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpEditXpcProfesia, "BLookUpEditXpcProfesia")
        Me.BLookUpEditXpcProfesia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcProfesia.Name = "BLookUpEditXpcProfesia"
        Me.BLookUpEditXpcProfesia.NoCriteriaAutoHodnota = false
        Me.BLookUpEditXpcProfesia.NoUpAndDown = true
        DirectCast(Me.BLookUpEditXpcProfesia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcProfesia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcProfesia.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BLookUpEditXpcProfesia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXpcProfesia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcProfesia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcProfesia.Properties.NullText = resources.GetString("BLookUpEditXpcProfesia.Properties.NullText")
        Me.BLookUpEditXpcProfesia.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXpcProfesia.VypniTriBodkyTlacitka = false
        '
        'BLookUpEditXpcStatObcianstvo
        '
        Me.BLookUpEditXpcStatObcianstvo.DajLenPrezeranie = false
        Me.BLookUpEditXpcStatObcianstvo.EditValueObject = Nothing
        Me.BLookUpEditXpcStatObcianstvo.EnterIndex = 0
        Me.BLookUpEditXpcStatObcianstvo.EnterMoveNextControl = true
        Me.BLookUpEditXpcStatObcianstvo.EnterStop = false
        Me.BLookUpEditXpcStatObcianstvo.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpEditXpcStatObcianstvo, "BLookUpEditXpcStatObcianstvo")
        Me.BLookUpEditXpcStatObcianstvo.Name = "BLookUpEditXpcStatObcianstvo"
        Me.BLookUpEditXpcStatObcianstvo.NoCriteriaAutoHodnota = false
        Me.BLookUpEditXpcStatObcianstvo.NoUpAndDown = true
        DirectCast(Me.BLookUpEditXpcStatObcianstvo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcStatObcianstvo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcStatObcianstvo.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BLookUpEditXpcStatObcianstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcStatObcianstvo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcStatObcianstvo.Properties.NullText = resources.GetString("BLookUpEditXpcStatObcianstvo.Properties.NullText")
        Me.BLookUpEditXpcStatObcianstvo.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXpcStatObcianstvo.VypniTriBodkyTlacitka = false
        '
        'BTextEditPriezzSlo
        '
        Me.BTextEditPriezzSlo.EnterIndex = 0
        Me.BTextEditPriezzSlo.EnterMoveNextControl = true
        Me.BTextEditPriezzSlo.EnterStop = false
        Me.BTextEditPriezzSlo.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTextEditPriezzSlo, "BTextEditPriezzSlo")
        Me.BTextEditPriezzSlo.MenuManager = Me.BarManagerEdit
        Me.BTextEditPriezzSlo.Name = "BTextEditPriezzSlo"
        Me.BTextEditPriezzSlo.NoUpAndDown = true
        Me.BTextEditPriezzSlo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPriezzSlo.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BTextEditPriezzSlo.ReadOnlyKeepNormalColors = true
        Me.BTextEditPriezzSlo.StyleController = Me.LayoutControlOsoba
        '
        'BTextEditMenozSlo
        '
        Me.BTextEditMenozSlo.EnterIndex = 0
        Me.BTextEditMenozSlo.EnterMoveNextControl = true
        Me.BTextEditMenozSlo.EnterStop = false
        Me.BTextEditMenozSlo.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTextEditMenozSlo, "BTextEditMenozSlo")
        Me.BTextEditMenozSlo.MenuManager = Me.BarManagerEdit
        Me.BTextEditMenozSlo.Name = "BTextEditMenozSlo"
        Me.BTextEditMenozSlo.NoUpAndDown = true
        Me.BTextEditMenozSlo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditMenozSlo.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BTextEditMenozSlo.ReadOnlyKeepNormalColors = true
        Me.BTextEditMenozSlo.StyleController = Me.LayoutControlOsoba
        '
        'BTextEditTag1
        '
        Me.BTextEditTag1.EnterIndex = 0
        Me.BTextEditTag1.EnterMoveNextControl = true
        Me.BTextEditTag1.EnterStop = false
        Me.BTextEditTag1.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTextEditTag1, "BTextEditTag1")
        Me.BTextEditTag1.MenuManager = Me.BarManagerEdit
        Me.BTextEditTag1.Name = "BTextEditTag1"
        Me.BTextEditTag1.NoUpAndDown = true
        Me.BTextEditTag1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTag1.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BTextEditTag1.ReadOnlyKeepNormalColors = true
        Me.BTextEditTag1.StyleController = Me.LayoutControlOsoba
        '
        'UPanelAdresaPrechodna
        '
        Me.UPanelAdresaPrechodna.Adresa = Nothing
        resources.ApplyResources(Me.UPanelAdresaPrechodna, "UPanelAdresaPrechodna")
        Me.UPanelAdresaPrechodna.Name = "UPanelAdresaPrechodna"
        Me.UPanelAdresaPrechodna.ZobrazitSupisneOrientacne = false
        '
        'BDateEditDatumNastupu
        '
        resources.ApplyResources(Me.BDateEditDatumNastupu, "BDateEditDatumNastupu")
        Me.BDateEditDatumNastupu.EnterIndex = 0
        Me.BDateEditDatumNastupu.EnterStop = false
        Me.BDateEditDatumNastupu.HodnotaAutomatickyPamatat = false
        Me.BDateEditDatumNastupu.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumNastupu.Name = "BDateEditDatumNastupu"
        Me.BDateEditDatumNastupu.NoUpAndDown = true
        Me.BDateEditDatumNastupu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumNastupu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumNastupu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumNastupu.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumNastupu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumNastupu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumNastupu.StyleController = Me.LayoutControlOsoba
        '
        'BDateEditDatumVystup
        '
        resources.ApplyResources(Me.BDateEditDatumVystup, "BDateEditDatumVystup")
        Me.BDateEditDatumVystup.EnterIndex = 0
        Me.BDateEditDatumVystup.EnterMoveNextControl = true
        Me.BDateEditDatumVystup.EnterStop = false
        Me.BDateEditDatumVystup.HodnotaAutomatickyPamatat = false
        Me.BDateEditDatumVystup.Name = "BDateEditDatumVystup"
        Me.BDateEditDatumVystup.NoUpAndDown = true
        DirectCast(Me.BDateEditDatumVystup.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumVystup.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumVystup.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BDateEditDatumVystup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVystup.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVystup.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumVystup.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVystup.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVystup.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        DirectCast(Me.BDateEditDatumVystup.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BDateEditDatumVystup.Properties.Mask.EditMask")
        DirectCast(Me.BDateEditDatumVystup.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = CType(resources.GetObject("BDateEditDatumVystup.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumVystup.Properties.ShowWeekNumbers = true
        Me.BDateEditDatumVystup.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVystup.StyleController = Me.LayoutControlOsoba
        '
        'BLookUpZodpovedny
        '
        Me.BLookUpZodpovedny.DajLenPrezeranie = false
        Me.BLookUpZodpovedny.EditValueObject = Nothing
        Me.BLookUpZodpovedny.EnterIndex = 0
        Me.BLookUpZodpovedny.EnterMoveNextControl = true
        Me.BLookUpZodpovedny.EnterStop = false
        Me.BLookUpZodpovedny.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpZodpovedny, "BLookUpZodpovedny")
        Me.BLookUpZodpovedny.Name = "BLookUpZodpovedny"
        Me.BLookUpZodpovedny.NoCriteriaAutoHodnota = false
        Me.BLookUpZodpovedny.NoUpAndDown = true
        DirectCast(Me.BLookUpZodpovedny.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BLookUpZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpZodpovedny.Properties.NullText = resources.GetString("BLookUpZodpovedny.Properties.NullText")
        Me.BLookUpZodpovedny.StyleController = Me.LayoutControlOsoba
        Me.BLookUpZodpovedny.VypniTriBodkyTlacitka = false
        '
        'BLookUpKategoria3
        '
        Me.BLookUpKategoria3.DajLenPrezeranie = false
        Me.BLookUpKategoria3.EditValueObject = Nothing
        Me.BLookUpKategoria3.EnterIndex = 0
        Me.BLookUpKategoria3.EnterMoveNextControl = true
        Me.BLookUpKategoria3.EnterStop = false
        Me.BLookUpKategoria3.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpKategoria3, "BLookUpKategoria3")
        Me.BLookUpKategoria3.Name = "BLookUpKategoria3"
        Me.BLookUpKategoria3.NoCriteriaAutoHodnota = false
        Me.BLookUpKategoria3.NoUpAndDown = true
        DirectCast(Me.BLookUpKategoria3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpKategoria3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpKategoria3.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BLookUpKategoria3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKategoria3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpKategoria3.Properties.NullText = resources.GetString("BLookUpKategoria3.Properties.NullText")
        Me.BLookUpKategoria3.StyleController = Me.LayoutControlOsoba
        Me.BLookUpKategoria3.VypniTriBodkyTlacitka = false
        '
        'BLookUpKategoria2
        '
        Me.BLookUpKategoria2.DajLenPrezeranie = false
        Me.BLookUpKategoria2.EditValueObject = Nothing
        Me.BLookUpKategoria2.EnterIndex = 0
        Me.BLookUpKategoria2.EnterMoveNextControl = true
        Me.BLookUpKategoria2.EnterStop = false
        Me.BLookUpKategoria2.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpKategoria2, "BLookUpKategoria2")
        Me.BLookUpKategoria2.Name = "BLookUpKategoria2"
        Me.BLookUpKategoria2.NoCriteriaAutoHodnota = false
        Me.BLookUpKategoria2.NoUpAndDown = true
        DirectCast(Me.BLookUpKategoria2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpKategoria2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpKategoria2.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BLookUpKategoria2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKategoria2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpKategoria2.Properties.NullText = resources.GetString("BLookUpKategoria2.Properties.NullText")
        Me.BLookUpKategoria2.StyleController = Me.LayoutControlOsoba
        Me.BLookUpKategoria2.VypniTriBodkyTlacitka = false
        '
        'BLookUpKategoria1
        '
        Me.BLookUpKategoria1.DajLenPrezeranie = false
        Me.BLookUpKategoria1.EditValueObject = Nothing
        Me.BLookUpKategoria1.EnterIndex = 0
        Me.BLookUpKategoria1.EnterMoveNextControl = true
        Me.BLookUpKategoria1.EnterStop = false
        Me.BLookUpKategoria1.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpKategoria1, "BLookUpKategoria1")
        Me.BLookUpKategoria1.Name = "BLookUpKategoria1"
        Me.BLookUpKategoria1.NoCriteriaAutoHodnota = false
        Me.BLookUpKategoria1.NoUpAndDown = true
        DirectCast(Me.BLookUpKategoria1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpKategoria1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpKategoria1.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BLookUpKategoria1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKategoria1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpKategoria1.Properties.NullText = resources.GetString("BLookUpKategoria1.Properties.NullText")
        Me.BLookUpKategoria1.StyleController = Me.LayoutControlOsoba
        Me.BLookUpKategoria1.VypniTriBodkyTlacitka = false
        '
        'BLookUpZdroj
        '
        Me.BLookUpZdroj.DajLenPrezeranie = false
        Me.BLookUpZdroj.EditValueObject = Nothing
        Me.BLookUpZdroj.EnterIndex = 0
        Me.BLookUpZdroj.EnterMoveNextControl = true
        Me.BLookUpZdroj.EnterStop = false
        Me.BLookUpZdroj.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpZdroj, "BLookUpZdroj")
        Me.BLookUpZdroj.Name = "BLookUpZdroj"
        Me.BLookUpZdroj.NoCriteriaAutoHodnota = false
        Me.BLookUpZdroj.NoUpAndDown = true
        DirectCast(Me.BLookUpZdroj.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpZdroj.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpZdroj.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BLookUpZdroj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpZdroj.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpZdroj.Properties.NullText = resources.GetString("BLookUpZdroj.Properties.NullText")
        Me.BLookUpZdroj.StyleController = Me.LayoutControlOsoba
        Me.BLookUpZdroj.VypniTriBodkyTlacitka = false
        '
        'BLookUpDolezitost
        '
        Me.BLookUpDolezitost.DajLenPrezeranie = false
        Me.BLookUpDolezitost.EditValueObject = Nothing
        Me.BLookUpDolezitost.EnterIndex = 0
        Me.BLookUpDolezitost.EnterMoveNextControl = true
        Me.BLookUpDolezitost.EnterStop = false
        Me.BLookUpDolezitost.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpDolezitost, "BLookUpDolezitost")
        Me.BLookUpDolezitost.Name = "BLookUpDolezitost"
        Me.BLookUpDolezitost.NoCriteriaAutoHodnota = false
        Me.BLookUpDolezitost.NoUpAndDown = true
        DirectCast(Me.BLookUpDolezitost.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpDolezitost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpDolezitost.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BLookUpDolezitost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpDolezitost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpDolezitost.Properties.NullText = resources.GetString("BLookUpDolezitost.Properties.NullText")
        Me.BLookUpDolezitost.StyleController = Me.LayoutControlOsoba
        Me.BLookUpDolezitost.VypniTriBodkyTlacitka = false
        '
        'BLookUpStav
        '
        Me.BLookUpStav.DajLenPrezeranie = false
        Me.BLookUpStav.EditValueObject = Nothing
        Me.BLookUpStav.EnterIndex = 0
        Me.BLookUpStav.EnterMoveNextControl = true
        Me.BLookUpStav.EnterStop = false
        Me.BLookUpStav.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpStav, "BLookUpStav")
        Me.BLookUpStav.Name = "BLookUpStav"
        Me.BLookUpStav.NoCriteriaAutoHodnota = false
        Me.BLookUpStav.NoUpAndDown = true
        DirectCast(Me.BLookUpStav.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpStav.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpStav.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BLookUpStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpStav.Properties.NullText = resources.GetString("BLookUpStav.Properties.NullText")
        Me.BLookUpStav.StyleController = Me.LayoutControlOsoba
        Me.BLookUpStav.VypniTriBodkyTlacitka = false
        '
        'UPanelAdresaTrvala
        '
        Me.UPanelAdresaTrvala.Adresa = Nothing
        resources.ApplyResources(Me.UPanelAdresaTrvala, "UPanelAdresaTrvala")
        Me.UPanelAdresaTrvala.Name = "UPanelAdresaTrvala"
        Me.UPanelAdresaTrvala.ZobrazitSupisneOrientacne = false
        '
        'UPanelCisla1
        '
        resources.ApplyResources(Me.UPanelCisla1, "UPanelCisla1")
        Me.UPanelCisla1.Name = "UPanelCisla1"
        '
        'BTextEditCeleMeno
        '
        Me.BTextEditCeleMeno.EnterIndex = 0
        Me.BTextEditCeleMeno.EnterStop = false
        Me.BTextEditCeleMeno.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTextEditCeleMeno, "BTextEditCeleMeno")
        Me.BTextEditCeleMeno.MenuManager = Me.BarManagerEdit
        Me.BTextEditCeleMeno.Name = "BTextEditCeleMeno"
        Me.BTextEditCeleMeno.NoUpAndDown = true
        Me.BTextEditCeleMeno.Properties.NullValuePrompt = resources.GetString("BTextEditCeleMeno.Properties.NullValuePrompt")
        Me.BTextEditCeleMeno.ReadOnlyKeepNormalColors = true
        Me.BTextEditCeleMeno.StyleController = Me.LayoutControlOsoba
        '
        'BLookUpEditHS
        '
        Me.BLookUpEditHS.DajLenPrezeranie = false
        Me.BLookUpEditHS.EditValueObject = Nothing
        Me.BLookUpEditHS.EnterIndex = 0
        Me.BLookUpEditHS.EnterStop = false
        Me.BLookUpEditHS.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpEditHS, "BLookUpEditHS")
        Me.BLookUpEditHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditHS.Name = "BLookUpEditHS"
        Me.BLookUpEditHS.NoCriteriaAutoHodnota = false
        Me.BLookUpEditHS.NoUpAndDown = true
        Me.BLookUpEditHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditHS.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditHS.VypniTriBodkyTlacitka = false
        '
        'BCheckEditOsobaJeSkolena
        '
        Me.BCheckEditOsobaJeSkolena.EnterIndex = 0
        Me.BCheckEditOsobaJeSkolena.EnterMoveNextControl = true
        Me.BCheckEditOsobaJeSkolena.EnterStop = false
        Me.BCheckEditOsobaJeSkolena.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCheckEditOsobaJeSkolena, "BCheckEditOsobaJeSkolena")
        Me.BCheckEditOsobaJeSkolena.MenuManager = Me.BarManagerEdit
        Me.BCheckEditOsobaJeSkolena.Name = "BCheckEditOsobaJeSkolena"
        Me.BCheckEditOsobaJeSkolena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditOsobaJeSkolena.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BCheckEditOsobaJeSkolena.Properties.Caption = resources.GetString("BCheckEditOsobaJeSkolena.Properties.Caption")
        Me.BCheckEditOsobaJeSkolena.StyleController = Me.LayoutControlOsoba
        '
        'BLookUpEditXpcLoginUzivatel
        '
        Me.BLookUpEditXpcLoginUzivatel.DajLenPrezeranie = false
        Me.BLookUpEditXpcLoginUzivatel.EditValueObject = Nothing
        Me.BLookUpEditXpcLoginUzivatel.EnterIndex = 0
        Me.BLookUpEditXpcLoginUzivatel.EnterMoveNextControl = true
        Me.BLookUpEditXpcLoginUzivatel.EnterStop = false
        Me.BLookUpEditXpcLoginUzivatel.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpEditXpcLoginUzivatel, "BLookUpEditXpcLoginUzivatel")
        Me.BLookUpEditXpcLoginUzivatel.Name = "BLookUpEditXpcLoginUzivatel"
        Me.BLookUpEditXpcLoginUzivatel.NoCriteriaAutoHodnota = false
        Me.BLookUpEditXpcLoginUzivatel.NoUpAndDown = true
        DirectCast(Me.BLookUpEditXpcLoginUzivatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcLoginUzivatel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcLoginUzivatel.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BLookUpEditXpcLoginUzivatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcLoginUzivatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcLoginUzivatel.Properties.NullText = resources.GetString("BLookUpEditXpcLoginUzivatel.Properties.NullText")
        Me.BLookUpEditXpcLoginUzivatel.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXpcLoginUzivatel.VypniTriBodkyTlacitka = false
        '
        'BLookUpTitulZa
        '
        Me.BLookUpTitulZa.DajLenPrezeranie = false
        Me.BLookUpTitulZa.EditValueObject = Nothing
        Me.BLookUpTitulZa.EnterIndex = 0
        Me.BLookUpTitulZa.EnterMoveNextControl = true
        Me.BLookUpTitulZa.EnterStop = false
        Me.BLookUpTitulZa.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpTitulZa, "BLookUpTitulZa")
        Me.BLookUpTitulZa.MenuManager = Me.BarManagerEdit
        Me.BLookUpTitulZa.Name = "BLookUpTitulZa"
        Me.BLookUpTitulZa.NoCriteriaAutoHodnota = false
        Me.BLookUpTitulZa.NoUpAndDown = true
        DirectCast(Me.BLookUpTitulZa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpTitulZa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpTitulZa.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BLookUpTitulZa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTitulZa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpTitulZa.Properties.NullText = resources.GetString("BLookUpTitulZa.Properties.NullText")
        Me.BLookUpTitulZa.StyleController = Me.LayoutControlOsoba
        Me.BLookUpTitulZa.VypniTriBodkyTlacitka = false
        '
        'BLookUpOslovenie
        '
        Me.BLookUpOslovenie.DajLenPrezeranie = false
        Me.BLookUpOslovenie.EditValueObject = Nothing
        Me.BLookUpOslovenie.EnterIndex = 0
        Me.BLookUpOslovenie.EnterMoveNextControl = true
        Me.BLookUpOslovenie.EnterStop = false
        Me.BLookUpOslovenie.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpOslovenie, "BLookUpOslovenie")
        Me.BLookUpOslovenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpOslovenie.Name = "BLookUpOslovenie"
        Me.BLookUpOslovenie.NoCriteriaAutoHodnota = false
        Me.BLookUpOslovenie.NoUpAndDown = true
        DirectCast(Me.BLookUpOslovenie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpOslovenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpOslovenie.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BLookUpOslovenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpOslovenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpOslovenie.Properties.NullText = resources.GetString("BLookUpOslovenie.Properties.NullText")
        Me.BLookUpOslovenie.StyleController = Me.LayoutControlOsoba
        Me.BLookUpOslovenie.VypniTriBodkyTlacitka = false
        '
        'BGridLookUpEditXnoPrevadzka
        '
        Me.BGridLookUpEditXnoPrevadzka.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoPrevadzka, "BGridLookUpEditXnoPrevadzka")
        Me.BGridLookUpEditXnoPrevadzka.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.EnterIndex = 0
        Me.BGridLookUpEditXnoPrevadzka.EnterMoveNextControl = true
        Me.BGridLookUpEditXnoPrevadzka.EnterStop = false
        Me.BGridLookUpEditXnoPrevadzka.Funkcie = Nothing
        Me.BGridLookUpEditXnoPrevadzka.HodnotaAutomatickyPamatat = false
        Me.BGridLookUpEditXnoPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPrevadzka.Name = "BGridLookUpEditXnoPrevadzka"
        Me.BGridLookUpEditXnoPrevadzka.NoCriteriaAutoHodnota = false
        Me.BGridLookUpEditXnoPrevadzka.NoUpAndDown = false
        Me.BGridLookUpEditXnoPrevadzka.ParentObject = Nothing
        DirectCast(Me.BGridLookUpEditXnoPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BGridLookUpEditXnoPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPrevadzka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPrevadzka.Properties.ImmediatePopup = true
        Me.BGridLookUpEditXnoPrevadzka.Properties.NullText = resources.GetString("BGridLookUpEditXnoPrevadzka.Properties.NullText")
        Me.BGridLookUpEditXnoPrevadzka.Properties.PopupView = Me.GridView2
        Me.BGridLookUpEditXnoPrevadzka.StyleController = Me.LayoutControlOsoba
        Me.BGridLookUpEditXnoPrevadzka.VypniEditTlacitka = false
        Me.BGridLookUpEditXnoPrevadzka.VypniTriBodkyTlacitka = false
        Me.BGridLookUpEditXnoPrevadzka.ZapniPictureButtons = false
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = false
        Me.GridView2.OptionsView.ShowGroupPanel = false
        '
        'BGridLookUpEditOrganizacia
        '
        Me.BGridLookUpEditOrganizacia.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditOrganizacia, "BGridLookUpEditOrganizacia")
        Me.BGridLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditOrganizacia.EnterMoveNextControl = true
        Me.BGridLookUpEditOrganizacia.EnterStop = false
        Me.BGridLookUpEditOrganizacia.Funkcie = Nothing
        Me.BGridLookUpEditOrganizacia.HodnotaAutomatickyPamatat = false
        Me.BGridLookUpEditOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditOrganizacia.Name = "BGridLookUpEditOrganizacia"
        Me.BGridLookUpEditOrganizacia.NoCriteriaAutoHodnota = false
        Me.BGridLookUpEditOrganizacia.NoUpAndDown = false
        Me.BGridLookUpEditOrganizacia.ParentObject = Nothing
        DirectCast(Me.BGridLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BGridLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditOrganizacia.Properties.ImmediatePopup = true
        Me.BGridLookUpEditOrganizacia.Properties.NullText = resources.GetString("BGridLookUpEditOrganizacia.Properties.NullText")
        Me.BGridLookUpEditOrganizacia.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditOrganizacia.StyleController = Me.LayoutControlOsoba
        Me.BGridLookUpEditOrganizacia.VypniEditTlacitka = false
        Me.BGridLookUpEditOrganizacia.VypniTriBodkyTlacitka = false
        Me.BGridLookUpEditOrganizacia.ZapniPictureButtons = false
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = false
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = false
        '
        'BTextEditFunkcia
        '
        Me.BTextEditFunkcia.EnterIndex = 0
        Me.BTextEditFunkcia.EnterMoveNextControl = true
        Me.BTextEditFunkcia.EnterStop = false
        Me.BTextEditFunkcia.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTextEditFunkcia, "BTextEditFunkcia")
        Me.BTextEditFunkcia.Name = "BTextEditFunkcia"
        Me.BTextEditFunkcia.NoUpAndDown = true
        Me.BTextEditFunkcia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditFunkcia.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BTextEditFunkcia.ReadOnlyKeepNormalColors = true
        Me.BTextEditFunkcia.StyleController = Me.LayoutControlOsoba
        '
        'BDateEditDatumNarodenia
        '
        resources.ApplyResources(Me.BDateEditDatumNarodenia, "BDateEditDatumNarodenia")
        Me.BDateEditDatumNarodenia.EnterIndex = 0
        Me.BDateEditDatumNarodenia.EnterMoveNextControl = true
        Me.BDateEditDatumNarodenia.EnterStop = false
        Me.BDateEditDatumNarodenia.HodnotaAutomatickyPamatat = false
        Me.BDateEditDatumNarodenia.Name = "BDateEditDatumNarodenia"
        Me.BDateEditDatumNarodenia.NoUpAndDown = true
        DirectCast(Me.BDateEditDatumNarodenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumNarodenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumNarodenia.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BDateEditDatumNarodenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumNarodenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumNarodenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumNarodenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumNarodenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        DirectCast(Me.BDateEditDatumNarodenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BDateEditDatumNarodenia.Properties.Mask.EditMask")
        DirectCast(Me.BDateEditDatumNarodenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = CType(resources.GetObject("BDateEditDatumNarodenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumNarodenia.Properties.ShowWeekNumbers = true
        Me.BDateEditDatumNarodenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumNarodenia.StyleController = Me.LayoutControlOsoba
        '
        'BTextEditCOP
        '
        Me.BTextEditCOP.EnterIndex = 0
        Me.BTextEditCOP.EnterMoveNextControl = true
        Me.BTextEditCOP.EnterStop = false
        Me.BTextEditCOP.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTextEditCOP, "BTextEditCOP")
        Me.BTextEditCOP.Name = "BTextEditCOP"
        Me.BTextEditCOP.NoUpAndDown = true
        Me.BTextEditCOP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCOP.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BTextEditCOP.ReadOnlyKeepNormalColors = true
        Me.BTextEditCOP.StyleController = Me.LayoutControlOsoba
        '
        'BTextEditRodneCislo
        '
        Me.BTextEditRodneCislo.EnterIndex = 0
        Me.BTextEditRodneCislo.EnterMoveNextControl = true
        Me.BTextEditRodneCislo.EnterStop = false
        Me.BTextEditRodneCislo.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTextEditRodneCislo, "BTextEditRodneCislo")
        Me.BTextEditRodneCislo.Name = "BTextEditRodneCislo"
        Me.BTextEditRodneCislo.NoUpAndDown = true
        Me.BTextEditRodneCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditRodneCislo.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BTextEditRodneCislo.ReadOnlyKeepNormalColors = true
        Me.BTextEditRodneCislo.StyleController = Me.LayoutControlOsoba
        '
        'BLookUpFunkcia
        '
        Me.BLookUpFunkcia.DajLenPrezeranie = false
        Me.BLookUpFunkcia.EditValueObject = Nothing
        Me.BLookUpFunkcia.EnterIndex = 0
        Me.BLookUpFunkcia.EnterMoveNextControl = true
        Me.BLookUpFunkcia.EnterStop = false
        Me.BLookUpFunkcia.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpFunkcia, "BLookUpFunkcia")
        Me.BLookUpFunkcia.Name = "BLookUpFunkcia"
        Me.BLookUpFunkcia.NoCriteriaAutoHodnota = false
        Me.BLookUpFunkcia.NoUpAndDown = true
        DirectCast(Me.BLookUpFunkcia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpFunkcia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpFunkcia.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BLookUpFunkcia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpFunkcia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpFunkcia.Properties.NullText = resources.GetString("BLookUpFunkcia.Properties.NullText")
        Me.BLookUpFunkcia.StyleController = Me.LayoutControlOsoba
        Me.BLookUpFunkcia.VypniTriBodkyTlacitka = false
        '
        'BLookUpTitul
        '
        Me.BLookUpTitul.DajLenPrezeranie = false
        Me.BLookUpTitul.EditValueObject = Nothing
        Me.BLookUpTitul.EnterIndex = 0
        Me.BLookUpTitul.EnterMoveNextControl = true
        Me.BLookUpTitul.EnterStop = false
        Me.BLookUpTitul.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BLookUpTitul, "BLookUpTitul")
        Me.BLookUpTitul.Name = "BLookUpTitul"
        Me.BLookUpTitul.NoCriteriaAutoHodnota = false
        Me.BLookUpTitul.NoUpAndDown = true
        DirectCast(Me.BLookUpTitul.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpTitul.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpTitul.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BLookUpTitul.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTitul.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpTitul.Properties.NullText = resources.GetString("BLookUpTitul.Properties.NullText")
        Me.BLookUpTitul.StyleController = Me.LayoutControlOsoba
        Me.BLookUpTitul.VypniTriBodkyTlacitka = false
        '
        'BTextEditPriezvisko
        '
        Me.BTextEditPriezvisko.EnterIndex = 0
        Me.BTextEditPriezvisko.EnterMoveNextControl = true
        Me.BTextEditPriezvisko.EnterStop = false
        Me.BTextEditPriezvisko.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTextEditPriezvisko, "BTextEditPriezvisko")
        Me.BTextEditPriezvisko.Name = "BTextEditPriezvisko"
        Me.BTextEditPriezvisko.NoUpAndDown = true
        Me.BTextEditPriezvisko.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPriezvisko.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BTextEditPriezvisko.ReadOnlyKeepNormalColors = true
        Me.BTextEditPriezvisko.StyleController = Me.LayoutControlOsoba
        '
        'BTextEditMeno
        '
        Me.BTextEditMeno.EnterIndex = 0
        Me.BTextEditMeno.EnterMoveNextControl = true
        Me.BTextEditMeno.EnterStop = false
        Me.BTextEditMeno.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTextEditMeno, "BTextEditMeno")
        Me.BTextEditMeno.Name = "BTextEditMeno"
        Me.BTextEditMeno.NoUpAndDown = true
        Me.BTextEditMeno.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditMeno.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.BTextEditMeno.ReadOnlyKeepNormalColors = true
        Me.BTextEditMeno.StyleController = Me.LayoutControlOsoba
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BTextEditTag1
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(441, 32)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(121, 32)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItemMenoZaSlobodna
        '
        Me.LayoutControlItemMenoZaSlobodna.Control = Me.BTextEditMenozSlo
        resources.ApplyResources(Me.LayoutControlItemMenoZaSlobodna, "LayoutControlItemMenoZaSlobodna")
        Me.LayoutControlItemMenoZaSlobodna.Location = New System.Drawing.Point(0, 123)
        Me.LayoutControlItemMenoZaSlobodna.Name = "LayoutControlItemMenoZaSlob"
        Me.LayoutControlItemMenoZaSlobodna.Size = New System.Drawing.Size(669, 30)
        Me.LayoutControlItemMenoZaSlobodna.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItemPriezZaSlobodna
        '
        Me.LayoutControlItemPriezZaSlobodna.Control = Me.BTextEditPriezzSlo
        resources.ApplyResources(Me.LayoutControlItemPriezZaSlobodna, "LayoutControlItemPriezZaSlobodna")
        Me.LayoutControlItemPriezZaSlobodna.Location = New System.Drawing.Point(0, 123)
        Me.LayoutControlItemPriezZaSlobodna.Name = "LayoutControlItemPriezZaSlobodna"
        Me.LayoutControlItemPriezZaSlobodna.Size = New System.Drawing.Size(669, 30)
        Me.LayoutControlItemPriezZaSlobodna.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BLookUpEditXpcStatObcianstvo
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(367, 32)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(148, 30)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.BLookUpEditXpcProfesia
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(365, 32)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(288, 30)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayDatumVystup
        '
        Me.LayDatumVystup.Control = Me.BDateEditDatumVystup
        resources.ApplyResources(Me.LayDatumVystup, "LayDatumVystup")
        Me.LayDatumVystup.Location = New System.Drawing.Point(359, 30)
        Me.LayDatumVystup.Name = "LayDatumVystup"
        Me.LayDatumVystup.Size = New System.Drawing.Size(248, 30)
        Me.LayDatumVystup.TextSize = New System.Drawing.Size(59, 13)
        '
        'LayOsobneCisloOSC
        '
        Me.LayOsobneCisloOSC.Control = Me.BCalcEditOSC
        Me.LayOsobneCisloOSC.Location = New System.Drawing.Point(363, 30)
        Me.LayOsobneCisloOSC.Name = "LayOsobneCisloOSC"
        Me.LayOsobneCisloOSC.Size = New System.Drawing.Size(165, 30)
        resources.ApplyResources(Me.LayOsobneCisloOSC, "LayOsobneCisloOSC")
        Me.LayOsobneCisloOSC.TextSize = New System.Drawing.Size(50, 20)
        '
        'layPrechodnyPobyt
        '
        Me.layPrechodnyPobyt.Control = Me.UPanelAdresaPrechodna
        Me.layPrechodnyPobyt.Location = New System.Drawing.Point(393, 0)
        Me.layPrechodnyPobyt.Name = "layPrechodnyPobyt"
        Me.layPrechodnyPobyt.Size = New System.Drawing.Size(229, 161)
        resources.ApplyResources(Me.layPrechodnyPobyt, "layPrechodnyPobyt")
        Me.layPrechodnyPobyt.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layPrechodnyPobyt.TextLocation = DevExpress.Utils.Locations.Right
        Me.layPrechodnyPobyt.TextSize = New System.Drawing.Size(82, 13)
        Me.layPrechodnyPobyt.TextToControlDistance = 5
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BLookUpStav
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(205, 30)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BLookUpDolezitost
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(205, 30)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BLookUpZdroj
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(205, 30)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BLookUpKategoria2
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(205, 0)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(207, 30)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BLookUpKategoria3
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(205, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(417, 30)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BLookUpKategoria1
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(250, 30)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BLookUpZodpovedny
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 70)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(250, 30)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.BDateEditDatumNastupu
        Me.LayoutControlItem37.Location = New System.Drawing.Point(303, 91)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(303, 24)
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = false
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup2, Me.layTabs})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(652, 472)
        Me.LayoutControlGroup1.TextVisible = false
        '
        'TabbedControlGroup2
        '
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup12
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(632, 213)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup12, Me.LayoutControlGroup10, Me.LayoutControlGroup4})
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem32, Me.LayoutControlItem36, Me.item0, Me.LayoutControlItem10, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.LayoutControlItemPlatnostIK, Me.LayoutControlItemReviznyTechnik, Me.EmptySpaceItem2, Me.EmptySpaceItem9, Me.layUvazok, Me.BLayoutControlItemSkupinaOOPP, Me.BEmptySpaceItem1, Me.BLayoutControlItemMailoveAdresyPreNotifikacieKuTerminomOsvedceni, Me.LayoutControlItemOsobaJeSkolena})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(606, 164)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BLookUpEditXpcLoginUzivatel
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(298, 24)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.BLookUpEditHS
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(298, 24)
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(68, 13)
        '
        'item0
        '
        Me.item0.Control = Me.BGridLookUpEditOrganizacia
        resources.ApplyResources(Me.item0, "item0")
        Me.item0.Location = New System.Drawing.Point(0, 0)
        Me.item0.Name = "item0"
        Me.item0.Size = New System.Drawing.Size(298, 24)
        Me.item0.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BGridLookUpEditXnoPrevadzka
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(309, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(297, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(68, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(606, 10)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 154)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(606, 10)
        '
        'LayoutControlItemPlatnostIK
        '
        Me.LayoutControlItemPlatnostIK.Control = Me.BDateEditPlatnostIK
        Me.LayoutControlItemPlatnostIK.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItemPlatnostIK.Name = "LayoutControlItemPlatnostIK"
        Me.LayoutControlItemPlatnostIK.Size = New System.Drawing.Size(298, 24)
        resources.ApplyResources(Me.LayoutControlItemPlatnostIK, "LayoutControlItemPlatnostIK")
        Me.LayoutControlItemPlatnostIK.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItemReviznyTechnik
        '
        Me.LayoutControlItemReviznyTechnik.Control = Me.BCheckEditReviznyTechnik
        Me.LayoutControlItemReviznyTechnik.Location = New System.Drawing.Point(309, 82)
        Me.LayoutControlItemReviznyTechnik.Name = "LayoutControlItemReviznyTechnik"
        Me.LayoutControlItemReviznyTechnik.Size = New System.Drawing.Size(297, 24)
        Me.LayoutControlItemReviznyTechnik.TextVisible = false
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(298, 34)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(11, 96)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(298, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(11, 24)
        '
        'layUvazok
        '
        Me.layUvazok.Control = Me.BCalcEditUvazok
        Me.layUvazok.Location = New System.Drawing.Point(309, 34)
        Me.layUvazok.Name = "layUvazok"
        Me.layUvazok.Size = New System.Drawing.Size(297, 24)
        resources.ApplyResources(Me.layUvazok, "layUvazok")
        Me.layUvazok.TextSize = New System.Drawing.Size(68, 13)
        '
        'BLayoutControlItemSkupinaOOPP
        '
        Me.BLayoutControlItemSkupinaOOPP.Control = Me.BLookUpEditXnoSkupinaOOPP
        Me.BLayoutControlItemSkupinaOOPP.Location = New System.Drawing.Point(309, 58)
        Me.BLayoutControlItemSkupinaOOPP.Name = "BLayoutControlItemSkupinaOOPP"
        Me.BLayoutControlItemSkupinaOOPP.Size = New System.Drawing.Size(297, 24)
        resources.ApplyResources(Me.BLayoutControlItemSkupinaOOPP, "BLayoutControlItemSkupinaOOPP")
        Me.BLayoutControlItemSkupinaOOPP.TextSize = New System.Drawing.Size(68, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 106)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(298, 24)
        '
        'BLayoutControlItemMailoveAdresyPreNotifikacieKuTerminomOsvedceni
        '
        Me.BLayoutControlItemMailoveAdresyPreNotifikacieKuTerminomOsvedceni.Control = Me.BTextEditMailyPreNotifikacieTerminomOsvedceni
        Me.BLayoutControlItemMailoveAdresyPreNotifikacieKuTerminomOsvedceni.Location = New System.Drawing.Point(0, 130)
        Me.BLayoutControlItemMailoveAdresyPreNotifikacieKuTerminomOsvedceni.Name = "BLayoutControlItemMailoveAdresyPreNotifikacieKuTerminomOsvedceni"
        Me.BLayoutControlItemMailoveAdresyPreNotifikacieKuTerminomOsvedceni.Size = New System.Drawing.Size(606, 24)
        resources.ApplyResources(Me.BLayoutControlItemMailoveAdresyPreNotifikacieKuTerminomOsvedceni, "BLayoutControlItemMailoveAdresyPreNotifikacieKuTerminomOsvedceni")
        Me.BLayoutControlItemMailoveAdresyPreNotifikacieKuTerminomOsvedceni.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemMailoveAdresyPreNotifikacieKuTerminomOsvedceni.TextSize = New System.Drawing.Size(249, 13)
        Me.BLayoutControlItemMailoveAdresyPreNotifikacieKuTerminomOsvedceni.TextToControlDistance = 5
        '
        'LayoutControlItemOsobaJeSkolena
        '
        Me.LayoutControlItemOsobaJeSkolena.Control = Me.BCheckEditOsobaJeSkolena
        resources.ApplyResources(Me.LayoutControlItemOsobaJeSkolena, "LayoutControlItemOsobaJeSkolena")
        Me.LayoutControlItemOsobaJeSkolena.Location = New System.Drawing.Point(309, 106)
        Me.LayoutControlItemOsobaJeSkolena.Name = "LayoutControlItemOsobaJeSkolena"
        Me.LayoutControlItemOsobaJeSkolena.Size = New System.Drawing.Size(297, 24)
        Me.LayoutControlItemOsobaJeSkolena.TextVisible = false
        '
        'LayoutControlGroup12
        '
        Me.LayoutControlGroup12.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup12.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup12.AppearanceGroup.Options.UseFont = true
        Me.LayoutControlGroup12.AppearanceTabPage.Header.FontStyleDelta = CType(resources.GetObject("LayoutControlGroup12.AppearanceTabPage.Header.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlGroup12.AppearanceTabPage.Header.Options.UseFont = true
        resources.ApplyResources(Me.LayoutControlGroup12, "LayoutControlGroup12")
        Me.LayoutControlGroup12.ExpandButtonVisible = true
        Me.LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem20, Me.EmptySpaceItem1, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.layKontakty, Me.LayoutControlItem13, Me.LayoutControlItem21, Me.LayoutControlItem3, Me.LayoutControlItem12, Me.LayoutControlItem2, Me.EmptySpaceItem3})
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
        Me.LayoutControlGroup12.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup12.Size = New System.Drawing.Size(606, 164)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AllowHotTrack = false
        Me.LayoutControlItem1.Control = Me.BTextEditMeno
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(212, 122)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(129, 42)
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BTextEditCeleMeno
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(315, 24)
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(68, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 91)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(606, 31)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditPriezvisko
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(341, 122)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(159, 42)
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpTitulZa
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(500, 122)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(106, 42)
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(68, 13)
        '
        'layKontakty
        '
        Me.layKontakty.Control = Me.UPanelCisla1
        Me.layKontakty.Location = New System.Drawing.Point(0, 24)
        Me.layKontakty.Name = "layKontakty"
        Me.layKontakty.Size = New System.Drawing.Size(315, 67)
        resources.ApplyResources(Me.layKontakty, "layKontakty")
        Me.layKontakty.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BLookUpFunkcia
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(326, 22)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(280, 24)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BTextEditFunkcia
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(326, 46)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(280, 45)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpOslovenie
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(106, 42)
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpTitul
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(106, 122)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(106, 42)
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLinkLabelOrganizacia
        Me.LayoutControlItem2.Location = New System.Drawing.Point(326, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(280, 22)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextVisible = false
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(315, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(11, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(11, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(11, 91)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup10.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup10.AppearanceGroup.Options.UseFont = true
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.ExpandButtonVisible = true
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.LayoutControlItem14, Me.layTrvalyPobyt, Me.LayoutControlItem16, Me.EmptySpaceItem4, Me.EmptySpaceItem5})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(606, 164)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditRodneCislo
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(276, 24)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(182, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BDateEditDatumNarodenia
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(276, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(182, 24)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(68, 13)
        '
        'layTrvalyPobyt
        '
        Me.layTrvalyPobyt.Control = Me.UPanelAdresaTrvala
        Me.layTrvalyPobyt.Location = New System.Drawing.Point(0, 0)
        Me.layTrvalyPobyt.Name = "layTrvalyPobyt"
        Me.layTrvalyPobyt.Size = New System.Drawing.Size(256, 164)
        resources.ApplyResources(Me.layTrvalyPobyt, "layTrvalyPobyt")
        Me.layTrvalyPobyt.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layTrvalyPobyt.TextLocation = DevExpress.Utils.Locations.Right
        Me.layTrvalyPobyt.TextSize = New System.Drawing.Size(61, 13)
        Me.layTrvalyPobyt.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditCOP
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(276, 48)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(182, 116)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(68, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(256, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(20, 164)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(458, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(148, 164)
        '
        'layTabs
        '
        Me.layTabs.Control = Me.BXtraTabControl1
        Me.layTabs.Location = New System.Drawing.Point(0, 213)
        Me.layTabs.Name = "layTabs"
        Me.layTabs.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.layTabs.Size = New System.Drawing.Size(632, 239)
        Me.layTabs.TextVisible = false
        '
        'RepositoryItemComboBoxVyber
        '
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'EditOsobaN
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.LayoutControlOsoba)
        Me.IconOptions.Icon = CType(resources.GetObject("EditOsobaN.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditOsobaN"
        Me.Opacity = 0R
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.LayoutControlOsoba, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlOsoba, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlOsoba.ResumeLayout(false)
        CType(Me.BTextEditMailyPreNotifikacieTerminomOsvedceni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSkupinaOOPP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditReviznyTechnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUvazok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostIK.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostIK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLinkLabelOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(false)
        CType(Me.BCalcEditOSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcProfesia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcStatObcianstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPriezzSlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMenozSlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTag1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNastupu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNastupu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVystup.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVystup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKategoria3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKategoria2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKategoria1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpZdroj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpDolezitost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCeleMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOsobaJeSkolena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcLoginUzivatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpTitulZa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpOslovenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditFunkcia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCOP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRodneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpFunkcia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpTitul.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPriezvisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMenoZaSlobodna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPriezZaSlobodna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayDatumVystup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayOsobneCisloOSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPrechodnyPobyt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPlatnostIK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemReviznyTechnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUvazok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSkupinaOOPP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMailoveAdresyPreNotifikacieKuTerminomOsvedceni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOsobaJeSkolena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKontakty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTrvalyPobyt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTabs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
End Class
