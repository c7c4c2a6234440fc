Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditShopZakaznickaKarta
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditShopZakaznickaKarta))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BGridLookUpEditTyp = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEdit2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditOsoba = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCheckEditNeplatna = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditDatumVystavenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEditEAN()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDatumVystavenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNeplatna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTypKarty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMajitelOsoba = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMajitelOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemMajitel = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemDalsie = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BGridLookUpEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEdit2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeplatna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVystavenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVystavenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatumVystavenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNeplatna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMajitelOsoba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMajitelOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemMajitel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDalsie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        Me.UcStyriEditTlacitka1.MinimumSize = New System.Drawing.Size(448, 42)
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
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Nothing
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditTyp)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditOsoba)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeplatna)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVystavenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(869, 264, 467, 486)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BGridLookUpEditTyp
        '
        Me.BGridLookUpEditTyp.EditValueObject = Nothing
        Me.BGridLookUpEditTyp.EnterIndex = 0
        Me.BGridLookUpEditTyp.EnterStop = False
        Me.BGridLookUpEditTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditTyp, "BGridLookUpEditTyp")
        Me.BGridLookUpEditTyp.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditTyp.Name = "BGridLookUpEditTyp"
        Me.BGridLookUpEditTyp.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditTyp.NoUpAndDown = False
        Me.BGridLookUpEditTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditTyp.Properties.View = Me.GridView1
        Me.BGridLookUpEditTyp.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditTyp.VypniTriBodkyTlacitka = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditOrganizacia
        '
        Me.BGridLookUpEditOrganizacia.DetailMember = Nothing
        Me.BGridLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditOrganizacia.EnterStop = False
        Me.BGridLookUpEditOrganizacia.Funkcie = Nothing
        Me.BGridLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditOrganizacia, "BGridLookUpEditOrganizacia")
        Me.BGridLookUpEditOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditOrganizacia.Name = "BGridLookUpEditOrganizacia"
        Me.BGridLookUpEditOrganizacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditOrganizacia.NoUpAndDown = False
        Me.BGridLookUpEditOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditOrganizacia.Properties.View = Me.BGridLookUpEdit2View
        Me.BGridLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BGridLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'BGridLookUpEdit2View
        '
        Me.BGridLookUpEdit2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEdit2View.Name = "BGridLookUpEdit2View"
        Me.BGridLookUpEdit2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEdit2View.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditOsoba
        '
        Me.BGridLookUpEditOsoba.DetailMember = Nothing
        Me.BGridLookUpEditOsoba.EditValueObject = Nothing
        Me.BGridLookUpEditOsoba.EnterIndex = 0
        Me.BGridLookUpEditOsoba.EnterStop = False
        Me.BGridLookUpEditOsoba.Funkcie = Nothing
        Me.BGridLookUpEditOsoba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditOsoba, "BGridLookUpEditOsoba")
        Me.BGridLookUpEditOsoba.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditOsoba.Name = "BGridLookUpEditOsoba"
        Me.BGridLookUpEditOsoba.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditOsoba.NoUpAndDown = False
        Me.BGridLookUpEditOsoba.ParentObject = Nothing
        Me.BGridLookUpEditOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditOsoba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditOsoba.Properties.View = Me.BGridLookUpEdit1View
        Me.BGridLookUpEditOsoba.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditOsoba.VypniEditTlacitka = False
        Me.BGridLookUpEditOsoba.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditOsoba.ZapniPictureButtons = False
        '
        'BGridLookUpEdit1View
        '
        Me.BGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEdit1View.Name = "BGridLookUpEdit1View"
        Me.BGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BCheckEditNeplatna
        '
        Me.BCheckEditNeplatna.EnterIndex = 0
        Me.BCheckEditNeplatna.EnterStop = False
        Me.BCheckEditNeplatna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeplatna, "BCheckEditNeplatna")
        Me.BCheckEditNeplatna.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeplatna.Name = "BCheckEditNeplatna"
        Me.BCheckEditNeplatna.Properties.Caption = resources.GetString("BCheckEditNeplatna.Properties.Caption")
        Me.BCheckEditNeplatna.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumVystavenia
        '
        resources.ApplyResources(Me.BDateEditDatumVystavenia, "BDateEditDatumVystavenia")
        Me.BDateEditDatumVystavenia.EnterIndex = 0
        Me.BDateEditDatumVystavenia.EnterStop = False
        Me.BDateEditDatumVystavenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVystavenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumVystavenia.Name = "BDateEditDatumVystavenia"
        Me.BDateEditDatumVystavenia.NoUpAndDown = True
        Me.BDateEditDatumVystavenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVystavenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVystavenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVystavenia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVystavenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVystavenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
        Me.BDateEditDatumVystavenia.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo, "BTextEditCislo")
        Me.BTextEditCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemCislo, Me.EmptySpaceItem1, Me.LayoutControlItemPopis, Me.LayoutControlItemDatumVystavenia, Me.LayoutControlItemNeplatna, Me.LayoutControlItemTypKarty, Me.LayoutControlItemMajitelOsoba, Me.LayoutControlItemMajitelOrganizacia, Me.SimpleLabelItemMajitel, Me.SimpleLabelItemDalsie})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(538, 301)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemCislo
        '
        Me.LayoutControlItemCislo.Control = Me.BTextEditCislo
        Me.LayoutControlItemCislo.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemCislo.Name = "LayoutControlItemCislo"
        Me.LayoutControlItemCislo.Size = New System.Drawing.Size(518, 24)
        resources.ApplyResources(Me.LayoutControlItemCislo, "LayoutControlItemCislo")
        Me.LayoutControlItemCislo.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 199)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(518, 82)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemPopis
        '
        Me.LayoutControlItemPopis.Control = Me.BTextEditPopis
        Me.LayoutControlItemPopis.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemPopis.Name = "LayoutControlItemPopis"
        Me.LayoutControlItemPopis.Size = New System.Drawing.Size(518, 24)
        resources.ApplyResources(Me.LayoutControlItemPopis, "LayoutControlItemPopis")
        Me.LayoutControlItemPopis.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItemDatumVystavenia
        '
        Me.LayoutControlItemDatumVystavenia.Control = Me.BDateEditDatumVystavenia
        Me.LayoutControlItemDatumVystavenia.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemDatumVystavenia.Name = "LayoutControlItemDatumVystavenia"
        Me.LayoutControlItemDatumVystavenia.Size = New System.Drawing.Size(259, 24)
        resources.ApplyResources(Me.LayoutControlItemDatumVystavenia, "LayoutControlItemDatumVystavenia")
        Me.LayoutControlItemDatumVystavenia.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItemNeplatna
        '
        Me.LayoutControlItemNeplatna.Control = Me.BCheckEditNeplatna
        Me.LayoutControlItemNeplatna.Location = New System.Drawing.Point(0, 176)
        Me.LayoutControlItemNeplatna.Name = "LayoutControlItemNeplatna"
        Me.LayoutControlItemNeplatna.Size = New System.Drawing.Size(518, 23)
        Me.LayoutControlItemNeplatna.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemNeplatna.TextVisible = False
        '
        'LayoutControlItemTypKarty
        '
        Me.LayoutControlItemTypKarty.Control = Me.BGridLookUpEditTyp
        Me.LayoutControlItemTypKarty.Location = New System.Drawing.Point(259, 48)
        Me.LayoutControlItemTypKarty.Name = "LayoutControlItemTypKarty"
        Me.LayoutControlItemTypKarty.Size = New System.Drawing.Size(259, 24)
        resources.ApplyResources(Me.LayoutControlItemTypKarty, "LayoutControlItemTypKarty")
        Me.LayoutControlItemTypKarty.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItemMajitelOsoba
        '
        Me.LayoutControlItemMajitelOsoba.Control = Me.BGridLookUpEditOsoba
        Me.LayoutControlItemMajitelOsoba.Location = New System.Drawing.Point(0, 100)
        Me.LayoutControlItemMajitelOsoba.Name = "LayoutControlItemMajitelOsoba"
        Me.LayoutControlItemMajitelOsoba.Size = New System.Drawing.Size(518, 24)
        resources.ApplyResources(Me.LayoutControlItemMajitelOsoba, "LayoutControlItemMajitelOsoba")
        Me.LayoutControlItemMajitelOsoba.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItemMajitelOrganizacia
        '
        Me.LayoutControlItemMajitelOrganizacia.Control = Me.BGridLookUpEditOrganizacia
        Me.LayoutControlItemMajitelOrganizacia.Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlItemMajitelOrganizacia.Name = "LayoutControlItemMajitelOrganizacia"
        Me.LayoutControlItemMajitelOrganizacia.Size = New System.Drawing.Size(518, 24)
        resources.ApplyResources(Me.LayoutControlItemMajitelOrganizacia, "LayoutControlItemMajitelOrganizacia")
        Me.LayoutControlItemMajitelOrganizacia.TextSize = New System.Drawing.Size(56, 13)
        '
        'SimpleLabelItemMajitel
        '
        Me.SimpleLabelItemMajitel.AllowHotTrack = False
        Me.SimpleLabelItemMajitel.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemMajitel.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemMajitel.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemMajitel.Location = New System.Drawing.Point(0, 72)
        Me.SimpleLabelItemMajitel.Name = "SimpleLabelItemMajitel"
        Me.SimpleLabelItemMajitel.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItemMajitel.Size = New System.Drawing.Size(518, 28)
        resources.ApplyResources(Me.SimpleLabelItemMajitel, "SimpleLabelItemMajitel")
        Me.SimpleLabelItemMajitel.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemMajitel.TextSize = New System.Drawing.Size(75, 13)
        '
        'SimpleLabelItemDalsie
        '
        Me.SimpleLabelItemDalsie.AllowHotTrack = False
        Me.SimpleLabelItemDalsie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemDalsie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemDalsie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemDalsie.Location = New System.Drawing.Point(0, 148)
        Me.SimpleLabelItemDalsie.Name = "SimpleLabelItemDalsie"
        Me.SimpleLabelItemDalsie.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItemDalsie.Size = New System.Drawing.Size(518, 28)
        resources.ApplyResources(Me.SimpleLabelItemDalsie, "SimpleLabelItemDalsie")
        Me.SimpleLabelItemDalsie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemDalsie.TextSize = New System.Drawing.Size(34, 13)
        '
        'EditShopZakaznickaKarta
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditShopZakaznickaKarta"
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BGridLookUpEditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEdit2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeplatna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVystavenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVystavenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatumVystavenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNeplatna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMajitelOsoba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMajitelOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemMajitel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemDalsie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BTextEditCislo As Fw.Win.bTextEditEAN
    Friend WithEvents LayoutControlItemCislo As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditDatumVystavenia As Fw.Win.bDateEdit
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemPopis As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDatumVystavenia As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNeplatna As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemNeplatna As Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditOrganizacia As Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEdit2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BGridLookUpEditOsoba As Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BGridLookUpEditTyp As Fw.Win.bGridLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemTypKarty As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemMajitelOsoba As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemMajitelOrganizacia As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemMajitel As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemDalsie As DevExpress.XtraLayout.SimpleLabelItem
End Class
End Namespace
