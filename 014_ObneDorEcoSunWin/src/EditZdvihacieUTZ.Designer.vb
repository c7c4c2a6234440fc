<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditZdvihacieUTZ
    Inherits EditZariadenieBaseUTZ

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZdvihacieUTZ))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPagePoruchy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageTechnickeParametre = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageBezpecnostnePrislusenstvo = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePrehliadky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageHarmonogram = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageObsluha = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BCheckEditVyhovujePrevadzke = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXnoStav = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditPopisZariadenia = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTypoveOznacenie = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVyrobca = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRokVyroby = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoUmiestnenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BGridLookUpEditXnoPrevadzka = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditXnoOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSimpleButtonHarmonogramPrehliadok = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDateEditDatumZaradenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXnoSkupina = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditVyrobneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditEANEvidencneCislo = New ObneDor.Fw.Win.bTextEditEAN()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupHlavny = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTlacidloHarmonogram = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrevadzka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUmiestnenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupPodrobnosti = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BXtraTabbedMdiManager1 = New ObneDor.Fw.Win.bXtraTabbedMdiManager()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BCheckEditVyhovujePrevadzke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopisZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypoveOznacenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRokVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEANEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTlacidloHarmonogram, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUmiestnenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 617)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(784, 44)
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyhovujePrevadzke)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoStav)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopisZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypoveOznacenie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobca)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRokVyroby)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUmiestnenie)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonHarmonogramPrehliadok)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumZaradenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSkupina)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditEANEvidencneCislo)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(784, 586)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(5, 289)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPagePoruchy
        Me.BXtraTabControl1.Size = New System.Drawing.Size(774, 292)
        Me.BXtraTabControl1.TabIndex = 21
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageTechnickeParametre, Me.BXtraTabPagePrehliadky, Me.BXtraTabPagePoruchy, Me.BXtraTabPagePrilohy, Me.BXtraTabPagePoznamky, Me.BXtraTabPageHarmonogram, Me.BXtraTabPageBezpecnostnePrislusenstvo, Me.BXtraTabPageObsluha})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPagePoruchy
        '
        Me.BXtraTabPagePoruchy.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Activity_Split1
        Me.BXtraTabPagePoruchy.Name = "BXtraTabPagePoruchy"
        Me.BXtraTabPagePoruchy.PageVisibleByUser = True
        Me.BXtraTabPagePoruchy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoruchy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoruchy.Size = New System.Drawing.Size(768, 261)
        Me.BXtraTabPagePoruchy.Text = "Poruchy"
        Me.BXtraTabPagePoruchy.Visibility = True
        '
        'BXtraTabPageTechnickeParametre
        '
        Me.BXtraTabPageTechnickeParametre.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.document_text_image_info
        Me.BXtraTabPageTechnickeParametre.Name = "BXtraTabPageTechnickeParametre"
        Me.BXtraTabPageTechnickeParametre.PageVisibleByUser = True
        Me.BXtraTabPageTechnickeParametre.PageVisibleOnFirstStart = True
        Me.BXtraTabPageTechnickeParametre.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageTechnickeParametre.Size = New System.Drawing.Size(768, 261)
        Me.BXtraTabPageTechnickeParametre.Text = "Technické parametre"
        Me.BXtraTabPageTechnickeParametre.Visibility = True
        '
        'BXtraTabPageBezpecnostnePrislusenstvo
        '
        Me.BXtraTabPageBezpecnostnePrislusenstvo.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.document_text_ok
        Me.BXtraTabPageBezpecnostnePrislusenstvo.Name = "BXtraTabPageBezpecnostnePrislusenstvo"
        Me.BXtraTabPageBezpecnostnePrislusenstvo.PageVisibleByUser = True
        Me.BXtraTabPageBezpecnostnePrislusenstvo.PageVisibleOnFirstStart = True
        Me.BXtraTabPageBezpecnostnePrislusenstvo.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageBezpecnostnePrislusenstvo.Size = New System.Drawing.Size(768, 261)
        Me.BXtraTabPageBezpecnostnePrislusenstvo.Text = "Bezpečnostné príslušenstvo"
        Me.BXtraTabPageBezpecnostnePrislusenstvo.Visibility = True
        '
        'BXtraTabPagePrehliadky
        '
        Me.BXtraTabPagePrehliadky.Image = CType(resources.GetObject("BXtraTabPagePrehliadky.Image"), System.Drawing.Image)
        Me.BXtraTabPagePrehliadky.Name = "BXtraTabPagePrehliadky"
        Me.BXtraTabPagePrehliadky.PageVisibleByUser = True
        Me.BXtraTabPagePrehliadky.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrehliadky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrehliadky.Size = New System.Drawing.Size(768, 261)
        Me.BXtraTabPagePrehliadky.Text = "Prehliadky"
        Me.BXtraTabPagePrehliadky.Visibility = True
        '
        'BXtraTabPagePrilohy
        '
        Me.BXtraTabPagePrilohy.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Paper_Clip
        Me.BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        Me.BXtraTabPagePrilohy.PageVisibleByUser = True
        Me.BXtraTabPagePrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrilohy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrilohy.Size = New System.Drawing.Size(768, 261)
        Me.BXtraTabPagePrilohy.Text = "Prílohy"
        Me.BXtraTabPagePrilohy.Visibility = True
        '
        'BXtraTabPagePoznamky
        '
        Me.BXtraTabPagePoznamky.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Note
        Me.BXtraTabPagePoznamky.Name = "BXtraTabPagePoznamky"
        Me.BXtraTabPagePoznamky.PageVisibleByUser = True
        Me.BXtraTabPagePoznamky.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoznamky.Size = New System.Drawing.Size(768, 261)
        Me.BXtraTabPagePoznamky.Text = "Poznámky"
        Me.BXtraTabPagePoznamky.Visibility = True
        '
        'BXtraTabPageHarmonogram
        '
        Me.BXtraTabPageHarmonogram.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Schedule
        Me.BXtraTabPageHarmonogram.Name = "BXtraTabPageHarmonogram"
        Me.BXtraTabPageHarmonogram.PageVisibleByUser = True
        Me.BXtraTabPageHarmonogram.PageVisibleOnFirstStart = True
        Me.BXtraTabPageHarmonogram.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageHarmonogram.Size = New System.Drawing.Size(768, 261)
        Me.BXtraTabPageHarmonogram.Text = "Harmonogram prehliadok"
        Me.BXtraTabPageHarmonogram.Visibility = True
        '
        'BXtraTabPageObsluha
        '
        Me.BXtraTabPageObsluha.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Members
        Me.BXtraTabPageObsluha.Name = "BXtraTabPageObsluha"
        Me.BXtraTabPageObsluha.PageVisibleByUser = True
        Me.BXtraTabPageObsluha.PageVisibleOnFirstStart = True
        Me.BXtraTabPageObsluha.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageObsluha.Size = New System.Drawing.Size(768, 261)
        Me.BXtraTabPageObsluha.Text = "Obsluha zariadenia"
        Me.BXtraTabPageObsluha.Visibility = True
        '
        'BCheckEditVyhovujePrevadzke
        '
        Me.BCheckEditVyhovujePrevadzke.EnterIndex = 0
        Me.BCheckEditVyhovujePrevadzke.EnterStop = False
        Me.BCheckEditVyhovujePrevadzke.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVyhovujePrevadzke.Location = New System.Drawing.Point(409, 232)
        Me.BCheckEditVyhovujePrevadzke.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVyhovujePrevadzke.Name = "BCheckEditVyhovujePrevadzke"
        Me.BCheckEditVyhovujePrevadzke.Properties.Caption = "Zariadenie vyhovuje prevádzke"
        Me.BCheckEditVyhovujePrevadzke.Size = New System.Drawing.Size(367, 19)
        Me.BCheckEditVyhovujePrevadzke.StyleController = Me.BLayoutControl1
        Me.BCheckEditVyhovujePrevadzke.TabIndex = 20
        '
        'BLookUpEditXnoStav
        '
        Me.BLookUpEditXnoStav.DajLenPrezeranie = False
        Me.BLookUpEditXnoStav.DetailMember = Nothing
        Me.BLookUpEditXnoStav.EditValueObject = Nothing
        Me.BLookUpEditXnoStav.EnterIndex = 0
        Me.BLookUpEditXnoStav.EnterStop = False
        Me.BLookUpEditXnoStav.Funkcie = Nothing
        Me.BLookUpEditXnoStav.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoStav.Location = New System.Drawing.Point(528, 208)
        Me.BLookUpEditXnoStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoStav.Name = "BLookUpEditXnoStav"
        Me.BLookUpEditXnoStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoStav.NoUpAndDown = True
        Me.BLookUpEditXnoStav.ParentObject = Nothing
        Me.BLookUpEditXnoStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoStav.Size = New System.Drawing.Size(248, 20)
        Me.BLookUpEditXnoStav.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoStav.TabIndex = 19
        Me.BLookUpEditXnoStav.VypniEditTlacitka = True
        Me.BLookUpEditXnoStav.VypniGridTlacitko = False
        Me.BLookUpEditXnoStav.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoZodpovedny
        '
        Me.BLookUpEditXnoZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditXnoZodpovedny.DetailMember = Nothing
        Me.BLookUpEditXnoZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditXnoZodpovedny.EnterIndex = 0
        Me.BLookUpEditXnoZodpovedny.EnterStop = False
        Me.BLookUpEditXnoZodpovedny.Funkcie = Nothing
        Me.BLookUpEditXnoZodpovedny.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoZodpovedny.Location = New System.Drawing.Point(528, 184)
        Me.BLookUpEditXnoZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZodpovedny.Name = "BLookUpEditXnoZodpovedny"
        Me.BLookUpEditXnoZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZodpovedny.NoUpAndDown = True
        Me.BLookUpEditXnoZodpovedny.ParentObject = Nothing
        Me.BLookUpEditXnoZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoZodpovedny.Size = New System.Drawing.Size(248, 20)
        Me.BLookUpEditXnoZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZodpovedny.TabIndex = 18
        Me.BLookUpEditXnoZodpovedny.VypniEditTlacitka = True
        Me.BLookUpEditXnoZodpovedny.VypniGridTlacitko = False
        Me.BLookUpEditXnoZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BTextEditPopisZariadenia
        '
        Me.BTextEditPopisZariadenia.EnterIndex = 0
        Me.BTextEditPopisZariadenia.EnterStop = False
        Me.BTextEditPopisZariadenia.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopisZariadenia.Location = New System.Drawing.Point(127, 256)
        Me.BTextEditPopisZariadenia.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopisZariadenia.Name = "BTextEditPopisZariadenia"
        Me.BTextEditPopisZariadenia.NoUpAndDown = True
        Me.BTextEditPopisZariadenia.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopisZariadenia.Size = New System.Drawing.Size(248, 20)
        Me.BTextEditPopisZariadenia.StyleController = Me.BLayoutControl1
        Me.BTextEditPopisZariadenia.TabIndex = 17
        '
        'BTextEditTypoveOznacenie
        '
        Me.BTextEditTypoveOznacenie.EnterIndex = 0
        Me.BTextEditTypoveOznacenie.EnterStop = False
        Me.BTextEditTypoveOznacenie.HodnotaAutomatickyPamatat = False
        Me.BTextEditTypoveOznacenie.Location = New System.Drawing.Point(127, 232)
        Me.BTextEditTypoveOznacenie.MenuManager = Me.BarManagerEdit
        Me.BTextEditTypoveOznacenie.Name = "BTextEditTypoveOznacenie"
        Me.BTextEditTypoveOznacenie.NoUpAndDown = True
        Me.BTextEditTypoveOznacenie.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypoveOznacenie.Size = New System.Drawing.Size(248, 20)
        Me.BTextEditTypoveOznacenie.StyleController = Me.BLayoutControl1
        Me.BTextEditTypoveOznacenie.TabIndex = 16
        '
        'BTextEditVyrobca
        '
        Me.BTextEditVyrobca.EnterIndex = 0
        Me.BTextEditVyrobca.EnterStop = False
        Me.BTextEditVyrobca.HodnotaAutomatickyPamatat = False
        Me.BTextEditVyrobca.Location = New System.Drawing.Point(127, 208)
        Me.BTextEditVyrobca.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyrobca.Name = "BTextEditVyrobca"
        Me.BTextEditVyrobca.NoUpAndDown = True
        Me.BTextEditVyrobca.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyrobca.Size = New System.Drawing.Size(248, 20)
        Me.BTextEditVyrobca.StyleController = Me.BLayoutControl1
        Me.BTextEditVyrobca.TabIndex = 14
        '
        'BTextEditRokVyroby
        '
        Me.BTextEditRokVyroby.EnterIndex = 0
        Me.BTextEditRokVyroby.EnterStop = False
        Me.BTextEditRokVyroby.HodnotaAutomatickyPamatat = False
        Me.BTextEditRokVyroby.Location = New System.Drawing.Point(127, 184)
        Me.BTextEditRokVyroby.MenuManager = Me.BarManagerEdit
        Me.BTextEditRokVyroby.Name = "BTextEditRokVyroby"
        Me.BTextEditRokVyroby.NoUpAndDown = True
        Me.BTextEditRokVyroby.ReadOnlyKeepNormalColors = True
        Me.BTextEditRokVyroby.Size = New System.Drawing.Size(248, 20)
        Me.BTextEditRokVyroby.StyleController = Me.BLayoutControl1
        Me.BTextEditRokVyroby.TabIndex = 13
        '
        'BLookUpEditXnoUmiestnenie
        '
        Me.BLookUpEditXnoUmiestnenie.DajLenPrezeranie = False
        Me.BLookUpEditXnoUmiestnenie.DetailMember = Nothing
        Me.BLookUpEditXnoUmiestnenie.EditValueObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.EnterIndex = 0
        Me.BLookUpEditXnoUmiestnenie.EnterStop = False
        Me.BLookUpEditXnoUmiestnenie.Funkcie = Nothing
        Me.BLookUpEditXnoUmiestnenie.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoUmiestnenie.Location = New System.Drawing.Point(528, 80)
        Me.BLookUpEditXnoUmiestnenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoUmiestnenie.Name = "BLookUpEditXnoUmiestnenie"
        Me.BLookUpEditXnoUmiestnenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoUmiestnenie.NoUpAndDown = True
        Me.BLookUpEditXnoUmiestnenie.ParentObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoUmiestnenie.Size = New System.Drawing.Size(248, 20)
        Me.BLookUpEditXnoUmiestnenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUmiestnenie.TabIndex = 12
        Me.BLookUpEditXnoUmiestnenie.VypniEditTlacitka = False
        Me.BLookUpEditXnoUmiestnenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoUmiestnenie.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditXnoPrevadzka
        '
        Me.BGridLookUpEditXnoPrevadzka.DetailMember = Nothing
        Me.BGridLookUpEditXnoPrevadzka.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.EnterIndex = 0
        Me.BGridLookUpEditXnoPrevadzka.EnterStop = False
        Me.BGridLookUpEditXnoPrevadzka.Funkcie = Nothing
        Me.BGridLookUpEditXnoPrevadzka.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoPrevadzka.Location = New System.Drawing.Point(528, 56)
        Me.BGridLookUpEditXnoPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPrevadzka.Name = "BGridLookUpEditXnoPrevadzka"
        Me.BGridLookUpEditXnoPrevadzka.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPrevadzka.NoUpAndDown = False
        Me.BGridLookUpEditXnoPrevadzka.ParentObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoPrevadzka.Properties.View = Me.GridView1
        Me.BGridLookUpEditXnoPrevadzka.Size = New System.Drawing.Size(248, 20)
        Me.BGridLookUpEditXnoPrevadzka.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPrevadzka.TabIndex = 11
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
        'BGridLookUpEditXnoOrganizacia
        '
        Me.BGridLookUpEditXnoOrganizacia.DetailMember = Nothing
        Me.BGridLookUpEditXnoOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditXnoOrganizacia.EnterStop = False
        Me.BGridLookUpEditXnoOrganizacia.Funkcie = Nothing
        Me.BGridLookUpEditXnoOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoOrganizacia.Location = New System.Drawing.Point(528, 32)
        Me.BGridLookUpEditXnoOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoOrganizacia.Name = "BGridLookUpEditXnoOrganizacia"
        Me.BGridLookUpEditXnoOrganizacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoOrganizacia.NoUpAndDown = False
        Me.BGridLookUpEditXnoOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoOrganizacia.Properties.View = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoOrganizacia.Size = New System.Drawing.Size(248, 20)
        Me.BGridLookUpEditXnoOrganizacia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoOrganizacia.TabIndex = 10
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
        'BSimpleButtonHarmonogramPrehliadok
        '
        Me.BSimpleButtonHarmonogramPrehliadok.EnterIndex = 0
        Me.BSimpleButtonHarmonogramPrehliadok.EnterMoveNextControl = False
        Me.BSimpleButtonHarmonogramPrehliadok.EnterStop = False
        Me.BSimpleButtonHarmonogramPrehliadok.Location = New System.Drawing.Point(235, 128)
        Me.BSimpleButtonHarmonogramPrehliadok.Name = "BSimpleButtonHarmonogramPrehliadok"
        Me.BSimpleButtonHarmonogramPrehliadok.Size = New System.Drawing.Size(140, 22)
        Me.BSimpleButtonHarmonogramPrehliadok.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonHarmonogramPrehliadok.TabIndex = 9
        Me.BSimpleButtonHarmonogramPrehliadok.Text = "Harmonogram prehliadok"
        '
        'BDateEditDatumZaradenia
        '
        Me.BDateEditDatumZaradenia.EditValue = Nothing
        Me.BDateEditDatumZaradenia.EnterIndex = 0
        Me.BDateEditDatumZaradenia.EnterStop = False
        Me.BDateEditDatumZaradenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumZaradenia.Location = New System.Drawing.Point(127, 128)
        Me.BDateEditDatumZaradenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumZaradenia.Name = "BDateEditDatumZaradenia"
        Me.BDateEditDatumZaradenia.NoUpAndDown = True
        Me.BDateEditDatumZaradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumZaradenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumZaradenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumZaradenia.Size = New System.Drawing.Size(98, 20)
        Me.BDateEditDatumZaradenia.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumZaradenia.TabIndex = 8
        '
        'BLookUpEditXnoSkupina
        '
        Me.BLookUpEditXnoSkupina.DajLenPrezeranie = False
        Me.BLookUpEditXnoSkupina.DetailMember = Nothing
        Me.BLookUpEditXnoSkupina.EditValueObject = Nothing
        Me.BLookUpEditXnoSkupina.EnterIndex = 0
        Me.BLookUpEditXnoSkupina.EnterStop = False
        Me.BLookUpEditXnoSkupina.Funkcie = Nothing
        Me.BLookUpEditXnoSkupina.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoSkupina.Location = New System.Drawing.Point(127, 104)
        Me.BLookUpEditXnoSkupina.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoSkupina.Name = "BLookUpEditXnoSkupina"
        Me.BLookUpEditXnoSkupina.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoSkupina.NoUpAndDown = True
        Me.BLookUpEditXnoSkupina.ParentObject = Nothing
        Me.BLookUpEditXnoSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoSkupina.Size = New System.Drawing.Size(248, 20)
        Me.BLookUpEditXnoSkupina.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSkupina.TabIndex = 7
        Me.BLookUpEditXnoSkupina.VypniEditTlacitka = True
        Me.BLookUpEditXnoSkupina.VypniGridTlacitko = False
        Me.BLookUpEditXnoSkupina.VypniTriBodkyTlacitka = False
        '
        'BTextEditVyrobneCislo
        '
        Me.BTextEditVyrobneCislo.EnterIndex = 0
        Me.BTextEditVyrobneCislo.EnterStop = False
        Me.BTextEditVyrobneCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditVyrobneCislo.Location = New System.Drawing.Point(127, 80)
        Me.BTextEditVyrobneCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyrobneCislo.Name = "BTextEditVyrobneCislo"
        Me.BTextEditVyrobneCislo.NoUpAndDown = True
        Me.BTextEditVyrobneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyrobneCislo.Size = New System.Drawing.Size(248, 20)
        Me.BTextEditVyrobneCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditVyrobneCislo.TabIndex = 6
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(127, 56)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(248, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 5
        '
        'BTextEditEANEvidencneCislo
        '
        Me.BTextEditEANEvidencneCislo.EnterIndex = 0
        Me.BTextEditEANEvidencneCislo.EnterStop = False
        Me.BTextEditEANEvidencneCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditEANEvidencneCislo.Location = New System.Drawing.Point(127, 32)
        Me.BTextEditEANEvidencneCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditEANEvidencneCislo.Name = "BTextEditEANEvidencneCislo"
        Me.BTextEditEANEvidencneCislo.NoUpAndDown = True
        Me.BTextEditEANEvidencneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditEANEvidencneCislo.Size = New System.Drawing.Size(248, 20)
        Me.BTextEditEANEvidencneCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditEANEvidencneCislo.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.GroupHlavny, Me.GroupPodrobnosti})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 586)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BXtraTabControl1
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 284)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(784, 302)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'GroupHlavny
        '
        Me.GroupHlavny.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupHlavny.AppearanceGroup.Options.UseFont = True
        Me.GroupHlavny.CaptionImage = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Product
        Me.GroupHlavny.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItemTlacidloHarmonogram, Me.EmptySpaceItem2, Me.LayoutControlItemOrganizacia, Me.LayoutControlItemPrevadzka, Me.LayoutControlItemUmiestnenie})
        Me.GroupHlavny.Location = New System.Drawing.Point(0, 0)
        Me.GroupHlavny.Name = "GroupHlavny"
        Me.GroupHlavny.OptionsItemText.TextToControlDistance = 5
        Me.GroupHlavny.Size = New System.Drawing.Size(784, 158)
        Me.GroupHlavny.Text = "Zdvíhacie zariadenie"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditEANEvidencneCislo
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(377, 27)
        Me.LayoutControlItem1.Text = "Evidenčné číslo"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(377, 24)
        Me.LayoutControlItem2.Text = "Názov"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditVyrobneCislo
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(377, 24)
        Me.LayoutControlItem3.Text = "Výrobné číslo"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXnoSkupina
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(377, 24)
        Me.LayoutControlItem4.Text = "Skupina"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BDateEditDatumZaradenia
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 99)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 5)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(227, 29)
        Me.LayoutControlItem5.Text = "Dátum zaradenia"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItemTlacidloHarmonogram
        '
        Me.LayoutControlItemTlacidloHarmonogram.Control = Me.BSimpleButtonHarmonogramPrehliadok
        Me.LayoutControlItemTlacidloHarmonogram.Location = New System.Drawing.Point(227, 99)
        Me.LayoutControlItemTlacidloHarmonogram.Name = "LayoutControlItemTlacidloHarmonogram"
        Me.LayoutControlItemTlacidloHarmonogram.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 5)
        Me.LayoutControlItemTlacidloHarmonogram.Size = New System.Drawing.Size(150, 29)
        Me.LayoutControlItemTlacidloHarmonogram.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemTlacidloHarmonogram.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(377, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(24, 128)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemOrganizacia
        '
        Me.LayoutControlItemOrganizacia.Control = Me.BGridLookUpEditXnoOrganizacia
        Me.LayoutControlItemOrganizacia.Location = New System.Drawing.Point(401, 0)
        Me.LayoutControlItemOrganizacia.Name = "LayoutControlItemOrganizacia"
        Me.LayoutControlItemOrganizacia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 2)
        Me.LayoutControlItemOrganizacia.Size = New System.Drawing.Size(377, 27)
        Me.LayoutControlItemOrganizacia.Text = "Organizácia"
        Me.LayoutControlItemOrganizacia.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItemPrevadzka
        '
        Me.LayoutControlItemPrevadzka.Control = Me.BGridLookUpEditXnoPrevadzka
        Me.LayoutControlItemPrevadzka.Location = New System.Drawing.Point(401, 27)
        Me.LayoutControlItemPrevadzka.Name = "LayoutControlItemPrevadzka"
        Me.LayoutControlItemPrevadzka.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemPrevadzka.Size = New System.Drawing.Size(377, 24)
        Me.LayoutControlItemPrevadzka.Text = "Prevádzka"
        Me.LayoutControlItemPrevadzka.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItemUmiestnenie
        '
        Me.LayoutControlItemUmiestnenie.Control = Me.BLookUpEditXnoUmiestnenie
        Me.LayoutControlItemUmiestnenie.Location = New System.Drawing.Point(401, 51)
        Me.LayoutControlItemUmiestnenie.Name = "LayoutControlItemUmiestnenie"
        Me.LayoutControlItemUmiestnenie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 5)
        Me.LayoutControlItemUmiestnenie.Size = New System.Drawing.Size(377, 77)
        Me.LayoutControlItemUmiestnenie.Text = "Umiestnenie (v objekte)"
        Me.LayoutControlItemUmiestnenie.TextSize = New System.Drawing.Size(114, 13)
        '
        'GroupPodrobnosti
        '
        Me.GroupPodrobnosti.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupPodrobnosti.AppearanceGroup.Options.UseFont = True
        Me.GroupPodrobnosti.ExpandButtonVisible = True
        Me.GroupPodrobnosti.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.EmptySpaceItem4, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem12})
        Me.GroupPodrobnosti.Location = New System.Drawing.Point(0, 158)
        Me.GroupPodrobnosti.Name = "GroupPodrobnosti"
        Me.GroupPodrobnosti.OptionsItemText.TextToControlDistance = 5
        Me.GroupPodrobnosti.Size = New System.Drawing.Size(784, 126)
        Me.GroupPodrobnosti.Text = "Podrobnosti"
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTextEditRokVyroby
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(377, 27)
        Me.LayoutControlItem10.Text = "Rok výroby"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditVyrobca
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(377, 24)
        Me.LayoutControlItem11.Text = "Výrobca"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BTextEditTypoveOznacenie
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(377, 24)
        Me.LayoutControlItem13.Text = "Typové označenie"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BTextEditPopisZariadenia
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 5)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(377, 27)
        Me.LayoutControlItem14.Text = "Popis zariadenia"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(114, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(377, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(24, 102)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditXnoZodpovedny
        Me.LayoutControlItem15.Location = New System.Drawing.Point(401, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 2)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(377, 27)
        Me.LayoutControlItem15.Text = "Zodpovedný"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLookUpEditXnoStav
        Me.LayoutControlItem16.Location = New System.Drawing.Point(401, 27)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(377, 24)
        Me.LayoutControlItem16.Text = "Stav"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCheckEditVyhovujePrevadzke
        Me.LayoutControlItem12.Location = New System.Drawing.Point(401, 51)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(377, 51)
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'BXtraTabbedMdiManager1
        '
        Me.BXtraTabbedMdiManager1.MdiParent = Me
        Me.BXtraTabbedMdiManager1.UzNacitane = False
        '
        'EditZdvihacieUTZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 661)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IsMdiContainer = True
        Me.Name = "EditZdvihacieUTZ"
        Me.Text = "Evidenčná karta pre zdvíhacie zariadenie UTZ"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.BCheckEditVyhovujePrevadzke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopisZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypoveOznacenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRokVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEANEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTlacidloHarmonogram, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUmiestnenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditEANEvidencneCislo As Fw.Win.bTextEditEAN
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditVyrobneCislo As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoSkupina As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonHarmonogramPrehliadok As Fw.Win.bSimpleButton
    Friend WithEvents BDateEditDatumZaradenia As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemTlacidloHarmonogram As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BGridLookUpEditXnoOrganizacia As Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemOrganizacia As Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoPrevadzka As Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemPrevadzka As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoUmiestnenie As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemUmiestnenie As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditRokVyroby As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditVyrobca As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditTypoveOznacenie As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPopisZariadenia As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoZodpovedny As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoStav As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVyhovujePrevadzke As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPagePoruchy As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePrehliadky As Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabbedMdiManager1 As Fw.Win.bXtraTabbedMdiManager
    Friend WithEvents BXtraTabPagePrilohy As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoznamky As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageHarmonogram As Fw.Win.bXtraTabPage
    Friend WithEvents GroupHlavny As Fw.Win.bLayoutControlGroup
    Friend WithEvents GroupPodrobnosti As Fw.Win.bLayoutControlGroup
    Friend WithEvents BXtraTabPageObsluha As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageTechnickeParametre As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageBezpecnostnePrislusenstvo As Fw.Win.bXtraTabPage

End Class
