<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditOsvedcenie
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOsvedcenie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoDruhOsvedcenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BDateEditPlatnostDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditPlatnostOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPageDruhySkolenia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageSkupiny = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BCheckEditNezahrnatDoPlanuSkol = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXnoOpakovaneSkolenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSkolenieKurz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNezahrnatDoPlanuSkol = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPlatnostOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPlatnostDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDruhOsvedcenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSearchLookUpEditLinqOsoba = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoDruhOsvedcenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BCheckEditNezahrnatDoPlanuSkol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoOpakovaneSkolenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSkolenieKurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNezahrnatDoPlanuSkol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPlatnostOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPlatnostDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDruhOsvedcenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(534, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqOsoba)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhOsvedcenia)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatnostDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatnostOd)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNezahrnatDoPlanuSkol)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoOpakovaneSkolenie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(534, 486)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLookUpEditXnoDruhOsvedcenia
        '
        Me.BLookUpEditXnoDruhOsvedcenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhOsvedcenia.DetailMember = Nothing
        Me.BLookUpEditXnoDruhOsvedcenia.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhOsvedcenia.EnterIndex = 0
        Me.BLookUpEditXnoDruhOsvedcenia.EnterStop = False
        Me.BLookUpEditXnoDruhOsvedcenia.Funkcie = Nothing
        Me.BLookUpEditXnoDruhOsvedcenia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhOsvedcenia.Location = New System.Drawing.Point(359, 36)
        Me.BLookUpEditXnoDruhOsvedcenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhOsvedcenia.Name = "BLookUpEditXnoDruhOsvedcenia"
        Me.BLookUpEditXnoDruhOsvedcenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhOsvedcenia.NoUpAndDown = True
        Me.BLookUpEditXnoDruhOsvedcenia.ParentObject = Nothing
        Me.BLookUpEditXnoDruhOsvedcenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhOsvedcenia.Size = New System.Drawing.Size(163, 20)
        Me.BLookUpEditXnoDruhOsvedcenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhOsvedcenia.TabIndex = 12
        Me.BLookUpEditXnoDruhOsvedcenia.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhOsvedcenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhOsvedcenia.VypniNovy = False
        Me.BLookUpEditXnoDruhOsvedcenia.VypniTriBodkyTlacitka = False
        '
        'BDateEditPlatnostDo
        '
        Me.BDateEditPlatnostDo.EditValue = Nothing
        Me.BDateEditPlatnostDo.EnterIndex = 0
        Me.BDateEditPlatnostDo.EnterStop = False
        Me.BDateEditPlatnostDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnostDo.Location = New System.Drawing.Point(359, 84)
        Me.BDateEditPlatnostDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlatnostDo.Name = "BDateEditPlatnostDo"
        Me.BDateEditPlatnostDo.NoUpAndDown = True
        Me.BDateEditPlatnostDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnostDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnostDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnostDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnostDo.Size = New System.Drawing.Size(163, 20)
        Me.BDateEditPlatnostDo.StyleController = Me.BLayoutControl1
        Me.BDateEditPlatnostDo.TabIndex = 11
        '
        'BDateEditPlatnostOd
        '
        Me.BDateEditPlatnostOd.EditValue = Nothing
        Me.BDateEditPlatnostOd.EnterIndex = 0
        Me.BDateEditPlatnostOd.EnterStop = False
        Me.BDateEditPlatnostOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnostOd.Location = New System.Drawing.Point(102, 84)
        Me.BDateEditPlatnostOd.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlatnostOd.Name = "BDateEditPlatnostOd"
        Me.BDateEditPlatnostOd.NoUpAndDown = True
        Me.BDateEditPlatnostOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnostOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnostOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnostOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnostOd.Size = New System.Drawing.Size(163, 20)
        Me.BDateEditPlatnostOd.StyleController = Me.BLayoutControl1
        Me.BDateEditPlatnostOd.TabIndex = 10
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(12, 155)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPageDruhySkolenia
        Me.BXtraTabControl1.Size = New System.Drawing.Size(510, 319)
        Me.BXtraTabControl1.TabIndex = 9
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageDruhySkolenia, Me.BXtraTabPageSkupiny, Me.BXtraTabPagePrilohy, Me.BXtraTabPagePoznamky})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPageDruhySkolenia
        '
        Me.BXtraTabPageDruhySkolenia.ImageOptions.Image = My.Resources.Resources.book_update
        Me.BXtraTabPageDruhySkolenia.Name = "BXtraTabPageDruhySkolenia"
        Me.BXtraTabPageDruhySkolenia.PageVisibleByUser = True
        Me.BXtraTabPageDruhySkolenia.PageVisibleOnFirstStart = True
        Me.BXtraTabPageDruhySkolenia.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageDruhySkolenia.Size = New System.Drawing.Size(504, 288)
        Me.BXtraTabPageDruhySkolenia.Text = "Druhy školenia"
        Me.BXtraTabPageDruhySkolenia.Visibility = True
        '
        'BXtraTabPageSkupiny
        '
        Me.BXtraTabPageSkupiny.ImageOptions.Image = My.Resources.Resources.book_check
        Me.BXtraTabPageSkupiny.Name = "BXtraTabPageSkupiny"
        Me.BXtraTabPageSkupiny.PageVisibleByUser = True
        Me.BXtraTabPageSkupiny.PageVisibleOnFirstStart = True
        Me.BXtraTabPageSkupiny.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageSkupiny.Size = New System.Drawing.Size(504, 288)
        Me.BXtraTabPageSkupiny.Text = "Skupiny"
        Me.BXtraTabPageSkupiny.Visibility = True
        '
        'BXtraTabPagePrilohy
        '
        Me.BXtraTabPagePrilohy.ImageOptions.Image = CType(resources.GetObject("BXtraTabPagePrilohy.ImageOptions.Image"), System.Drawing.Image)
        Me.BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        Me.BXtraTabPagePrilohy.PageVisibleByUser = True
        Me.BXtraTabPagePrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrilohy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrilohy.Size = New System.Drawing.Size(504, 288)
        Me.BXtraTabPagePrilohy.Text = "Prílohy"
        Me.BXtraTabPagePrilohy.Visibility = True
        '
        'BXtraTabPagePoznamky
        '
        Me.BXtraTabPagePoznamky.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.BXtraTabPagePoznamky.Name = "BXtraTabPagePoznamky"
        Me.BXtraTabPagePoznamky.PageVisibleByUser = True
        Me.BXtraTabPagePoznamky.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoznamky.Size = New System.Drawing.Size(504, 288)
        Me.BXtraTabPagePoznamky.Text = "Poznámky"
        Me.BXtraTabPagePoznamky.Visibility = True
        '
        'BCheckEditNezahrnatDoPlanuSkol
        '
        Me.BCheckEditNezahrnatDoPlanuSkol.EnterIndex = 0
        Me.BCheckEditNezahrnatDoPlanuSkol.EnterStop = False
        Me.BCheckEditNezahrnatDoPlanuSkol.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNezahrnatDoPlanuSkol.Location = New System.Drawing.Point(12, 132)
        Me.BCheckEditNezahrnatDoPlanuSkol.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNezahrnatDoPlanuSkol.Name = "BCheckEditNezahrnatDoPlanuSkol"
        Me.BCheckEditNezahrnatDoPlanuSkol.Properties.Caption = "Túto osobu nezahŕňať do plánovaných školeni"
        Me.BCheckEditNezahrnatDoPlanuSkol.Size = New System.Drawing.Size(510, 19)
        Me.BCheckEditNezahrnatDoPlanuSkol.StyleController = Me.BLayoutControl1
        Me.BCheckEditNezahrnatDoPlanuSkol.TabIndex = 8
        '
        'BLookUpEditXnoOpakovaneSkolenie
        '
        Me.BLookUpEditXnoOpakovaneSkolenie.DajLenPrezeranie = False
        Me.BLookUpEditXnoOpakovaneSkolenie.DetailMember = Nothing
        Me.BLookUpEditXnoOpakovaneSkolenie.EditValueObject = Nothing
        Me.BLookUpEditXnoOpakovaneSkolenie.EnterIndex = 0
        Me.BLookUpEditXnoOpakovaneSkolenie.EnterStop = False
        Me.BLookUpEditXnoOpakovaneSkolenie.Funkcie = Nothing
        Me.BLookUpEditXnoOpakovaneSkolenie.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoOpakovaneSkolenie.Location = New System.Drawing.Point(102, 108)
        Me.BLookUpEditXnoOpakovaneSkolenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoOpakovaneSkolenie.Name = "BLookUpEditXnoOpakovaneSkolenie"
        Me.BLookUpEditXnoOpakovaneSkolenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoOpakovaneSkolenie.NoUpAndDown = True
        Me.BLookUpEditXnoOpakovaneSkolenie.ParentObject = Nothing
        Me.BLookUpEditXnoOpakovaneSkolenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoOpakovaneSkolenie.Size = New System.Drawing.Size(420, 20)
        Me.BLookUpEditXnoOpakovaneSkolenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoOpakovaneSkolenie.TabIndex = 7
        Me.BLookUpEditXnoOpakovaneSkolenie.VypniEditTlacitka = False
        Me.BLookUpEditXnoOpakovaneSkolenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoOpakovaneSkolenie.VypniNovy = False
        Me.BLookUpEditXnoOpakovaneSkolenie.VypniTriBodkyTlacitka = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(102, 60)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(420, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 6
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditCislo.Location = New System.Drawing.Point(102, 36)
        Me.BTextEditCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.Size = New System.Drawing.Size(163, 20)
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditCislo.TabIndex = 5
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItemSkolenieKurz, Me.BLayoutControlItemNezahrnatDoPlanuSkol, Me.BLayoutControlItem6, Me.BLayoutControlItemPlatnostOd, Me.BLayoutControlItemPlatnostDo, Me.BLayoutControlItemDruhOsvedcenia, Me.BLayoutControlItem4})
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(534, 486)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditCislo
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(257, 24)
        Me.BLayoutControlItem2.Text = "Číslo osvedčenia"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(87, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditNazov
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(514, 24)
        Me.BLayoutControlItem3.Text = "Názov osvedčenia"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(87, 13)
        '
        'BLayoutControlItemSkolenieKurz
        '
        Me.BLayoutControlItemSkolenieKurz.Control = Me.BLookUpEditXnoOpakovaneSkolenie
        Me.BLayoutControlItemSkolenieKurz.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemSkolenieKurz.Name = "BLayoutControlItemSkolenieKurz"
        Me.BLayoutControlItemSkolenieKurz.Size = New System.Drawing.Size(514, 24)
        Me.BLayoutControlItemSkolenieKurz.Text = "Školenie / kurz"
        Me.BLayoutControlItemSkolenieKurz.TextSize = New System.Drawing.Size(87, 13)
        '
        'BLayoutControlItemNezahrnatDoPlanuSkol
        '
        Me.BLayoutControlItemNezahrnatDoPlanuSkol.Control = Me.BCheckEditNezahrnatDoPlanuSkol
        Me.BLayoutControlItemNezahrnatDoPlanuSkol.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItemNezahrnatDoPlanuSkol.Name = "BLayoutControlItemNezahrnatDoPlanuSkol"
        Me.BLayoutControlItemNezahrnatDoPlanuSkol.Size = New System.Drawing.Size(514, 23)
        Me.BLayoutControlItemNezahrnatDoPlanuSkol.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemNezahrnatDoPlanuSkol.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BXtraTabControl1
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 143)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(514, 323)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItemPlatnostOd
        '
        Me.BLayoutControlItemPlatnostOd.Control = Me.BDateEditPlatnostOd
        Me.BLayoutControlItemPlatnostOd.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemPlatnostOd.Name = "BLayoutControlItemPlatnostOd"
        Me.BLayoutControlItemPlatnostOd.Size = New System.Drawing.Size(257, 24)
        Me.BLayoutControlItemPlatnostOd.Text = "Platnosť od"
        Me.BLayoutControlItemPlatnostOd.TextSize = New System.Drawing.Size(87, 13)
        '
        'BLayoutControlItemPlatnostDo
        '
        Me.BLayoutControlItemPlatnostDo.Control = Me.BDateEditPlatnostDo
        Me.BLayoutControlItemPlatnostDo.Location = New System.Drawing.Point(257, 72)
        Me.BLayoutControlItemPlatnostDo.Name = "BLayoutControlItemPlatnostDo"
        Me.BLayoutControlItemPlatnostDo.Size = New System.Drawing.Size(257, 24)
        Me.BLayoutControlItemPlatnostDo.Text = "Platnosť do"
        Me.BLayoutControlItemPlatnostDo.TextSize = New System.Drawing.Size(87, 13)
        '
        'BLayoutControlItemDruhOsvedcenia
        '
        Me.BLayoutControlItemDruhOsvedcenia.Control = Me.BLookUpEditXnoDruhOsvedcenia
        Me.BLayoutControlItemDruhOsvedcenia.Location = New System.Drawing.Point(257, 24)
        Me.BLayoutControlItemDruhOsvedcenia.Name = "BLayoutControlItemDruhOsvedcenia"
        Me.BLayoutControlItemDruhOsvedcenia.Size = New System.Drawing.Size(257, 24)
        Me.BLayoutControlItemDruhOsvedcenia.Text = "Druh osvedčenia"
        Me.BLayoutControlItemDruhOsvedcenia.TextSize = New System.Drawing.Size(87, 13)
        '
        'BSearchLookUpEditLinqOsoba
        '
        Me.BSearchLookUpEditLinqOsoba.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqOsoba.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqOsoba.DetailMember = Nothing
        Me.BSearchLookUpEditLinqOsoba.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqOsoba.EnterIndex = 0
        Me.BSearchLookUpEditLinqOsoba.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqOsoba.EnterStop = False
        Me.BSearchLookUpEditLinqOsoba.Funkcie = Nothing
        Me.BSearchLookUpEditLinqOsoba.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqOsoba.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqOsoba.Location = New System.Drawing.Point(102, 12)
        Me.BSearchLookUpEditLinqOsoba.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqOsoba.Name = "BSearchLookUpEditLinqOsoba"
        Me.BSearchLookUpEditLinqOsoba.NoUpAndDown = True
        Me.BSearchLookUpEditLinqOsoba.OknoZVonka = False
        Me.BSearchLookUpEditLinqOsoba.ParentObject = Nothing
        Me.BSearchLookUpEditLinqOsoba.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqOsoba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqOsoba.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqOsoba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqOsoba.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqOsoba.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqOsoba.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditLinqOsoba.Size = New System.Drawing.Size(420, 20)
        Me.BSearchLookUpEditLinqOsoba.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqOsoba.TabIndex = 13
        Me.BSearchLookUpEditLinqOsoba.View = Nothing
        Me.BSearchLookUpEditLinqOsoba.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqOsoba.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqOsoba.ZapniPictureButtons = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BSearchLookUpEditLinqOsoba
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(514, 24)
        Me.BLayoutControlItem4.Text = "Osoba"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(87, 13)
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'EditOsvedcenie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(534, 561)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditOsvedcenie"
        Me.Text = "Osvedčenie osoby"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoDruhOsvedcenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.BCheckEditNezahrnatDoPlanuSkol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoOpakovaneSkolenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSkolenieKurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNezahrnatDoPlanuSkol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPlatnostOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPlatnostDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDruhOsvedcenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoOpakovaneSkolenie As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItemSkolenieKurz As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNezahrnatDoPlanuSkol As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemNezahrnatDoPlanuSkol As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPageDruhySkolenia As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageSkupiny As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPagePoznamky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BDateEditPlatnostDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditPlatnostOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemPlatnostOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPlatnostDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhOsvedcenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItemDruhOsvedcenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqOsoba As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
End Class
