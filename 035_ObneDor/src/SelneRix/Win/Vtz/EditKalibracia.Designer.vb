Namespace EcoSun.Win.Vtz
Partial Class EditKalibracia
    Inherits EditZariadenieBase

    'poznamka: nasledovny postup je vyziadany pre navrhara formularov winforms

    'prosim pouzite windows form designer pri jeho editovani. 
    'Nemodifikujte ho pouzivanim toho editora kodu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKalibracia))
        Dim LookUpEditFunkcie1 As Fw.Win.LookUpEditFunkcie = New Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie2 As Fw.Win.LookUpEditFunkcie = New Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie3 As Fw.Win.LookUpEditFunkcie = New Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie4 As Fw.Win.LookUpEditFunkcie = New Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie5 As Fw.Win.LookUpEditFunkcie = New Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie6 As Fw.Win.LookUpEditFunkcie = New Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie7 As Fw.Win.LookUpEditFunkcie = New Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie8 As Fw.Win.LookUpEditFunkcie = New Fw.Win.LookUpEditFunkcie()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.EmptySpaceItem2 = New Fw.Win.bEmptySpaceItem()
        Me.BLookUpEditXnoUmiestnenie = New Fw.Win.bLookUpEditXno()
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BTextEditPopisZariadenia = New Fw.Win.bTextEdit()
        Me.BLookUpEditXnoHS = New Fw.Win.bLookUpEditXno()
        Me.BTextEditDodavatel = New Fw.Win.bTextEdit()
        Me.BLookUpEditXnoPrideleneOsobe = New Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoKategoriaZariadenia = New Fw.Win.bLookUpEditXno()
        Me.BTextEditRokVyrobyZariadenia = New Fw.Win.bTextEdit()
        Me.BLookUpEditXnoDruhMerania = New Fw.Win.bLookUpEditXno()
        Me.UPanelGridPorucha = New ObneDor.EcoSun.Win.Vtz.uPanelGridPorucha()
        Me.UPanelGridZoznamDokumetnacie1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridZoznamDokumentacie()
        Me.UPanelGridDefiniciaPrehliadky = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.BSimpleButtonDefiniciaPrehliadok = New Fw.Win.bSimpleButton()
        Me.BLookUpEditXnoSkupinaDruh = New Fw.Win.bLookUpEditXno()
        Me.UPanelGridPolozkyZariadenia = New ObneDor.EcoSun.Win.Vtz.uPanelGridPolozkyZariadenia()
        Me.BDateEditDatumZaradenia = New Fw.Win.bDateEdit()
        Me.BTextEditUmiestnenieText = New Fw.Win.bTextEdit()
        Me.BCheckEditVyhovujeStavu = New Fw.Win.bCheckEdit()
        Me.BTextEditPopisStavu = New Fw.Win.bTextEdit()
        Me.BLookUpEditXnoStav = New Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoZodpovedny = New Fw.Win.bLookUpEditXno()
        Me.BGridLookUpEditXnoPrevadzka = New Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXnoDruhZariadenia = New Fw.Win.bLookUpEditXno()
        Me.UPanelGridPrehliadky = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.RtFpanelPoznamka = New Fw.Win.RTFpanel()
        Me.UPanelGridFilePrilohy = New Fw.Win.uPanelGridFile()
        Me.BTextEditVyrobca = New Fw.Win.bTextEdit()
        Me.BTextEditTypoveOznacenie = New Fw.Win.bTextEdit()
        Me.BTextEditNazov = New Fw.Win.bTextEdit()
        Me.BTextEditPiatyParameter = New Fw.Win.bTextEdit()
        Me.BTextEditStvrtyParameter = New Fw.Win.bTextEdit()
        Me.BTextEditTretiParameter = New Fw.Win.bTextEdit()
        Me.BTextEditDruhyParameter = New Fw.Win.bTextEdit()
        Me.BTextEditPrvyParameter = New Fw.Win.bTextEdit()
        Me.BTextEditDokumentacia = New Fw.Win.bTextEdit()
        Me.BTextEditVyrobneCislo = New Fw.Win.bTextEdit()
        Me.BLookUpEditXnoTypZariadenia = New Fw.Win.bLookUpEditXno()
        Me.BTextEditEvidencneCislo = New Fw.Win.bTextEditEAN()
        Me.BGridLookUpEditXnoOrganizacia = New Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lciKategoriaZariadenia = New Fw.Win.bLayoutControlItem()
        Me.lciPrideleneOsobe = New Fw.Win.bLayoutControlItem()
        Me.lciHS = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.lciPopisZariadenia = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup7 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem16 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPrvy = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhy = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTreti = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemStvrty = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPiaty = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup8 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem17 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup10 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem18 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem14 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem25 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem10 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup9 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New Fw.Win.bLayoutControlItem()
        Me.GroupHlavny = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrevadzka = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSkupinaDruh = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDefiniciaPrehliadok = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem26 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.GroupPodrobnosti = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem12 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemRokVyroby = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemZodpovedny = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem24 = New Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditPopisZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDodavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPrideleneOsobe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoKategoriaZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRokVyrobyZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUmiestnenieText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyhovujeStavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypoveOznacenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPiatyParameter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditStvrtyParameter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTretiParameter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDruhyParameter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPrvyParameter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDokumentacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoTypZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciKategoriaZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPrideleneOsobe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPopisZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrvy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTreti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemStvrty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPiaty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSkupinaDruh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDefiniciaPrehliadok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemRokVyroby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1"), resources.GetString("RepositoryItemComboBoxVyber.Items2"), resources.GetString("RepositoryItemComboBoxVyber.Items3")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 216)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(888, 56)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLookUpEditXnoUmiestnenie
        '
        Me.BLookUpEditXnoUmiestnenie.DajLenPrezeranie = False
        Me.BLookUpEditXnoUmiestnenie.DetailMember = Nothing
        Me.BLookUpEditXnoUmiestnenie.EditValueObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.EnterIndex = 0
        Me.BLookUpEditXnoUmiestnenie.EnterMoveNextControl = True
        Me.BLookUpEditXnoUmiestnenie.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoUmiestnenie.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoUmiestnenie.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoUmiestnenie, "BLookUpEditXnoUmiestnenie")
        Me.BLookUpEditXnoUmiestnenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoUmiestnenie.Name = "BLookUpEditXnoUmiestnenie"
        Me.BLookUpEditXnoUmiestnenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoUmiestnenie.NoUpAndDown = True
        Me.BLookUpEditXnoUmiestnenie.ParentObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoUmiestnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUmiestnenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUmiestnenie.Properties.NullText = resources.GetString("BLookUpEditXnoUmiestnenie.Properties.NullText")
        Me.BLookUpEditXnoUmiestnenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUmiestnenie.VypniEditTlacitka = True
        Me.BLookUpEditXnoUmiestnenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoUmiestnenie.VypniNovy = False
        Me.BLookUpEditXnoUmiestnenie.VypniTriBodkyTlacitka = False
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopisZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoHS)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDodavatel)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPrideleneOsobe)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoKategoriaZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRokVyrobyZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhMerania)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPorucha)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZoznamDokumetnacie1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDefiniciaPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonDefiniciaPrehliadok)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSkupinaDruh)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPolozkyZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumZaradenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUmiestnenieText)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyhovujeStavu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopisStavu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoStav)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanelPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFilePrilohy)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobca)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypoveOznacenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUmiestnenie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPiatyParameter)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditStvrtyParameter)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTretiParameter)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDruhyParameter)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPrvyParameter)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDokumentacia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoTypZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditEvidencneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOrganizacia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciKategoriaZariadenia, Me.lciPrideleneOsobe, Me.lciHS, Me.BLayoutControlItem1, Me.lciPopisZariadenia, Me.LayoutControlItem13})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(2081, 334, 624, 722)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditPopisZariadenia
        '
        Me.BTextEditPopisZariadenia.EnterIndex = 0
        Me.BTextEditPopisZariadenia.EnterStop = False
        Me.BTextEditPopisZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopisZariadenia, "BTextEditPopisZariadenia")
        Me.BTextEditPopisZariadenia.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopisZariadenia.Name = "BTextEditPopisZariadenia"
        Me.BTextEditPopisZariadenia.NoUpAndDown = True
        Me.BTextEditPopisZariadenia.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopisZariadenia.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoHS
        '
        Me.BLookUpEditXnoHS.DajLenPrezeranie = False
        Me.BLookUpEditXnoHS.DetailMember = Nothing
        Me.BLookUpEditXnoHS.EditValueObject = Nothing
        Me.BLookUpEditXnoHS.EnterIndex = 0
        Me.BLookUpEditXnoHS.EnterStop = False
        Me.BLookUpEditXnoHS.Funkcie = Nothing
        Me.BLookUpEditXnoHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoHS, "BLookUpEditXnoHS")
        Me.BLookUpEditXnoHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoHS.Name = "BLookUpEditXnoHS"
        Me.BLookUpEditXnoHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoHS.NoUpAndDown = True
        Me.BLookUpEditXnoHS.ParentObject = Nothing
        Me.BLookUpEditXnoHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoHS.VypniEditTlacitka = False
        Me.BLookUpEditXnoHS.VypniGridTlacitko = False
        Me.BLookUpEditXnoHS.VypniNovy = False
        Me.BLookUpEditXnoHS.VypniTriBodkyTlacitka = False
        '
        'BTextEditDodavatel
        '
        Me.BTextEditDodavatel.EnterIndex = 0
        Me.BTextEditDodavatel.EnterStop = False
        Me.BTextEditDodavatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDodavatel, "BTextEditDodavatel")
        Me.BTextEditDodavatel.MenuManager = Me.BarManagerEdit
        Me.BTextEditDodavatel.Name = "BTextEditDodavatel"
        Me.BTextEditDodavatel.NoUpAndDown = True
        Me.BTextEditDodavatel.ReadOnlyKeepNormalColors = True
        Me.BTextEditDodavatel.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoPrideleneOsobe
        '
        Me.BLookUpEditXnoPrideleneOsobe.DajLenPrezeranie = False
        Me.BLookUpEditXnoPrideleneOsobe.DetailMember = Nothing
        Me.BLookUpEditXnoPrideleneOsobe.EditValueObject = Nothing
        Me.BLookUpEditXnoPrideleneOsobe.EnterIndex = 0
        Me.BLookUpEditXnoPrideleneOsobe.EnterStop = False
        Me.BLookUpEditXnoPrideleneOsobe.Funkcie = Nothing
        Me.BLookUpEditXnoPrideleneOsobe.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoPrideleneOsobe, "BLookUpEditXnoPrideleneOsobe")
        Me.BLookUpEditXnoPrideleneOsobe.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPrideleneOsobe.Name = "BLookUpEditXnoPrideleneOsobe"
        Me.BLookUpEditXnoPrideleneOsobe.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPrideleneOsobe.NoUpAndDown = True
        Me.BLookUpEditXnoPrideleneOsobe.ParentObject = Nothing
        Me.BLookUpEditXnoPrideleneOsobe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPrideleneOsobe.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoPrideleneOsobe.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPrideleneOsobe.VypniEditTlacitka = False
        Me.BLookUpEditXnoPrideleneOsobe.VypniGridTlacitko = False
        Me.BLookUpEditXnoPrideleneOsobe.VypniNovy = False
        Me.BLookUpEditXnoPrideleneOsobe.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoKategoriaZariadenia
        '
        Me.BLookUpEditXnoKategoriaZariadenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoKategoriaZariadenia.DetailMember = Nothing
        Me.BLookUpEditXnoKategoriaZariadenia.EditValueObject = Nothing
        Me.BLookUpEditXnoKategoriaZariadenia.EnterIndex = 0
        Me.BLookUpEditXnoKategoriaZariadenia.EnterStop = False
        Me.BLookUpEditXnoKategoriaZariadenia.Funkcie = Nothing
        Me.BLookUpEditXnoKategoriaZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoKategoriaZariadenia, "BLookUpEditXnoKategoriaZariadenia")
        Me.BLookUpEditXnoKategoriaZariadenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoKategoriaZariadenia.Name = "BLookUpEditXnoKategoriaZariadenia"
        Me.BLookUpEditXnoKategoriaZariadenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoKategoriaZariadenia.NoUpAndDown = True
        Me.BLookUpEditXnoKategoriaZariadenia.ParentObject = Nothing
        Me.BLookUpEditXnoKategoriaZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoKategoriaZariadenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoKategoriaZariadenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoKategoriaZariadenia.VypniEditTlacitka = False
        Me.BLookUpEditXnoKategoriaZariadenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoKategoriaZariadenia.VypniNovy = False
        Me.BLookUpEditXnoKategoriaZariadenia.VypniTriBodkyTlacitka = False
        '
        'BTextEditRokVyrobyZariadenia
        '
        Me.BTextEditRokVyrobyZariadenia.EnterIndex = 0
        Me.BTextEditRokVyrobyZariadenia.EnterStop = False
        Me.BTextEditRokVyrobyZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRokVyrobyZariadenia, "BTextEditRokVyrobyZariadenia")
        Me.BTextEditRokVyrobyZariadenia.MenuManager = Me.BarManagerEdit
        Me.BTextEditRokVyrobyZariadenia.Name = "BTextEditRokVyrobyZariadenia"
        Me.BTextEditRokVyrobyZariadenia.NoUpAndDown = True
        Me.BTextEditRokVyrobyZariadenia.ReadOnlyKeepNormalColors = True
        Me.BTextEditRokVyrobyZariadenia.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoDruhMerania
        '
        Me.BLookUpEditXnoDruhMerania.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhMerania.DetailMember = Nothing
        Me.BLookUpEditXnoDruhMerania.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhMerania.EnterIndex = 0
        Me.BLookUpEditXnoDruhMerania.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhMerania.EnterStop = False
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhMerania.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditXnoDruhMerania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDruhMerania, "BLookUpEditXnoDruhMerania")
        Me.BLookUpEditXnoDruhMerania.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhMerania.Name = "BLookUpEditXnoDruhMerania"
        Me.BLookUpEditXnoDruhMerania.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhMerania.NoUpAndDown = True
        Me.BLookUpEditXnoDruhMerania.ParentObject = Nothing
        Me.BLookUpEditXnoDruhMerania.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhMerania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhMerania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhMerania.Properties.NullText = resources.GetString("BLookUpEditXnoDruhMerania.Properties.NullText")
        Me.BLookUpEditXnoDruhMerania.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhMerania.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhMerania.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhMerania.VypniNovy = False
        Me.BLookUpEditXnoDruhMerania.VypniTriBodkyTlacitka = False
        '
        'UPanelGridPorucha
        '
        Me.UPanelGridPorucha.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPorucha.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPorucha.ChangeColumnsDict = Nothing
        Me.UPanelGridPorucha.DataObjectType = Nothing
        Me.UPanelGridPorucha.DataSource = Nothing
        Me.UPanelGridPorucha.DataTypeCollection = Nothing
        Me.UPanelGridPorucha.DC_Postfix = ""
        Me.UPanelGridPorucha.filteringUIContext = Nothing
        Me.UPanelGridPorucha.FormatColumnsDict = Nothing
        Me.UPanelGridPorucha.GridID = Nothing
        Me.UPanelGridPorucha.GridStatusBar = 0
        Me.UPanelGridPorucha.IsLinqDatasource = False
        Me.UPanelGridPorucha.jePrezeraciMod = False
        Me.UPanelGridPorucha.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPorucha, "UPanelGridPorucha")
        Me.UPanelGridPorucha.MaSumary = False
        Me.UPanelGridPorucha.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPorucha.Name = "UPanelGridPorucha"
        Me.UPanelGridPorucha.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPorucha.NechcemNacitavatPohlady = False
        Me.UPanelGridPorucha.NechcemSpravuFiltrov = False
        Me.UPanelGridPorucha.NedavatMesiacDoTextu = False
        Me.UPanelGridPorucha.NotSaveRestore = False
        Me.UPanelGridPorucha.oAplikaciaData = Nothing
        Me.UPanelGridPorucha.oAplikaciaWin = Nothing
        Me.UPanelGridPorucha.ObdobiePanelu = Nothing
        Me.UPanelGridPorucha.Oid = ""
        Me.UPanelGridPorucha.oStlpceHelper = Nothing
        Me.UPanelGridPorucha.ParentPanel = Nothing
        Me.UPanelGridPorucha.PivotForm = Nothing
        Me.UPanelGridPorucha.PomObjectType = Nothing
        Me.UPanelGridPorucha.PovolDragDropNaPaneli = False
        Me.UPanelGridPorucha.PriamaTlac = False
        Me.UPanelGridPorucha.QuickSearchEnabled = False
        Me.UPanelGridPorucha.RiadkovaEditacia = False
        Me.UPanelGridPorucha.RokVisible = False
        Me.UPanelGridPorucha.SchovavatTooBar = False
        Me.UPanelGridPorucha.SchovavatZalozku = True
        Me.UPanelGridPorucha.SpravcaRozlozeni = Nothing
        Me.UPanelGridPorucha.StlpcePostFix = Nothing
        Me.UPanelGridPorucha.StlpcePostFixPivot = Nothing
        Me.UPanelGridPorucha.Uow = Nothing
        Me.UPanelGridPorucha.UseQuickSearch = True
        Me.UPanelGridPorucha.ZakazKopia = False
        Me.UPanelGridPorucha.ZobrazitBarNadpis = True
        '
        'UPanelGridZoznamDokumetnacie1
        '
        Me.UPanelGridZoznamDokumetnacie1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZoznamDokumetnacie1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZoznamDokumetnacie1.ChangeColumnsDict = Nothing
        Me.UPanelGridZoznamDokumetnacie1.DataObjectType = Nothing
        Me.UPanelGridZoznamDokumetnacie1.DataSource = Nothing
        Me.UPanelGridZoznamDokumetnacie1.DataTypeCollection = Nothing
        Me.UPanelGridZoznamDokumetnacie1.DC_Postfix = ""
        Me.UPanelGridZoznamDokumetnacie1.filteringUIContext = Nothing
        Me.UPanelGridZoznamDokumetnacie1.FormatColumnsDict = Nothing
        Me.UPanelGridZoznamDokumetnacie1.GridID = Nothing
        Me.UPanelGridZoznamDokumetnacie1.GridStatusBar = 0
        Me.UPanelGridZoznamDokumetnacie1.IsLinqDatasource = False
        Me.UPanelGridZoznamDokumetnacie1.jePrezeraciMod = False
        Me.UPanelGridZoznamDokumetnacie1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZoznamDokumetnacie1, "UPanelGridZoznamDokumetnacie1")
        Me.UPanelGridZoznamDokumetnacie1.MaSumary = False
        Me.UPanelGridZoznamDokumetnacie1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZoznamDokumetnacie1.Name = "UPanelGridZoznamDokumetnacie1"
        Me.UPanelGridZoznamDokumetnacie1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZoznamDokumetnacie1.NechcemNacitavatPohlady = False
        Me.UPanelGridZoznamDokumetnacie1.NechcemSpravuFiltrov = False
        Me.UPanelGridZoznamDokumetnacie1.NedavatMesiacDoTextu = False
        Me.UPanelGridZoznamDokumetnacie1.NotSaveRestore = False
        Me.UPanelGridZoznamDokumetnacie1.oAplikaciaData = Nothing
        Me.UPanelGridZoznamDokumetnacie1.oAplikaciaWin = Nothing
        Me.UPanelGridZoznamDokumetnacie1.ObdobiePanelu = Nothing
        Me.UPanelGridZoznamDokumetnacie1.Oid = ""
        Me.UPanelGridZoznamDokumetnacie1.oStlpceHelper = Nothing
        Me.UPanelGridZoznamDokumetnacie1.ParentPanel = Nothing
        Me.UPanelGridZoznamDokumetnacie1.PivotForm = Nothing
        Me.UPanelGridZoznamDokumetnacie1.PomObjectType = Nothing
        Me.UPanelGridZoznamDokumetnacie1.PovolDragDropNaPaneli = False
        Me.UPanelGridZoznamDokumetnacie1.PriamaTlac = False
        Me.UPanelGridZoznamDokumetnacie1.QuickSearchEnabled = False
        Me.UPanelGridZoznamDokumetnacie1.RiadkovaEditacia = False
        Me.UPanelGridZoznamDokumetnacie1.RokVisible = False
        Me.UPanelGridZoznamDokumetnacie1.SchovavatTooBar = False
        Me.UPanelGridZoznamDokumetnacie1.SchovavatZalozku = False
        Me.UPanelGridZoznamDokumetnacie1.SpravcaRozlozeni = Nothing
        Me.UPanelGridZoznamDokumetnacie1.StlpcePostFix = Nothing
        Me.UPanelGridZoznamDokumetnacie1.StlpcePostFixPivot = Nothing
        Me.UPanelGridZoznamDokumetnacie1.Uow = Nothing
        Me.UPanelGridZoznamDokumetnacie1.UseQuickSearch = True
        Me.UPanelGridZoznamDokumetnacie1.ZakazKopia = False
        Me.UPanelGridZoznamDokumetnacie1.ZobrazitBarNadpis = True
        '
        'UPanelGridDefiniciaPrehliadky
        '
        Me.UPanelGridDefiniciaPrehliadky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDefiniciaPrehliadky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDefiniciaPrehliadky.ChangeColumnsDict = Nothing
        Me.UPanelGridDefiniciaPrehliadky.DataObjectType = Nothing
        Me.UPanelGridDefiniciaPrehliadky.DataSource = Nothing
        Me.UPanelGridDefiniciaPrehliadky.DataTypeCollection = Nothing
        Me.UPanelGridDefiniciaPrehliadky.DC_Postfix = ""
        Me.UPanelGridDefiniciaPrehliadky.filteringUIContext = Nothing
        Me.UPanelGridDefiniciaPrehliadky.FormatColumnsDict = Nothing
        Me.UPanelGridDefiniciaPrehliadky.GridID = Nothing
        Me.UPanelGridDefiniciaPrehliadky.GridStatusBar = 0
        Me.UPanelGridDefiniciaPrehliadky.IsLinqDatasource = False
        Me.UPanelGridDefiniciaPrehliadky.jePrezeraciMod = False
        Me.UPanelGridDefiniciaPrehliadky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDefiniciaPrehliadky, "UPanelGridDefiniciaPrehliadky")
        Me.UPanelGridDefiniciaPrehliadky.MaSumary = False
        Me.UPanelGridDefiniciaPrehliadky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDefiniciaPrehliadky.Name = "UPanelGridDefiniciaPrehliadky"
        Me.UPanelGridDefiniciaPrehliadky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDefiniciaPrehliadky.NechcemNacitavatPohlady = False
        Me.UPanelGridDefiniciaPrehliadky.NechcemSpravuFiltrov = False
        Me.UPanelGridDefiniciaPrehliadky.NedavatMesiacDoTextu = False
        Me.UPanelGridDefiniciaPrehliadky.NotSaveRestore = False
        Me.UPanelGridDefiniciaPrehliadky.oAplikaciaData = Nothing
        Me.UPanelGridDefiniciaPrehliadky.oAplikaciaWin = Nothing
        Me.UPanelGridDefiniciaPrehliadky.ObdobiePanelu = Nothing
        Me.UPanelGridDefiniciaPrehliadky.Oid = ""
        Me.UPanelGridDefiniciaPrehliadky.oStlpceHelper = Nothing
        Me.UPanelGridDefiniciaPrehliadky.ParentPanel = Nothing
        Me.UPanelGridDefiniciaPrehliadky.PivotForm = Nothing
        Me.UPanelGridDefiniciaPrehliadky.PomObjectType = Nothing
        Me.UPanelGridDefiniciaPrehliadky.PovolDragDropNaPaneli = False
        Me.UPanelGridDefiniciaPrehliadky.PriamaTlac = False
        Me.UPanelGridDefiniciaPrehliadky.QuickSearchEnabled = False
        Me.UPanelGridDefiniciaPrehliadky.RiadkovaEditacia = False
        Me.UPanelGridDefiniciaPrehliadky.RokVisible = False
        Me.UPanelGridDefiniciaPrehliadky.SchovavatTooBar = False
        Me.UPanelGridDefiniciaPrehliadky.SchovavatZalozku = True
        Me.UPanelGridDefiniciaPrehliadky.SpravcaRozlozeni = Nothing
        Me.UPanelGridDefiniciaPrehliadky.StlpcePostFix = Nothing
        Me.UPanelGridDefiniciaPrehliadky.StlpcePostFixPivot = Nothing
        Me.UPanelGridDefiniciaPrehliadky.Uow = Nothing
        Me.UPanelGridDefiniciaPrehliadky.UseQuickSearch = True
        Me.UPanelGridDefiniciaPrehliadky.ZakazKopia = False
        Me.UPanelGridDefiniciaPrehliadky.ZobrazitBarNadpis = True
        '
        'BSimpleButtonDefiniciaPrehliadok
        '
        Me.BSimpleButtonDefiniciaPrehliadok.EnterIndex = 0
        Me.BSimpleButtonDefiniciaPrehliadok.EnterMoveNextControl = False
        Me.BSimpleButtonDefiniciaPrehliadok.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonDefiniciaPrehliadok, "BSimpleButtonDefiniciaPrehliadok")
        Me.BSimpleButtonDefiniciaPrehliadok.Name = "BSimpleButtonDefiniciaPrehliadok"
        Me.BSimpleButtonDefiniciaPrehliadok.PaintDisabledAsEnabled = False
        Me.BSimpleButtonDefiniciaPrehliadok.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoSkupinaDruh
        '
        Me.BLookUpEditXnoSkupinaDruh.DajLenPrezeranie = False
        Me.BLookUpEditXnoSkupinaDruh.DetailMember = Nothing
        Me.BLookUpEditXnoSkupinaDruh.EditValueObject = Nothing
        Me.BLookUpEditXnoSkupinaDruh.EnterIndex = 0
        Me.BLookUpEditXnoSkupinaDruh.EnterMoveNextControl = True
        Me.BLookUpEditXnoSkupinaDruh.EnterStop = False
        Me.BLookUpEditXnoSkupinaDruh.Funkcie = Nothing
        Me.BLookUpEditXnoSkupinaDruh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoSkupinaDruh, "BLookUpEditXnoSkupinaDruh")
        Me.BLookUpEditXnoSkupinaDruh.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoSkupinaDruh.Name = "BLookUpEditXnoSkupinaDruh"
        Me.BLookUpEditXnoSkupinaDruh.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoSkupinaDruh.NoUpAndDown = True
        Me.BLookUpEditXnoSkupinaDruh.ParentObject = Nothing
        Me.BLookUpEditXnoSkupinaDruh.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoSkupinaDruh.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoSkupinaDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoSkupinaDruh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoSkupinaDruh.Properties.NullText = resources.GetString("BLookUpEditXnoSkupinaDruh.Properties.NullText")
        Me.BLookUpEditXnoSkupinaDruh.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSkupinaDruh.VypniEditTlacitka = False
        Me.BLookUpEditXnoSkupinaDruh.VypniGridTlacitko = False
        Me.BLookUpEditXnoSkupinaDruh.VypniNovy = False
        Me.BLookUpEditXnoSkupinaDruh.VypniTriBodkyTlacitka = False
        '
        'UPanelGridPolozkyZariadenia
        '
        Me.UPanelGridPolozkyZariadenia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPolozkyZariadenia.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPolozkyZariadenia.ChangeColumnsDict = Nothing
        Me.UPanelGridPolozkyZariadenia.DataObjectType = Nothing
        Me.UPanelGridPolozkyZariadenia.DataSource = Nothing
        Me.UPanelGridPolozkyZariadenia.DataTypeCollection = Nothing
        Me.UPanelGridPolozkyZariadenia.DC_Postfix = ""
        Me.UPanelGridPolozkyZariadenia.filteringUIContext = Nothing
        Me.UPanelGridPolozkyZariadenia.FormatColumnsDict = Nothing
        Me.UPanelGridPolozkyZariadenia.GridID = Nothing
        Me.UPanelGridPolozkyZariadenia.GridStatusBar = 0
        Me.UPanelGridPolozkyZariadenia.IsLinqDatasource = False
        Me.UPanelGridPolozkyZariadenia.jePrezeraciMod = False
        Me.UPanelGridPolozkyZariadenia.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPolozkyZariadenia, "UPanelGridPolozkyZariadenia")
        Me.UPanelGridPolozkyZariadenia.MaSumary = False
        Me.UPanelGridPolozkyZariadenia.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPolozkyZariadenia.Name = "UPanelGridPolozkyZariadenia"
        Me.UPanelGridPolozkyZariadenia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPolozkyZariadenia.NechcemNacitavatPohlady = False
        Me.UPanelGridPolozkyZariadenia.NechcemSpravuFiltrov = False
        Me.UPanelGridPolozkyZariadenia.NedavatMesiacDoTextu = False
        Me.UPanelGridPolozkyZariadenia.NotSaveRestore = False
        Me.UPanelGridPolozkyZariadenia.oAplikaciaData = Nothing
        Me.UPanelGridPolozkyZariadenia.oAplikaciaWin = Nothing
        Me.UPanelGridPolozkyZariadenia.ObdobiePanelu = Nothing
        Me.UPanelGridPolozkyZariadenia.Oid = ""
        Me.UPanelGridPolozkyZariadenia.oStlpceHelper = Nothing
        Me.UPanelGridPolozkyZariadenia.ParentPanel = Nothing
        Me.UPanelGridPolozkyZariadenia.PivotForm = Nothing
        Me.UPanelGridPolozkyZariadenia.PomObjectType = Nothing
        Me.UPanelGridPolozkyZariadenia.PovolDragDropNaPaneli = False
        Me.UPanelGridPolozkyZariadenia.PriamaTlac = False
        Me.UPanelGridPolozkyZariadenia.QuickSearchEnabled = False
        Me.UPanelGridPolozkyZariadenia.RiadkovaEditacia = False
        Me.UPanelGridPolozkyZariadenia.RokVisible = False
        Me.UPanelGridPolozkyZariadenia.SchovavatTooBar = False
        Me.UPanelGridPolozkyZariadenia.SchovavatZalozku = False
        Me.UPanelGridPolozkyZariadenia.SpravcaRozlozeni = Nothing
        Me.UPanelGridPolozkyZariadenia.StlpcePostFix = Nothing
        Me.UPanelGridPolozkyZariadenia.StlpcePostFixPivot = Nothing
        Me.UPanelGridPolozkyZariadenia.Uow = Nothing
        Me.UPanelGridPolozkyZariadenia.UseQuickSearch = True
        Me.UPanelGridPolozkyZariadenia.ZakazKopia = False
        Me.UPanelGridPolozkyZariadenia.ZobrazitBarNadpis = True
        '
        'BDateEditDatumZaradenia
        '
        resources.ApplyResources(Me.BDateEditDatumZaradenia, "BDateEditDatumZaradenia")
        Me.BDateEditDatumZaradenia.EnterIndex = 0
        Me.BDateEditDatumZaradenia.EnterMoveNextControl = True
        Me.BDateEditDatumZaradenia.EnterStop = False
        Me.BDateEditDatumZaradenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumZaradenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumZaradenia.Name = "BDateEditDatumZaradenia"
        Me.BDateEditDatumZaradenia.NoUpAndDown = True
        Me.BDateEditDatumZaradenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumZaradenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumZaradenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumZaradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumZaradenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumZaradenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumZaradenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumZaradenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumZaradenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumZaradenia.Properties.Mask.EditMask")
        Me.BDateEditDatumZaradenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumZaradenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumZaradenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumZaradenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumZaradenia.StyleController = Me.BLayoutControl1
        '
        'BTextEditUmiestnenieText
        '
        Me.BTextEditUmiestnenieText.EnterIndex = 0
        Me.BTextEditUmiestnenieText.EnterMoveNextControl = True
        Me.BTextEditUmiestnenieText.EnterStop = False
        Me.BTextEditUmiestnenieText.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUmiestnenieText, "BTextEditUmiestnenieText")
        Me.BTextEditUmiestnenieText.MenuManager = Me.BarManagerEdit
        Me.BTextEditUmiestnenieText.Name = "BTextEditUmiestnenieText"
        Me.BTextEditUmiestnenieText.NoUpAndDown = True
        Me.BTextEditUmiestnenieText.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditUmiestnenieText.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUmiestnenieText.ReadOnlyKeepNormalColors = True
        Me.BTextEditUmiestnenieText.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVyhovujeStavu
        '
        Me.BCheckEditVyhovujeStavu.EnterIndex = 0
        Me.BCheckEditVyhovujeStavu.EnterMoveNextControl = True
        Me.BCheckEditVyhovujeStavu.EnterStop = False
        Me.BCheckEditVyhovujeStavu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVyhovujeStavu, "BCheckEditVyhovujeStavu")
        Me.BCheckEditVyhovujeStavu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVyhovujeStavu.Name = "BCheckEditVyhovujeStavu"
        Me.BCheckEditVyhovujeStavu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditVyhovujeStavu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVyhovujeStavu.Properties.Caption = resources.GetString("BCheckEditVyhovujeStavu.Properties.Caption")
        Me.BCheckEditVyhovujeStavu.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopisStavu
        '
        Me.BTextEditPopisStavu.EnterIndex = 0
        Me.BTextEditPopisStavu.EnterMoveNextControl = True
        Me.BTextEditPopisStavu.EnterStop = False
        Me.BTextEditPopisStavu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopisStavu, "BTextEditPopisStavu")
        Me.BTextEditPopisStavu.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopisStavu.Name = "BTextEditPopisStavu"
        Me.BTextEditPopisStavu.NoUpAndDown = True
        Me.BTextEditPopisStavu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopisStavu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopisStavu.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopisStavu.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoStav
        '
        Me.BLookUpEditXnoStav.DajLenPrezeranie = False
        Me.BLookUpEditXnoStav.DetailMember = Nothing
        Me.BLookUpEditXnoStav.EditValueObject = Nothing
        Me.BLookUpEditXnoStav.EnterIndex = 0
        Me.BLookUpEditXnoStav.EnterMoveNextControl = True
        Me.BLookUpEditXnoStav.EnterStop = False
        LookUpEditFunkcie3.LookUpEdit = Nothing
        Me.BLookUpEditXnoStav.Funkcie = LookUpEditFunkcie3
        Me.BLookUpEditXnoStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoStav, "BLookUpEditXnoStav")
        Me.BLookUpEditXnoStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoStav.Name = "BLookUpEditXnoStav"
        Me.BLookUpEditXnoStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoStav.NoUpAndDown = True
        Me.BLookUpEditXnoStav.ParentObject = Nothing
        Me.BLookUpEditXnoStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoStav.Properties.NullText = resources.GetString("BLookUpEditXnoStav.Properties.NullText")
        Me.BLookUpEditXnoStav.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoStav.VypniEditTlacitka = True
        Me.BLookUpEditXnoStav.VypniGridTlacitko = False
        Me.BLookUpEditXnoStav.VypniNovy = False
        Me.BLookUpEditXnoStav.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoZodpovedny
        '
        Me.BLookUpEditXnoZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditXnoZodpovedny.DetailMember = Nothing
        Me.BLookUpEditXnoZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditXnoZodpovedny.EnterIndex = 0
        Me.BLookUpEditXnoZodpovedny.EnterMoveNextControl = True
        Me.BLookUpEditXnoZodpovedny.EnterStop = False
        LookUpEditFunkcie4.LookUpEdit = Nothing
        Me.BLookUpEditXnoZodpovedny.Funkcie = LookUpEditFunkcie4
        Me.BLookUpEditXnoZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoZodpovedny, "BLookUpEditXnoZodpovedny")
        Me.BLookUpEditXnoZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZodpovedny.Name = "BLookUpEditXnoZodpovedny"
        Me.BLookUpEditXnoZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZodpovedny.NoUpAndDown = True
        Me.BLookUpEditXnoZodpovedny.ParentObject = Nothing
        Me.BLookUpEditXnoZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoZodpovedny.Properties.NullText = resources.GetString("BLookUpEditXnoZodpovedny.Properties.NullText")
        Me.BLookUpEditXnoZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZodpovedny.VypniEditTlacitka = True
        Me.BLookUpEditXnoZodpovedny.VypniGridTlacitko = False
        Me.BLookUpEditXnoZodpovedny.VypniNovy = False
        Me.BLookUpEditXnoZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditXnoPrevadzka
        '
        Me.BGridLookUpEditXnoPrevadzka.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoPrevadzka, "BGridLookUpEditXnoPrevadzka")
        Me.BGridLookUpEditXnoPrevadzka.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.EnterIndex = 0
        Me.BGridLookUpEditXnoPrevadzka.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoPrevadzka.EnterStop = False
        LookUpEditFunkcie5.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Funkcie = LookUpEditFunkcie5
        Me.BGridLookUpEditXnoPrevadzka.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPrevadzka.Name = "BGridLookUpEditXnoPrevadzka"
        Me.BGridLookUpEditXnoPrevadzka.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPrevadzka.NoUpAndDown = False
        Me.BGridLookUpEditXnoPrevadzka.ParentObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPrevadzka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPrevadzka.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoPrevadzka.Properties.NullText = resources.GetString("BGridLookUpEditXnoPrevadzka.Properties.NullText")
        Me.BGridLookUpEditXnoPrevadzka.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditXnoPrevadzka.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPrevadzka.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPrevadzka.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPrevadzka.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXnoDruhZariadenia
        '
        Me.BLookUpEditXnoDruhZariadenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhZariadenia.DetailMember = Nothing
        Me.BLookUpEditXnoDruhZariadenia.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhZariadenia.EnterIndex = 0
        Me.BLookUpEditXnoDruhZariadenia.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhZariadenia.EnterStop = False
        LookUpEditFunkcie6.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhZariadenia.Funkcie = LookUpEditFunkcie6
        Me.BLookUpEditXnoDruhZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDruhZariadenia, "BLookUpEditXnoDruhZariadenia")
        Me.BLookUpEditXnoDruhZariadenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhZariadenia.Name = "BLookUpEditXnoDruhZariadenia"
        Me.BLookUpEditXnoDruhZariadenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhZariadenia.NoUpAndDown = True
        Me.BLookUpEditXnoDruhZariadenia.ParentObject = Nothing
        Me.BLookUpEditXnoDruhZariadenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhZariadenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoDruhZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhZariadenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhZariadenia.Properties.NullText = resources.GetString("BLookUpEditXnoDruhZariadenia.Properties.NullText")
        Me.BLookUpEditXnoDruhZariadenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhZariadenia.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhZariadenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhZariadenia.VypniNovy = False
        Me.BLookUpEditXnoDruhZariadenia.VypniTriBodkyTlacitka = False
        '
        'UPanelGridPrehliadky
        '
        Me.UPanelGridPrehliadky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrehliadky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPrehliadky.ChangeColumnsDict = Nothing
        Me.UPanelGridPrehliadky.DataObjectType = Nothing
        Me.UPanelGridPrehliadky.DataSource = Nothing
        Me.UPanelGridPrehliadky.DataTypeCollection = Nothing
        Me.UPanelGridPrehliadky.DC_Postfix = ""
        Me.UPanelGridPrehliadky.filteringUIContext = Nothing
        Me.UPanelGridPrehliadky.FormatColumnsDict = Nothing
        Me.UPanelGridPrehliadky.GridID = Nothing
        Me.UPanelGridPrehliadky.GridStatusBar = 0
        Me.UPanelGridPrehliadky.IsLinqDatasource = False
        Me.UPanelGridPrehliadky.jePrezeraciMod = False
        Me.UPanelGridPrehliadky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPrehliadky, "UPanelGridPrehliadky")
        Me.UPanelGridPrehliadky.MaSumary = False
        Me.UPanelGridPrehliadky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPrehliadky.Name = "UPanelGridPrehliadky"
        Me.UPanelGridPrehliadky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrehliadky.NechcemNacitavatPohlady = False
        Me.UPanelGridPrehliadky.NechcemSpravuFiltrov = False
        Me.UPanelGridPrehliadky.NedavatMesiacDoTextu = False
        Me.UPanelGridPrehliadky.NotSaveRestore = False
        Me.UPanelGridPrehliadky.oAplikaciaData = Nothing
        Me.UPanelGridPrehliadky.oAplikaciaWin = Nothing
        Me.UPanelGridPrehliadky.ObdobiePanelu = Nothing
        Me.UPanelGridPrehliadky.Oid = ""
        Me.UPanelGridPrehliadky.oStlpceHelper = Nothing
        Me.UPanelGridPrehliadky.ParentPanel = Nothing
        Me.UPanelGridPrehliadky.PivotForm = Nothing
        Me.UPanelGridPrehliadky.PomObjectType = Nothing
        Me.UPanelGridPrehliadky.PovolDragDropNaPaneli = False
        Me.UPanelGridPrehliadky.PriamaTlac = False
        Me.UPanelGridPrehliadky.QuickSearchEnabled = False
        Me.UPanelGridPrehliadky.RiadkovaEditacia = False
        Me.UPanelGridPrehliadky.RokVisible = False
        Me.UPanelGridPrehliadky.SchovavatTooBar = False
        Me.UPanelGridPrehliadky.SchovavatZalozku = True
        Me.UPanelGridPrehliadky.SpravcaRozlozeni = Nothing
        Me.UPanelGridPrehliadky.StlpcePostFix = Nothing
        Me.UPanelGridPrehliadky.StlpcePostFixPivot = Nothing
        Me.UPanelGridPrehliadky.Uow = Nothing
        Me.UPanelGridPrehliadky.UseQuickSearch = True
        Me.UPanelGridPrehliadky.ZakazKopia = False
        Me.UPanelGridPrehliadky.ZobrazitBarNadpis = True
        '
        'RtFpanelPoznamka
        '
        resources.ApplyResources(Me.RtFpanelPoznamka, "RtFpanelPoznamka")
        Me.RtFpanelPoznamka.Name = "RtFpanelPoznamka"
        Me.RtFpanelPoznamka.ParentPanel = Nothing
        Me.RtFpanelPoznamka.SablonaKluc = Nothing
        '
        'UPanelGridFilePrilohy
        '
        Me.UPanelGridFilePrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFilePrilohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFilePrilohy.ChangeColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.DataObjectType = Nothing
        Me.UPanelGridFilePrilohy.DataSource = Nothing
        Me.UPanelGridFilePrilohy.DataTypeCollection = Nothing
        Me.UPanelGridFilePrilohy.DC_Postfix = ""
        Me.UPanelGridFilePrilohy.filteringUIContext = Nothing
        Me.UPanelGridFilePrilohy.FormatColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.GridID = Nothing
        Me.UPanelGridFilePrilohy.GridStatusBar = 0
        Me.UPanelGridFilePrilohy.IsLinqDatasource = False
        Me.UPanelGridFilePrilohy.jePrezeraciMod = False
        Me.UPanelGridFilePrilohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFilePrilohy, "UPanelGridFilePrilohy")
        Me.UPanelGridFilePrilohy.MaSumary = False
        Me.UPanelGridFilePrilohy.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridFilePrilohy.Name = "UPanelGridFilePrilohy"
        Me.UPanelGridFilePrilohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFilePrilohy.NechcemNacitavatPohlady = False
        Me.UPanelGridFilePrilohy.NechcemSpravuFiltrov = False
        Me.UPanelGridFilePrilohy.NedavatMesiacDoTextu = False
        Me.UPanelGridFilePrilohy.NotSaveRestore = False
        Me.UPanelGridFilePrilohy.oAplikaciaData = Nothing
        Me.UPanelGridFilePrilohy.oAplikaciaWin = Nothing
        Me.UPanelGridFilePrilohy.ObdobiePanelu = Nothing
        Me.UPanelGridFilePrilohy.Oid = ""
        Me.UPanelGridFilePrilohy.oStlpceHelper = Nothing
        Me.UPanelGridFilePrilohy.ParentForm1 = Me
        Me.UPanelGridFilePrilohy.ParentPanel = Nothing
        Me.UPanelGridFilePrilohy.PivotForm = Nothing
        Me.UPanelGridFilePrilohy.PomObjectType = Nothing
        Me.UPanelGridFilePrilohy.PovolDragDropNaPaneli = False
        Me.UPanelGridFilePrilohy.PriamaTlac = False
        Me.UPanelGridFilePrilohy.QuickSearchEnabled = False
        Me.UPanelGridFilePrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFilePrilohy.RiadkovaEditacia = False
        Me.UPanelGridFilePrilohy.RokVisible = False
        Me.UPanelGridFilePrilohy.SchovavatTooBar = False
        Me.UPanelGridFilePrilohy.SchovavatZalozku = False
        Me.UPanelGridFilePrilohy.SpravcaRozlozeni = Nothing
        Me.UPanelGridFilePrilohy.StlpcePostFix = Nothing
        Me.UPanelGridFilePrilohy.StlpcePostFixPivot = Nothing
        Me.UPanelGridFilePrilohy.Uow = Nothing
        Me.UPanelGridFilePrilohy.UseQuickSearch = True
        Me.UPanelGridFilePrilohy.ZakazKopia = False
        Me.UPanelGridFilePrilohy.ZobrazitBarNadpis = True
        '
        'BTextEditVyrobca
        '
        Me.BTextEditVyrobca.EnterIndex = 0
        Me.BTextEditVyrobca.EnterMoveNextControl = True
        Me.BTextEditVyrobca.EnterStop = False
        Me.BTextEditVyrobca.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyrobca, "BTextEditVyrobca")
        Me.BTextEditVyrobca.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyrobca.Name = "BTextEditVyrobca"
        Me.BTextEditVyrobca.NoUpAndDown = True
        Me.BTextEditVyrobca.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVyrobca.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyrobca.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyrobca.StyleController = Me.BLayoutControl1
        '
        'BTextEditTypoveOznacenie
        '
        Me.BTextEditTypoveOznacenie.EnterIndex = 0
        Me.BTextEditTypoveOznacenie.EnterMoveNextControl = True
        Me.BTextEditTypoveOznacenie.EnterStop = False
        Me.BTextEditTypoveOznacenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTypoveOznacenie, "BTextEditTypoveOznacenie")
        Me.BTextEditTypoveOznacenie.MenuManager = Me.BarManagerEdit
        Me.BTextEditTypoveOznacenie.Name = "BTextEditTypoveOznacenie"
        Me.BTextEditTypoveOznacenie.NoUpAndDown = True
        Me.BTextEditTypoveOznacenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTypoveOznacenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTypoveOznacenie.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypoveOznacenie.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BTextEditPiatyParameter
        '
        Me.BTextEditPiatyParameter.EnterIndex = 0
        Me.BTextEditPiatyParameter.EnterMoveNextControl = True
        Me.BTextEditPiatyParameter.EnterStop = False
        Me.BTextEditPiatyParameter.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPiatyParameter, "BTextEditPiatyParameter")
        Me.BTextEditPiatyParameter.MenuManager = Me.BarManagerEdit
        Me.BTextEditPiatyParameter.Name = "BTextEditPiatyParameter"
        Me.BTextEditPiatyParameter.NoUpAndDown = True
        Me.BTextEditPiatyParameter.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPiatyParameter.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPiatyParameter.ReadOnlyKeepNormalColors = True
        Me.BTextEditPiatyParameter.StyleController = Me.BLayoutControl1
        '
        'BTextEditStvrtyParameter
        '
        Me.BTextEditStvrtyParameter.EnterIndex = 0
        Me.BTextEditStvrtyParameter.EnterMoveNextControl = True
        Me.BTextEditStvrtyParameter.EnterStop = False
        Me.BTextEditStvrtyParameter.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditStvrtyParameter, "BTextEditStvrtyParameter")
        Me.BTextEditStvrtyParameter.MenuManager = Me.BarManagerEdit
        Me.BTextEditStvrtyParameter.Name = "BTextEditStvrtyParameter"
        Me.BTextEditStvrtyParameter.NoUpAndDown = True
        Me.BTextEditStvrtyParameter.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditStvrtyParameter.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditStvrtyParameter.ReadOnlyKeepNormalColors = True
        Me.BTextEditStvrtyParameter.StyleController = Me.BLayoutControl1
        '
        'BTextEditTretiParameter
        '
        Me.BTextEditTretiParameter.EnterIndex = 0
        Me.BTextEditTretiParameter.EnterMoveNextControl = True
        Me.BTextEditTretiParameter.EnterStop = False
        Me.BTextEditTretiParameter.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTretiParameter, "BTextEditTretiParameter")
        Me.BTextEditTretiParameter.MenuManager = Me.BarManagerEdit
        Me.BTextEditTretiParameter.Name = "BTextEditTretiParameter"
        Me.BTextEditTretiParameter.NoUpAndDown = True
        Me.BTextEditTretiParameter.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTretiParameter.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTretiParameter.ReadOnlyKeepNormalColors = True
        Me.BTextEditTretiParameter.StyleController = Me.BLayoutControl1
        '
        'BTextEditDruhyParameter
        '
        Me.BTextEditDruhyParameter.EnterIndex = 0
        Me.BTextEditDruhyParameter.EnterMoveNextControl = True
        Me.BTextEditDruhyParameter.EnterStop = False
        Me.BTextEditDruhyParameter.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDruhyParameter, "BTextEditDruhyParameter")
        Me.BTextEditDruhyParameter.MenuManager = Me.BarManagerEdit
        Me.BTextEditDruhyParameter.Name = "BTextEditDruhyParameter"
        Me.BTextEditDruhyParameter.NoUpAndDown = True
        Me.BTextEditDruhyParameter.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditDruhyParameter.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDruhyParameter.ReadOnlyKeepNormalColors = True
        Me.BTextEditDruhyParameter.StyleController = Me.BLayoutControl1
        '
        'BTextEditPrvyParameter
        '
        Me.BTextEditPrvyParameter.EnterIndex = 0
        Me.BTextEditPrvyParameter.EnterMoveNextControl = True
        Me.BTextEditPrvyParameter.EnterStop = False
        Me.BTextEditPrvyParameter.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPrvyParameter, "BTextEditPrvyParameter")
        Me.BTextEditPrvyParameter.MenuManager = Me.BarManagerEdit
        Me.BTextEditPrvyParameter.Name = "BTextEditPrvyParameter"
        Me.BTextEditPrvyParameter.NoUpAndDown = True
        Me.BTextEditPrvyParameter.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPrvyParameter.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPrvyParameter.ReadOnlyKeepNormalColors = True
        Me.BTextEditPrvyParameter.StyleController = Me.BLayoutControl1
        '
        'BTextEditDokumentacia
        '
        Me.BTextEditDokumentacia.EnterIndex = 0
        Me.BTextEditDokumentacia.EnterMoveNextControl = True
        Me.BTextEditDokumentacia.EnterStop = False
        Me.BTextEditDokumentacia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDokumentacia, "BTextEditDokumentacia")
        Me.BTextEditDokumentacia.MenuManager = Me.BarManagerEdit
        Me.BTextEditDokumentacia.Name = "BTextEditDokumentacia"
        Me.BTextEditDokumentacia.NoUpAndDown = True
        Me.BTextEditDokumentacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditDokumentacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDokumentacia.ReadOnlyKeepNormalColors = True
        Me.BTextEditDokumentacia.StyleController = Me.BLayoutControl1
        '
        'BTextEditVyrobneCislo
        '
        Me.BTextEditVyrobneCislo.EnterIndex = 0
        Me.BTextEditVyrobneCislo.EnterMoveNextControl = True
        Me.BTextEditVyrobneCislo.EnterStop = False
        Me.BTextEditVyrobneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyrobneCislo, "BTextEditVyrobneCislo")
        Me.BTextEditVyrobneCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyrobneCislo.Name = "BTextEditVyrobneCislo"
        Me.BTextEditVyrobneCislo.NoUpAndDown = True
        Me.BTextEditVyrobneCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVyrobneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyrobneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyrobneCislo.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoTypZariadenia
        '
        Me.BLookUpEditXnoTypZariadenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoTypZariadenia.DetailMember = Nothing
        Me.BLookUpEditXnoTypZariadenia.EditValueObject = Nothing
        Me.BLookUpEditXnoTypZariadenia.EnterIndex = 0
        Me.BLookUpEditXnoTypZariadenia.EnterMoveNextControl = True
        Me.BLookUpEditXnoTypZariadenia.EnterStop = False
        LookUpEditFunkcie7.LookUpEdit = Nothing
        Me.BLookUpEditXnoTypZariadenia.Funkcie = LookUpEditFunkcie7
        Me.BLookUpEditXnoTypZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoTypZariadenia, "BLookUpEditXnoTypZariadenia")
        Me.BLookUpEditXnoTypZariadenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoTypZariadenia.Name = "BLookUpEditXnoTypZariadenia"
        Me.BLookUpEditXnoTypZariadenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoTypZariadenia.NoUpAndDown = True
        Me.BLookUpEditXnoTypZariadenia.ParentObject = Nothing
        Me.BLookUpEditXnoTypZariadenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoTypZariadenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoTypZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoTypZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoTypZariadenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoTypZariadenia.Properties.NullText = resources.GetString("BLookUpEditXnoTypZariadenia.Properties.NullText")
        Me.BLookUpEditXnoTypZariadenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoTypZariadenia.VypniEditTlacitka = True
        Me.BLookUpEditXnoTypZariadenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoTypZariadenia.VypniNovy = False
        Me.BLookUpEditXnoTypZariadenia.VypniTriBodkyTlacitka = False
        '
        'BTextEditEvidencneCislo
        '
        Me.BTextEditEvidencneCislo.EnterIndex = 0
        Me.BTextEditEvidencneCislo.EnterMoveNextControl = True
        Me.BTextEditEvidencneCislo.EnterStop = False
        Me.BTextEditEvidencneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEvidencneCislo, "BTextEditEvidencneCislo")
        Me.BTextEditEvidencneCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditEvidencneCislo.Name = "BTextEditEvidencneCislo"
        Me.BTextEditEvidencneCislo.NoUpAndDown = True
        Me.BTextEditEvidencneCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditEvidencneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEvidencneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditEvidencneCislo.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditXnoOrganizacia
        '
        Me.BGridLookUpEditXnoOrganizacia.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoOrganizacia, "BGridLookUpEditXnoOrganizacia")
        Me.BGridLookUpEditXnoOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditXnoOrganizacia.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoOrganizacia.EnterStop = False
        LookUpEditFunkcie8.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Funkcie = LookUpEditFunkcie8
        Me.BGridLookUpEditXnoOrganizacia.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoOrganizacia.Name = "BGridLookUpEditXnoOrganizacia"
        Me.BGridLookUpEditXnoOrganizacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoOrganizacia.NoUpAndDown = False
        Me.BGridLookUpEditXnoOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoOrganizacia.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoOrganizacia.Properties.NullText = resources.GetString("BGridLookUpEditXnoOrganizacia.Properties.NullText")
        Me.BGridLookUpEditXnoOrganizacia.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoOrganizacia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoOrganizacia.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoOrganizacia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoOrganizacia.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'lciKategoriaZariadenia
        '
        Me.lciKategoriaZariadenia.Control = Me.BLookUpEditXnoKategoriaZariadenia
        Me.lciKategoriaZariadenia.Location = New System.Drawing.Point(436, 72)
        Me.lciKategoriaZariadenia.Name = "lciKategoriaZariadenia"
        Me.lciKategoriaZariadenia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciKategoriaZariadenia.Size = New System.Drawing.Size(418, 24)
        resources.ApplyResources(Me.lciKategoriaZariadenia, "lciKategoriaZariadenia")
        Me.lciKategoriaZariadenia.TextSize = New System.Drawing.Size(99, 13)
        '
        'lciPrideleneOsobe
        '
        Me.lciPrideleneOsobe.Control = Me.BLookUpEditXnoPrideleneOsobe
        Me.lciPrideleneOsobe.Location = New System.Drawing.Point(435, 72)
        Me.lciPrideleneOsobe.Name = "lciPrideleneOsobe"
        Me.lciPrideleneOsobe.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciPrideleneOsobe.Size = New System.Drawing.Size(419, 24)
        resources.ApplyResources(Me.lciPrideleneOsobe, "lciPrideleneOsobe")
        Me.lciPrideleneOsobe.TextSize = New System.Drawing.Size(99, 13)
        '
        'lciHS
        '
        Me.lciHS.Control = Me.BLookUpEditXnoHS
        Me.lciHS.Location = New System.Drawing.Point(435, 72)
        Me.lciHS.Name = "lciHS"
        Me.lciHS.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciHS.Size = New System.Drawing.Size(419, 24)
        resources.ApplyResources(Me.lciHS, "lciHS")
        Me.lciHS.TextSize = New System.Drawing.Size(99, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditDodavatel
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(425, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(99, 13)
        '
        'lciPopisZariadenia
        '
        Me.lciPopisZariadenia.Control = Me.BTextEditPopisZariadenia
        Me.lciPopisZariadenia.Location = New System.Drawing.Point(435, 72)
        Me.lciPopisZariadenia.Name = "lciPopisZariadenia"
        Me.lciPopisZariadenia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciPopisZariadenia.Size = New System.Drawing.Size(419, 24)
        resources.ApplyResources(Me.lciPopisZariadenia, "lciPopisZariadenia")
        Me.lciPopisZariadenia.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BLookUpEditXnoDruhZariadenia
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(650, 132)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(634, 38)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(148, 19)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.GroupHlavny, Me.GroupPodrobnosti})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(860, 543)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 294)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup5
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(860, 249)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup8, Me.LayoutControlGroup10, Me.LayoutControlGroup5, Me.LayoutControlGroup7, Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup9})
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup7.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(852, 216)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.RtFpanelPoznamka
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(852, 216)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImageOptions.Image = My.Resources.Resources.TechnickeParametre
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPrvy, Me.LayoutControlItemDruhy, Me.LayoutControlItemTreti, Me.LayoutControlItemStvrty, Me.LayoutControlItemPiaty, Me.EmptySpaceItem1, Me.EmptySpaceItem3})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(852, 216)
        '
        'LayoutControlItemPrvy
        '
        Me.LayoutControlItemPrvy.Control = Me.BTextEditPrvyParameter
        resources.ApplyResources(Me.LayoutControlItemPrvy, "LayoutControlItemPrvy")
        Me.LayoutControlItemPrvy.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemPrvy.Name = "LayoutControlItemPrvy"
        Me.LayoutControlItemPrvy.Size = New System.Drawing.Size(255, 30)
        Me.LayoutControlItemPrvy.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItemDruhy
        '
        Me.LayoutControlItemDruhy.Control = Me.BTextEditDruhyParameter
        resources.ApplyResources(Me.LayoutControlItemDruhy, "LayoutControlItemDruhy")
        Me.LayoutControlItemDruhy.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemDruhy.Name = "LayoutControlItemDruhy"
        Me.LayoutControlItemDruhy.Size = New System.Drawing.Size(255, 30)
        Me.LayoutControlItemDruhy.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItemTreti
        '
        Me.LayoutControlItemTreti.Control = Me.BTextEditTretiParameter
        resources.ApplyResources(Me.LayoutControlItemTreti, "LayoutControlItemTreti")
        Me.LayoutControlItemTreti.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemTreti.Name = "LayoutControlItemTreti"
        Me.LayoutControlItemTreti.Size = New System.Drawing.Size(255, 30)
        Me.LayoutControlItemTreti.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItemStvrty
        '
        Me.LayoutControlItemStvrty.Control = Me.BTextEditStvrtyParameter
        resources.ApplyResources(Me.LayoutControlItemStvrty, "LayoutControlItemStvrty")
        Me.LayoutControlItemStvrty.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItemStvrty.Name = "LayoutControlItemStvrty"
        Me.LayoutControlItemStvrty.Size = New System.Drawing.Size(255, 30)
        Me.LayoutControlItemStvrty.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItemPiaty
        '
        Me.LayoutControlItemPiaty.Control = Me.BTextEditPiatyParameter
        resources.ApplyResources(Me.LayoutControlItemPiaty, "LayoutControlItemPiaty")
        Me.LayoutControlItemPiaty.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItemPiaty.Name = "LayoutControlItemPiaty"
        Me.LayoutControlItemPiaty.Size = New System.Drawing.Size(255, 30)
        Me.LayoutControlItemPiaty.TextSize = New System.Drawing.Size(99, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(255, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(597, 150)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 150)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(852, 66)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CaptionImageOptions.Image = My.Resources.Resources.calendar_execute
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(852, 216)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.UPanelGridPrehliadky
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(852, 216)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.CaptionImageOptions.Image = My.Resources.Resources.Poruchy
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(852, 216)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.UPanelGridPorucha
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(852, 216)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup5.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(852, 216)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.UPanelGridFilePrilohy
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(852, 216)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImageOptions.Image = My.Resources.Resources.Schedule
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem25})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(852, 216)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.UPanelGridDefiniciaPrehliadky
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(852, 216)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImageOptions.Image = My.Resources.Resources.VTZ_PolozkyZariadenia
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(852, 216)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.UPanelGridPolozkyZariadenia
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(852, 216)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup9.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(852, 216)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelGridZoznamDokumetnacie1
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(852, 216)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'GroupHlavny
        '
        Me.GroupHlavny.AppearanceGroup.Font = CType(resources.GetObject("GroupHlavny.AppearanceGroup.Font"), System.Drawing.Font)
        Me.GroupHlavny.AppearanceGroup.Options.UseFont = True
        Me.GroupHlavny.CaptionImageOptions.Image = My.Resources.Resources.Meranie
        resources.ApplyResources(Me.GroupHlavny, "GroupHlavny")
        Me.GroupHlavny.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItemPrevadzka, Me.LayoutControlItem4, Me.LayoutControlItem2, Me.LayoutControlItem22, Me.LayoutControlItemSkupinaDruh, Me.LayoutControlItemDefiniciaPrehliadok, Me.EmptySpaceItem6, Me.LayoutControlItem26, Me.EmptySpaceItem5})
        Me.GroupHlavny.Location = New System.Drawing.Point(0, 0)
        Me.GroupHlavny.Name = "GroupHlavny"
        Me.GroupHlavny.OptionsItemText.TextToControlDistance = 5
        Me.GroupHlavny.Size = New System.Drawing.Size(860, 150)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BGridLookUpEditXnoOrganizacia
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(426, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(426, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditXnoUmiestnenie
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(426, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItemPrevadzka
        '
        Me.LayoutControlItemPrevadzka.Control = Me.BGridLookUpEditXnoPrevadzka
        resources.ApplyResources(Me.LayoutControlItemPrevadzka, "LayoutControlItemPrevadzka")
        Me.LayoutControlItemPrevadzka.Location = New System.Drawing.Point(436, 0)
        Me.LayoutControlItemPrevadzka.Name = "LayoutControlItemPrevadzka"
        Me.LayoutControlItemPrevadzka.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemPrevadzka.Size = New System.Drawing.Size(418, 24)
        Me.LayoutControlItemPrevadzka.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditVyrobneCislo
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(436, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(226, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditEvidencneCislo
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(662, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(192, 24)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(72, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BTextEditUmiestnenieText
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(436, 48)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem22.Size = New System.Drawing.Size(418, 24)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItemSkupinaDruh
        '
        Me.LayoutControlItemSkupinaDruh.Control = Me.BLookUpEditXnoSkupinaDruh
        resources.ApplyResources(Me.LayoutControlItemSkupinaDruh, "LayoutControlItemSkupinaDruh")
        Me.LayoutControlItemSkupinaDruh.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemSkupinaDruh.Name = "LayoutControlItemSkupinaDruh"
        Me.LayoutControlItemSkupinaDruh.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemSkupinaDruh.Size = New System.Drawing.Size(426, 24)
        Me.LayoutControlItemSkupinaDruh.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItemDefiniciaPrehliadok
        '
        Me.LayoutControlItemDefiniciaPrehliadok.Control = Me.BSimpleButtonDefiniciaPrehliadok
        resources.ApplyResources(Me.LayoutControlItemDefiniciaPrehliadok, "LayoutControlItemDefiniciaPrehliadok")
        Me.LayoutControlItemDefiniciaPrehliadok.Location = New System.Drawing.Point(649, 72)
        Me.LayoutControlItemDefiniciaPrehliadok.Name = "LayoutControlItemDefiniciaPrehliadok"
        Me.LayoutControlItemDefiniciaPrehliadok.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemDefiniciaPrehliadok.Size = New System.Drawing.Size(205, 48)
        Me.LayoutControlItemDefiniciaPrehliadok.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemDefiniciaPrehliadok.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(436, 72)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(213, 48)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BLookUpEditXnoDruhMerania
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem26.Size = New System.Drawing.Size(426, 24)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(99, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(426, 0)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 120)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'GroupPodrobnosti
        '
        Me.GroupPodrobnosti.AppearanceGroup.Font = CType(resources.GetObject("GroupPodrobnosti.AppearanceGroup.Font"), System.Drawing.Font)
        Me.GroupPodrobnosti.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.GroupPodrobnosti, "GroupPodrobnosti")
        Me.GroupPodrobnosti.ExpandButtonVisible = True
        Me.GroupPodrobnosti.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem3, Me.LayoutControlItem11, Me.LayoutControlItem6, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem23, Me.LayoutControlItemRokVyroby, Me.LayoutControlItem19, Me.EmptySpaceItem4, Me.LayoutControlItemZodpovedny, Me.EmptySpaceItem7})
        Me.GroupPodrobnosti.Location = New System.Drawing.Point(0, 150)
        Me.GroupPodrobnosti.Name = "GroupPodrobnosti"
        Me.GroupPodrobnosti.OptionsItemText.TextToControlDistance = 5
        Me.GroupPodrobnosti.Size = New System.Drawing.Size(860, 144)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditVyrobca
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(425, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditXnoTypZariadenia
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(425, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditTypoveOznacenie
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(435, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(419, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditDokumentacia
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(435, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(419, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BTextEditPopisStavu
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(425, 24)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BCheckEditVyhovujeStavu
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(544, 72)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(310, 48)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BDateEditDatumZaradenia
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(255, 24)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItemRokVyroby
        '
        Me.LayoutControlItemRokVyroby.Control = Me.BTextEditRokVyrobyZariadenia
        Me.LayoutControlItemRokVyroby.Location = New System.Drawing.Point(255, 0)
        Me.LayoutControlItemRokVyroby.Name = "LayoutControlItemRokVyroby"
        Me.LayoutControlItemRokVyroby.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemRokVyroby.Size = New System.Drawing.Size(170, 24)
        resources.ApplyResources(Me.LayoutControlItemRokVyroby, "LayoutControlItemRokVyroby")
        Me.LayoutControlItemRokVyroby.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemRokVyroby.TextSize = New System.Drawing.Size(55, 13)
        Me.LayoutControlItemRokVyroby.TextToControlDistance = 5
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BLookUpEditXnoStav
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(425, 24)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(99, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(435, 72)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(109, 48)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemZodpovedny
        '
        Me.LayoutControlItemZodpovedny.Control = Me.BLookUpEditXnoZodpovedny
        resources.ApplyResources(Me.LayoutControlItemZodpovedny, "LayoutControlItemZodpovedny")
        Me.LayoutControlItemZodpovedny.Location = New System.Drawing.Point(435, 48)
        Me.LayoutControlItemZodpovedny.Name = "LayoutControlItemZodpovedny"
        Me.LayoutControlItemZodpovedny.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemZodpovedny.Size = New System.Drawing.Size(419, 24)
        Me.LayoutControlItemZodpovedny.TextSize = New System.Drawing.Size(99, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(425, 0)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 120)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BLookUpEditXnoDruhMerania
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem24.Name = "LayoutControlItem13"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(106, 13)
        '
        'EditKalibracia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditKalibracia"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditPopisZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDodavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPrideleneOsobe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoKategoriaZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRokVyrobyZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUmiestnenieText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyhovujeStavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypoveOznacenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPiatyParameter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditStvrtyParameter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTretiParameter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDruhyParameter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPrvyParameter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDokumentacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoTypZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciKategoriaZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPrideleneOsobe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPopisZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrvy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTreti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemStvrty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPiaty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSkupinaDruh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDefiniciaPrehliadok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemRokVyroby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
