<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditCisDruhNedostatku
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCisDruhNedostatku))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoClanokCYREZA = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoNormaCYREZA = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BImageComboBoxEditDruhZariadeniaUTZ = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditDruhZariadeniaVTZ = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditXnoKategoriaReviznejSpravy = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditDniNaOdstranenie = New ObneDor.Fw.Win.bTextEdit()
        Me.BRadioGroupTerminOdstranenia = New ObneDor.Fw.Win.bRadioGroup()
        Me.BEnumGridLookUpEditZavaznostNedostatku = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BMemoEditPopisNedostatku = New ObneDor.Fw.Win.bMemoEdit()
        Me.BTextEditKodNedostatku = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemKodNedostatku = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCItemPopisNedostatku = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKategRS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhZariadeniaVTZ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhZariadeniaUTZ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNormaCYREZA = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemClanokCYREZA = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoClanokCYREZA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoNormaCYREZA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDruhZariadeniaUTZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDruhZariadeniaVTZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDniNaOdstranenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupTerminOdstranenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditZavaznostNedostatku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopisNedostatku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKodNedostatku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKodNedostatku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCItemPopisNedostatku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKategRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhZariadeniaVTZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhZariadeniaUTZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNormaCYREZA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemClanokCYREZA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        CType(Me.BarSubItemFnc, DevExpress.XtraBars.BarItem).ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.Options.UseFont = True
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoClanokCYREZA)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoNormaCYREZA)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditDruhZariadeniaUTZ)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditDruhZariadeniaVTZ)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoKategoriaReviznejSpravy)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDniNaOdstranenie)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupTerminOdstranenia)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditZavaznostNedostatku)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopisNedostatku)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKodNedostatku)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpEditXnoClanokCYREZA
        '
        Me.BLookUpEditXnoClanokCYREZA.DajLenPrezeranie = False
        Me.BLookUpEditXnoClanokCYREZA.DetailMember = Nothing
        Me.BLookUpEditXnoClanokCYREZA.EditValueObject = Nothing
        Me.BLookUpEditXnoClanokCYREZA.EnterIndex = 0
        Me.BLookUpEditXnoClanokCYREZA.EnterStop = False
        Me.BLookUpEditXnoClanokCYREZA.Funkcie = Nothing
        Me.BLookUpEditXnoClanokCYREZA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoClanokCYREZA, "BLookUpEditXnoClanokCYREZA")
        Me.BLookUpEditXnoClanokCYREZA.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoClanokCYREZA.Name = "BLookUpEditXnoClanokCYREZA"
        Me.BLookUpEditXnoClanokCYREZA.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoClanokCYREZA.NoUpAndDown = True
        Me.BLookUpEditXnoClanokCYREZA.ParentObject = Nothing
        Me.BLookUpEditXnoClanokCYREZA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoClanokCYREZA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoClanokCYREZA.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoClanokCYREZA.VypniEditTlacitka = False
        Me.BLookUpEditXnoClanokCYREZA.VypniGridTlacitko = False
        Me.BLookUpEditXnoClanokCYREZA.VypniNovy = False
        Me.BLookUpEditXnoClanokCYREZA.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoNormaCYREZA
        '
        Me.BLookUpEditXnoNormaCYREZA.DajLenPrezeranie = False
        Me.BLookUpEditXnoNormaCYREZA.DetailMember = Nothing
        Me.BLookUpEditXnoNormaCYREZA.EditValueObject = Nothing
        Me.BLookUpEditXnoNormaCYREZA.EnterIndex = 0
        Me.BLookUpEditXnoNormaCYREZA.EnterStop = False
        Me.BLookUpEditXnoNormaCYREZA.Funkcie = Nothing
        Me.BLookUpEditXnoNormaCYREZA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoNormaCYREZA, "BLookUpEditXnoNormaCYREZA")
        Me.BLookUpEditXnoNormaCYREZA.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoNormaCYREZA.Name = "BLookUpEditXnoNormaCYREZA"
        Me.BLookUpEditXnoNormaCYREZA.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoNormaCYREZA.NoUpAndDown = True
        Me.BLookUpEditXnoNormaCYREZA.ParentObject = Nothing
        Me.BLookUpEditXnoNormaCYREZA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoNormaCYREZA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoNormaCYREZA.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoNormaCYREZA.VypniEditTlacitka = False
        Me.BLookUpEditXnoNormaCYREZA.VypniGridTlacitko = False
        Me.BLookUpEditXnoNormaCYREZA.VypniNovy = False
        Me.BLookUpEditXnoNormaCYREZA.VypniTriBodkyTlacitka = False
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
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoKategoriaReviznejSpravy.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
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
        Me.BTextEditDniNaOdstranenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDniNaOdstranenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDniNaOdstranenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDniNaOdstranenie.ReadOnlyKeepNormalColors = True
        Me.BTextEditDniNaOdstranenie.StyleController = Me.BLayoutControl1
        '
        'BRadioGroupTerminOdstranenia
        '
        Me.BRadioGroupTerminOdstranenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroupTerminOdstranenia, "BRadioGroupTerminOdstranenia")
        Me.BRadioGroupTerminOdstranenia.MenuManager = Me.BarManagerEdit
        Me.BRadioGroupTerminOdstranenia.Name = "BRadioGroupTerminOdstranenia"
        Me.BRadioGroupTerminOdstranenia.Properties.Appearance.BackColor = CType(resources.GetObject("BRadioGroupTerminOdstranenia.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.BRadioGroupTerminOdstranenia.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupTerminOdstranenia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupTerminOdstranenia.Properties.Columns = 2
        Me.BRadioGroupTerminOdstranenia.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupTerminOdstranenia.Properties.Items"), resources.GetString("BRadioGroupTerminOdstranenia.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupTerminOdstranenia.Properties.Items2"), resources.GetString("BRadioGroupTerminOdstranenia.Properties.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupTerminOdstranenia.Properties.Items4"), resources.GetString("BRadioGroupTerminOdstranenia.Properties.Items5"))})
        Me.BRadioGroupTerminOdstranenia.StyleController = Me.BLayoutControl1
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
        Me.BTextEditKodNedostatku.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditKodNedostatku.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditKodNedostatku.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKodNedostatku.ReadOnlyKeepNormalColors = True
        Me.BTextEditKodNedostatku.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemKodNedostatku, Me.LCItemPopisNedostatku, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItemKategRS, Me.LayoutControlItemDruhZariadeniaVTZ, Me.LayoutControlItemDruhZariadeniaUTZ, Me.LayoutControlItemNormaCYREZA, Me.LayoutControlItemClanokCYREZA})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(628, 262)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemKodNedostatku
        '
        Me.LayoutControlItemKodNedostatku.Control = Me.BTextEditKodNedostatku
        resources.ApplyResources(Me.LayoutControlItemKodNedostatku, "LayoutControlItemKodNedostatku")
        Me.LayoutControlItemKodNedostatku.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItemKodNedostatku.Name = "LayoutControlItemKodNedostatku"
        Me.LayoutControlItemKodNedostatku.Size = New System.Drawing.Size(628, 30)
        Me.LayoutControlItemKodNedostatku.TextSize = New System.Drawing.Size(123, 13)
        '
        'LCItemPopisNedostatku
        '
        Me.LCItemPopisNedostatku.Control = Me.BMemoEditPopisNedostatku
        resources.ApplyResources(Me.LCItemPopisNedostatku, "LCItemPopisNedostatku")
        Me.LCItemPopisNedostatku.Location = New System.Drawing.Point(0, 120)
        Me.LCItemPopisNedostatku.Name = "LCItemPopisNedostatku"
        Me.LCItemPopisNedostatku.Size = New System.Drawing.Size(628, 64)
        Me.LCItemPopisNedostatku.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BEnumGridLookUpEditZavaznostNedostatku
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 184)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(628, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BRadioGroupTerminOdstranenia
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 214)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(562, 48)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditDniNaOdstranenie
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(562, 214)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(66, 48)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItemKategRS
        '
        Me.LayoutControlItemKategRS.Control = Me.BLookUpEditXnoKategoriaReviznejSpravy
        resources.ApplyResources(Me.LayoutControlItemKategRS, "LayoutControlItemKategRS")
        Me.LayoutControlItemKategRS.Location = New System.Drawing.Point(314, 0)
        Me.LayoutControlItemKategRS.Name = "LayoutControlItemKategRS"
        Me.LayoutControlItemKategRS.Size = New System.Drawing.Size(314, 60)
        Me.LayoutControlItemKategRS.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItemDruhZariadeniaVTZ
        '
        Me.LayoutControlItemDruhZariadeniaVTZ.Control = Me.BImageComboBoxEditDruhZariadeniaVTZ
        resources.ApplyResources(Me.LayoutControlItemDruhZariadeniaVTZ, "LayoutControlItemDruhZariadeniaVTZ")
        Me.LayoutControlItemDruhZariadeniaVTZ.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemDruhZariadeniaVTZ.Name = "LayoutControlItemDruhZariadeniaVTZ"
        Me.LayoutControlItemDruhZariadeniaVTZ.Size = New System.Drawing.Size(314, 30)
        Me.LayoutControlItemDruhZariadeniaVTZ.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItemDruhZariadeniaUTZ
        '
        Me.LayoutControlItemDruhZariadeniaUTZ.Control = Me.BImageComboBoxEditDruhZariadeniaUTZ
        Me.LayoutControlItemDruhZariadeniaUTZ.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemDruhZariadeniaUTZ.Name = "LayoutControlItemDruhZariadeniaUTZ"
        Me.LayoutControlItemDruhZariadeniaUTZ.Size = New System.Drawing.Size(314, 30)
        resources.ApplyResources(Me.LayoutControlItemDruhZariadeniaUTZ, "LayoutControlItemDruhZariadeniaUTZ")
        Me.LayoutControlItemDruhZariadeniaUTZ.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItemNormaCYREZA
        '
        Me.LayoutControlItemNormaCYREZA.Control = Me.BLookUpEditXnoNormaCYREZA
        Me.LayoutControlItemNormaCYREZA.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemNormaCYREZA.Name = "LayoutControlItemNormaCYREZA"
        Me.LayoutControlItemNormaCYREZA.Size = New System.Drawing.Size(314, 30)
        resources.ApplyResources(Me.LayoutControlItemNormaCYREZA, "LayoutControlItemNormaCYREZA")
        Me.LayoutControlItemNormaCYREZA.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItemClanokCYREZA
        '
        Me.LayoutControlItemClanokCYREZA.Control = Me.BLookUpEditXnoClanokCYREZA
        Me.LayoutControlItemClanokCYREZA.Location = New System.Drawing.Point(314, 60)
        Me.LayoutControlItemClanokCYREZA.Name = "LayoutControlItemClanokCYREZA"
        Me.LayoutControlItemClanokCYREZA.Size = New System.Drawing.Size(314, 30)
        resources.ApplyResources(Me.LayoutControlItemClanokCYREZA, "LayoutControlItemClanokCYREZA")
        Me.LayoutControlItemClanokCYREZA.TextSize = New System.Drawing.Size(123, 13)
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
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BRadioGroupTerminOdstranenia
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 212)
        Me.LayoutControlItem4.Name = "LayoutControlItem2"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(417, 48)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(92, 13)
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
        'EditCisDruhNedostatku
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditCisDruhNedostatku"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoClanokCYREZA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoNormaCYREZA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDruhZariadeniaUTZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDruhZariadeniaVTZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDniNaOdstranenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupTerminOdstranenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditZavaznostNedostatku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopisNedostatku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKodNedostatku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKodNedostatku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCItemPopisNedostatku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKategRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhZariadeniaVTZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhZariadeniaUTZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNormaCYREZA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemClanokCYREZA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BMemoEditPopisNedostatku As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BTextEditKodNedostatku As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKodNedostatku As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCItemPopisNedostatku As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditZavaznostNedostatku As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupTerminOdstranenia As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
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
    Friend WithEvents BLookUpEditXnoClanokCYREZA As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoNormaCYREZA As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemNormaCYREZA As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemClanokCYREZA As ObneDor.Fw.Win.bLayoutControlItem
End Class
