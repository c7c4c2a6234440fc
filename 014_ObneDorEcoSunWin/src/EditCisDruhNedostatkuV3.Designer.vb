<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditCisDruhNedostatkuV3
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCisDruhNedostatkuV3))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BImageComboBoxEditDruhZariadeniaUTZ = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditDruhZariadeniaVTZ = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditXnoKategoriaReviznejSpravy = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditDniNaOdstranenie = New ObneDor.Fw.Win.bTextEdit()
        Me.BEnumGridLookUpEditZavaznostNedostatku = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BMemoEditPopisNedostatku = New ObneDor.Fw.Win.bMemoEdit()
        Me.BMemoEditNavrhNapravnehoOpatrenia = New ObneDor.Fw.Win.bMemoEdit()
        Me.BTextEditKodNedostatku = New ObneDor.Fw.Win.bTextEdit()
        Me.BMemoEditRozpor = New ObneDor.Fw.Win.bMemoEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemKodNedostatku = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCItemPopisNedostatku = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCItemNavrhNapravnehoOpatrenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKategRS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhZariadeniaVTZ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhZariadeniaUTZ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCItemRozpor = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BImageComboBoxEditDruhZariadeniaUTZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDruhZariadeniaVTZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDniNaOdstranenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditZavaznostNedostatku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopisNedostatku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditNavrhNapravnehoOpatrenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKodNedostatku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditRozpor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKodNedostatku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCItemPopisNedostatku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCItemNavrhNapravnehoOpatrenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKategRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhZariadeniaVTZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhZariadeniaUTZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCItemRozpor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.BarSubItemFnc, DevExpress.XtraBars.BarItem).ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.Options.UseFont = True
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditDruhZariadeniaUTZ)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditDruhZariadeniaVTZ)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoKategoriaReviznejSpravy)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDniNaOdstranenie)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditZavaznostNedostatku)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopisNedostatku)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditNavrhNapravnehoOpatrenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKodNedostatku)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditRozpor)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(638, 140, 1127, 714)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BImageComboBoxEditDruhZariadeniaUTZ
        '
        Me.BImageComboBoxEditDruhZariadeniaUTZ.EnterIndex = 0
        Me.BImageComboBoxEditDruhZariadeniaUTZ.EnterStop = False
        Me.BImageComboBoxEditDruhZariadeniaUTZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditDruhZariadeniaUTZ, "BImageComboBoxEditDruhZariadeniaUTZ")
        Me.BImageComboBoxEditDruhZariadeniaUTZ.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditDruhZariadeniaUTZ.Name = "BImageComboBoxEditDruhZariadeniaUTZ"
        Me.BImageComboBoxEditDruhZariadeniaUTZ.NoUpAndDown = True
        Me.BImageComboBoxEditDruhZariadeniaUTZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditDruhZariadeniaUTZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditDruhZariadeniaUTZ.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditDruhZariadeniaVTZ
        '
        resources.ApplyResources(Me.BImageComboBoxEditDruhZariadeniaVTZ, "BImageComboBoxEditDruhZariadeniaVTZ")
        Me.BImageComboBoxEditDruhZariadeniaVTZ.EnterIndex = 0
        Me.BImageComboBoxEditDruhZariadeniaVTZ.EnterMoveNextControl = True
        Me.BImageComboBoxEditDruhZariadeniaVTZ.EnterStop = False
        Me.BImageComboBoxEditDruhZariadeniaVTZ.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDruhZariadeniaVTZ.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditDruhZariadeniaVTZ.Name = "BImageComboBoxEditDruhZariadeniaVTZ"
        Me.BImageComboBoxEditDruhZariadeniaVTZ.NoUpAndDown = True
        Me.BImageComboBoxEditDruhZariadeniaVTZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditDruhZariadeniaVTZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditDruhZariadeniaVTZ.Properties.NullText = resources.GetString("BImageComboBoxEditDruhZariadeniaVTZ.Properties.NullText")
        Me.BImageComboBoxEditDruhZariadeniaVTZ.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoKategoriaReviznejSpravy
        '
        Me.BLookUpEditXnoKategoriaReviznejSpravy.DajLenPrezeranie = False
        Me.BLookUpEditXnoKategoriaReviznejSpravy.DetailMember = Nothing
        Me.BLookUpEditXnoKategoriaReviznejSpravy.EditValueObject = Nothing
        Me.BLookUpEditXnoKategoriaReviznejSpravy.EnterIndex = 0
        Me.BLookUpEditXnoKategoriaReviznejSpravy.EnterMoveNextControl = True
        Me.BLookUpEditXnoKategoriaReviznejSpravy.EnterStop = False
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Funkcie = Nothing
        Me.BLookUpEditXnoKategoriaReviznejSpravy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoKategoriaReviznejSpravy, "BLookUpEditXnoKategoriaReviznejSpravy")
        Me.BLookUpEditXnoKategoriaReviznejSpravy.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Name = "BLookUpEditXnoKategoriaReviznejSpravy"
        Me.BLookUpEditXnoKategoriaReviznejSpravy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoKategoriaReviznejSpravy.NoUpAndDown = True
        Me.BLookUpEditXnoKategoriaReviznejSpravy.ParentObject = Nothing
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoKategoriaReviznejSpravy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties.NullText = resources.GetString("BLookUpEditXnoKategoriaReviznejSpravy.Properties.NullText")
        Me.BLookUpEditXnoKategoriaReviznejSpravy.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoKategoriaReviznejSpravy.VypniEditTlacitka = False
        Me.BLookUpEditXnoKategoriaReviznejSpravy.VypniGridTlacitko = False
        Me.BLookUpEditXnoKategoriaReviznejSpravy.VypniNovy = False
        Me.BLookUpEditXnoKategoriaReviznejSpravy.VypniTriBodkyTlacitka = False
        '
        'BTextEditDniNaOdstranenie
        '
        Me.BTextEditDniNaOdstranenie.EnterIndex = 0
        Me.BTextEditDniNaOdstranenie.EnterMoveNextControl = True
        Me.BTextEditDniNaOdstranenie.EnterStop = False
        Me.BTextEditDniNaOdstranenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDniNaOdstranenie, "BTextEditDniNaOdstranenie")
        Me.BTextEditDniNaOdstranenie.MenuManager = Me.BarManagerEdit
        Me.BTextEditDniNaOdstranenie.Name = "BTextEditDniNaOdstranenie"
        Me.BTextEditDniNaOdstranenie.NoUpAndDown = True
        Me.BTextEditDniNaOdstranenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditDniNaOdstranenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDniNaOdstranenie.ReadOnlyKeepNormalColors = True
        Me.BTextEditDniNaOdstranenie.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditZavaznostNedostatku
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditZavaznostNedostatku, "BEnumGridLookUpEditZavaznostNedostatku")
        Me.BEnumGridLookUpEditZavaznostNedostatku.EnterIndex = 0
        Me.BEnumGridLookUpEditZavaznostNedostatku.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditZavaznostNedostatku.EnterStop = False
        Me.BEnumGridLookUpEditZavaznostNedostatku.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditZavaznostNedostatku.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditZavaznostNedostatku.Name = "BEnumGridLookUpEditZavaznostNedostatku"
        Me.BEnumGridLookUpEditZavaznostNedostatku.NoUpAndDown = True
        Me.BEnumGridLookUpEditZavaznostNedostatku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditZavaznostNedostatku.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditZavaznostNedostatku.Properties.NullText = resources.GetString("BEnumGridLookUpEditZavaznostNedostatku.Properties.NullText")
        Me.BEnumGridLookUpEditZavaznostNedostatku.StyleController = Me.BLayoutControl1
        '
        'BMemoEditPopisNedostatku
        '
        resources.ApplyResources(Me.BMemoEditPopisNedostatku, "BMemoEditPopisNedostatku")
        Me.BMemoEditPopisNedostatku.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopisNedostatku.Name = "BMemoEditPopisNedostatku"
        Me.BMemoEditPopisNedostatku.NoUpAndDown = False
        Me.BMemoEditPopisNedostatku.StyleController = Me.BLayoutControl1
        '
        'BMemoEditNavrhNapravnehoOpatrenia
        '
        resources.ApplyResources(Me.BMemoEditNavrhNapravnehoOpatrenia, "BMemoEditNavrhNapravnehoOpatrenia")
        Me.BMemoEditNavrhNapravnehoOpatrenia.MenuManager = Me.BarManagerEdit
        Me.BMemoEditNavrhNapravnehoOpatrenia.Name = "BMemoEditNavrhNapravnehoOpatrenia"
        Me.BMemoEditNavrhNapravnehoOpatrenia.NoUpAndDown = False
        Me.BMemoEditNavrhNapravnehoOpatrenia.StyleController = Me.BLayoutControl1
        '
        'BTextEditKodNedostatku
        '
        Me.BTextEditKodNedostatku.EnterIndex = 0
        Me.BTextEditKodNedostatku.EnterMoveNextControl = True
        Me.BTextEditKodNedostatku.EnterStop = False
        Me.BTextEditKodNedostatku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKodNedostatku, "BTextEditKodNedostatku")
        Me.BTextEditKodNedostatku.MenuManager = Me.BarManagerEdit
        Me.BTextEditKodNedostatku.Name = "BTextEditKodNedostatku"
        Me.BTextEditKodNedostatku.NoUpAndDown = True
        Me.BTextEditKodNedostatku.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKodNedostatku.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKodNedostatku.ReadOnlyKeepNormalColors = True
        Me.BTextEditKodNedostatku.StyleController = Me.BLayoutControl1
        '
        'BMemoEditRozpor
        '
        resources.ApplyResources(Me.BMemoEditRozpor, "BMemoEditRozpor")
        Me.BMemoEditRozpor.Name = "BMemoEditRozpor"
        Me.BMemoEditRozpor.NoUpAndDown = False
        Me.BMemoEditRozpor.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemKodNedostatku, Me.LCItemPopisNedostatku, Me.LCItemNavrhNapravnehoOpatrenia, Me.LayoutControlItem3, Me.LayoutControlItem7, Me.LayoutControlItemKategRS, Me.LayoutControlItemDruhZariadeniaVTZ, Me.LayoutControlItemDruhZariadeniaUTZ, Me.LCItemRozpor, Me.EmptySpaceItem2, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(628, 434)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemKodNedostatku
        '
        Me.LayoutControlItemKodNedostatku.Control = Me.BTextEditKodNedostatku
        resources.ApplyResources(Me.LayoutControlItemKodNedostatku, "LayoutControlItemKodNedostatku")
        Me.LayoutControlItemKodNedostatku.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemKodNedostatku.Name = "LayoutControlItemKodNedostatku"
        Me.LayoutControlItemKodNedostatku.Size = New System.Drawing.Size(314, 30)
        Me.LayoutControlItemKodNedostatku.TextSize = New System.Drawing.Size(139, 13)
        '
        'LCItemPopisNedostatku
        '
        Me.LCItemPopisNedostatku.Control = Me.BMemoEditPopisNedostatku
        resources.ApplyResources(Me.LCItemPopisNedostatku, "LCItemPopisNedostatku")
        Me.LCItemPopisNedostatku.Location = New System.Drawing.Point(0, 151)
        Me.LCItemPopisNedostatku.Name = "LCItemPopisNedostatku"
        Me.LCItemPopisNedostatku.Size = New System.Drawing.Size(628, 96)
        Me.LCItemPopisNedostatku.TextSize = New System.Drawing.Size(139, 13)
        '
        'LCItemNavrhNapravnehoOpatrenia
        '
        Me.LCItemNavrhNapravnehoOpatrenia.Control = Me.BMemoEditNavrhNapravnehoOpatrenia
        resources.ApplyResources(Me.LCItemNavrhNapravnehoOpatrenia, "LCItemNavrhNapravnehoOpatrenia")
        Me.LCItemNavrhNapravnehoOpatrenia.Location = New System.Drawing.Point(0, 247)
        Me.LCItemNavrhNapravnehoOpatrenia.Name = "LCItemNavrhNapravnehoOpatrenia"
        Me.LCItemNavrhNapravnehoOpatrenia.Size = New System.Drawing.Size(628, 127)
        Me.LCItemNavrhNapravnehoOpatrenia.TextSize = New System.Drawing.Size(139, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BEnumGridLookUpEditZavaznostNedostatku
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 374)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(628, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(139, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditDniNaOdstranenie
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 404)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(218, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(139, 13)
        '
        'LayoutControlItemKategRS
        '
        Me.LayoutControlItemKategRS.Control = Me.BLookUpEditXnoKategoriaReviznejSpravy
        resources.ApplyResources(Me.LayoutControlItemKategRS, "LayoutControlItemKategRS")
        Me.LayoutControlItemKategRS.Location = New System.Drawing.Point(314, 0)
        Me.LayoutControlItemKategRS.Name = "LayoutControlItemKategRS"
        Me.LayoutControlItemKategRS.Size = New System.Drawing.Size(314, 60)
        Me.LayoutControlItemKategRS.TextSize = New System.Drawing.Size(139, 13)
        '
        'LayoutControlItemDruhZariadeniaVTZ
        '
        Me.LayoutControlItemDruhZariadeniaVTZ.Control = Me.BImageComboBoxEditDruhZariadeniaVTZ
        resources.ApplyResources(Me.LayoutControlItemDruhZariadeniaVTZ, "LayoutControlItemDruhZariadeniaVTZ")
        Me.LayoutControlItemDruhZariadeniaVTZ.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemDruhZariadeniaVTZ.Name = "LayoutControlItemDruhZariadeniaVTZ"
        Me.LayoutControlItemDruhZariadeniaVTZ.Size = New System.Drawing.Size(314, 30)
        Me.LayoutControlItemDruhZariadeniaVTZ.TextSize = New System.Drawing.Size(139, 13)
        '
        'LayoutControlItemDruhZariadeniaUTZ
        '
        Me.LayoutControlItemDruhZariadeniaUTZ.Control = Me.BImageComboBoxEditDruhZariadeniaUTZ
        Me.LayoutControlItemDruhZariadeniaUTZ.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemDruhZariadeniaUTZ.Name = "LayoutControlItemDruhZariadeniaUTZ"
        Me.LayoutControlItemDruhZariadeniaUTZ.Size = New System.Drawing.Size(314, 30)
        resources.ApplyResources(Me.LayoutControlItemDruhZariadeniaUTZ, "LayoutControlItemDruhZariadeniaUTZ")
        Me.LayoutControlItemDruhZariadeniaUTZ.TextSize = New System.Drawing.Size(139, 13)
        '
        'LCItemRozpor
        '
        Me.LCItemRozpor.Control = Me.BMemoEditRozpor
        resources.ApplyResources(Me.LCItemRozpor, "LCItemRozpor")
        Me.LCItemRozpor.Location = New System.Drawing.Point(0, 90)
        Me.LCItemRozpor.Name = "LCItemRozpor"
        Me.LCItemRozpor.Size = New System.Drawing.Size(628, 61)
        Me.LCItemRozpor.TextSize = New System.Drawing.Size(139, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BEnumGridLookUpEditZavaznostNedostatku
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(274, 231)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(355, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditDniNaOdstranenie
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 231)
        Me.LayoutControlItem6.Name = "LCItemDniNaOdstranenie"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(212, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXnoKategoriaReviznejSpravy
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(303, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BImageComboBoxEditDruhZariadeniaVTZ
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(246, 30)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(85, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(314, 60)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(314, 30)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(218, 404)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(410, 30)
        '
        'EditCisDruhNedostatkuV3
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditCisDruhNedostatkuV3.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditCisDruhNedostatkuV3"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BImageComboBoxEditDruhZariadeniaUTZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDruhZariadeniaVTZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDniNaOdstranenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditZavaznostNedostatku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopisNedostatku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditNavrhNapravnehoOpatrenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKodNedostatku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditRozpor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKodNedostatku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCItemPopisNedostatku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCItemNavrhNapravnehoOpatrenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKategRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhZariadeniaVTZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhZariadeniaUTZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCItemRozpor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BMemoEditPopisNedostatku As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BMemoEditNavrhNapravnehoOpatrenia As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BTextEditKodNedostatku As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKodNedostatku As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCItemPopisNedostatku As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCItemNavrhNapravnehoOpatrenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditZavaznostNedostatku As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDniNaOdstranenie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoKategoriaReviznejSpravy As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemKategRS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditDruhZariadeniaVTZ As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemDruhZariadeniaVTZ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditDruhZariadeniaUTZ As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemDruhZariadeniaUTZ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditRozpor As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LCItemRozpor As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
