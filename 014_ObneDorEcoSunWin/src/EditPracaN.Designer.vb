Partial Class EditPracaN
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPracaN))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditDruhPrace = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BTextEditKontakt = New ObneDor.Fw.Win.bTextEdit()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPagePopisPrace = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BMemoEditPopisPrace = New ObneDor.Fw.Win.bMemoEdit()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BCheckEditHistoria = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSearchLookUpEditZariadenie = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditUloha = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditPripad = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditPrevadzka = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditCestaMin = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCestaHod = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCestaKm = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTimeEditPocSum = New ObneDor.Fw.Win.bTimeEdit()
        Me.BLookUpEditXnoPracZarad = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoVozidlo = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoDP = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTimeEdit1Trvanie = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditKoniec = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditZaciatok = New ObneDor.Fw.Win.bTimeEdit()
        Me.BDateEditKoniec = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditZaciatok = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditFakturovatMaterial = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditFakturovatPracu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BMemoEditMaterial = New ObneDor.Fw.Win.bMemoEdit()
        Me.BLookUpEditXnoVykonal = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPrevadzka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layHistoria = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditDruhPrace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKontakt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        Me.BXtraTabPagePopisPrace.SuspendLayout()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl2.SuspendLayout()
        CType(Me.BMemoEditPopisPrace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditHistoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditUloha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditPripad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCestaMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCestaHod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCestaKm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditPocSum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPracZarad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoVozidlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEdit1Trvanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditKoniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKoniec.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKoniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFakturovatMaterial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFakturovatPracu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditMaterial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoVykonal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPrevadzka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layHistoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.NovyKopia = True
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
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'LayoutControlItem34
        '
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(167, 30)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem36
        '
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(167, 92)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(60, 30)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlItem13
        '
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem13.Name = "LayoutControlItem4"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(275, 172)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(41, 13)
        '
        'LayoutControlItem17
        '
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(282, 92)
        Me.LayoutControlItem17.Name = "LayoutControlItem14"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(282, 32)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItem10
        '
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem10.Name = "LayoutControlItem7"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(197, 38)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(75, 13)
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhPrace)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKontakt)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditHistoria)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditUloha)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditPripad)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCestaMin)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCestaHod)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCestaKm)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditPocSum)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPracZarad)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoVozidlo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDP)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEdit1Trvanie)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFakturovatMaterial)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFakturovatPracu)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditMaterial)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoVykonal)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem14, Me.LayoutControlItem12, Me.LayoutControlItem39, Me.LayoutControlItem15, Me.LayoutControlItem22, Me.LayoutControlItem21, Me.LayoutControlItem9, Me.BLayoutControlItem7, Me.BLayoutControlItem8})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(917, 146, 358, 529)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpEditDruhPrace
        '
        Me.BLookUpEditDruhPrace.CriteriaIgnorovat = False
        Me.BLookUpEditDruhPrace.DajLenPrezeranie = False
        Me.BLookUpEditDruhPrace.DetailMember = Nothing
        Me.BLookUpEditDruhPrace.EditValueObject = Nothing
        Me.BLookUpEditDruhPrace.EnterIndex = 0
        Me.BLookUpEditDruhPrace.EnterMoveNextControl = True
        Me.BLookUpEditDruhPrace.EnterStop = False
        Me.BLookUpEditDruhPrace.Funkcie = Nothing
        Me.BLookUpEditDruhPrace.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditDruhPrace.LinqIFSource = Nothing
        resources.ApplyResources(Me.BLookUpEditDruhPrace, "BLookUpEditDruhPrace")
        Me.BLookUpEditDruhPrace.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDruhPrace.Name = "BLookUpEditDruhPrace"
        Me.BLookUpEditDruhPrace.NoUpAndDown = True
        Me.BLookUpEditDruhPrace.OknoZVonka = False
        Me.BLookUpEditDruhPrace.ParentObject = Nothing
        Me.BLookUpEditDruhPrace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruhPrace.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDruhPrace.Properties.NullText = resources.GetString("BLookUpEditDruhPrace.Properties.NullText")
        Me.BLookUpEditDruhPrace.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhPrace.View = Nothing
        Me.BLookUpEditDruhPrace.VypniEditTlacitka = False
        Me.BLookUpEditDruhPrace.VypniTriBodkyTlacitka = False
        Me.BLookUpEditDruhPrace.ZapniPictureButtons = False
        '
        'BTextEditKontakt
        '
        Me.BTextEditKontakt.EnterIndex = 0
        Me.BTextEditKontakt.EnterStop = False
        Me.BTextEditKontakt.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKontakt, "BTextEditKontakt")
        Me.BTextEditKontakt.MenuManager = Me.BarManagerEdit
        Me.BTextEditKontakt.Name = "BTextEditKontakt"
        Me.BTextEditKontakt.NoUpAndDown = True
        Me.BTextEditKontakt.ReadOnlyKeepNormalColors = True
        Me.BTextEditKontakt.StyleController = Me.BLayoutControl1
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPagePopisPrace
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPagePopisPrace, Me.BXtraTabPagePrilohy})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPagePopisPrace
        '
        Me.BXtraTabPagePopisPrace.Controls.Add(Me.BLayoutControl2)
        Me.BXtraTabPagePopisPrace.Name = "BXtraTabPagePopisPrace"
        Me.BXtraTabPagePopisPrace.PageVisibleByUser = True
        Me.BXtraTabPagePopisPrace.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePopisPrace.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePopisPrace, "BXtraTabPagePopisPrace")
        Me.BXtraTabPagePopisPrace.Visibility = True
        '
        'BLayoutControl2
        '
        Me.BLayoutControl2.Controls.Add(Me.BMemoEditPopisPrace)
        resources.ApplyResources(Me.BLayoutControl2, "BLayoutControl2")
        Me.BLayoutControl2.Name = "BLayoutControl2"
        Me.BLayoutControl2.Root = Me.BLayoutControlGroup1
        '
        'BMemoEditPopisPrace
        '
        resources.ApplyResources(Me.BMemoEditPopisPrace, "BMemoEditPopisPrace")
        Me.BMemoEditPopisPrace.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopisPrace.Name = "BMemoEditPopisPrace"
        Me.BMemoEditPopisPrace.NoUpAndDown = False
        Me.BMemoEditPopisPrace.StyleController = Me.BLayoutControl2
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3})
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(583, 122)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BMemoEditPopisPrace
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(583, 122)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BXtraTabPagePrilohy
        '
        Me.BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        Me.BXtraTabPagePrilohy.PageVisibleByUser = True
        Me.BXtraTabPagePrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePrilohy, "BXtraTabPagePrilohy")
        Me.BXtraTabPagePrilohy.Visibility = True
        '
        'BCheckEditHistoria
        '
        Me.BCheckEditHistoria.EnterIndex = 0
        Me.BCheckEditHistoria.EnterStop = False
        Me.BCheckEditHistoria.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditHistoria, "BCheckEditHistoria")
        Me.BCheckEditHistoria.MenuManager = Me.BarManagerEdit
        Me.BCheckEditHistoria.Name = "BCheckEditHistoria"
        Me.BCheckEditHistoria.Properties.Caption = resources.GetString("BCheckEditHistoria.Properties.Caption")
        Me.BCheckEditHistoria.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditZariadenie
        '
        Me.BSearchLookUpEditZariadenie.CriteriaIgnorovat = False
        Me.BSearchLookUpEditZariadenie.DajLenPrezeranie = False
        Me.BSearchLookUpEditZariadenie.DetailMember = Nothing
        Me.BSearchLookUpEditZariadenie.EditValueObject = Nothing
        Me.BSearchLookUpEditZariadenie.EnterIndex = 0
        Me.BSearchLookUpEditZariadenie.EnterMoveNextControl = True
        Me.BSearchLookUpEditZariadenie.EnterStop = False
        Me.BSearchLookUpEditZariadenie.Funkcie = Nothing
        Me.BSearchLookUpEditZariadenie.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditZariadenie.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditZariadenie, "BSearchLookUpEditZariadenie")
        Me.BSearchLookUpEditZariadenie.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditZariadenie.Name = "BSearchLookUpEditZariadenie"
        Me.BSearchLookUpEditZariadenie.NoUpAndDown = True
        Me.BSearchLookUpEditZariadenie.OknoZVonka = False
        Me.BSearchLookUpEditZariadenie.ParentObject = Nothing
        Me.BSearchLookUpEditZariadenie.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditZariadenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditZariadenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditZariadenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditZariadenie.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditZariadenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditZariadenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditZariadenie.Properties.NullText = resources.GetString("BSearchLookUpEditZariadenie.Properties.NullText")
        Me.BSearchLookUpEditZariadenie.Properties.PopupView = Me.GridView3
        Me.BSearchLookUpEditZariadenie.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditZariadenie.View = Nothing
        Me.BSearchLookUpEditZariadenie.VypniEditTlacitka = False
        Me.BSearchLookUpEditZariadenie.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditZariadenie.ZapniPictureButtons = False
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditUloha
        '
        Me.BSearchLookUpEditUloha.CriteriaIgnorovat = False
        Me.BSearchLookUpEditUloha.DajLenPrezeranie = False
        Me.BSearchLookUpEditUloha.DetailMember = Nothing
        Me.BSearchLookUpEditUloha.EditValueObject = Nothing
        Me.BSearchLookUpEditUloha.EnterIndex = 0
        Me.BSearchLookUpEditUloha.EnterMoveNextControl = True
        Me.BSearchLookUpEditUloha.EnterStop = False
        Me.BSearchLookUpEditUloha.Funkcie = Nothing
        Me.BSearchLookUpEditUloha.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditUloha.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditUloha, "BSearchLookUpEditUloha")
        Me.BSearchLookUpEditUloha.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditUloha.Name = "BSearchLookUpEditUloha"
        Me.BSearchLookUpEditUloha.NoUpAndDown = True
        Me.BSearchLookUpEditUloha.OknoZVonka = False
        Me.BSearchLookUpEditUloha.ParentObject = Nothing
        Me.BSearchLookUpEditUloha.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditUloha.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditUloha.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditUloha.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditUloha.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditUloha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditUloha.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditUloha.Properties.NullText = resources.GetString("BSearchLookUpEditUloha.Properties.NullText")
        Me.BSearchLookUpEditUloha.Properties.PopupView = Me.GridView5
        Me.BSearchLookUpEditUloha.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditUloha.View = Nothing
        Me.BSearchLookUpEditUloha.VypniEditTlacitka = False
        Me.BSearchLookUpEditUloha.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditUloha.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditPripad
        '
        Me.BSearchLookUpEditPripad.CriteriaIgnorovat = False
        Me.BSearchLookUpEditPripad.DajLenPrezeranie = False
        Me.BSearchLookUpEditPripad.DetailMember = Nothing
        Me.BSearchLookUpEditPripad.EditValueObject = Nothing
        Me.BSearchLookUpEditPripad.EnterIndex = 0
        Me.BSearchLookUpEditPripad.EnterMoveNextControl = True
        Me.BSearchLookUpEditPripad.EnterStop = False
        Me.BSearchLookUpEditPripad.Funkcie = Nothing
        Me.BSearchLookUpEditPripad.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditPripad.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditPripad, "BSearchLookUpEditPripad")
        Me.BSearchLookUpEditPripad.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditPripad.Name = "BSearchLookUpEditPripad"
        Me.BSearchLookUpEditPripad.NoUpAndDown = True
        Me.BSearchLookUpEditPripad.OknoZVonka = False
        Me.BSearchLookUpEditPripad.ParentObject = Nothing
        Me.BSearchLookUpEditPripad.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditPripad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditPripad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditPripad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditPripad.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditPripad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditPripad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditPripad.Properties.NullText = resources.GetString("BSearchLookUpEditPripad.Properties.NullText")
        Me.BSearchLookUpEditPripad.Properties.PopupView = Me.GridView2
        Me.BSearchLookUpEditPripad.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditPripad.View = Nothing
        Me.BSearchLookUpEditPripad.VypniEditTlacitka = False
        Me.BSearchLookUpEditPripad.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditPripad.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditPrevadzka
        '
        Me.BSearchLookUpEditPrevadzka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditPrevadzka.DajLenPrezeranie = False
        Me.BSearchLookUpEditPrevadzka.DetailMember = Nothing
        Me.BSearchLookUpEditPrevadzka.EditValueObject = Nothing
        Me.BSearchLookUpEditPrevadzka.EnterIndex = 0
        Me.BSearchLookUpEditPrevadzka.EnterMoveNextControl = True
        Me.BSearchLookUpEditPrevadzka.EnterStop = False
        Me.BSearchLookUpEditPrevadzka.Funkcie = Nothing
        Me.BSearchLookUpEditPrevadzka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditPrevadzka.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditPrevadzka, "BSearchLookUpEditPrevadzka")
        Me.BSearchLookUpEditPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditPrevadzka.Name = "BSearchLookUpEditPrevadzka"
        Me.BSearchLookUpEditPrevadzka.NoUpAndDown = True
        Me.BSearchLookUpEditPrevadzka.OknoZVonka = False
        Me.BSearchLookUpEditPrevadzka.ParentObject = Nothing
        Me.BSearchLookUpEditPrevadzka.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditPrevadzka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditPrevadzka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditPrevadzka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditPrevadzka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditPrevadzka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditPrevadzka.Properties.NullText = resources.GetString("BSearchLookUpEditPrevadzka.Properties.NullText")
        Me.BSearchLookUpEditPrevadzka.Properties.PopupView = Me.GridView4
        Me.BSearchLookUpEditPrevadzka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditPrevadzka.View = Nothing
        Me.BSearchLookUpEditPrevadzka.VypniEditTlacitka = False
        Me.BSearchLookUpEditPrevadzka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditPrevadzka.ZapniPictureButtons = False
        '
        'GridView4
        '
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditOrganizacia
        '
        Me.BSearchLookUpEditOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditOrganizacia.EnterIndex = 0
        Me.BSearchLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditOrganizacia.EnterStop = False
        Me.BSearchLookUpEditOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditOrganizacia.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditOrganizacia, "BSearchLookUpEditOrganizacia")
        Me.BSearchLookUpEditOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditOrganizacia.Name = "BSearchLookUpEditOrganizacia"
        Me.BSearchLookUpEditOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditOrganizacia.OknoZVonka = False
        Me.BSearchLookUpEditOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditOrganizacia.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditOrganizacia.Properties.NullText = resources.GetString("BSearchLookUpEditOrganizacia.Properties.NullText")
        Me.BSearchLookUpEditOrganizacia.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditOrganizacia.View = Nothing
        Me.BSearchLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditCestaMin
        '
        Me.BCalcEditCestaMin.EnterIndex = 0
        Me.BCalcEditCestaMin.EnterStop = False
        Me.BCalcEditCestaMin.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCestaMin, "BCalcEditCestaMin")
        Me.BCalcEditCestaMin.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCestaMin.Name = "BCalcEditCestaMin"
        Me.BCalcEditCestaMin.NemenitDisabledColor = False
        Me.BCalcEditCestaMin.NezobrazovatKalkulacku = True
        Me.BCalcEditCestaMin.NezobrazovatNulu = False
        Me.BCalcEditCestaMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCestaMin.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCestaMin.StyleController = Me.BLayoutControl1
        Me.BCalcEditCestaMin.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCestaHod
        '
        Me.BCalcEditCestaHod.EnterIndex = 0
        Me.BCalcEditCestaHod.EnterStop = False
        Me.BCalcEditCestaHod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCestaHod, "BCalcEditCestaHod")
        Me.BCalcEditCestaHod.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCestaHod.Name = "BCalcEditCestaHod"
        Me.BCalcEditCestaHod.NemenitDisabledColor = False
        Me.BCalcEditCestaHod.NezobrazovatKalkulacku = True
        Me.BCalcEditCestaHod.NezobrazovatNulu = False
        Me.BCalcEditCestaHod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCestaHod.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCestaHod.StyleController = Me.BLayoutControl1
        Me.BCalcEditCestaHod.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCestaKm
        '
        Me.BCalcEditCestaKm.EnterIndex = 0
        Me.BCalcEditCestaKm.EnterStop = False
        Me.BCalcEditCestaKm.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCestaKm, "BCalcEditCestaKm")
        Me.BCalcEditCestaKm.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCestaKm.Name = "BCalcEditCestaKm"
        Me.BCalcEditCestaKm.NemenitDisabledColor = False
        Me.BCalcEditCestaKm.NezobrazovatKalkulacku = True
        Me.BCalcEditCestaKm.NezobrazovatNulu = False
        Me.BCalcEditCestaKm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCestaKm.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCestaKm.StyleController = Me.BLayoutControl1
        Me.BCalcEditCestaKm.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTimeEditPocSum
        '
        resources.ApplyResources(Me.BTimeEditPocSum, "BTimeEditPocSum")
        Me.BTimeEditPocSum.EnterMoveNextControl = True
        Me.BTimeEditPocSum.MenuManager = Me.BarManagerEdit
        Me.BTimeEditPocSum.Name = "BTimeEditPocSum"
        Me.BTimeEditPocSum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditPocSum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditPocSum.Properties.Mask.EditMask = resources.GetString("BTimeEditPocSum.Properties.Mask.EditMask")
        Me.BTimeEditPocSum.Properties.ReadOnly = True
        Me.BTimeEditPocSum.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.BTimeEditPocSum.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoPracZarad
        '
        Me.BLookUpEditXnoPracZarad.DajLenPrezeranie = False
        Me.BLookUpEditXnoPracZarad.DetailMember = Nothing
        Me.BLookUpEditXnoPracZarad.EditValueObject = Nothing
        resources.ApplyResources(Me.BLookUpEditXnoPracZarad, "BLookUpEditXnoPracZarad")
        Me.BLookUpEditXnoPracZarad.EnterIndex = 0
        Me.BLookUpEditXnoPracZarad.EnterMoveNextControl = True
        Me.BLookUpEditXnoPracZarad.EnterStop = False
        Me.BLookUpEditXnoPracZarad.Funkcie = Nothing
        Me.BLookUpEditXnoPracZarad.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXnoPracZarad.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPracZarad.Name = "BLookUpEditXnoPracZarad"
        Me.BLookUpEditXnoPracZarad.NoCriteriaAutoHodnota = True
        Me.BLookUpEditXnoPracZarad.NoUpAndDown = True
        Me.BLookUpEditXnoPracZarad.ParentObject = Nothing
        Me.BLookUpEditXnoPracZarad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoPracZarad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoPracZarad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoPracZarad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPracZarad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoPracZarad.Properties.NullText = resources.GetString("BLookUpEditXnoPracZarad.Properties.NullText")
        Me.BLookUpEditXnoPracZarad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPracZarad.VypniEditTlacitka = True
        Me.BLookUpEditXnoPracZarad.VypniGridTlacitko = False
        Me.BLookUpEditXnoPracZarad.VypniNovy = False
        Me.BLookUpEditXnoPracZarad.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoVozidlo
        '
        Me.BLookUpEditXnoVozidlo.DajLenPrezeranie = False
        Me.BLookUpEditXnoVozidlo.DetailMember = Nothing
        Me.BLookUpEditXnoVozidlo.EditValueObject = Nothing
        Me.BLookUpEditXnoVozidlo.EnterIndex = 0
        Me.BLookUpEditXnoVozidlo.EnterMoveNextControl = True
        Me.BLookUpEditXnoVozidlo.EnterStop = False
        Me.BLookUpEditXnoVozidlo.Funkcie = Nothing
        Me.BLookUpEditXnoVozidlo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoVozidlo, "BLookUpEditXnoVozidlo")
        Me.BLookUpEditXnoVozidlo.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVozidlo.Name = "BLookUpEditXnoVozidlo"
        Me.BLookUpEditXnoVozidlo.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVozidlo.NoUpAndDown = True
        Me.BLookUpEditXnoVozidlo.ParentObject = Nothing
        Me.BLookUpEditXnoVozidlo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoVozidlo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoVozidlo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoVozidlo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoVozidlo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoVozidlo.Properties.NullText = resources.GetString("BLookUpEditXnoVozidlo.Properties.NullText")
        Me.BLookUpEditXnoVozidlo.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVozidlo.VypniEditTlacitka = True
        Me.BLookUpEditXnoVozidlo.VypniGridTlacitko = False
        Me.BLookUpEditXnoVozidlo.VypniNovy = False
        Me.BLookUpEditXnoVozidlo.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoDP
        '
        Me.BLookUpEditXnoDP.DajLenPrezeranie = False
        Me.BLookUpEditXnoDP.DetailMember = Nothing
        Me.BLookUpEditXnoDP.EditValueObject = Nothing
        Me.BLookUpEditXnoDP.EnterIndex = 0
        Me.BLookUpEditXnoDP.EnterMoveNextControl = True
        Me.BLookUpEditXnoDP.EnterStop = False
        Me.BLookUpEditXnoDP.Funkcie = Nothing
        Me.BLookUpEditXnoDP.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoDP, "BLookUpEditXnoDP")
        Me.BLookUpEditXnoDP.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDP.Name = "BLookUpEditXnoDP"
        Me.BLookUpEditXnoDP.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDP.NoUpAndDown = True
        Me.BLookUpEditXnoDP.ParentObject = Nothing
        Me.BLookUpEditXnoDP.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoDP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDP.Properties.NullText = resources.GetString("BLookUpEditXnoDP.Properties.NullText")
        Me.BLookUpEditXnoDP.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDP.VypniEditTlacitka = True
        Me.BLookUpEditXnoDP.VypniGridTlacitko = False
        Me.BLookUpEditXnoDP.VypniNovy = False
        Me.BLookUpEditXnoDP.VypniTriBodkyTlacitka = False
        '
        'BTimeEdit1Trvanie
        '
        resources.ApplyResources(Me.BTimeEdit1Trvanie, "BTimeEdit1Trvanie")
        Me.BTimeEdit1Trvanie.EnterMoveNextControl = True
        Me.BTimeEdit1Trvanie.MenuManager = Me.BarManagerEdit
        Me.BTimeEdit1Trvanie.Name = "BTimeEdit1Trvanie"
        Me.BTimeEdit1Trvanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEdit1Trvanie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEdit1Trvanie.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.BTimeEdit1Trvanie.StyleController = Me.BLayoutControl1
        '
        'BTimeEditKoniec
        '
        resources.ApplyResources(Me.BTimeEditKoniec, "BTimeEditKoniec")
        Me.BTimeEditKoniec.EnterMoveNextControl = True
        Me.BTimeEditKoniec.MenuManager = Me.BarManagerEdit
        Me.BTimeEditKoniec.Name = "BTimeEditKoniec"
        Me.BTimeEditKoniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditKoniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditKoniec.Properties.Mask.EditMask = resources.GetString("BTimeEditKoniec.Properties.Mask.EditMask")
        Me.BTimeEditKoniec.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.BTimeEditKoniec.StyleController = Me.BLayoutControl1
        '
        'BTimeEditZaciatok
        '
        resources.ApplyResources(Me.BTimeEditZaciatok, "BTimeEditZaciatok")
        Me.BTimeEditZaciatok.EnterMoveNextControl = True
        Me.BTimeEditZaciatok.MenuManager = Me.BarManagerEdit
        Me.BTimeEditZaciatok.Name = "BTimeEditZaciatok"
        Me.BTimeEditZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditZaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditZaciatok.Properties.Mask.EditMask = resources.GetString("BTimeEditZaciatok.Properties.Mask.EditMask")
        Me.BTimeEditZaciatok.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.BTimeEditZaciatok.StyleController = Me.BLayoutControl1
        '
        'BDateEditKoniec
        '
        resources.ApplyResources(Me.BDateEditKoniec, "BDateEditKoniec")
        Me.BDateEditKoniec.EnterIndex = 0
        Me.BDateEditKoniec.EnterMoveNextControl = True
        Me.BDateEditKoniec.EnterStop = False
        Me.BDateEditKoniec.HodnotaAutomatickyPamatat = True
        Me.BDateEditKoniec.MenuManager = Me.BarManagerEdit
        Me.BDateEditKoniec.Name = "BDateEditKoniec"
        Me.BDateEditKoniec.NoUpAndDown = True
        Me.BDateEditKoniec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditKoniec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditKoniec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditKoniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditKoniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditKoniec.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditKoniec.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditKoniec.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy HH:mm"
        Me.BDateEditKoniec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditKoniec.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.BDateEditKoniec.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditKoniec.Properties.Mask.EditMask = resources.GetString("BDateEditKoniec.Properties.Mask.EditMask")
        Me.BDateEditKoniec.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditKoniec.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditKoniec.Properties.ShowWeekNumbers = True
        Me.BDateEditKoniec.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditKoniec.StyleController = Me.BLayoutControl1
        '
        'BDateEditZaciatok
        '
        resources.ApplyResources(Me.BDateEditZaciatok, "BDateEditZaciatok")
        Me.BDateEditZaciatok.EnterIndex = 0
        Me.BDateEditZaciatok.EnterMoveNextControl = True
        Me.BDateEditZaciatok.EnterStop = False
        Me.BDateEditZaciatok.HodnotaAutomatickyPamatat = True
        Me.BDateEditZaciatok.MenuManager = Me.BarManagerEdit
        Me.BDateEditZaciatok.Name = "BDateEditZaciatok"
        Me.BDateEditZaciatok.NoUpAndDown = True
        Me.BDateEditZaciatok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZaciatok.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditZaciatok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZaciatok.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZaciatok.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZaciatok.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZaciatok.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy HH:mm"
        Me.BDateEditZaciatok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZaciatok.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.BDateEditZaciatok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZaciatok.Properties.Mask.EditMask = resources.GetString("BDateEditZaciatok.Properties.Mask.EditMask")
        Me.BDateEditZaciatok.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZaciatok.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZaciatok.Properties.ShowWeekNumbers = True
        Me.BDateEditZaciatok.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZaciatok.StyleController = Me.BLayoutControl1
        '
        'BCheckEditFakturovatMaterial
        '
        Me.BCheckEditFakturovatMaterial.EnterIndex = 0
        Me.BCheckEditFakturovatMaterial.EnterMoveNextControl = True
        Me.BCheckEditFakturovatMaterial.EnterStop = False
        Me.BCheckEditFakturovatMaterial.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFakturovatMaterial, "BCheckEditFakturovatMaterial")
        Me.BCheckEditFakturovatMaterial.MenuManager = Me.BarManagerEdit
        Me.BCheckEditFakturovatMaterial.Name = "BCheckEditFakturovatMaterial"
        Me.BCheckEditFakturovatMaterial.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditFakturovatMaterial.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditFakturovatMaterial.Properties.Caption = resources.GetString("BCheckEditFakturovatMaterial.Properties.Caption")
        Me.BCheckEditFakturovatMaterial.StyleController = Me.BLayoutControl1
        '
        'BCheckEditFakturovatPracu
        '
        Me.BCheckEditFakturovatPracu.EnterIndex = 0
        Me.BCheckEditFakturovatPracu.EnterMoveNextControl = True
        Me.BCheckEditFakturovatPracu.EnterStop = False
        Me.BCheckEditFakturovatPracu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFakturovatPracu, "BCheckEditFakturovatPracu")
        Me.BCheckEditFakturovatPracu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditFakturovatPracu.Name = "BCheckEditFakturovatPracu"
        Me.BCheckEditFakturovatPracu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditFakturovatPracu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditFakturovatPracu.Properties.Caption = resources.GetString("BCheckEditFakturovatPracu.Properties.Caption")
        Me.BCheckEditFakturovatPracu.StyleController = Me.BLayoutControl1
        '
        'BMemoEditMaterial
        '
        Me.BMemoEditMaterial.AllowDrop = True
        resources.ApplyResources(Me.BMemoEditMaterial, "BMemoEditMaterial")
        Me.BMemoEditMaterial.MenuManager = Me.BarManagerEdit
        Me.BMemoEditMaterial.Name = "BMemoEditMaterial"
        Me.BMemoEditMaterial.NoUpAndDown = False
        Me.BMemoEditMaterial.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoVykonal
        '
        Me.BLookUpEditXnoVykonal.DajLenPrezeranie = False
        Me.BLookUpEditXnoVykonal.DetailMember = Nothing
        Me.BLookUpEditXnoVykonal.EditValueObject = Nothing
        Me.BLookUpEditXnoVykonal.EnterIndex = 0
        Me.BLookUpEditXnoVykonal.EnterMoveNextControl = True
        Me.BLookUpEditXnoVykonal.EnterStop = False
        Me.BLookUpEditXnoVykonal.Funkcie = Nothing
        Me.BLookUpEditXnoVykonal.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoVykonal, "BLookUpEditXnoVykonal")
        Me.BLookUpEditXnoVykonal.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVykonal.Name = "BLookUpEditXnoVykonal"
        Me.BLookUpEditXnoVykonal.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVykonal.NoUpAndDown = True
        Me.BLookUpEditXnoVykonal.ParentObject = Nothing
        Me.BLookUpEditXnoVykonal.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoVykonal.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoVykonal.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoVykonal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoVykonal.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoVykonal.Properties.NullText = resources.GetString("BLookUpEditXnoVykonal.Properties.NullText")
        Me.BLookUpEditXnoVykonal.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVykonal.VypniEditTlacitka = False
        Me.BLookUpEditXnoVykonal.VypniGridTlacitko = False
        Me.BLookUpEditXnoVykonal.VypniNovy = False
        Me.BLookUpEditXnoVykonal.VypniTriBodkyTlacitka = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BLookUpEditXnoVozidlo
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(231, 24)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditCestaKm
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(393, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditCestaHod
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 140)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(207, 24)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCalcEditCestaMin
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 140)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(345, 24)
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(31, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BMemoEditMaterial
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 234)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(465, 111)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.BLookUpEditXnoDP
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(232, 24)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditXnoPracZarad
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(242, 10)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(223, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BCheckEditFakturovatMaterial
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(564, 120)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BCheckEditFakturovatPracu
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(454, 120)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(110, 24)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTimeEditKoniec
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 95)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(137, 48)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BTextEditKontakt
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 137)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(257, 24)
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem28, Me.EmptySpaceItem6, Me.EmptySpaceItem10, Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.EmptySpaceItem4, Me.BLayoutControlItem2, Me.layPrevadzka, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.layHistoria, Me.BLayoutControlItem1, Me.LayoutControlItem7, Me.LayoutControlItem19})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(609, 314)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXnoVykonal
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(247, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BDateEditZaciatok
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 47)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(175, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTimeEditZaciatok
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(175, 47)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(72, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BTimeEdit1Trvanie
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(175, 24)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(175, 71)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(72, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(139, 119)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(108, 24)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(257, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(215, 23)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(58, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem2.MaxSize = New System.Drawing.Size(0, 23)
        Me.SimpleLabelItem2.MinSize = New System.Drawing.Size(91, 17)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(247, 23)
        Me.SimpleLabelItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(87, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(247, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 143)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSearchLookUpEditOrganizacia
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(257, 23)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(332, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(56, 13)
        '
        'layPrevadzka
        '
        Me.layPrevadzka.Control = Me.BSearchLookUpEditPrevadzka
        Me.layPrevadzka.Location = New System.Drawing.Point(257, 47)
        Me.layPrevadzka.Name = "layPrevadzka"
        Me.layPrevadzka.Size = New System.Drawing.Size(332, 24)
        resources.ApplyResources(Me.layPrevadzka, "layPrevadzka")
        Me.layPrevadzka.TextSize = New System.Drawing.Size(56, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BSearchLookUpEditPripad
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(257, 71)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(332, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(56, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BSearchLookUpEditUloha
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(257, 95)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(332, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(56, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BSearchLookUpEditZariadenie
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(257, 119)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(332, 24)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(56, 13)
        '
        'layHistoria
        '
        Me.layHistoria.Control = Me.BCheckEditHistoria
        Me.layHistoria.FillControlToClientArea = False
        Me.layHistoria.Location = New System.Drawing.Point(472, 0)
        Me.layHistoria.MaxSize = New System.Drawing.Size(117, 23)
        Me.layHistoria.MinSize = New System.Drawing.Size(117, 23)
        Me.layHistoria.Name = "layHistoria"
        Me.layHistoria.Size = New System.Drawing.Size(117, 23)
        Me.layHistoria.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layHistoria.TextSize = New System.Drawing.Size(0, 0)
        Me.layHistoria.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BXtraTabControl1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 143)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(589, 151)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BDateEditKoniec
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 95)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(247, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BTimeEditPocSum
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 119)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(139, 24)
        Me.LayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(80, 13)
        Me.LayoutControlItem19.TextToControlDistance = 5
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BLookUpEditDruhPrace
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(257, 71)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(332, 24)
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(56, 13)
        '
        'EditPracaN
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditPracaN.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditPracaN"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditDruhPrace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKontakt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        Me.BXtraTabPagePopisPrace.ResumeLayout(False)
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl2.ResumeLayout(False)
        CType(Me.BMemoEditPopisPrace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditHistoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditUloha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditPripad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCestaMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCestaHod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCestaKm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditPocSum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPracZarad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVozidlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEdit1Trvanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditKoniec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKoniec.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKoniec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFakturovatMaterial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFakturovatPracu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditMaterial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVykonal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPrevadzka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layHistoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
