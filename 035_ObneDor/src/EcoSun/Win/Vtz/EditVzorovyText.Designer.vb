Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditVzorovyText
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVzorovyText))
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BComboBoxEditNastavenieStylu = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BTextEditKlucoveSlovo = New ObneDor.Fw.Win.bTextEdit()
        Me.BEnumGridLookUpEditDruhTextu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.UPanelRichEdit1 = New ObneDor.Fw.Win.uPanelRichEdit()
        Me.BEnumGridLookUpEditDruhVTZ = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditXnoDruhPrehliadky = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoKategReviznejSpravy = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BComboBoxEditNastavenieStylu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKlucoveSlovo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditDruhTextu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditDruhVTZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhPrehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoKategReviznejSpravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditNastavenieStylu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKlucoveSlovo)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditDruhTextu)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditTypElektrickehoZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.UPanelRichEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditDruhVTZ)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoKategReviznejSpravy)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BComboBoxEditNastavenieStylu
        '
        Me.BComboBoxEditNastavenieStylu.EnterIndex = 0
        Me.BComboBoxEditNastavenieStylu.EnterStop = False
        Me.BComboBoxEditNastavenieStylu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BComboBoxEditNastavenieStylu, "BComboBoxEditNastavenieStylu")
        Me.BComboBoxEditNastavenieStylu.MenuManager = Me.BarManagerEdit
        Me.BComboBoxEditNastavenieStylu.Name = "BComboBoxEditNastavenieStylu"
        Me.BComboBoxEditNastavenieStylu.NoUpAndDown = False
        Me.BComboBoxEditNastavenieStylu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditNastavenieStylu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BComboBoxEditNastavenieStylu.Properties.Items.AddRange(New Object() {resources.GetString("BComboBoxEditNastavenieStylu.Properties.Items"), resources.GetString("BComboBoxEditNastavenieStylu.Properties.Items1"), resources.GetString("BComboBoxEditNastavenieStylu.Properties.Items2"), resources.GetString("BComboBoxEditNastavenieStylu.Properties.Items3")})
        Me.BComboBoxEditNastavenieStylu.StyleController = Me.BLayoutControl1
        '
        'BTextEditKlucoveSlovo
        '
        Me.BTextEditKlucoveSlovo.EnterIndex = 0
        Me.BTextEditKlucoveSlovo.EnterStop = False
        Me.BTextEditKlucoveSlovo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKlucoveSlovo, "BTextEditKlucoveSlovo")
        Me.BTextEditKlucoveSlovo.MenuManager = Me.BarManagerEdit
        Me.BTextEditKlucoveSlovo.Name = "BTextEditKlucoveSlovo"
        Me.BTextEditKlucoveSlovo.NoUpAndDown = True
        Me.BTextEditKlucoveSlovo.ReadOnlyKeepNormalColors = True
        Me.BTextEditKlucoveSlovo.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditDruhTextu
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditDruhTextu, "BEnumGridLookUpEditDruhTextu")
        Me.BEnumGridLookUpEditDruhTextu.EnterIndex = 0
        Me.BEnumGridLookUpEditDruhTextu.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditDruhTextu.EnterStop = False
        Me.BEnumGridLookUpEditDruhTextu.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditDruhTextu.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditDruhTextu.Name = "BEnumGridLookUpEditDruhTextu"
        Me.BEnumGridLookUpEditDruhTextu.NoUpAndDown = True
        Me.BEnumGridLookUpEditDruhTextu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BEnumGridLookUpEditDruhTextu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BEnumGridLookUpEditDruhTextu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BEnumGridLookUpEditDruhTextu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BEnumGridLookUpEditDruhTextu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditDruhTextu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditDruhTextu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditDruhTextu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditDruhTextu.Properties.ImmediatePopup = True
        Me.BEnumGridLookUpEditDruhTextu.Properties.NullText = resources.GetString("BEnumGridLookUpEditDruhTextu.Properties.NullText")
        Me.BEnumGridLookUpEditDruhTextu.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditTypElektrickehoZariadenia
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditTypElektrickehoZariadenia, "BEnumGridLookUpEditTypElektrickehoZariadenia")
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.EnterIndex = 0
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.EnterStop = False
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Name = "BEnumGridLookUpEditTypElektrickehoZariadenia"
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.NoUpAndDown = True
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.NullText = resources.GetString("BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.NullText")
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.StyleController = Me.BLayoutControl1
        '
        'UPanelRichEdit1
        '
        resources.ApplyResources(Me.UPanelRichEdit1, "UPanelRichEdit1")
        Me.UPanelRichEdit1.Name = "UPanelRichEdit1"
        Me.UPanelRichEdit1.ParentPanel = Nothing
        '
        'BEnumGridLookUpEditDruhVTZ
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditDruhVTZ, "BEnumGridLookUpEditDruhVTZ")
        Me.BEnumGridLookUpEditDruhVTZ.EnterIndex = 0
        Me.BEnumGridLookUpEditDruhVTZ.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditDruhVTZ.EnterStop = False
        Me.BEnumGridLookUpEditDruhVTZ.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditDruhVTZ.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditDruhVTZ.Name = "BEnumGridLookUpEditDruhVTZ"
        Me.BEnumGridLookUpEditDruhVTZ.NoUpAndDown = True
        Me.BEnumGridLookUpEditDruhVTZ.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BEnumGridLookUpEditDruhVTZ.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BEnumGridLookUpEditDruhVTZ.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BEnumGridLookUpEditDruhVTZ.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BEnumGridLookUpEditDruhVTZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditDruhVTZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditDruhVTZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditDruhVTZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditDruhVTZ.Properties.ImmediatePopup = True
        Me.BEnumGridLookUpEditDruhVTZ.Properties.NullText = resources.GetString("BEnumGridLookUpEditDruhVTZ.Properties.NullText")
        Me.BEnumGridLookUpEditDruhVTZ.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoDruhPrehliadky
        '
        Me.BLookUpEditXnoDruhPrehliadky.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhPrehliadky.DetailMember = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.EnterIndex = 0
        Me.BLookUpEditXnoDruhPrehliadky.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhPrehliadky.EnterStop = False
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditXnoDruhPrehliadky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDruhPrehliadky, "BLookUpEditXnoDruhPrehliadky")
        Me.BLookUpEditXnoDruhPrehliadky.Name = "BLookUpEditXnoDruhPrehliadky"
        Me.BLookUpEditXnoDruhPrehliadky.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhPrehliadky.NoUpAndDown = True
        Me.BLookUpEditXnoDruhPrehliadky.ParentObject = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXnoDruhPrehliadky.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhPrehliadky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhPrehliadky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhPrehliadky.Properties.NullText = resources.GetString("BLookUpEditXnoDruhPrehliadky.Properties.NullText")
        Me.BLookUpEditXnoDruhPrehliadky.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhPrehliadky.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhPrehliadky.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhPrehliadky.VypniNovy = False
        Me.BLookUpEditXnoDruhPrehliadky.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoKategReviznejSpravy
        '
        Me.BLookUpEditXnoKategReviznejSpravy.DajLenPrezeranie = False
        Me.BLookUpEditXnoKategReviznejSpravy.DetailMember = Nothing
        Me.BLookUpEditXnoKategReviznejSpravy.EditValueObject = Nothing
        Me.BLookUpEditXnoKategReviznejSpravy.EnterIndex = 0
        Me.BLookUpEditXnoKategReviznejSpravy.EnterMoveNextControl = True
        Me.BLookUpEditXnoKategReviznejSpravy.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoKategReviznejSpravy.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoKategReviznejSpravy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoKategReviznejSpravy, "BLookUpEditXnoKategReviznejSpravy")
        Me.BLookUpEditXnoKategReviznejSpravy.Name = "BLookUpEditXnoKategReviznejSpravy"
        Me.BLookUpEditXnoKategReviznejSpravy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoKategReviznejSpravy.NoUpAndDown = True
        Me.BLookUpEditXnoKategReviznejSpravy.ParentObject = Nothing
        Me.BLookUpEditXnoKategReviznejSpravy.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXnoKategReviznejSpravy.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoKategReviznejSpravy.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoKategReviznejSpravy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoKategReviznejSpravy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoKategReviznejSpravy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoKategReviznejSpravy.Properties.NullText = resources.GetString("BLookUpEditXnoKategReviznejSpravy.Properties.NullText")
        Me.BLookUpEditXnoKategReviznejSpravy.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoKategReviznejSpravy.VypniEditTlacitka = True
        Me.BLookUpEditXnoKategReviznejSpravy.VypniGridTlacitko = False
        Me.BLookUpEditXnoKategReviznejSpravy.VypniNovy = False
        Me.BLookUpEditXnoKategReviznejSpravy.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem5, Me.LayoutControlItem9, Me.LayoutControlItem2, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.BLayoutControlItem2, Me.BEmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(765, 450)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXnoKategReviznejSpravy
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(382, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditXnoDruhPrehliadky
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(382, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(383, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BEnumGridLookUpEditDruhVTZ
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(382, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.UPanelRichEdit1
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(765, 330)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BEnumGridLookUpEditTypElektrickehoZariadenia
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(382, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(383, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BEnumGridLookUpEditDruhTextu
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(382, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditKlucoveSlovo
        Me.LayoutControlItem11.Location = New System.Drawing.Point(382, 60)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(383, 60)
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(126, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.AppearanceItemCaption.Font = CType(resources.GetObject("BLayoutControlItem2.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.BLayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.BLayoutControlItem2.Control = Me.BComboBoxEditNastavenieStylu
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 90)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(255, 30)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(126, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(255, 90)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(127, 30)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditXnoKategReviznejSpravy
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(29, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(279, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditXnoDruhPrehliadky
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(29, 90)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(279, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BEnumGridLookUpEditDruhVTZ
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(229, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BEnumGridLookUpEditTypElektrickehoZariadenia
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(413, 32)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BEnumGridLookUpEditDruhTextu
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem5"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(382, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(123, 13)
        '
        'EditVzorovyText
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditVzorovyText"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BComboBoxEditNastavenieStylu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKlucoveSlovo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditDruhTextu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditDruhVTZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhPrehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoKategReviznejSpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXnoKategReviznejSpravy As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhPrehliadky As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditDruhVTZ As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelRichEdit1 As Fw.Win.uPanelRichEdit
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditTypElektrickehoZariadenia As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem35 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditDruhTextu As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKlucoveSlovo As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BComboBoxEditNastavenieStylu As Fw.Win.bComboBoxEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
End Class
End Namespace
