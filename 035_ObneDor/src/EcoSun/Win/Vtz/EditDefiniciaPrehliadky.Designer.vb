Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDefiniciaPrehliadky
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDefiniciaPrehliadky))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditCenaPrehliadky = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxEditMierka = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditXnoPrehliadka1 = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoVplyvProstredia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditPriestor = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextInterval = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItemPoznamka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemProstredie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVplyvProstredia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrehliadka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciCenaPrehliadky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditCenaPrehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditMierka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPrehliadka1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoVplyvProstredia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPriestor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextInterval.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemProstredie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVplyvProstredia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrehliadka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCenaPrehliadky, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditMierka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPrehliadka1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoVplyvProstredia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPriestor)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BTextInterval)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPoznamka})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(765, 223, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCalcEditCenaPrehliadky
        '
        Me.BCalcEditCenaPrehliadky.EnterIndex = 0
        Me.BCalcEditCenaPrehliadky.EnterStop = False
        Me.BCalcEditCenaPrehliadky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCenaPrehliadky, "BCalcEditCenaPrehliadky")
        Me.BCalcEditCenaPrehliadky.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCenaPrehliadky.Name = "BCalcEditCenaPrehliadky"
        Me.BCalcEditCenaPrehliadky.NemenitDisabledColor = False
        Me.BCalcEditCenaPrehliadky.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaPrehliadky.NezobrazovatNulu = False
        Me.BCalcEditCenaPrehliadky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCenaPrehliadky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCenaPrehliadky.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaPrehliadky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxEditMierka
        '
        Me.BImageComboBoxEditMierka.EnterIndex = 0
        Me.BImageComboBoxEditMierka.EnterStop = False
        Me.BImageComboBoxEditMierka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditMierka, "BImageComboBoxEditMierka")
        Me.BImageComboBoxEditMierka.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditMierka.Name = "BImageComboBoxEditMierka"
        Me.BImageComboBoxEditMierka.NoUpAndDown = True
        Me.BImageComboBoxEditMierka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditMierka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditMierka.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoPrehliadka1
        '
        Me.BLookUpEditXnoPrehliadka1.DajLenPrezeranie = False
        Me.BLookUpEditXnoPrehliadka1.DetailMember = Nothing
        Me.BLookUpEditXnoPrehliadka1.EditValueObject = Nothing
        Me.BLookUpEditXnoPrehliadka1.EnterIndex = 0
        Me.BLookUpEditXnoPrehliadka1.EnterMoveNextControl = True
        Me.BLookUpEditXnoPrehliadka1.EnterStop = False
        Me.BLookUpEditXnoPrehliadka1.Funkcie = Nothing
        Me.BLookUpEditXnoPrehliadka1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoPrehliadka1, "BLookUpEditXnoPrehliadka1")
        Me.BLookUpEditXnoPrehliadka1.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPrehliadka1.Name = "BLookUpEditXnoPrehliadka1"
        Me.BLookUpEditXnoPrehliadka1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPrehliadka1.NoUpAndDown = True
        Me.BLookUpEditXnoPrehliadka1.ParentObject = Nothing
        Me.BLookUpEditXnoPrehliadka1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoPrehliadka1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoPrehliadka1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoPrehliadka1.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoPrehliadka1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPrehliadka1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoPrehliadka1.Properties.NullText = resources.GetString("BLookUpEditXnoPrehliadka1.Properties.NullText")
        Me.BLookUpEditXnoPrehliadka1.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPrehliadka1.VypniEditTlacitka = True
        Me.BLookUpEditXnoPrehliadka1.VypniGridTlacitko = False
        Me.BLookUpEditXnoPrehliadka1.VypniNovy = False
        Me.BLookUpEditXnoPrehliadka1.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoVplyvProstredia
        '
        Me.BLookUpEditXnoVplyvProstredia.DajLenPrezeranie = False
        Me.BLookUpEditXnoVplyvProstredia.DetailMember = Nothing
        Me.BLookUpEditXnoVplyvProstredia.EditValueObject = Nothing
        Me.BLookUpEditXnoVplyvProstredia.EnterIndex = 0
        Me.BLookUpEditXnoVplyvProstredia.EnterMoveNextControl = True
        Me.BLookUpEditXnoVplyvProstredia.EnterStop = False
        Me.BLookUpEditXnoVplyvProstredia.Funkcie = Nothing
        Me.BLookUpEditXnoVplyvProstredia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoVplyvProstredia, "BLookUpEditXnoVplyvProstredia")
        Me.BLookUpEditXnoVplyvProstredia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVplyvProstredia.Name = "BLookUpEditXnoVplyvProstredia"
        Me.BLookUpEditXnoVplyvProstredia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVplyvProstredia.NoUpAndDown = True
        Me.BLookUpEditXnoVplyvProstredia.ParentObject = Nothing
        Me.BLookUpEditXnoVplyvProstredia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoVplyvProstredia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoVplyvProstredia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoVplyvProstredia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoVplyvProstredia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoVplyvProstredia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoVplyvProstredia.Properties.NullText = resources.GetString("BLookUpEditXnoVplyvProstredia.Properties.NullText")
        Me.BLookUpEditXnoVplyvProstredia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVplyvProstredia.VypniEditTlacitka = True
        Me.BLookUpEditXnoVplyvProstredia.VypniGridTlacitko = False
        Me.BLookUpEditXnoVplyvProstredia.VypniNovy = False
        Me.BLookUpEditXnoVplyvProstredia.VypniTriBodkyTlacitka = False
        '
        'BTextEditPriestor
        '
        Me.BTextEditPriestor.EnterIndex = 0
        Me.BTextEditPriestor.EnterMoveNextControl = True
        Me.BTextEditPriestor.EnterStop = False
        Me.BTextEditPriestor.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPriestor, "BTextEditPriestor")
        Me.BTextEditPriestor.MenuManager = Me.BarManagerEdit
        Me.BTextEditPriestor.Name = "BTextEditPriestor"
        Me.BTextEditPriestor.NoUpAndDown = True
        Me.BTextEditPriestor.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPriestor.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPriestor.ReadOnlyKeepNormalColors = True
        Me.BTextEditPriestor.StyleController = Me.BLayoutControl1
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterIndex = 0
        Me.BTextEditPoznamka.EnterMoveNextControl = True
        Me.BTextEditPoznamka.EnterStop = False
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoznamka, "BTextEditPoznamka")
        Me.BTextEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPoznamka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoznamka.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        '
        'BTextInterval
        '
        Me.BTextInterval.EnterIndex = 0
        Me.BTextInterval.EnterMoveNextControl = True
        Me.BTextInterval.EnterStop = False
        Me.BTextInterval.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextInterval, "BTextInterval")
        Me.BTextInterval.MenuManager = Me.BarManagerEdit
        Me.BTextInterval.Name = "BTextInterval"
        Me.BTextInterval.NoUpAndDown = True
        Me.BTextInterval.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextInterval.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextInterval.ReadOnlyKeepNormalColors = True
        Me.BTextInterval.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItemPoznamka
        '
        Me.LayoutControlItemPoznamka.Control = Me.BTextEditPoznamka
        resources.ApplyResources(Me.LayoutControlItemPoznamka, "LayoutControlItemPoznamka")
        Me.LayoutControlItemPoznamka.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItemPoznamka.Name = "LayoutControlItemPoznamka"
        Me.LayoutControlItemPoznamka.Size = New System.Drawing.Size(498, 30)
        Me.LayoutControlItemPoznamka.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.LayoutControlItemProstredie, Me.LayoutControlItemVplyvProstredia, Me.LayoutControlItemPrehliadka, Me.BLayoutControlItem1, Me.lciCenaPrehliadky, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(569, 170)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextInterval
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(180, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(78, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(465, 90)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(104, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 150)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(569, 20)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemProstredie
        '
        Me.LayoutControlItemProstredie.Control = Me.BTextEditPriestor
        resources.ApplyResources(Me.LayoutControlItemProstredie, "LayoutControlItemProstredie")
        Me.LayoutControlItemProstredie.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemProstredie.Name = "LayoutControlItemProstredie"
        Me.LayoutControlItemProstredie.Size = New System.Drawing.Size(569, 30)
        Me.LayoutControlItemProstredie.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItemVplyvProstredia
        '
        Me.LayoutControlItemVplyvProstredia.Control = Me.BLookUpEditXnoVplyvProstredia
        resources.ApplyResources(Me.LayoutControlItemVplyvProstredia, "LayoutControlItemVplyvProstredia")
        Me.LayoutControlItemVplyvProstredia.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemVplyvProstredia.Name = "LayoutControlItemVplyvProstredia"
        Me.LayoutControlItemVplyvProstredia.Size = New System.Drawing.Size(569, 30)
        Me.LayoutControlItemVplyvProstredia.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItemPrehliadka
        '
        Me.LayoutControlItemPrehliadka.Control = Me.BLookUpEditXnoPrehliadka1
        resources.ApplyResources(Me.LayoutControlItemPrehliadka, "LayoutControlItemPrehliadka")
        Me.LayoutControlItemPrehliadka.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemPrehliadka.Name = "LayoutControlItemPrehliadka"
        Me.LayoutControlItemPrehliadka.Size = New System.Drawing.Size(569, 30)
        Me.LayoutControlItemPrehliadka.TextSize = New System.Drawing.Size(78, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BImageComboBoxEditMierka
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(180, 90)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(285, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(89, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'lciCenaPrehliadky
        '
        Me.lciCenaPrehliadky.Control = Me.BCalcEditCenaPrehliadky
        Me.lciCenaPrehliadky.Location = New System.Drawing.Point(0, 120)
        Me.lciCenaPrehliadky.Name = "lciCenaPrehliadky"
        Me.lciCenaPrehliadky.Size = New System.Drawing.Size(251, 30)
        resources.ApplyResources(Me.lciCenaPrehliadky, "lciCenaPrehliadky")
        Me.lciCenaPrehliadky.TextSize = New System.Drawing.Size(78, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(251, 120)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(318, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditDefiniciaPrehliadky
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditDefiniciaPrehliadky.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditDefiniciaPrehliadky"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditCenaPrehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditMierka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPrehliadka1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVplyvProstredia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPriestor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextInterval.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemProstredie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVplyvProstredia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrehliadka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCenaPrehliadky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextInterval As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditPoznamka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemPoznamka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoVplyvProstredia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BTextEditPriestor As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemProstredie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemVplyvProstredia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoPrehliadka1 As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemPrehliadka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditMierka As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCenaPrehliadky As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents lciCenaPrehliadky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
