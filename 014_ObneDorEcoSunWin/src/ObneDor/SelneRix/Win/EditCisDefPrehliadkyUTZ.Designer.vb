Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditCisDefPrehliadkyUTZ
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Pre Windows Form Designer
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Požadované aj pre Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Poznámka: Nasledujúca procedúra je požadovaná pre Windows Form Designer
    'Pre jej úpravu použite Windows Form Designer.  Nepoužívajte editor kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCisDefPrehliadkyUTZ))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BImageComboBoxEditMierka = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditInterval = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditLenSkuskaPrvehoKs = New ObneDor.Fw.Win.bCheckEdit()
        Me.BMemoEditPopis = New ObneDor.Fw.Win.bMemoEdit()
        Me.BLookUpEditXnoSkupinaKod = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BImageComboBoxEditGenerovatPodla = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditXnoVykonavatel = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoDruhPrehliadky = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BImageComboBoxEditDruhZariadenia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BImageComboBoxEditMierka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditInterval.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditLenSkuskaPrvehoKs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSkupinaKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditGenerovatPodla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoVykonavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhPrehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 315)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(401, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditMierka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditInterval)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditLenSkuskaPrvehoKs)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSkupinaKod)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditGenerovatPodla)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoVykonavatel)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditDruhZariadenia)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(401, 284)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BImageComboBoxEditMierka
        '
        Me.BImageComboBoxEditMierka.EnterIndex = 0
        Me.BImageComboBoxEditMierka.EnterStop = False
        Me.BImageComboBoxEditMierka.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditMierka.Location = New System.Drawing.Point(299, 230)
        Me.BImageComboBoxEditMierka.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditMierka.Name = "BImageComboBoxEditMierka"
        Me.BImageComboBoxEditMierka.NoUpAndDown = True
        Me.BImageComboBoxEditMierka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditMierka.Size = New System.Drawing.Size(97, 20)
        Me.BImageComboBoxEditMierka.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditMierka.TabIndex = 10
        '
        'BTextEditInterval
        '
        Me.BTextEditInterval.EnterIndex = 0
        Me.BTextEditInterval.EnterStop = False
        Me.BTextEditInterval.HodnotaAutomatickyPamatat = False
        Me.BTextEditInterval.Location = New System.Drawing.Point(132, 230)
        Me.BTextEditInterval.MenuManager = Me.BarManagerEdit
        Me.BTextEditInterval.Name = "BTextEditInterval"
        Me.BTextEditInterval.NoUpAndDown = True
        Me.BTextEditInterval.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditInterval.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditInterval.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditInterval.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditInterval.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditInterval.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditInterval.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditInterval.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditInterval.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditInterval.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditInterval.ReadOnlyKeepNormalColors = True
        Me.BTextEditInterval.Size = New System.Drawing.Size(63, 20)
        Me.BTextEditInterval.StyleController = Me.BLayoutControl1
        Me.BTextEditInterval.TabIndex = 13
        '
        'BCheckEditLenSkuskaPrvehoKs
        '
        Me.BCheckEditLenSkuskaPrvehoKs.EnterIndex = 0
        Me.BCheckEditLenSkuskaPrvehoKs.EnterStop = False
        Me.BCheckEditLenSkuskaPrvehoKs.HodnotaAutomatickyPamatat = False
        Me.BCheckEditLenSkuskaPrvehoKs.Location = New System.Drawing.Point(5, 260)
        Me.BCheckEditLenSkuskaPrvehoKs.MenuManager = Me.BarManagerEdit
        Me.BCheckEditLenSkuskaPrvehoKs.Name = "BCheckEditLenSkuskaPrvehoKs"
        Me.BCheckEditLenSkuskaPrvehoKs.Properties.Caption = "Len skúška prvého kusa typu"
        Me.BCheckEditLenSkuskaPrvehoKs.Size = New System.Drawing.Size(391, 19)
        Me.BCheckEditLenSkuskaPrvehoKs.StyleController = Me.BLayoutControl1
        Me.BCheckEditLenSkuskaPrvehoKs.TabIndex = 12
        '
        'BMemoEditPopis
        '
        Me.BMemoEditPopis.Location = New System.Drawing.Point(132, 155)
        Me.BMemoEditPopis.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopis.Name = "BMemoEditPopis"
        Me.BMemoEditPopis.NoUpAndDown = False
        Me.BMemoEditPopis.Size = New System.Drawing.Size(264, 65)
        Me.BMemoEditPopis.StyleController = Me.BLayoutControl1
        Me.BMemoEditPopis.TabIndex = 11
        '
        'BLookUpEditXnoSkupinaKod
        '
        Me.BLookUpEditXnoSkupinaKod.DajLenPrezeranie = False
        Me.BLookUpEditXnoSkupinaKod.DetailMember = Nothing
        Me.BLookUpEditXnoSkupinaKod.EditValueObject = Nothing
        Me.BLookUpEditXnoSkupinaKod.EnterIndex = 0
        Me.BLookUpEditXnoSkupinaKod.EnterStop = False
        Me.BLookUpEditXnoSkupinaKod.Funkcie = Nothing
        Me.BLookUpEditXnoSkupinaKod.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoSkupinaKod.Location = New System.Drawing.Point(132, 125)
        Me.BLookUpEditXnoSkupinaKod.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoSkupinaKod.Name = "BLookUpEditXnoSkupinaKod"
        Me.BLookUpEditXnoSkupinaKod.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoSkupinaKod.NoUpAndDown = True
        Me.BLookUpEditXnoSkupinaKod.ParentObject = Nothing
        Me.BLookUpEditXnoSkupinaKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoSkupinaKod.Size = New System.Drawing.Size(264, 20)
        Me.BLookUpEditXnoSkupinaKod.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSkupinaKod.TabIndex = 8
        Me.BLookUpEditXnoSkupinaKod.VypniEditTlacitka = False
        Me.BLookUpEditXnoSkupinaKod.VypniGridTlacitko = False
        Me.BLookUpEditXnoSkupinaKod.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditGenerovatPodla
        '
        Me.BImageComboBoxEditGenerovatPodla.EnterIndex = 0
        Me.BImageComboBoxEditGenerovatPodla.EnterStop = False
        Me.BImageComboBoxEditGenerovatPodla.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditGenerovatPodla.Location = New System.Drawing.Point(132, 95)
        Me.BImageComboBoxEditGenerovatPodla.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditGenerovatPodla.Name = "BImageComboBoxEditGenerovatPodla"
        Me.BImageComboBoxEditGenerovatPodla.NoUpAndDown = True
        Me.BImageComboBoxEditGenerovatPodla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditGenerovatPodla.Size = New System.Drawing.Size(264, 20)
        Me.BImageComboBoxEditGenerovatPodla.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditGenerovatPodla.TabIndex = 7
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
        Me.BLookUpEditXnoVykonavatel.Location = New System.Drawing.Point(132, 65)
        Me.BLookUpEditXnoVykonavatel.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVykonavatel.Name = "BLookUpEditXnoVykonavatel"
        Me.BLookUpEditXnoVykonavatel.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVykonavatel.NoUpAndDown = True
        Me.BLookUpEditXnoVykonavatel.ParentObject = Nothing
        Me.BLookUpEditXnoVykonavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoVykonavatel.Size = New System.Drawing.Size(264, 20)
        Me.BLookUpEditXnoVykonavatel.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVykonavatel.TabIndex = 6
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
        Me.BLookUpEditXnoDruhPrehliadky.Location = New System.Drawing.Point(132, 35)
        Me.BLookUpEditXnoDruhPrehliadky.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhPrehliadky.Name = "BLookUpEditXnoDruhPrehliadky"
        Me.BLookUpEditXnoDruhPrehliadky.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhPrehliadky.NoUpAndDown = True
        Me.BLookUpEditXnoDruhPrehliadky.ParentObject = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhPrehliadky.Size = New System.Drawing.Size(264, 20)
        Me.BLookUpEditXnoDruhPrehliadky.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhPrehliadky.TabIndex = 5
        Me.BLookUpEditXnoDruhPrehliadky.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhPrehliadky.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhPrehliadky.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditDruhZariadenia
        '
        Me.BImageComboBoxEditDruhZariadenia.EnterIndex = 0
        Me.BImageComboBoxEditDruhZariadenia.EnterStop = False
        Me.BImageComboBoxEditDruhZariadenia.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDruhZariadenia.Location = New System.Drawing.Point(132, 5)
        Me.BImageComboBoxEditDruhZariadenia.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditDruhZariadenia.Name = "BImageComboBoxEditDruhZariadenia"
        Me.BImageComboBoxEditDruhZariadenia.NoUpAndDown = True
        Me.BImageComboBoxEditDruhZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditDruhZariadenia.Size = New System.Drawing.Size(264, 20)
        Me.BImageComboBoxEditDruhZariadenia.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditDruhZariadenia.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem6, Me.LayoutControlItem10})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(401, 284)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BImageComboBoxEditDruhZariadenia
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(401, 30)
        Me.LayoutControlItem1.Text = "Druh zariadenia"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXnoDruhPrehliadky
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(401, 30)
        Me.LayoutControlItem2.Text = "Druh prehliadky"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditXnoVykonavatel
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(401, 30)
        Me.LayoutControlItem3.Text = "Vykonávateľ"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BImageComboBoxEditGenerovatPodla
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(401, 30)
        Me.LayoutControlItem4.Text = "Generovať podľa dátumu"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditXnoSkupinaKod
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(401, 30)
        Me.LayoutControlItem5.Text = "Kód skupiny"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BMemoEditPopis
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(401, 75)
        Me.LayoutControlItem8.Text = "Popis"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditInterval
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 225)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(200, 30)
        Me.LayoutControlItem9.Text = "Interval"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditLenSkuskaPrvehoKs
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 255)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(401, 29)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BImageComboBoxEditMierka
        Me.LayoutControlItem10.Location = New System.Drawing.Point(200, 225)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(201, 30)
        Me.LayoutControlItem10.Text = "Mierka pre interval"
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'EditCisDefPrehliadkyUTZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(401, 359)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditCisDefPrehliadkyUTZ"
        Me.Text = "Číselník definície prehliadky"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BImageComboBoxEditMierka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditInterval.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditLenSkuskaPrvehoKs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSkupinaKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditGenerovatPodla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVykonavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhPrehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BImageComboBoxEditDruhZariadenia As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhPrehliadky As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoVykonavatel As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditGenerovatPodla As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoSkupinaKod As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditPopis As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditLenSkuskaPrvehoKs As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditInterval As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditMierka As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
