Imports DevExpress.XtraLayout
Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditTovarOdberatelZlava
    Inherits Fw.Win._frmEditDetail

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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTovarOdberatelZlava))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BSearchLookUpEditLinqSkupina = New Fw.Win.bSearchLookUpEditLinq()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BImageComboBoxEditTypOdberatela = New Fw.Win.bImageComboBoxEdit()
        Me.BGridLookUpEditXnoKatalog = New Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BImageComboBoxEditTypZlavy = New Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditCH = New Fw.Win.bImageComboBoxEdit()
        Me.BSearchLookUpEditOrg = New Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditZlava = New Fw.Win.bCalcEdit()
        Me.BGridLookUpEditTS = New Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Root = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemOrganizacia = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTS = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTypZlavy = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKatalog = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTypOdberatela = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSkupina = New Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSearchLookUpEditLinqSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypOdberatela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoKatalog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypZlavy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditCH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditOrg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZlava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditTS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypZlavy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKatalog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypOdberatela, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Nothing
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqSkupina)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTypOdberatela)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoKatalog)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTypZlavy)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditCH)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditOrg)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZlava)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditTS)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(287, 408, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.Root
        '
        'BSearchLookUpEditLinqSkupina
        '
        Me.BSearchLookUpEditLinqSkupina.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqSkupina.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqSkupina.DetailMember = Nothing
        Me.BSearchLookUpEditLinqSkupina.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqSkupina.EnterIndex = 0
        Me.BSearchLookUpEditLinqSkupina.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqSkupina.EnterStop = False
        Me.BSearchLookUpEditLinqSkupina.Funkcie = Nothing
        Me.BSearchLookUpEditLinqSkupina.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqSkupina.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditLinqSkupina, "BSearchLookUpEditLinqSkupina")
        Me.BSearchLookUpEditLinqSkupina.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqSkupina.Name = "BSearchLookUpEditLinqSkupina"
        Me.BSearchLookUpEditLinqSkupina.NoUpAndDown = True
        Me.BSearchLookUpEditLinqSkupina.OknoZVonka = False
        Me.BSearchLookUpEditLinqSkupina.ParentObject = Nothing
        Me.BSearchLookUpEditLinqSkupina.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqSkupina.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqSkupina.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqSkupina.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqSkupina.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqSkupina.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqSkupina.Properties.NullText = resources.GetString("BSearchLookUpEditLinqSkupina.Properties.NullText")
        Me.BSearchLookUpEditLinqSkupina.Properties.PopupView = Me.GridView2
        Me.BSearchLookUpEditLinqSkupina.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqSkupina.View = Nothing
        Me.BSearchLookUpEditLinqSkupina.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqSkupina.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqSkupina.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BImageComboBoxEditTypOdberatela
        '
        Me.BImageComboBoxEditTypOdberatela.EnterIndex = 0
        Me.BImageComboBoxEditTypOdberatela.EnterStop = False
        Me.BImageComboBoxEditTypOdberatela.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditTypOdberatela, "BImageComboBoxEditTypOdberatela")
        Me.BImageComboBoxEditTypOdberatela.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditTypOdberatela.Name = "BImageComboBoxEditTypOdberatela"
        Me.BImageComboBoxEditTypOdberatela.NoUpAndDown = True
        Me.BImageComboBoxEditTypOdberatela.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTypOdberatela.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditTypOdberatela.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditXnoKatalog
        '
        Me.BGridLookUpEditXnoKatalog.DetailMember = Nothing
        Me.BGridLookUpEditXnoKatalog.EditValueObject = Nothing
        Me.BGridLookUpEditXnoKatalog.EnterIndex = 0
        Me.BGridLookUpEditXnoKatalog.EnterStop = False
        Me.BGridLookUpEditXnoKatalog.Funkcie = Nothing
        Me.BGridLookUpEditXnoKatalog.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoKatalog, "BGridLookUpEditXnoKatalog")
        Me.BGridLookUpEditXnoKatalog.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoKatalog.Name = "BGridLookUpEditXnoKatalog"
        Me.BGridLookUpEditXnoKatalog.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoKatalog.NoUpAndDown = False
        Me.BGridLookUpEditXnoKatalog.ParentObject = Nothing
        Me.BGridLookUpEditXnoKatalog.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoKatalog.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoKatalog.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditXnoKatalog.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoKatalog.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoKatalog.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoKatalog.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BImageComboBoxEditTypZlavy
        '
        Me.BImageComboBoxEditTypZlavy.EnterIndex = 0
        Me.BImageComboBoxEditTypZlavy.EnterStop = False
        Me.BImageComboBoxEditTypZlavy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditTypZlavy, "BImageComboBoxEditTypZlavy")
        Me.BImageComboBoxEditTypZlavy.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditTypZlavy.Name = "BImageComboBoxEditTypZlavy"
        Me.BImageComboBoxEditTypZlavy.NoUpAndDown = True
        Me.BImageComboBoxEditTypZlavy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTypZlavy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditTypZlavy.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditCH
        '
        Me.BEnumGridLookUpEditCH.EnterIndex = 0
        Me.BEnumGridLookUpEditCH.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditCH.EnterStop = False
        Me.BEnumGridLookUpEditCH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BEnumGridLookUpEditCH, "BEnumGridLookUpEditCH")
        Me.BEnumGridLookUpEditCH.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditCH.Name = "BEnumGridLookUpEditCH"
        Me.BEnumGridLookUpEditCH.NoUpAndDown = True
        Me.BEnumGridLookUpEditCH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditCH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditCH.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditCH.Properties.NullText = resources.GetString("BEnumGridLookUpEditCH.Properties.NullText")
        Me.BEnumGridLookUpEditCH.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditOrg
        '
        Me.BSearchLookUpEditOrg.CriteriaIgnorovat = False
        Me.BSearchLookUpEditOrg.DajLenPrezeranie = False
        Me.BSearchLookUpEditOrg.DetailMember = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditOrg, "BSearchLookUpEditOrg")
        Me.BSearchLookUpEditOrg.EditValueObject = Nothing
        Me.BSearchLookUpEditOrg.EnterIndex = 0
        Me.BSearchLookUpEditOrg.EnterMoveNextControl = True
        Me.BSearchLookUpEditOrg.EnterStop = False
        Me.BSearchLookUpEditOrg.Funkcie = Nothing
        Me.BSearchLookUpEditOrg.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditOrg.LinqIFSource = Nothing
        Me.BSearchLookUpEditOrg.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditOrg.Name = "BSearchLookUpEditOrg"
        Me.BSearchLookUpEditOrg.NoUpAndDown = True
        Me.BSearchLookUpEditOrg.OknoZVonka = False
        Me.BSearchLookUpEditOrg.ParentObject = Nothing
        Me.BSearchLookUpEditOrg.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditOrg.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditOrg.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditOrg.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditOrg.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditOrg.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditOrg.Properties.NullText = resources.GetString("BSearchLookUpEditOrg.Properties.NullText")
        Me.BSearchLookUpEditOrg.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditOrg.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditOrg.View = Nothing
        Me.BSearchLookUpEditOrg.VypniEditTlacitka = False
        Me.BSearchLookUpEditOrg.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditOrg.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditZlava
        '
        Me.BCalcEditZlava.EnterIndex = 0
        Me.BCalcEditZlava.EnterStop = False
        Me.BCalcEditZlava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZlava, "BCalcEditZlava")
        Me.BCalcEditZlava.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZlava.Name = "BCalcEditZlava"
        Me.BCalcEditZlava.NemenitDisabledColor = False
        Me.BCalcEditZlava.NezobrazovatKalkulacku = True
        Me.BCalcEditZlava.NezobrazovatNulu = False
        Me.BCalcEditZlava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZlava.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZlava.StyleController = Me.BLayoutControl1
        Me.BCalcEditZlava.ZobrazovatNulyZaDesCiarkou = False
        '
        'BGridLookUpEditTS
        '
        Me.BGridLookUpEditTS.DetailMember = Nothing
        Me.BGridLookUpEditTS.EditValueObject = Nothing
        Me.BGridLookUpEditTS.EnterIndex = 0
        Me.BGridLookUpEditTS.EnterStop = False
        Me.BGridLookUpEditTS.Funkcie = Nothing
        Me.BGridLookUpEditTS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditTS, "BGridLookUpEditTS")
        Me.BGridLookUpEditTS.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditTS.Name = "BGridLookUpEditTS"
        Me.BGridLookUpEditTS.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditTS.NoUpAndDown = False
        Me.BGridLookUpEditTS.ParentObject = Nothing
        Me.BGridLookUpEditTS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditTS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditTS.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditTS.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditTS.VypniEditTlacitka = False
        Me.BGridLookUpEditTS.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditTS.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemOrganizacia, Me.LayoutControlItemTS, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.BLayoutControlItemTypZlavy, Me.BLayoutControlItemKatalog, Me.BLayoutControlItemTypOdberatela, Me.BLayoutControlItemSkupina})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(406, 240)
        Me.Root.TextVisible = False
        '
        'LayoutControlItemOrganizacia
        '
        Me.LayoutControlItemOrganizacia.Control = Me.BSearchLookUpEditOrg
        resources.ApplyResources(Me.LayoutControlItemOrganizacia, "LayoutControlItemOrganizacia")
        Me.LayoutControlItemOrganizacia.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemOrganizacia.Name = "LayoutControlItemOrganizacia"
        Me.LayoutControlItemOrganizacia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemOrganizacia.Size = New System.Drawing.Size(386, 24)
        Me.LayoutControlItemOrganizacia.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItemTS
        '
        Me.LayoutControlItemTS.Control = Me.BGridLookUpEditTS
        resources.ApplyResources(Me.LayoutControlItemTS, "LayoutControlItemTS")
        Me.LayoutControlItemTS.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItemTS.Name = "LayoutControlItemTS"
        Me.LayoutControlItemTS.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemTS.Size = New System.Drawing.Size(386, 24)
        Me.LayoutControlItemTS.TextSize = New System.Drawing.Size(85, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(150, 168)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(236, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditZlava
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(150, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BEnumGridLookUpEditCH
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(386, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(85, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 192)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(386, 28)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemTypZlavy
        '
        Me.BLayoutControlItemTypZlavy.Control = Me.BImageComboBoxEditTypZlavy
        Me.BLayoutControlItemTypZlavy.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemTypZlavy.Name = "BLayoutControlItemTypZlavy"
        Me.BLayoutControlItemTypZlavy.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemTypZlavy.Size = New System.Drawing.Size(386, 24)
        resources.ApplyResources(Me.BLayoutControlItemTypZlavy, "BLayoutControlItemTypZlavy")
        Me.BLayoutControlItemTypZlavy.TextSize = New System.Drawing.Size(85, 13)
        '
        'BLayoutControlItemKatalog
        '
        Me.BLayoutControlItemKatalog.Control = Me.BGridLookUpEditXnoKatalog
        Me.BLayoutControlItemKatalog.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItemKatalog.Name = "BLayoutControlItemKatalog"
        Me.BLayoutControlItemKatalog.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemKatalog.Size = New System.Drawing.Size(386, 24)
        resources.ApplyResources(Me.BLayoutControlItemKatalog, "BLayoutControlItemKatalog")
        Me.BLayoutControlItemKatalog.TextSize = New System.Drawing.Size(85, 13)
        '
        'BLayoutControlItemTypOdberatela
        '
        Me.BLayoutControlItemTypOdberatela.Control = Me.BImageComboBoxEditTypOdberatela
        resources.ApplyResources(Me.BLayoutControlItemTypOdberatela, "BLayoutControlItemTypOdberatela")
        Me.BLayoutControlItemTypOdberatela.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemTypOdberatela.Name = "BLayoutControlItemTypOdberatela"
        Me.BLayoutControlItemTypOdberatela.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemTypOdberatela.Size = New System.Drawing.Size(386, 24)
        Me.BLayoutControlItemTypOdberatela.TextSize = New System.Drawing.Size(85, 13)
        '
        'BLayoutControlItemSkupina
        '
        Me.BLayoutControlItemSkupina.Control = Me.BSearchLookUpEditLinqSkupina
        Me.BLayoutControlItemSkupina.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemSkupina.Name = "BLayoutControlItemSkupina"
        Me.BLayoutControlItemSkupina.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemSkupina.Size = New System.Drawing.Size(386, 24)
        resources.ApplyResources(Me.BLayoutControlItemSkupina, "BLayoutControlItemSkupina")
        Me.BLayoutControlItemSkupina.TextSize = New System.Drawing.Size(85, 13)
        '
        'EditTovarOdberatelZlava
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditTovarOdberatelZlava"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSearchLookUpEditLinqSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypOdberatela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoKatalog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypZlavy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditCH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditOrg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZlava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditTS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypZlavy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKatalog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypOdberatela, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BGridLookUpEditTS As Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditZlava As Fw.Win.bCalcEdit
    Friend WithEvents BSearchLookUpEditOrg As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BEnumGridLookUpEditCH As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemOrganizacia As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemTS As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditTypZlavy As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemTypZlavy As Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoKatalog As Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemKatalog As Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqSkupina As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BImageComboBoxEditTypOdberatela As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemTypOdberatela As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemSkupina As Fw.Win.bLayoutControlItem
End Class
End Namespace
