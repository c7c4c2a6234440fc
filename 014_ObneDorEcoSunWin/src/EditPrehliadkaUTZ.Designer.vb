<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditPrehliadkaUTZ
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPrehliadkaUTZ))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPageNedostatky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BTextEditPopisStavu = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditVyradene = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVyhovuje = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXnoStav = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditPopisPrehliadky = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoVykonavatel = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoDruhPrehliadky = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.DurationEditPrehliadka = New DevExpress.XtraScheduler.UI.DurationEdit()
        Me.BCheckEditPripomienka = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditPritomny = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoVykonal = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BDateEditDatumVykonania = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditDokoncena = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKalendar = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXnoZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BDateEditDatumPlan = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupOznaceniePrehliadky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupVykonanie = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyradene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyhovuje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopisPrehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoVykonavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhPrehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DurationEditPrehliadka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPripomienka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPritomny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoVykonal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVykonania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVykonania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDokoncena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKalendar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPlan.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPlan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupOznaceniePrehliadky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupVykonanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 517)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(784, 44)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopisStavu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyradene)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyhovuje)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoStav)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopisPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoVykonavatel)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.DurationEditPrehliadka)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPripomienka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPritomny)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoVykonal)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVykonania)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDokoncena)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKalendar)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumPlan)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(784, 486)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(5, 261)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPageNedostatky
        Me.BXtraTabControl1.Size = New System.Drawing.Size(774, 220)
        Me.BXtraTabControl1.TabIndex = 20
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageNedostatky, Me.BXtraTabPagePrilohy, Me.BXtraTabPagePoznamky})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPageNedostatky
        '
        Me.BXtraTabPageNedostatky.Image = My.Resources.Resources.warning
        Me.BXtraTabPageNedostatky.Name = "BXtraTabPageNedostatky"
        Me.BXtraTabPageNedostatky.PageVisibleByUser = True
        Me.BXtraTabPageNedostatky.PageVisibleOnFirstStart = True
        Me.BXtraTabPageNedostatky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageNedostatky.Size = New System.Drawing.Size(768, 189)
        Me.BXtraTabPageNedostatky.Text = "Nedostatky"
        Me.BXtraTabPageNedostatky.Visibility = True
        '
        'BXtraTabPagePrilohy
        '
        Me.BXtraTabPagePrilohy.Image = My.Resources.Resources.Paper_Clip
        Me.BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        Me.BXtraTabPagePrilohy.PageVisibleByUser = True
        Me.BXtraTabPagePrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrilohy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrilohy.Size = New System.Drawing.Size(768, 189)
        Me.BXtraTabPagePrilohy.Text = "Prílohy"
        Me.BXtraTabPagePrilohy.Visibility = True
        '
        'BXtraTabPagePoznamky
        '
        Me.BXtraTabPagePoznamky.Image = My.Resources.Resources.BO_Note
        Me.BXtraTabPagePoznamky.Name = "BXtraTabPagePoznamky"
        Me.BXtraTabPagePoznamky.PageVisibleByUser = True
        Me.BXtraTabPagePoznamky.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoznamky.Size = New System.Drawing.Size(768, 189)
        Me.BXtraTabPagePoznamky.Text = "Poznámky"
        Me.BXtraTabPagePoznamky.Visibility = True
        '
        'BTextEditPopisStavu
        '
        Me.BTextEditPopisStavu.EnterIndex = 0
        Me.BTextEditPopisStavu.EnterStop = False
        Me.BTextEditPopisStavu.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopisStavu.Location = New System.Drawing.Point(500, 227)
        Me.BTextEditPopisStavu.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopisStavu.Name = "BTextEditPopisStavu"
        Me.BTextEditPopisStavu.NoUpAndDown = True
        Me.BTextEditPopisStavu.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopisStavu.Size = New System.Drawing.Size(276, 20)
        Me.BTextEditPopisStavu.StyleController = Me.BLayoutControl1
        Me.BTextEditPopisStavu.TabIndex = 19
        '
        'BCheckEditVyradene
        '
        Me.BCheckEditVyradene.EnterIndex = 0
        Me.BCheckEditVyradene.EnterStop = False
        Me.BCheckEditVyradene.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVyradene.Location = New System.Drawing.Point(412, 204)
        Me.BCheckEditVyradene.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVyradene.Name = "BCheckEditVyradene"
        Me.BCheckEditVyradene.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BCheckEditVyradene.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.BCheckEditVyradene.Properties.Appearance.Options.UseFont = True
        Me.BCheckEditVyradene.Properties.Appearance.Options.UseForeColor = True
        Me.BCheckEditVyradene.Properties.Caption = "Zariadenie je vyradené z prevádzky"
        Me.BCheckEditVyradene.Size = New System.Drawing.Size(364, 19)
        Me.BCheckEditVyradene.StyleController = Me.BLayoutControl1
        Me.BCheckEditVyradene.TabIndex = 18
        '
        'BCheckEditVyhovuje
        '
        Me.BCheckEditVyhovuje.EnterIndex = 0
        Me.BCheckEditVyhovuje.EnterStop = False
        Me.BCheckEditVyhovuje.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVyhovuje.Location = New System.Drawing.Point(412, 181)
        Me.BCheckEditVyhovuje.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVyhovuje.Name = "BCheckEditVyhovuje"
        Me.BCheckEditVyhovuje.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BCheckEditVyhovuje.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.BCheckEditVyhovuje.Properties.Appearance.Options.UseFont = True
        Me.BCheckEditVyhovuje.Properties.Appearance.Options.UseForeColor = True
        Me.BCheckEditVyhovuje.Properties.Caption = "Zariadenie vyhovuje prevádzke"
        Me.BCheckEditVyhovuje.Size = New System.Drawing.Size(364, 19)
        Me.BCheckEditVyhovuje.StyleController = Me.BLayoutControl1
        Me.BCheckEditVyhovuje.TabIndex = 17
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
        Me.BLookUpEditXnoStav.Location = New System.Drawing.Point(500, 157)
        Me.BLookUpEditXnoStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoStav.Name = "BLookUpEditXnoStav"
        Me.BLookUpEditXnoStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoStav.NoUpAndDown = True
        Me.BLookUpEditXnoStav.ParentObject = Nothing
        Me.BLookUpEditXnoStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoStav.Size = New System.Drawing.Size(276, 20)
        Me.BLookUpEditXnoStav.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoStav.TabIndex = 16
        Me.BLookUpEditXnoStav.VypniEditTlacitka = False
        Me.BLookUpEditXnoStav.VypniGridTlacitko = False
        Me.BLookUpEditXnoStav.VypniTriBodkyTlacitka = False
        '
        'BTextEditPopisPrehliadky
        '
        Me.BTextEditPopisPrehliadky.EnterIndex = 0
        Me.BTextEditPopisPrehliadky.EnterStop = False
        Me.BTextEditPopisPrehliadky.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopisPrehliadky.Location = New System.Drawing.Point(500, 80)
        Me.BTextEditPopisPrehliadky.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopisPrehliadky.Name = "BTextEditPopisPrehliadky"
        Me.BTextEditPopisPrehliadky.NoUpAndDown = True
        Me.BTextEditPopisPrehliadky.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopisPrehliadky.Size = New System.Drawing.Size(276, 20)
        Me.BTextEditPopisPrehliadky.StyleController = Me.BLayoutControl1
        Me.BTextEditPopisPrehliadky.TabIndex = 15
        '
        'BLookUpEditXnoVykonavatel
        '
        Me.BLookUpEditXnoVykonavatel.DajLenPrezeranie = False
        Me.BLookUpEditXnoVykonavatel.DetailMember = Nothing
        Me.BLookUpEditXnoVykonavatel.EditValueObject = Nothing
        Me.BLookUpEditXnoVykonavatel.EnterIndex = 0
        Me.BLookUpEditXnoVykonavatel.EnterStop = False
        Me.BLookUpEditXnoVykonavatel.Funkcie = Nothing
        Me.BLookUpEditXnoVykonavatel.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoVykonavatel.Location = New System.Drawing.Point(500, 56)
        Me.BLookUpEditXnoVykonavatel.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVykonavatel.Name = "BLookUpEditXnoVykonavatel"
        Me.BLookUpEditXnoVykonavatel.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVykonavatel.NoUpAndDown = True
        Me.BLookUpEditXnoVykonavatel.ParentObject = Nothing
        Me.BLookUpEditXnoVykonavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoVykonavatel.Size = New System.Drawing.Size(276, 20)
        Me.BLookUpEditXnoVykonavatel.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVykonavatel.TabIndex = 14
        Me.BLookUpEditXnoVykonavatel.VypniEditTlacitka = False
        Me.BLookUpEditXnoVykonavatel.VypniGridTlacitko = False
        Me.BLookUpEditXnoVykonavatel.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoDruhPrehliadky
        '
        Me.BLookUpEditXnoDruhPrehliadky.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhPrehliadky.DetailMember = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.EnterIndex = 0
        Me.BLookUpEditXnoDruhPrehliadky.EnterStop = False
        Me.BLookUpEditXnoDruhPrehliadky.Funkcie = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhPrehliadky.Location = New System.Drawing.Point(500, 32)
        Me.BLookUpEditXnoDruhPrehliadky.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhPrehliadky.Name = "BLookUpEditXnoDruhPrehliadky"
        Me.BLookUpEditXnoDruhPrehliadky.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhPrehliadky.NoUpAndDown = True
        Me.BLookUpEditXnoDruhPrehliadky.ParentObject = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhPrehliadky.Size = New System.Drawing.Size(276, 20)
        Me.BLookUpEditXnoDruhPrehliadky.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhPrehliadky.TabIndex = 13
        Me.BLookUpEditXnoDruhPrehliadky.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhPrehliadky.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhPrehliadky.VypniTriBodkyTlacitka = False
        '
        'DurationEditPrehliadka
        '
        Me.DurationEditPrehliadka.Location = New System.Drawing.Point(189, 103)
        Me.DurationEditPrehliadka.MenuManager = Me.BarManagerEdit
        Me.DurationEditPrehliadka.Name = "DurationEditPrehliadka"
        Me.DurationEditPrehliadka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DurationEditPrehliadka.Properties.DisabledStateText = Nothing
        Me.DurationEditPrehliadka.Properties.ShowEmptyItem = False
        Me.DurationEditPrehliadka.Size = New System.Drawing.Size(183, 20)
        Me.DurationEditPrehliadka.StyleController = Me.BLayoutControl1
        Me.DurationEditPrehliadka.TabIndex = 12
        '
        'BCheckEditPripomienka
        '
        Me.BCheckEditPripomienka.EnterIndex = 0
        Me.BCheckEditPripomienka.EnterStop = False
        Me.BCheckEditPripomienka.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPripomienka.Location = New System.Drawing.Point(8, 103)
        Me.BCheckEditPripomienka.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPripomienka.Name = "BCheckEditPripomienka"
        Me.BCheckEditPripomienka.Properties.Caption = "Pripomienka"
        Me.BCheckEditPripomienka.Size = New System.Drawing.Size(171, 19)
        Me.BCheckEditPripomienka.StyleController = Me.BLayoutControl1
        Me.BCheckEditPripomienka.TabIndex = 11
        '
        'BTextEditPritomny
        '
        Me.BTextEditPritomny.EnterIndex = 0
        Me.BTextEditPritomny.EnterStop = False
        Me.BTextEditPritomny.HodnotaAutomatickyPamatat = False
        Me.BTextEditPritomny.Location = New System.Drawing.Point(96, 228)
        Me.BTextEditPritomny.MenuManager = Me.BarManagerEdit
        Me.BTextEditPritomny.Name = "BTextEditPritomny"
        Me.BTextEditPritomny.NoUpAndDown = True
        Me.BTextEditPritomny.ReadOnlyKeepNormalColors = True
        Me.BTextEditPritomny.Size = New System.Drawing.Size(276, 20)
        Me.BTextEditPritomny.StyleController = Me.BLayoutControl1
        Me.BTextEditPritomny.TabIndex = 10
        '
        'BLookUpEditXnoVykonal
        '
        Me.BLookUpEditXnoVykonal.DajLenPrezeranie = False
        Me.BLookUpEditXnoVykonal.DetailMember = Nothing
        Me.BLookUpEditXnoVykonal.EditValueObject = Nothing
        Me.BLookUpEditXnoVykonal.EnterIndex = 0
        Me.BLookUpEditXnoVykonal.EnterStop = False
        Me.BLookUpEditXnoVykonal.Funkcie = Nothing
        Me.BLookUpEditXnoVykonal.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoVykonal.Location = New System.Drawing.Point(96, 204)
        Me.BLookUpEditXnoVykonal.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVykonal.Name = "BLookUpEditXnoVykonal"
        Me.BLookUpEditXnoVykonal.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVykonal.NoUpAndDown = True
        Me.BLookUpEditXnoVykonal.ParentObject = Nothing
        Me.BLookUpEditXnoVykonal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoVykonal.Size = New System.Drawing.Size(276, 20)
        Me.BLookUpEditXnoVykonal.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVykonal.TabIndex = 9
        Me.BLookUpEditXnoVykonal.VypniEditTlacitka = False
        Me.BLookUpEditXnoVykonal.VypniGridTlacitko = False
        Me.BLookUpEditXnoVykonal.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatumVykonania
        '
        Me.BDateEditDatumVykonania.EditValue = Nothing
        Me.BDateEditDatumVykonania.EnterIndex = 0
        Me.BDateEditDatumVykonania.EnterStop = False
        Me.BDateEditDatumVykonania.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVykonania.Location = New System.Drawing.Point(96, 180)
        Me.BDateEditDatumVykonania.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumVykonania.Name = "BDateEditDatumVykonania"
        Me.BDateEditDatumVykonania.NoUpAndDown = True
        Me.BDateEditDatumVykonania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumVykonania.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumVykonania.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVykonania.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVykonania.Size = New System.Drawing.Size(276, 20)
        Me.BDateEditDatumVykonania.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumVykonania.TabIndex = 8
        '
        'BCheckEditDokoncena
        '
        Me.BCheckEditDokoncena.EnterIndex = 0
        Me.BCheckEditDokoncena.EnterStop = False
        Me.BCheckEditDokoncena.HodnotaAutomatickyPamatat = False
        Me.BCheckEditDokoncena.Location = New System.Drawing.Point(8, 157)
        Me.BCheckEditDokoncena.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDokoncena.Name = "BCheckEditDokoncena"
        Me.BCheckEditDokoncena.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BCheckEditDokoncena.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.BCheckEditDokoncena.Properties.Appearance.Options.UseFont = True
        Me.BCheckEditDokoncena.Properties.Appearance.Options.UseForeColor = True
        Me.BCheckEditDokoncena.Properties.Caption = "Prehliadka vykonaná"
        Me.BCheckEditDokoncena.Size = New System.Drawing.Size(364, 19)
        Me.BCheckEditDokoncena.StyleController = Me.BLayoutControl1
        Me.BCheckEditDokoncena.TabIndex = 7
        '
        'BCheckEditKalendar
        '
        Me.BCheckEditKalendar.EnterIndex = 0
        Me.BCheckEditKalendar.EnterStop = False
        Me.BCheckEditKalendar.HodnotaAutomatickyPamatat = False
        Me.BCheckEditKalendar.Location = New System.Drawing.Point(8, 80)
        Me.BCheckEditKalendar.MenuManager = Me.BarManagerEdit
        Me.BCheckEditKalendar.Name = "BCheckEditKalendar"
        Me.BCheckEditKalendar.Properties.Caption = "Zobraziť v kalendári"
        Me.BCheckEditKalendar.Size = New System.Drawing.Size(364, 19)
        Me.BCheckEditKalendar.StyleController = Me.BLayoutControl1
        Me.BCheckEditKalendar.TabIndex = 6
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
        Me.BLookUpEditXnoZodpovedny.Location = New System.Drawing.Point(96, 56)
        Me.BLookUpEditXnoZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZodpovedny.Name = "BLookUpEditXnoZodpovedny"
        Me.BLookUpEditXnoZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZodpovedny.NoUpAndDown = True
        Me.BLookUpEditXnoZodpovedny.ParentObject = Nothing
        Me.BLookUpEditXnoZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoZodpovedny.Size = New System.Drawing.Size(276, 20)
        Me.BLookUpEditXnoZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZodpovedny.TabIndex = 5
        Me.BLookUpEditXnoZodpovedny.VypniEditTlacitka = False
        Me.BLookUpEditXnoZodpovedny.VypniGridTlacitko = False
        Me.BLookUpEditXnoZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatumPlan
        '
        Me.BDateEditDatumPlan.EditValue = Nothing
        Me.BDateEditDatumPlan.EnterIndex = 0
        Me.BDateEditDatumPlan.EnterStop = False
        Me.BDateEditDatumPlan.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumPlan.Location = New System.Drawing.Point(96, 32)
        Me.BDateEditDatumPlan.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumPlan.Name = "BDateEditDatumPlan"
        Me.BDateEditDatumPlan.NoUpAndDown = True
        Me.BDateEditDatumPlan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumPlan.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumPlan.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumPlan.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumPlan.Size = New System.Drawing.Size(276, 20)
        Me.BDateEditDatumPlan.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumPlan.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlGroupOznaceniePrehliadky, Me.LayoutControlGroupVykonanie})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 486)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BXtraTabControl1
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 256)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(784, 230)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlGroupOznaceniePrehliadky
        '
        Me.LayoutControlGroupOznaceniePrehliadky.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroupOznaceniePrehliadky.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroupOznaceniePrehliadky.CaptionImage = My.Resources.Resources.calendar_execute
        Me.LayoutControlGroupOznaceniePrehliadky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.EmptySpaceItem2, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12})
        Me.LayoutControlGroupOznaceniePrehliadky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupOznaceniePrehliadky.Name = "LayoutControlGroupOznaceniePrehliadky"
        Me.LayoutControlGroupOznaceniePrehliadky.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupOznaceniePrehliadky.Size = New System.Drawing.Size(784, 131)
        Me.LayoutControlGroupOznaceniePrehliadky.Text = "Označenie prehliadky"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditDatumPlan
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(374, 27)
        Me.LayoutControlItem1.Text = "Plánovaný termín"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXnoZodpovedny
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(374, 24)
        Me.LayoutControlItem2.Text = "Zodpovedný"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditKalendar
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(374, 23)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCheckEditPripomienka
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 5)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(181, 27)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.DurationEditPrehliadka
        Me.LayoutControlItem9.Location = New System.Drawing.Point(181, 74)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 5)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(193, 27)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(374, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(30, 101)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditXnoDruhPrehliadky
        Me.LayoutControlItem10.Location = New System.Drawing.Point(404, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(374, 27)
        Me.LayoutControlItem10.Text = "Druh prehliadky"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLookUpEditXnoVykonavatel
        Me.LayoutControlItem11.Location = New System.Drawing.Point(404, 27)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(374, 24)
        Me.LayoutControlItem11.Text = "Vykonávateľ"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditPopisPrehliadky
        Me.LayoutControlItem12.Location = New System.Drawing.Point(404, 51)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(374, 50)
        Me.LayoutControlItem12.Text = "Popis prehliadky"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlGroupVykonanie
        '
        Me.LayoutControlGroupVykonanie.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroupVykonanie.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroupVykonanie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem4, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16})
        Me.LayoutControlGroupVykonanie.Location = New System.Drawing.Point(0, 131)
        Me.LayoutControlGroupVykonanie.Name = "LayoutControlGroupVykonanie"
        Me.LayoutControlGroupVykonanie.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupVykonanie.Size = New System.Drawing.Size(784, 125)
        Me.LayoutControlGroupVykonanie.Text = "Vykonanie prehliadky"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditDokoncena
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(374, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BDateEditDatumVykonania
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(374, 24)
        Me.LayoutControlItem5.Text = "Dátum vykonania"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditXnoVykonal
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(374, 24)
        Me.LayoutControlItem6.Text = "Vykonal"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditPritomny
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 5)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(374, 27)
        Me.LayoutControlItem7.Text = "Prítomný"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(83, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(374, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(30, 101)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BLookUpEditXnoStav
        Me.LayoutControlItem13.Location = New System.Drawing.Point(404, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 2)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(374, 27)
        Me.LayoutControlItem13.Text = "Stav zariadenia"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCheckEditVyhovuje
        Me.LayoutControlItem14.Location = New System.Drawing.Point(404, 27)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(374, 23)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BCheckEditVyradene
        Me.LayoutControlItem15.Location = New System.Drawing.Point(404, 50)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(374, 23)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditPopisStavu
        Me.LayoutControlItem16.Location = New System.Drawing.Point(404, 73)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 5)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(374, 28)
        Me.LayoutControlItem16.Text = "Popis stavu"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(83, 13)
        '
        'EditPrehliadkaUTZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPrehliadkaUTZ"
        Me.Text = "Prehliadka"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyradene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyhovuje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopisPrehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVykonavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhPrehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DurationEditPrehliadka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPripomienka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPritomny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVykonal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVykonania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVykonania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDokoncena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKalendar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPlan.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPlan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupOznaceniePrehliadky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupVykonanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BDateEditDatumPlan As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoZodpovedny As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKalendar As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditDokoncena As Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumVykonania As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoVykonal As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPritomny As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPripomienka As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents DurationEditPrehliadka As DevExpress.XtraScheduler.UI.DurationEdit
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhPrehliadky As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoVykonavatel As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPopisPrehliadky As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoStav As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVyhovuje As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVyradene As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPopisStavu As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPageNedostatky As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePrilohy As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoznamky As Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupOznaceniePrehliadky As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroupVykonanie As Fw.Win.bLayoutControlGroup
End Class
