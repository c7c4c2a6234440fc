Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditAdresa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditAdresa))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BGridLookUpEditComboBoxModeObec = New ObneDor.Fw.Win.bGridLookUpEditComboBoxMode()
        Me.BGridLookUpEditComboBoxMode1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditComboBoxModePostoveSC = New ObneDor.Fw.Win.bGridLookUpEditComboBoxMode()
        Me.BGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BButtonEditGPS = New ObneDor.Fw.Win.bButtonEdit()
        Me.BGridLookUpEditXnoPouzAdresy = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditOrientCis = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdiPopisneCis = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpStat = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditUlica = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemIneAdresy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemCisloPopisne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCisloOrientacne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPostoveSC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMapaGPS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BarMapa = New DevExpress.XtraBars.Bar()
        Me.BarSubItemMapa = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemMapaSpojit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMapaVymazat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAdrPodlaVyhl = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPriraditGPS = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BGridLookUpEditComboBoxModeObec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditComboBoxMode1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditComboBoxModePostoveSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditGPS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPouzAdresy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOrientCis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdiPopisneCis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpStat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUlica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemIneAdresy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCisloPopisne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCisloOrientacne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPostoveSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMapaGPS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BarManagerEdit
        '
        Me.BarManagerEdit.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMapa})
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarSubItemMapa, Me.BarButtonItemMapaSpojit, Me.BarButtonItemMapaVymazat, Me.BarButtonItemAdrPodlaVyhl, Me.BarButtonItemPriraditGPS})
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
        Me.BarSubItemFnc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAdrPodlaVyhl)})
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
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditComboBoxModeObec)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditComboBoxModePostoveSC)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditGPS)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPouzAdresy)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOrientCis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdiPopisneCis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpStat)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUlica)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "6"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(770, 53, 427, 496))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BGridLookUpEditComboBoxModeObec
        '
        Me.BGridLookUpEditComboBoxModeObec.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditComboBoxModeObec, "BGridLookUpEditComboBoxModeObec")
        Me.BGridLookUpEditComboBoxModeObec.EditValueObject = Nothing
        Me.BGridLookUpEditComboBoxModeObec.EnterIndex = 0
        Me.BGridLookUpEditComboBoxModeObec.EnterStop = False
        Me.BGridLookUpEditComboBoxModeObec.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditComboBoxModeObec.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditComboBoxModeObec.Name = "BGridLookUpEditComboBoxModeObec"
        Me.BGridLookUpEditComboBoxModeObec.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditComboBoxModeObec.NoUpAndDown = False
        Me.BGridLookUpEditComboBoxModeObec.ParentObject = Nothing
        Me.BGridLookUpEditComboBoxModeObec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditComboBoxModeObec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditComboBoxModeObec.Properties.NullText = resources.GetString("BGridLookUpEditComboBoxModeObec.Properties.NullText")
        Me.BGridLookUpEditComboBoxModeObec.Properties.PopupView = Me.BGridLookUpEditComboBoxMode1View
        Me.BGridLookUpEditComboBoxModeObec.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditComboBoxModeObec.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditComboBoxModeObec.VypnuteCombo = False
        '
        'BGridLookUpEditComboBoxMode1View
        '
        Me.BGridLookUpEditComboBoxMode1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditComboBoxMode1View.Name = "BGridLookUpEditComboBoxMode1View"
        Me.BGridLookUpEditComboBoxMode1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditComboBoxMode1View.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditComboBoxModePostoveSC
        '
        Me.BGridLookUpEditComboBoxModePostoveSC.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditComboBoxModePostoveSC, "BGridLookUpEditComboBoxModePostoveSC")
        Me.BGridLookUpEditComboBoxModePostoveSC.EditValueObject = Nothing
        Me.BGridLookUpEditComboBoxModePostoveSC.EnterIndex = 0
        Me.BGridLookUpEditComboBoxModePostoveSC.EnterStop = False
        Me.BGridLookUpEditComboBoxModePostoveSC.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditComboBoxModePostoveSC.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditComboBoxModePostoveSC.Name = "BGridLookUpEditComboBoxModePostoveSC"
        Me.BGridLookUpEditComboBoxModePostoveSC.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditComboBoxModePostoveSC.NoUpAndDown = False
        Me.BGridLookUpEditComboBoxModePostoveSC.ParentObject = Nothing
        Me.BGridLookUpEditComboBoxModePostoveSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditComboBoxModePostoveSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditComboBoxModePostoveSC.Properties.NullText = resources.GetString("BGridLookUpEditComboBoxModePostoveSC.Properties.NullText")
        Me.BGridLookUpEditComboBoxModePostoveSC.Properties.PopupView = Me.BGridLookUpEdit1View
        Me.BGridLookUpEditComboBoxModePostoveSC.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditComboBoxModePostoveSC.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditComboBoxModePostoveSC.VypnuteCombo = False
        '
        'BGridLookUpEdit1View
        '
        Me.BGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEdit1View.Name = "BGridLookUpEdit1View"
        Me.BGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BButtonEditGPS
        '
        Me.BButtonEditGPS.EnterIndex = 0
        Me.BButtonEditGPS.EnterStop = False
        Me.BButtonEditGPS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditGPS, "BButtonEditGPS")
        Me.BButtonEditGPS.MenuManager = Me.BarManagerEdit
        Me.BButtonEditGPS.Name = "BButtonEditGPS"
        Me.BButtonEditGPS.NoUpAndDown = True
        Me.BButtonEditGPS.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BButtonEditGPS.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BButtonEditGPS.Properties.Appearance.Options.UseFont = True
        resources.ApplyResources(EditorButtonImageOptions1, "EditorButtonImageOptions1")
        resources.ApplyResources(EditorButtonImageOptions2, "EditorButtonImageOptions2")
        Me.BButtonEditGPS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditGPS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditGPS.Properties.Buttons1"), CType(resources.GetObject("BButtonEditGPS.Properties.Buttons2"), Integer), CType(resources.GetObject("BButtonEditGPS.Properties.Buttons3"), Boolean), CType(resources.GetObject("BButtonEditGPS.Properties.Buttons4"), Boolean), CType(resources.GetObject("BButtonEditGPS.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BButtonEditGPS.Properties.Buttons6"), CType(resources.GetObject("BButtonEditGPS.Properties.Buttons7"), Object), CType(resources.GetObject("BButtonEditGPS.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditGPS.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditGPS.Properties.Buttons10"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditGPS.Properties.Buttons11"), CType(resources.GetObject("BButtonEditGPS.Properties.Buttons12"), Integer), CType(resources.GetObject("BButtonEditGPS.Properties.Buttons13"), Boolean), CType(resources.GetObject("BButtonEditGPS.Properties.Buttons14"), Boolean), CType(resources.GetObject("BButtonEditGPS.Properties.Buttons15"), Boolean), EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, resources.GetString("BButtonEditGPS.Properties.Buttons16"), CType(resources.GetObject("BButtonEditGPS.Properties.Buttons17"), Object), CType(resources.GetObject("BButtonEditGPS.Properties.Buttons18"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditGPS.Properties.Buttons19"), DevExpress.Utils.ToolTipAnchor))})
        Me.BButtonEditGPS.Properties.ReadOnly = True
        Me.BButtonEditGPS.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditXnoPouzAdresy
        '
        Me.BGridLookUpEditXnoPouzAdresy.CriteriaIgnorovat = False
        Me.BGridLookUpEditXnoPouzAdresy.DajLenPrezeranie = False
        Me.BGridLookUpEditXnoPouzAdresy.DetailMember = Nothing
        Me.BGridLookUpEditXnoPouzAdresy.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPouzAdresy.EnterIndex = 0
        Me.BGridLookUpEditXnoPouzAdresy.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoPouzAdresy.EnterStop = False
        Me.BGridLookUpEditXnoPouzAdresy.Funkcie = Nothing
        Me.BGridLookUpEditXnoPouzAdresy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoPouzAdresy, "BGridLookUpEditXnoPouzAdresy")
        Me.BGridLookUpEditXnoPouzAdresy.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPouzAdresy.Name = "BGridLookUpEditXnoPouzAdresy"
        Me.BGridLookUpEditXnoPouzAdresy.NoUpAndDown = True
        Me.BGridLookUpEditXnoPouzAdresy.OknoZVonka = False
        Me.BGridLookUpEditXnoPouzAdresy.ParentObject = Nothing
        Me.BGridLookUpEditXnoPouzAdresy.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoPouzAdresy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditXnoPouzAdresy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoPouzAdresy.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BGridLookUpEditXnoPouzAdresy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPouzAdresy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPouzAdresy.Properties.NullText = resources.GetString("BGridLookUpEditXnoPouzAdresy.Properties.NullText")
        Me.BGridLookUpEditXnoPouzAdresy.Properties.PopupView = Me.GridView5
        Me.BGridLookUpEditXnoPouzAdresy.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPouzAdresy.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPouzAdresy.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPouzAdresy.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BTextEditOrientCis
        '
        Me.BTextEditOrientCis.EnterIndex = 0
        Me.BTextEditOrientCis.EnterMoveNextControl = True
        Me.BTextEditOrientCis.EnterStop = False
        Me.BTextEditOrientCis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditOrientCis, "BTextEditOrientCis")
        Me.BTextEditOrientCis.Name = "BTextEditOrientCis"
        Me.BTextEditOrientCis.NoUpAndDown = True
        Me.BTextEditOrientCis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditOrientCis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOrientCis.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEditOrientCis.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEditOrientCis.Properties.Mask.SaveLiteral = CType(resources.GetObject("BTextEditOrientCis.Properties.Mask.SaveLiteral"), Boolean)
        Me.BTextEditOrientCis.Properties.Mask.ShowPlaceHolders = CType(resources.GetObject("BTextEditOrientCis.Properties.Mask.ShowPlaceHolders"), Boolean)
        Me.BTextEditOrientCis.ReadOnlyKeepNormalColors = True
        Me.BTextEditOrientCis.StyleController = Me.BLayoutControl1
        '
        'BTextEdiPopisneCis
        '
        Me.BTextEdiPopisneCis.EnterIndex = 0
        Me.BTextEdiPopisneCis.EnterMoveNextControl = True
        Me.BTextEdiPopisneCis.EnterStop = False
        Me.BTextEdiPopisneCis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdiPopisneCis, "BTextEdiPopisneCis")
        Me.BTextEdiPopisneCis.Name = "BTextEdiPopisneCis"
        Me.BTextEdiPopisneCis.NoUpAndDown = True
        Me.BTextEdiPopisneCis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEdiPopisneCis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdiPopisneCis.Properties.Mask.IgnoreMaskBlank = CType(resources.GetObject("BTextEdiPopisneCis.Properties.Mask.IgnoreMaskBlank"), Boolean)
        Me.BTextEdiPopisneCis.Properties.Mask.SaveLiteral = CType(resources.GetObject("BTextEdiPopisneCis.Properties.Mask.SaveLiteral"), Boolean)
        Me.BTextEdiPopisneCis.ReadOnlyKeepNormalColors = True
        Me.BTextEdiPopisneCis.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BLookUpStat
        '
        Me.BLookUpStat.DajLenPrezeranie = False
        Me.BLookUpStat.EditValueObject = Nothing
        Me.BLookUpStat.EnterIndex = 0
        Me.BLookUpStat.EnterMoveNextControl = True
        Me.BLookUpStat.EnterStop = False
        Me.BLookUpStat.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpStat, "BLookUpStat")
        Me.BLookUpStat.Name = "BLookUpStat"
        Me.BLookUpStat.NoCriteriaAutoHodnota = False
        Me.BLookUpStat.NoUpAndDown = True
        Me.BLookUpStat.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpStat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpStat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpStat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpStat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpStat.Properties.NullText = resources.GetString("BLookUpStat.Properties.NullText")
        Me.BLookUpStat.StyleController = Me.BLayoutControl1
        Me.BLookUpStat.VypniTriBodkyTlacitka = False
        '
        'BTextEditUlica
        '
        Me.BTextEditUlica.EnterIndex = 0
        Me.BTextEditUlica.EnterMoveNextControl = True
        Me.BTextEditUlica.EnterStop = False
        Me.BTextEditUlica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUlica, "BTextEditUlica")
        Me.BTextEditUlica.Name = "BTextEditUlica"
        Me.BTextEditUlica.NoUpAndDown = True
        Me.BTextEditUlica.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditUlica.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUlica.ReadOnlyKeepNormalColors = True
        Me.BTextEditUlica.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItemPopis, Me.LayoutControlItemIneAdresy, Me.EmptySpaceItem1, Me.LayoutControlItemCisloPopisne, Me.LayoutControlItemCisloOrientacne, Me.LayoutControlItemPostoveSC, Me.LayoutControlItemObec, Me.LayoutControlItemMapaGPS, Me.EmptySpaceItem2, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(500, 168)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditUlica
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(273, 24)
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(39, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpStat
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(273, 28)
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(39, 13)
        '
        'LayoutControlItemPopis
        '
        Me.LayoutControlItemPopis.Control = Me.BTextEditPopis
        Me.LayoutControlItemPopis.Location = New System.Drawing.Point(0, 100)
        Me.LayoutControlItemPopis.Name = "LayoutControlItemPopis"
        Me.LayoutControlItemPopis.Size = New System.Drawing.Size(480, 24)
        resources.ApplyResources(Me.LayoutControlItemPopis, "LayoutControlItemPopis")
        Me.LayoutControlItemPopis.TextSize = New System.Drawing.Size(39, 13)
        '
        'LayoutControlItemIneAdresy
        '
        Me.LayoutControlItemIneAdresy.Control = Me.BGridLookUpEditXnoPouzAdresy
        Me.LayoutControlItemIneAdresy.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemIneAdresy.Name = "LayoutControlItemIneAdresy"
        Me.LayoutControlItemIneAdresy.Size = New System.Drawing.Size(480, 24)
        resources.ApplyResources(Me.LayoutControlItemIneAdresy, "LayoutControlItemIneAdresy")
        Me.LayoutControlItemIneAdresy.TextSize = New System.Drawing.Size(39, 13)
        Me.LayoutControlItemIneAdresy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 124)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(480, 24)
        '
        'LayoutControlItemCisloPopisne
        '
        Me.LayoutControlItemCisloPopisne.Control = Me.BTextEdiPopisneCis
        Me.LayoutControlItemCisloPopisne.Location = New System.Drawing.Point(283, 24)
        Me.LayoutControlItemCisloPopisne.Name = "LayoutControlItemCisloPopisne"
        Me.LayoutControlItemCisloPopisne.Size = New System.Drawing.Size(121, 24)
        resources.ApplyResources(Me.LayoutControlItemCisloPopisne, "LayoutControlItemCisloPopisne")
        Me.LayoutControlItemCisloPopisne.TextSize = New System.Drawing.Size(39, 13)
        '
        'LayoutControlItemCisloOrientacne
        '
        Me.LayoutControlItemCisloOrientacne.Control = Me.BTextEditOrientCis
        Me.LayoutControlItemCisloOrientacne.Location = New System.Drawing.Point(404, 24)
        Me.LayoutControlItemCisloOrientacne.Name = "LayoutControlItemCisloOrientacne"
        Me.LayoutControlItemCisloOrientacne.Size = New System.Drawing.Size(76, 24)
        resources.ApplyResources(Me.LayoutControlItemCisloOrientacne, "LayoutControlItemCisloOrientacne")
        Me.LayoutControlItemCisloOrientacne.TextVisible = False
        '
        'LayoutControlItemPostoveSC
        '
        Me.LayoutControlItemPostoveSC.Control = Me.BGridLookUpEditComboBoxModePostoveSC
        Me.LayoutControlItemPostoveSC.Location = New System.Drawing.Point(283, 48)
        Me.LayoutControlItemPostoveSC.Name = "LayoutControlItemPostoveSC"
        Me.LayoutControlItemPostoveSC.Size = New System.Drawing.Size(121, 24)
        resources.ApplyResources(Me.LayoutControlItemPostoveSC, "LayoutControlItemPostoveSC")
        Me.LayoutControlItemPostoveSC.TextSize = New System.Drawing.Size(39, 13)
        '
        'LayoutControlItemObec
        '
        Me.LayoutControlItemObec.Control = Me.BGridLookUpEditComboBoxModeObec
        Me.LayoutControlItemObec.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemObec.Name = "LayoutControlItemObec"
        Me.LayoutControlItemObec.Size = New System.Drawing.Size(273, 24)
        resources.ApplyResources(Me.LayoutControlItemObec, "LayoutControlItemObec")
        Me.LayoutControlItemObec.TextSize = New System.Drawing.Size(39, 13)
        '
        'LayoutControlItemMapaGPS
        '
        Me.LayoutControlItemMapaGPS.Control = Me.BButtonEditGPS
        Me.LayoutControlItemMapaGPS.Location = New System.Drawing.Point(283, 72)
        Me.LayoutControlItemMapaGPS.Name = "LayoutControlItemMapaGPS"
        Me.LayoutControlItemMapaGPS.Size = New System.Drawing.Size(197, 28)
        resources.ApplyResources(Me.LayoutControlItemMapaGPS, "LayoutControlItemMapaGPS")
        Me.LayoutControlItemMapaGPS.TextSize = New System.Drawing.Size(39, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(404, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(76, 24)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(273, 24)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 76)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BarMapa
        '
        Me.BarMapa.BarName = "Mapa"
        Me.BarMapa.DockCol = 0
        Me.BarMapa.DockRow = 1
        Me.BarMapa.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMapa.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemMapa)})
        resources.ApplyResources(Me.BarMapa, "BarMapa")
        Me.BarMapa.Visible = False
        '
        'BarSubItemMapa
        '
        resources.ApplyResources(Me.BarSubItemMapa, "BarSubItemMapa")
        Me.BarSubItemMapa.Id = 13
        Me.BarSubItemMapa.ImageOptions.Image = CType(resources.GetObject("BarSubItemMapa.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemMapa.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemMapa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemMapa.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMapaSpojit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPriraditGPS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMapaVymazat)})
        Me.BarSubItemMapa.Name = "BarSubItemMapa"
        Me.BarSubItemMapa.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarButtonItemMapaSpojit
        '
        resources.ApplyResources(Me.BarButtonItemMapaSpojit, "BarButtonItemMapaSpojit")
        Me.BarButtonItemMapaSpojit.Id = 15
        Me.BarButtonItemMapaSpojit.ImageOptions.Image = CType(resources.GetObject("BarButtonItemMapaSpojit.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemMapaSpojit.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemMapaSpojit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemMapaSpojit.Name = "BarButtonItemMapaSpojit"
        '
        'BarButtonItemMapaVymazat
        '
        resources.ApplyResources(Me.BarButtonItemMapaVymazat, "BarButtonItemMapaVymazat")
        Me.BarButtonItemMapaVymazat.Id = 16
        Me.BarButtonItemMapaVymazat.ImageOptions.Image = CType(resources.GetObject("BarButtonItemMapaVymazat.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemMapaVymazat.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemMapaVymazat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemMapaVymazat.Name = "BarButtonItemMapaVymazat"
        '
        'BarButtonItemAdrPodlaVyhl
        '
        resources.ApplyResources(Me.BarButtonItemAdrPodlaVyhl, "BarButtonItemAdrPodlaVyhl")
        Me.BarButtonItemAdrPodlaVyhl.Id = 17
        Me.BarButtonItemAdrPodlaVyhl.Name = "BarButtonItemAdrPodlaVyhl"
        '
        'BarButtonItemPriraditGPS
        '
        resources.ApplyResources(Me.BarButtonItemPriraditGPS, "BarButtonItemPriraditGPS")
        Me.BarButtonItemPriraditGPS.Id = 18
        Me.BarButtonItemPriraditGPS.Name = "BarButtonItemPriraditGPS"
        '
        'EditAdresa
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditAdresa.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditAdresa"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BGridLookUpEditComboBoxModeObec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditComboBoxMode1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditComboBoxModePostoveSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditGPS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPouzAdresy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOrientCis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdiPopisneCis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpStat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUlica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemIneAdresy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCisloPopisne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCisloOrientacne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPostoveSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMapaGPS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextEditUlica As bTextEdit
    Friend WithEvents BLookUpStat As bLookUpEditXpc
    Friend WithEvents BTextEditPopis As bTextEdit
    Friend WithEvents BTextEditOrientCis As bTextEdit
    Friend WithEvents BTextEdiPopisneCis As bTextEdit
    Friend WithEvents BGridLookUpEditXnoPouzAdresy As bSearchLookUpEditXno
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarMapa As DevExpress.XtraBars.Bar
    Friend WithEvents BarSubItemMapa As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemMapaSpojit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMapaVymazat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BButtonEditGPS As bButtonEdit
    Friend WithEvents BGridLookUpEditComboBoxModePostoveSC As bGridLookUpEditComboBoxMode
    Friend WithEvents BGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BGridLookUpEditComboBoxModeObec As bGridLookUpEditComboBoxMode
    Friend WithEvents BGridLookUpEditComboBoxMode1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItemPopis As bLayoutControlItem
    Friend WithEvents LayoutControlItemIneAdresy As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents LayoutControlItemCisloPopisne As bLayoutControlItem
    Friend WithEvents LayoutControlItemCisloOrientacne As bLayoutControlItem
    Friend WithEvents LayoutControlItemPostoveSC As bLayoutControlItem
    Friend WithEvents LayoutControlItemObec As bLayoutControlItem
    Friend WithEvents LayoutControlItemMapaGPS As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents BarButtonItemAdrPodlaVyhl As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPriraditGPS As DevExpress.XtraBars.BarButtonItem
End Class
