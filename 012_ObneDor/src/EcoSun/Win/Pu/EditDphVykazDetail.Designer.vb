Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDphVykazDetail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDphVykazDetail))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.UPanelGridDphZdroj = New uPanelGridDPH()
        Me.BSpinEditSuma = New Fw.Win.bCalcEditBold()
        Me.BLookUpEditFunkcia = New Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditDPHcast = New Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditPlnenieDPH = New Fw.Win.bLookUpEditXpc()
        Me.BCheckEditDobropis = New Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.layDobropis = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New Fw.Win.bEmptySpaceItem()
        Me.BTabbedGroup1 = New Fw.Win.bTabbedGroup()
        Me.grpDoklady = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSpinEditSuma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditFunkcia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDPHcast.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPlnenieDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDobropis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDoklady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDphZdroj)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditSuma)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditFunkcia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDPHcast)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPlnenieDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDobropis)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(267, 398, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridDphZdroj
        '
        Me.UPanelGridDphZdroj.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDphZdroj.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDphZdroj.ChangeColumnsDict = Nothing
        Me.UPanelGridDphZdroj.DataObjectType = Nothing
        Me.UPanelGridDphZdroj.DataSource = Nothing
        Me.UPanelGridDphZdroj.DataTypeCollection = Nothing
        Me.UPanelGridDphZdroj.DC_Postfix = ""
        Me.UPanelGridDphZdroj.filteringUIContext = Nothing
        Me.UPanelGridDphZdroj.FormatColumnsDict = Nothing
        Me.UPanelGridDphZdroj.GridID = Nothing
        Me.UPanelGridDphZdroj.GridStatusBar = 0
        Me.UPanelGridDphZdroj.IsLinqDatasource = False
        Me.UPanelGridDphZdroj.jePrezeraciMod = False
        Me.UPanelGridDphZdroj.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDphZdroj, "UPanelGridDphZdroj")
        Me.UPanelGridDphZdroj.MaSumary = False
        Me.UPanelGridDphZdroj.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDphZdroj.Name = "UPanelGridDphZdroj"
        Me.UPanelGridDphZdroj.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDphZdroj.NechcemNacitavatPohlady = False
        Me.UPanelGridDphZdroj.NechcemSpravuFiltrov = False
        Me.UPanelGridDphZdroj.NedavatMesiacDoTextu = False
        Me.UPanelGridDphZdroj.NotSaveRestore = False
        Me.UPanelGridDphZdroj.oAplikaciaData = Nothing
        Me.UPanelGridDphZdroj.oAplikaciaWin = Nothing
        Me.UPanelGridDphZdroj.ObdobiePanelu = Nothing
        Me.UPanelGridDphZdroj.Oid = ""
        Me.UPanelGridDphZdroj.ParentPanel = Nothing
        Me.UPanelGridDphZdroj.PivotForm = Nothing
        Me.UPanelGridDphZdroj.PomObjectType = Nothing
        Me.UPanelGridDphZdroj.PovolDragDropNaPaneli = False
        Me.UPanelGridDphZdroj.PriamaTlac = False
        Me.UPanelGridDphZdroj.QuickSearchEnabled = False
        Me.UPanelGridDphZdroj.RiadkovaEditacia = False
        Me.UPanelGridDphZdroj.RokVisible = False
        Me.UPanelGridDphZdroj.SchovavatTooBar = False
        Me.UPanelGridDphZdroj.SchovavatZalozku = False
        Me.UPanelGridDphZdroj.SpravcaRozlozeni = Nothing
        Me.UPanelGridDphZdroj.StlpcePostFix = Nothing
        Me.UPanelGridDphZdroj.StlpcePostFixPivot = Nothing
        Me.UPanelGridDphZdroj.Uow = Nothing
        Me.UPanelGridDphZdroj.UseQuickSearch = True
        Me.UPanelGridDphZdroj.ZakazKopia = False
        Me.UPanelGridDphZdroj.ZobrazitBarNadpis = True
        '
        'BSpinEditSuma
        '
        resources.ApplyResources(Me.BSpinEditSuma, "BSpinEditSuma")
        Me.BSpinEditSuma.EnterIndex = 0
        Me.BSpinEditSuma.EnterMoveNextControl = True
        Me.BSpinEditSuma.EnterStop = False
        Me.BSpinEditSuma.HodnotaAutomatickyPamatat = False
        Me.BSpinEditSuma.MenuManager = Me.BarManagerEdit
        Me.BSpinEditSuma.Name = "BSpinEditSuma"
        Me.BSpinEditSuma.NemenitDisabledColor = False
        Me.BSpinEditSuma.NezobrazovatKalkulacku = True
        Me.BSpinEditSuma.NezobrazovatNulu = False
        Me.BSpinEditSuma.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BSpinEditSuma.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BSpinEditSuma.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BSpinEditSuma.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BSpinEditSuma.Properties.Appearance.Options.UseFont = True
        Me.BSpinEditSuma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditSuma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BSpinEditSuma.Properties.Buttons1"), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons2"), Integer), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons3"), Boolean), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons4"), Boolean), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BSpinEditSuma.Properties.Buttons6"), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons7"), Object), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BSpinEditSuma.Properties.Mask.EditMask = resources.GetString("BSpinEditSuma.Properties.Mask.EditMask")
        Me.BSpinEditSuma.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BSpinEditSuma.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BSpinEditSuma.Properties.ReadOnly = True
        Me.BSpinEditSuma.StyleController = Me.BLayoutControl1
        Me.BSpinEditSuma.TabStop = False
        Me.BSpinEditSuma.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditFunkcia
        '
        Me.BLookUpEditFunkcia.EnterIndex = 0
        Me.BLookUpEditFunkcia.EnterMoveNextControl = True
        Me.BLookUpEditFunkcia.EnterStop = False
        Me.BLookUpEditFunkcia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditFunkcia, "BLookUpEditFunkcia")
        Me.BLookUpEditFunkcia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditFunkcia.Name = "BLookUpEditFunkcia"
        Me.BLookUpEditFunkcia.NoUpAndDown = True
        Me.BLookUpEditFunkcia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditFunkcia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditFunkcia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditFunkcia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditFunkcia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditFunkcia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditFunkcia.Properties.NullText = resources.GetString("BLookUpEditFunkcia.Properties.NullText")
        Me.BLookUpEditFunkcia.Properties.ReadOnly = True
        Me.BLookUpEditFunkcia.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditDPHcast
        '
        Me.BLookUpEditDPHcast.EnterIndex = 0
        Me.BLookUpEditDPHcast.EnterMoveNextControl = True
        Me.BLookUpEditDPHcast.EnterStop = False
        Me.BLookUpEditDPHcast.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDPHcast, "BLookUpEditDPHcast")
        Me.BLookUpEditDPHcast.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDPHcast.Name = "BLookUpEditDPHcast"
        Me.BLookUpEditDPHcast.NoUpAndDown = True
        Me.BLookUpEditDPHcast.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditDPHcast.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditDPHcast.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditDPHcast.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDPHcast.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDPHcast.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDPHcast.Properties.NullText = resources.GetString("BLookUpEditDPHcast.Properties.NullText")
        Me.BLookUpEditDPHcast.Properties.ReadOnly = True
        Me.BLookUpEditDPHcast.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditPlnenieDPH
        '
        Me.BLookUpEditPlnenieDPH.DajLenPrezeranie = False
        Me.BLookUpEditPlnenieDPH.EditValueObject = Nothing
        Me.BLookUpEditPlnenieDPH.EnterIndex = 0
        Me.BLookUpEditPlnenieDPH.EnterMoveNextControl = True
        Me.BLookUpEditPlnenieDPH.EnterStop = False
        Me.BLookUpEditPlnenieDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPlnenieDPH, "BLookUpEditPlnenieDPH")
        Me.BLookUpEditPlnenieDPH.Name = "BLookUpEditPlnenieDPH"
        Me.BLookUpEditPlnenieDPH.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPlnenieDPH.NoUpAndDown = True
        Me.BLookUpEditPlnenieDPH.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditPlnenieDPH.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditPlnenieDPH.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditPlnenieDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPlnenieDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPlnenieDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPlnenieDPH.Properties.NullText = resources.GetString("BLookUpEditPlnenieDPH.Properties.NullText")
        Me.BLookUpEditPlnenieDPH.Properties.ReadOnly = True
        Me.BLookUpEditPlnenieDPH.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPlnenieDPH.VypniTriBodkyTlacitka = False
        '
        'BCheckEditDobropis
        '
        Me.BCheckEditDobropis.EnterIndex = 0
        Me.BCheckEditDobropis.EnterStop = False
        Me.BCheckEditDobropis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDobropis, "BCheckEditDobropis")
        Me.BCheckEditDobropis.Name = "BCheckEditDobropis"
        Me.BCheckEditDobropis.Properties.Caption = resources.GetString("BCheckEditDobropis.Properties.Caption")
        Me.BCheckEditDobropis.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem4, Me.LayoutControlItem2, Me.layDobropis, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(627, 304)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(197, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(213, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.FontSizeDelta = CType(resources.GetObject("LayoutControlItem5.AppearanceItemCaption.FontSizeDelta"), Integer)
        Me.LayoutControlItem5.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItem5.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.BSpinEditSuma
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(187, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(45, 14)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditPlnenieDPH
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(187, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(45, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditDPHcast
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(197, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(213, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(45, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditFunkcia
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(420, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(187, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(45, 13)
        '
        'layDobropis
        '
        Me.layDobropis.Control = Me.BCheckEditDobropis
        resources.ApplyResources(Me.layDobropis, "layDobropis")
        Me.layDobropis.Location = New System.Drawing.Point(420, 24)
        Me.layDobropis.Name = "layDobropis"
        Me.layDobropis.Size = New System.Drawing.Size(187, 24)
        Me.layDobropis.TextSize = New System.Drawing.Size(0, 0)
        Me.layDobropis.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(607, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(410, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(187, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 58)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.grpDoklady
        Me.BTabbedGroup1.SelectedTabPageIndex = 0
        Me.BTabbedGroup1.Size = New System.Drawing.Size(607, 226)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpDoklady})
        '
        'grpDoklady
        '
        Me.grpDoklady.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.grpDoklady.Location = New System.Drawing.Point(0, 0)
        Me.grpDoklady.Name = "grpDoklady"
        Me.grpDoklady.Size = New System.Drawing.Size(583, 180)
        resources.ApplyResources(Me.grpDoklady, "grpDoklady")
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridDphZdroj
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(583, 180)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EditDphVykazDetail
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDphVykazDetail"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSpinEditSuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditFunkcia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDPHcast.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPlnenieDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDobropis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDoklady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditDPHcast As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditFunkcia As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditSuma As Fw.Win.bCalcEditBold
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPlnenieDPH As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridDphZdroj As uPanelGridDPH
    Friend WithEvents BCheckEditDobropis As Fw.Win.bCheckEdit
    Friend WithEvents layDobropis As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTabbedGroup1 As Fw.Win.bTabbedGroup
    Friend WithEvents grpDoklady As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
