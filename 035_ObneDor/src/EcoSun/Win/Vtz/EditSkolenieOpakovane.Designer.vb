Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditSkolenieOpakovane
    Inherits Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSkolenieOpakovane))
        Me.BLayoutControl1 = New obnedor.Fw.Win.bLayoutControl()
        Me.BTextEditSkolenaOsoba = New ObneDor.Fw.Win.bTextEdit()
        Me.BMemoEditPopisUlohy = New ObneDor.Fw.Win.bMemoEdit()
        Me.BTextEditSkolenieZadanie = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumSkolenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditKalendar = New obnedor.Fw.Win.bCheckEdit()
        Me.BCheckEditDokoncene = New obnedor.Fw.Win.bCheckEdit()
        Me.BDateEditPlanovanyTermin = New obnedor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New obnedor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New obnedor.Fw.Win.bLayoutControlItem()
        Me.LCGroupDokoncene = New obnedor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New obnedor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New obnedor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New obnedor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New obnedor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New obnedor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditXnoZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditSkolenaOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopisUlohy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSkolenieZadanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumSkolenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumSkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKalendar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDokoncene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlanovanyTermin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlanovanyTermin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCGroupDokoncene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSkolenaOsoba)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopisUlohy)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSkolenieZadanie)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumSkolenia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKalendar)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDokoncene)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlanovanyTermin)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZodpovedny)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(718, 184, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditSkolenaOsoba
        '
        resources.ApplyResources(Me.BTextEditSkolenaOsoba, "BTextEditSkolenaOsoba")
        Me.BTextEditSkolenaOsoba.EnterIndex = 0
        Me.BTextEditSkolenaOsoba.EnterMoveNextControl = True
        Me.BTextEditSkolenaOsoba.EnterStop = False
        Me.BTextEditSkolenaOsoba.HodnotaAutomatickyPamatat = False
        Me.BTextEditSkolenaOsoba.MenuManager = Me.BarManagerEdit
        Me.BTextEditSkolenaOsoba.Name = "BTextEditSkolenaOsoba"
        Me.BTextEditSkolenaOsoba.NoUpAndDown = True
        Me.BTextEditSkolenaOsoba.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSkolenaOsoba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSkolenaOsoba.ReadOnlyKeepNormalColors = True
        Me.BTextEditSkolenaOsoba.StyleController = Me.BLayoutControl1
        '
        'BMemoEditPopisUlohy
        '
        resources.ApplyResources(Me.BMemoEditPopisUlohy, "BMemoEditPopisUlohy")
        Me.BMemoEditPopisUlohy.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopisUlohy.Name = "BMemoEditPopisUlohy"
        Me.BMemoEditPopisUlohy.NoUpAndDown = False
        Me.BMemoEditPopisUlohy.StyleController = Me.BLayoutControl1
        '
        'BTextEditSkolenieZadanie
        '
        resources.ApplyResources(Me.BTextEditSkolenieZadanie, "BTextEditSkolenieZadanie")
        Me.BTextEditSkolenieZadanie.EnterIndex = 0
        Me.BTextEditSkolenieZadanie.EnterMoveNextControl = True
        Me.BTextEditSkolenieZadanie.EnterStop = False
        Me.BTextEditSkolenieZadanie.HodnotaAutomatickyPamatat = False
        Me.BTextEditSkolenieZadanie.MenuManager = Me.BarManagerEdit
        Me.BTextEditSkolenieZadanie.Name = "BTextEditSkolenieZadanie"
        Me.BTextEditSkolenieZadanie.NoUpAndDown = True
        Me.BTextEditSkolenieZadanie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSkolenieZadanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSkolenieZadanie.ReadOnlyKeepNormalColors = True
        Me.BTextEditSkolenieZadanie.StyleController = Me.BLayoutControl1
        Me.BTextEditSkolenieZadanie.TabStop = False
        '
        'BDateEditDatumSkolenia
        '
        resources.ApplyResources(Me.BDateEditDatumSkolenia, "BDateEditDatumSkolenia")
        Me.BDateEditDatumSkolenia.EnterIndex = 0
        Me.BDateEditDatumSkolenia.EnterMoveNextControl = True
        Me.BDateEditDatumSkolenia.EnterStop = False
        Me.BDateEditDatumSkolenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumSkolenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumSkolenia.Name = "BDateEditDatumSkolenia"
        Me.BDateEditDatumSkolenia.NoUpAndDown = True
        Me.BDateEditDatumSkolenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumSkolenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumSkolenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumSkolenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumSkolenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumSkolenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumSkolenia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumSkolenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumSkolenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumSkolenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumSkolenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumSkolenia.Properties.Mask.EditMask")
        Me.BDateEditDatumSkolenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumSkolenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumSkolenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumSkolenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumSkolenia.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKalendar
        '
        Me.BCheckEditKalendar.EnterIndex = 0
        Me.BCheckEditKalendar.EnterMoveNextControl = True
        Me.BCheckEditKalendar.EnterStop = False
        Me.BCheckEditKalendar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKalendar, "BCheckEditKalendar")
        Me.BCheckEditKalendar.MenuManager = Me.BarManagerEdit
        Me.BCheckEditKalendar.Name = "BCheckEditKalendar"
        Me.BCheckEditKalendar.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditKalendar.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditKalendar.Properties.Caption = resources.GetString("BCheckEditKalendar.Properties.Caption")
        Me.BCheckEditKalendar.StyleController = Me.BLayoutControl1
        '
        'BCheckEditDokoncene
        '
        Me.BCheckEditDokoncene.EnterIndex = 0
        Me.BCheckEditDokoncene.EnterMoveNextControl = True
        Me.BCheckEditDokoncene.EnterStop = False
        Me.BCheckEditDokoncene.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDokoncene, "BCheckEditDokoncene")
        Me.BCheckEditDokoncene.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDokoncene.Name = "BCheckEditDokoncene"
        Me.BCheckEditDokoncene.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditDokoncene.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditDokoncene.Properties.Caption = resources.GetString("BCheckEditDokoncene.Properties.Caption")
        Me.BCheckEditDokoncene.StyleController = Me.BLayoutControl1
        '
        'BDateEditPlanovanyTermin
        '
        resources.ApplyResources(Me.BDateEditPlanovanyTermin, "BDateEditPlanovanyTermin")
        Me.BDateEditPlanovanyTermin.EnterIndex = 0
        Me.BDateEditPlanovanyTermin.EnterMoveNextControl = True
        Me.BDateEditPlanovanyTermin.EnterStop = False
        Me.BDateEditPlanovanyTermin.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlanovanyTermin.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlanovanyTermin.Name = "BDateEditPlanovanyTermin"
        Me.BDateEditPlanovanyTermin.NoUpAndDown = True
        Me.BDateEditPlanovanyTermin.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPlanovanyTermin.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditPlanovanyTermin.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditPlanovanyTermin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPlanovanyTermin.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPlanovanyTermin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPlanovanyTermin.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPlanovanyTermin.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlanovanyTermin.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPlanovanyTermin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPlanovanyTermin.Properties.Mask.EditMask = resources.GetString("BDateEditPlanovanyTermin.Properties.Mask.EditMask")
        Me.BDateEditPlanovanyTermin.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditPlanovanyTermin.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditPlanovanyTermin.Properties.ShowWeekNumbers = True
        Me.BDateEditPlanovanyTermin.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlanovanyTermin.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LCGroupDokoncene, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem4, Me.LayoutControlItem11})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(623, 353)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditPlanovanyTermin
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(226, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditKalendar
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(226, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(397, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LCGroupDokoncene
        '
        resources.ApplyResources(Me.LCGroupDokoncene, "LCGroupDokoncene")
        Me.LCGroupDokoncene.Location = New System.Drawing.Point(0, 176)
        Me.LCGroupDokoncene.Name = "LCGroupDokoncene"
        Me.LCGroupDokoncene.OptionsItemText.TextToControlDistance = 5
        Me.LCGroupDokoncene.Size = New System.Drawing.Size(623, 177)
        Me.LCGroupDokoncene.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCheckEditDokoncene
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 146)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(226, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditSkolenieZadanie
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(623, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BMemoEditPopisUlohy
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(623, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditSkolenaOsoba
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(623, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BDateEditDatumSkolenia
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(226, 146)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(397, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(83, 13)
        '
        'BLookUpEditXnoZodpovedny
        '
        Me.BLookUpEditXnoZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditXnoZodpovedny.DetailMember = Nothing
        Me.BLookUpEditXnoZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditXnoZodpovedny.EnterIndex = 0
        Me.BLookUpEditXnoZodpovedny.EnterMoveNextControl = True
        Me.BLookUpEditXnoZodpovedny.EnterStop = False
        Me.BLookUpEditXnoZodpovedny.Funkcie = Nothing
        Me.BLookUpEditXnoZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoZodpovedny, "BLookUpEditXnoZodpovedny")
        Me.BLookUpEditXnoZodpovedny.Name = "BLookUpEditXnoZodpovedny"
        Me.BLookUpEditXnoZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZodpovedny.NoUpAndDown = True
        Me.BLookUpEditXnoZodpovedny.ParentObject = Nothing
        Me.BLookUpEditXnoZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZodpovedny.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoZodpovedny.Properties.NullText = resources.GetString("BLookUpEditXnoZodpovedny.Properties.NullText")
        Me.BLookUpEditXnoZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZodpovedny.VypniEditTlacitka = False
        Me.BLookUpEditXnoZodpovedny.VypniGridTlacitko = False
        Me.BLookUpEditXnoZodpovedny.VypniNovy = False
        Me.BLookUpEditXnoZodpovedny.VypniTriBodkyTlacitka = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLookUpEditXnoZodpovedny
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(623, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(83, 13)
        '
        'EditSkolenieOpakovane
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditSkolenieOpakovane.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditSkolenieOpakovane"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditSkolenaOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopisUlohy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSkolenieZadanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumSkolenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumSkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKalendar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDokoncene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlanovanyTermin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlanovanyTermin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCGroupDokoncene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditDokoncene As fw.Win.bCheckEdit
    Friend WithEvents BDateEditPlanovanyTermin As fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem1 As fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKalendar As fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumSkolenia As fw.Win.bDateEdit
    Friend WithEvents LCGroupDokoncene As fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditPopisUlohy As fw.Win.bMemoEdit
    Friend WithEvents BTextEditSkolenieZadanie As fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem5 As fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSkolenaOsoba As fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem7 As fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoZodpovedny As fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
