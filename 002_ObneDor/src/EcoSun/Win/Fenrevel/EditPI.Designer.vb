Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPI
    Inherits EditDokladInterny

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPI))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditNezobrazitSkener = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditNajomcaWELBENEX = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDopravcaWELBENEX = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BGridLookUpEditXnoOddelenie = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditPrepravky = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoznamka2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditDL = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpTypDokladu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSearchLookUpEditZakazka = New bSearchLookUpEditLinqPripad()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXnoPrijemca = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoFaktAdresa = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BSearchLookUpEditLinqOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditLinqPrac = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditLinqZariadenie = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.XtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.TabPagePolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageTexty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageKontacia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageSarze = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePozicie = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditProtiSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditCisloDL = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatUctPln = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditVP = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.layVP = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemPoznamka2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPrepravky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDopravcaWELBENEX = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNajomcaWELBENEX = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroupPI = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutFaktAdresa = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutPrijemca = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupPI = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayCtrlTypDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayCtrlSklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayCtrlProtiSklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutZariadenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayouZakazka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemOddelenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemPrac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZodpovedny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItemPolozky = New ObneDor.Fw.Win.bSplitterItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditNezobrazitSkener.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNajomcaWELBENEX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDopravcaWELBENEX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOddelenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPrepravky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPrijemca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoFaktAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqPrac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditProtiSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatUctPln.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatUctPln.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditVP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoznamka2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrepravky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDopravcaWELBENEX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNajomcaWELBENEX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroupPI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutFaktAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPrijemca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayCtrlTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayCtrlSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayCtrlProtiSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZariadenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayouZakazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOddelenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItemPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNezobrazitSkener)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNajomcaWELBENEX)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDopravcaWELBENEX)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPrepravky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka2)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOddelenie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDL)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPrijemca)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoFaktAdresa)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqPrac)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.XtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditVP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSklad)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditProtiSklad)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloDL)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatUctPln)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layVP, Me.BLayoutControlItemPoznamka2, Me.BLayoutControlItemPrepravky, Me.BLayoutControlItemDopravcaWELBENEX, Me.BLayoutControlItemNajomcaWELBENEX})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(613, 414, 488, 433)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditNezobrazitSkener
        '
        Me.BCheckEditNezobrazitSkener.EnterIndex = 0
        Me.BCheckEditNezobrazitSkener.EnterStop = False
        Me.BCheckEditNezobrazitSkener.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNezobrazitSkener, "BCheckEditNezobrazitSkener")
        Me.BCheckEditNezobrazitSkener.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNezobrazitSkener.Name = "BCheckEditNezobrazitSkener"
        Me.BCheckEditNezobrazitSkener.Properties.Caption = resources.GetString("BCheckEditNezobrazitSkener.Properties.Caption")
        Me.BCheckEditNezobrazitSkener.StyleController = Me.BLayoutControl1
        '
        'BTextEditNajomcaWELBENEX
        '
        Me.BTextEditNajomcaWELBENEX.EnterIndex = 0
        Me.BTextEditNajomcaWELBENEX.EnterStop = False
        Me.BTextEditNajomcaWELBENEX.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNajomcaWELBENEX, "BTextEditNajomcaWELBENEX")
        Me.BTextEditNajomcaWELBENEX.MenuManager = Me.BarManagerEdit
        Me.BTextEditNajomcaWELBENEX.Name = "BTextEditNajomcaWELBENEX"
        Me.BTextEditNajomcaWELBENEX.NoUpAndDown = True
        Me.BTextEditNajomcaWELBENEX.ReadOnlyKeepNormalColors = True
        Me.BTextEditNajomcaWELBENEX.StyleController = Me.BLayoutControl1
        '
        'BTextEditDopravcaWELBENEX
        '
        Me.BTextEditDopravcaWELBENEX.EnterIndex = 0
        Me.BTextEditDopravcaWELBENEX.EnterStop = False
        Me.BTextEditDopravcaWELBENEX.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDopravcaWELBENEX, "BTextEditDopravcaWELBENEX")
        Me.BTextEditDopravcaWELBENEX.MenuManager = Me.BarManagerEdit
        Me.BTextEditDopravcaWELBENEX.Name = "BTextEditDopravcaWELBENEX"
        Me.BTextEditDopravcaWELBENEX.NoUpAndDown = True
        Me.BTextEditDopravcaWELBENEX.ReadOnlyKeepNormalColors = True
        Me.BTextEditDopravcaWELBENEX.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditZodpovedny
        '
        Me.BLookUpEditZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditZodpovedny.EnterIndex = 0
        Me.BLookUpEditZodpovedny.EnterStop = False
        Me.BLookUpEditZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZodpovedny, "BLookUpEditZodpovedny")
        Me.BLookUpEditZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditZodpovedny.Name = "BLookUpEditZodpovedny"
        Me.BLookUpEditZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZodpovedny.NoUpAndDown = True
        Me.BLookUpEditZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditXnoOddelenie
        '
        Me.BGridLookUpEditXnoOddelenie.DetailMember = Nothing
        Me.BGridLookUpEditXnoOddelenie.EditValueObject = Nothing
        Me.BGridLookUpEditXnoOddelenie.EnterIndex = 0
        Me.BGridLookUpEditXnoOddelenie.EnterStop = False
        Me.BGridLookUpEditXnoOddelenie.Funkcie = Nothing
        Me.BGridLookUpEditXnoOddelenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoOddelenie, "BGridLookUpEditXnoOddelenie")
        Me.BGridLookUpEditXnoOddelenie.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoOddelenie.Name = "BGridLookUpEditXnoOddelenie"
        Me.BGridLookUpEditXnoOddelenie.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoOddelenie.NoUpAndDown = False
        Me.BGridLookUpEditXnoOddelenie.ParentObject = Nothing
        Me.BGridLookUpEditXnoOddelenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoOddelenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoOddelenie.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoOddelenie.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoOddelenie.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoOddelenie.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoOddelenie.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditPrepravky
        '
        Me.BTextEditPrepravky.EnterIndex = 0
        Me.BTextEditPrepravky.EnterStop = False
        Me.BTextEditPrepravky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPrepravky, "BTextEditPrepravky")
        Me.BTextEditPrepravky.MenuManager = Me.BarManagerEdit
        Me.BTextEditPrepravky.Name = "BTextEditPrepravky"
        Me.BTextEditPrepravky.NoUpAndDown = True
        Me.BTextEditPrepravky.ReadOnlyKeepNormalColors = True
        Me.BTextEditPrepravky.StyleController = Me.BLayoutControl1
        '
        'BTextEditPoznamka2
        '
        Me.BTextEditPoznamka2.EnterIndex = 0
        Me.BTextEditPoznamka2.EnterStop = False
        Me.BTextEditPoznamka2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoznamka2, "BTextEditPoznamka2")
        Me.BTextEditPoznamka2.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamka2.Name = "BTextEditPoznamka2"
        Me.BTextEditPoznamka2.NoUpAndDown = True
        Me.BTextEditPoznamka2.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoznamka2.StyleController = Me.BLayoutControl1
        '
        'BCheckEditDL
        '
        Me.BCheckEditDL.EnterIndex = 0
        Me.BCheckEditDL.EnterStop = False
        Me.BCheckEditDL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDL, "BCheckEditDL")
        Me.BCheckEditDL.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDL.Name = "BCheckEditDL"
        Me.BCheckEditDL.Properties.Caption = resources.GetString("BCheckEditDL.Properties.Caption")
        Me.BCheckEditDL.StyleController = Me.BLayoutControl1
        '
        'BLookUpTypDokladu
        '
        Me.BLookUpTypDokladu.DajLenPrezeranie = False
        Me.BLookUpTypDokladu.EditValueObject = Nothing
        Me.BLookUpTypDokladu.EnterIndex = 0
        Me.BLookUpTypDokladu.EnterMoveNextControl = True
        Me.BLookUpTypDokladu.EnterStop = False
        Me.BLookUpTypDokladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpTypDokladu, "BLookUpTypDokladu")
        Me.BLookUpTypDokladu.MenuManager = Me.BarManagerEdit
        Me.BLookUpTypDokladu.Name = "BLookUpTypDokladu"
        Me.BLookUpTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpTypDokladu.NoUpAndDown = True
        Me.BLookUpTypDokladu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpTypDokladu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpTypDokladu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTypDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpTypDokladu.Properties.NullText = resources.GetString("BLookUpTypDokladu.Properties.NullText")
        Me.BLookUpTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpTypDokladu.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditZakazka
        '
        Me.BSearchLookUpEditZakazka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditZakazka.DajLenPrezeranie = False
        Me.BSearchLookUpEditZakazka.DetailMember = Nothing
        Me.BSearchLookUpEditZakazka.EditValueObject = Nothing
        Me.BSearchLookUpEditZakazka.EnterIndex = 0
        Me.BSearchLookUpEditZakazka.EnterMoveNextControl = True
        Me.BSearchLookUpEditZakazka.EnterStop = False
        Me.BSearchLookUpEditZakazka.Funkcie = Nothing
        Me.BSearchLookUpEditZakazka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditZakazka.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditZakazka, "BSearchLookUpEditZakazka")
        Me.BSearchLookUpEditZakazka.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditZakazka.Name = "BSearchLookUpEditZakazka"
        Me.BSearchLookUpEditZakazka.NoUpAndDown = True
        Me.BSearchLookUpEditZakazka.OknoZVonka = False
        Me.BSearchLookUpEditZakazka.ParentObject = Nothing
        Me.BSearchLookUpEditZakazka.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditZakazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditZakazka.Properties.NullText = resources.GetString("BSearchLookUpEditZakazka.Properties.NullText")
        Me.BSearchLookUpEditZakazka.Properties.PopupView = Me.GridView3
        Me.BSearchLookUpEditZakazka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditZakazka.View = Nothing
        Me.BSearchLookUpEditZakazka.VypniEditTlacitka = False
        Me.BSearchLookUpEditZakazka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditZakazka.ZapniPictureButtons = False
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXnoPrijemca
        '
        Me.BLookUpEditXnoPrijemca.DajLenPrezeranie = False
        Me.BLookUpEditXnoPrijemca.DetailMember = Nothing
        Me.BLookUpEditXnoPrijemca.EditValueObject = Nothing
        Me.BLookUpEditXnoPrijemca.EnterIndex = 0
        Me.BLookUpEditXnoPrijemca.EnterStop = False
        Me.BLookUpEditXnoPrijemca.Funkcie = Nothing
        Me.BLookUpEditXnoPrijemca.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoPrijemca, "BLookUpEditXnoPrijemca")
        Me.BLookUpEditXnoPrijemca.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPrijemca.Name = "BLookUpEditXnoPrijemca"
        Me.BLookUpEditXnoPrijemca.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPrijemca.NoUpAndDown = True
        Me.BLookUpEditXnoPrijemca.ParentObject = Nothing
        Me.BLookUpEditXnoPrijemca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPrijemca.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoPrijemca.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPrijemca.VypniEditTlacitka = False
        Me.BLookUpEditXnoPrijemca.VypniGridTlacitko = False
        Me.BLookUpEditXnoPrijemca.VypniNovy = False
        Me.BLookUpEditXnoPrijemca.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoFaktAdresa
        '
        Me.BLookUpEditXnoFaktAdresa.DajLenPrezeranie = False
        Me.BLookUpEditXnoFaktAdresa.DetailMember = Nothing
        Me.BLookUpEditXnoFaktAdresa.EditValueObject = Nothing
        Me.BLookUpEditXnoFaktAdresa.EnterIndex = 0
        Me.BLookUpEditXnoFaktAdresa.EnterStop = False
        Me.BLookUpEditXnoFaktAdresa.Funkcie = Nothing
        Me.BLookUpEditXnoFaktAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoFaktAdresa, "BLookUpEditXnoFaktAdresa")
        Me.BLookUpEditXnoFaktAdresa.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoFaktAdresa.Name = "BLookUpEditXnoFaktAdresa"
        Me.BLookUpEditXnoFaktAdresa.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoFaktAdresa.NoUpAndDown = True
        Me.BLookUpEditXnoFaktAdresa.ParentObject = Nothing
        Me.BLookUpEditXnoFaktAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoFaktAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoFaktAdresa.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoFaktAdresa.VypniEditTlacitka = False
        Me.BLookUpEditXnoFaktAdresa.VypniGridTlacitko = False
        Me.BLookUpEditXnoFaktAdresa.VypniNovy = False
        Me.BLookUpEditXnoFaktAdresa.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditLinqOrganizacia
        '
        Me.BSearchLookUpEditLinqOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditLinqOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqOrganizacia.EnterIndex = 0
        Me.BSearchLookUpEditLinqOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqOrganizacia.EnterStop = False
        Me.BSearchLookUpEditLinqOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditLinqOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqOrganizacia.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditLinqOrganizacia, "BSearchLookUpEditLinqOrganizacia")
        Me.BSearchLookUpEditLinqOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqOrganizacia.Name = "BSearchLookUpEditLinqOrganizacia"
        Me.BSearchLookUpEditLinqOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditLinqOrganizacia.OknoZVonka = False
        Me.BSearchLookUpEditLinqOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditLinqOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqOrganizacia.Properties.NullText = resources.GetString("BSearchLookUpEditLinqOrganizacia.Properties.NullText")
        Me.BSearchLookUpEditLinqOrganizacia.Properties.PopupView = Me.GridView2
        Me.BSearchLookUpEditLinqOrganizacia.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqOrganizacia.View = Nothing
        Me.BSearchLookUpEditLinqOrganizacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqOrganizacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqOrganizacia.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditLinqPrac
        '
        Me.BSearchLookUpEditLinqPrac.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqPrac.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqPrac.DetailMember = Nothing
        Me.BSearchLookUpEditLinqPrac.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqPrac.EnterIndex = 0
        Me.BSearchLookUpEditLinqPrac.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqPrac.EnterStop = False
        Me.BSearchLookUpEditLinqPrac.Funkcie = Nothing
        Me.BSearchLookUpEditLinqPrac.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqPrac.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditLinqPrac, "BSearchLookUpEditLinqPrac")
        Me.BSearchLookUpEditLinqPrac.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqPrac.Name = "BSearchLookUpEditLinqPrac"
        Me.BSearchLookUpEditLinqPrac.NoUpAndDown = True
        Me.BSearchLookUpEditLinqPrac.OknoZVonka = False
        Me.BSearchLookUpEditLinqPrac.ParentObject = Nothing
        Me.BSearchLookUpEditLinqPrac.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqPrac.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqPrac.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqPrac.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqPrac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqPrac.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqPrac.Properties.NullText = resources.GetString("BSearchLookUpEditLinqPrac.Properties.NullText")
        Me.BSearchLookUpEditLinqPrac.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditLinqPrac.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqPrac.View = Nothing
        Me.BSearchLookUpEditLinqPrac.VypniEditTlacitka = True
        Me.BSearchLookUpEditLinqPrac.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqPrac.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditLinqZariadenie
        '
        Me.BSearchLookUpEditLinqZariadenie.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqZariadenie.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqZariadenie.DetailMember = Nothing
        Me.BSearchLookUpEditLinqZariadenie.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqZariadenie.EnterIndex = 0
        Me.BSearchLookUpEditLinqZariadenie.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqZariadenie.EnterStop = False
        Me.BSearchLookUpEditLinqZariadenie.Funkcie = Nothing
        Me.BSearchLookUpEditLinqZariadenie.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqZariadenie.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditLinqZariadenie, "BSearchLookUpEditLinqZariadenie")
        Me.BSearchLookUpEditLinqZariadenie.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqZariadenie.Name = "BSearchLookUpEditLinqZariadenie"
        Me.BSearchLookUpEditLinqZariadenie.NoUpAndDown = True
        Me.BSearchLookUpEditLinqZariadenie.OknoZVonka = False
        Me.BSearchLookUpEditLinqZariadenie.ParentObject = Nothing
        Me.BSearchLookUpEditLinqZariadenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqZariadenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqZariadenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqZariadenie.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqZariadenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqZariadenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqZariadenie.Properties.NullText = resources.GetString("BSearchLookUpEditLinqZariadenie.Properties.NullText")
        Me.BSearchLookUpEditLinqZariadenie.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditLinqZariadenie.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqZariadenie.View = Nothing
        Me.BSearchLookUpEditLinqZariadenie.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqZariadenie.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqZariadenie.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.XtraTabControl1, "XtraTabControl1")
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.NoRestoreFromStorage = False
        Me.XtraTabControl1.SelectedTabPage = Me.TabPagePolozky
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPagePolozky, Me.TabPagePoznamka, Me.TabPagePrilohy, Me.TabPageTexty, Me.TabPageKontacia, Me.TabPageSarze, Me.TabPagePozicie})
        Me.XtraTabControl1.TabStop = False
        '
        'TabPagePolozky
        '
        Me.TabPagePolozky.ImageOptions.Image = My.Resources.Resources.pol
        Me.TabPagePolozky.Name = "TabPagePolozky"
        Me.TabPagePolozky.PageVisibleByUser = True
        Me.TabPagePolozky.PageVisibleOnFirstStart = True
        Me.TabPagePolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePolozky, "TabPagePolozky")
        Me.TabPagePolozky.Visibility = True
        '
        'TabPagePoznamka
        '
        Me.TabPagePoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.TabPagePoznamka.Name = "TabPagePoznamka"
        Me.TabPagePoznamka.PageVisibleByUser = True
        Me.TabPagePoznamka.PageVisibleOnFirstStart = True
        Me.TabPagePoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePoznamka, "TabPagePoznamka")
        Me.TabPagePoznamka.Visibility = True
        '
        'TabPagePrilohy
        '
        Me.TabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.TabPagePrilohy.Name = "TabPagePrilohy"
        Me.TabPagePrilohy.PageVisibleByUser = True
        Me.TabPagePrilohy.PageVisibleOnFirstStart = True
        Me.TabPagePrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePrilohy, "TabPagePrilohy")
        Me.TabPagePrilohy.Visibility = True
        '
        'TabPageTexty
        '
        Me.TabPageTexty.ImageOptions.Image = My.Resources.Resources.richtext_16x16
        Me.TabPageTexty.Name = "TabPageTexty"
        Me.TabPageTexty.PageVisibleByUser = True
        Me.TabPageTexty.PageVisibleOnFirstStart = True
        Me.TabPageTexty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageTexty, "TabPageTexty")
        Me.TabPageTexty.Visibility = True
        '
        'TabPageKontacia
        '
        Me.TabPageKontacia.ImageOptions.Image = My.Resources.Resources.kontacia
        Me.TabPageKontacia.Name = "TabPageKontacia"
        Me.TabPageKontacia.PageVisibleByUser = True
        Me.TabPageKontacia.PageVisibleOnFirstStart = True
        Me.TabPageKontacia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageKontacia, "TabPageKontacia")
        Me.TabPageKontacia.Visibility = True
        '
        'TabPageSarze
        '
        Me.TabPageSarze.ImageOptions.Image = My.Resources.Resources.converttorange_16x16
        Me.TabPageSarze.Name = "TabPageSarze"
        Me.TabPageSarze.PageVisibleByUser = True
        Me.TabPageSarze.PageVisibleOnFirstStart = False
        Me.TabPageSarze.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageSarze, "TabPageSarze")
        Me.TabPageSarze.Visibility = True
        '
        'TabPagePozicie
        '
        Me.TabPagePozicie.ImageOptions.Image = My.Resources.Resources.SkladPozicia
        Me.TabPagePozicie.Name = "TabPagePozicie"
        Me.TabPagePozicie.PageVisibleByUser = True
        Me.TabPagePozicie.PageVisibleOnFirstStart = True
        Me.TabPagePozicie.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePozicie, "TabPagePozicie")
        Me.TabPagePozicie.Visibility = True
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
        'BLookUpEditSklad
        '
        Me.BLookUpEditSklad.DajLenPrezeranie = False
        Me.BLookUpEditSklad.EditValueObject = Nothing
        Me.BLookUpEditSklad.EnterIndex = 0
        Me.BLookUpEditSklad.EnterMoveNextControl = True
        Me.BLookUpEditSklad.EnterStop = False
        Me.BLookUpEditSklad.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditSklad, "BLookUpEditSklad")
        Me.BLookUpEditSklad.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditSklad.Name = "BLookUpEditSklad"
        Me.BLookUpEditSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSklad.NoUpAndDown = True
        Me.BLookUpEditSklad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditSklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditSklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditSklad.Properties.NullText = resources.GetString("BLookUpEditSklad.Properties.NullText")
        Me.BLookUpEditSklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditSklad.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditProtiSklad
        '
        Me.BLookUpEditProtiSklad.DajLenPrezeranie = False
        Me.BLookUpEditProtiSklad.EditValueObject = Nothing
        Me.BLookUpEditProtiSklad.EnterIndex = 0
        Me.BLookUpEditProtiSklad.EnterMoveNextControl = True
        Me.BLookUpEditProtiSklad.EnterStop = False
        Me.BLookUpEditProtiSklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditProtiSklad, "BLookUpEditProtiSklad")
        Me.BLookUpEditProtiSklad.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditProtiSklad.Name = "BLookUpEditProtiSklad"
        Me.BLookUpEditProtiSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditProtiSklad.NoUpAndDown = True
        Me.BLookUpEditProtiSklad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditProtiSklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditProtiSklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditProtiSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditProtiSklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditProtiSklad.Properties.NullText = resources.GetString("BLookUpEditProtiSklad.Properties.NullText")
        Me.BLookUpEditProtiSklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditProtiSklad.VypniTriBodkyTlacitka = False
        '
        'BTextEditCisloDL
        '
        Me.BTextEditCisloDL.EnterIndex = 0
        Me.BTextEditCisloDL.EnterMoveNextControl = True
        Me.BTextEditCisloDL.EnterStop = False
        Me.BTextEditCisloDL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloDL, "BTextEditCisloDL")
        Me.BTextEditCisloDL.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloDL.Name = "BTextEditCisloDL"
        Me.BTextEditCisloDL.NoUpAndDown = True
        Me.BTextEditCisloDL.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCisloDL.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloDL.Properties.AppearanceReadOnly.FontStyleDelta = CType(resources.GetObject("BTextEditCisloDL.Properties.AppearanceReadOnly.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCisloDL.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.BTextEditCisloDL.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditCisloDL.Properties.ReadOnly = True
        Me.BTextEditCisloDL.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloDL.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatUctPln
        '
        resources.ApplyResources(Me.BDateEditDatUctPln, "BDateEditDatUctPln")
        Me.BDateEditDatUctPln.EnterIndex = 0
        Me.BDateEditDatUctPln.EnterMoveNextControl = True
        Me.BDateEditDatUctPln.EnterStop = False
        Me.BDateEditDatUctPln.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatUctPln.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatUctPln.Name = "BDateEditDatUctPln"
        Me.BDateEditDatUctPln.NoUpAndDown = True
        Me.BDateEditDatUctPln.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatUctPln.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatUctPln.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatUctPln.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatUctPln.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatUctPln.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatUctPln.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatUctPln.Properties.Mask.EditMask = resources.GetString("BDateEditDatUctPln.Properties.Mask.EditMask")
        Me.BDateEditDatUctPln.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatUctPln.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatUctPln.Properties.ShowWeekNumbers = True
        Me.BDateEditDatUctPln.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatUctPln.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditVP
        '
        Me.BLookUpEditVP.CriteriaIgnorovat = False
        Me.BLookUpEditVP.DajLenPrezeranie = False
        Me.BLookUpEditVP.DetailMember = Nothing
        Me.BLookUpEditVP.EditValueObject = Nothing
        Me.BLookUpEditVP.EnterIndex = 0
        Me.BLookUpEditVP.EnterMoveNextControl = True
        Me.BLookUpEditVP.EnterStop = False
        Me.BLookUpEditVP.Funkcie = Nothing
        Me.BLookUpEditVP.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditVP.LinqIFSource = Nothing
        resources.ApplyResources(Me.BLookUpEditVP, "BLookUpEditVP")
        Me.BLookUpEditVP.Name = "BLookUpEditVP"
        Me.BLookUpEditVP.NoUpAndDown = True
        Me.BLookUpEditVP.OknoZVonka = False
        Me.BLookUpEditVP.ParentObject = Nothing
        Me.BLookUpEditVP.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditVP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditVP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditVP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditVP.Properties.NullText = resources.GetString("BLookUpEditVP.Properties.NullText")
        Me.BLookUpEditVP.StyleController = Me.BLayoutControl1
        Me.BLookUpEditVP.View = Nothing
        Me.BLookUpEditVP.VypniEditTlacitka = False
        Me.BLookUpEditVP.VypniTriBodkyTlacitka = False
        Me.BLookUpEditVP.ZapniPictureButtons = False
        '
        'BLookUpEditXpcHS
        '
        Me.BLookUpEditXpcHS.DajLenPrezeranie = False
        Me.BLookUpEditXpcHS.EditValueObject = Nothing
        Me.BLookUpEditXpcHS.EnterIndex = 0
        Me.BLookUpEditXpcHS.EnterMoveNextControl = True
        Me.BLookUpEditXpcHS.EnterStop = False
        Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcHS, "BLookUpEditXpcHS")
        Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
        Me.BLookUpEditXpcHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcHS.NoUpAndDown = True
        Me.BLookUpEditXpcHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcHS.Properties.NullText = resources.GetString("BLookUpEditXpcHS.Properties.NullText")
        Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = False
        '
        'layVP
        '
        Me.layVP.Control = Me.BLookUpEditVP
        resources.ApplyResources(Me.layVP, "layVP")
        Me.layVP.Location = New System.Drawing.Point(437, 87)
        Me.layVP.Name = "layVP"
        Me.layVP.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layVP.Size = New System.Drawing.Size(188, 24)
        Me.layVP.TextSize = New System.Drawing.Size(58, 13)
        '
        'BLayoutControlItemPoznamka2
        '
        Me.BLayoutControlItemPoznamka2.Control = Me.BTextEditPoznamka2
        Me.BLayoutControlItemPoznamka2.Location = New System.Drawing.Point(0, 169)
        Me.BLayoutControlItemPoznamka2.Name = "BLayoutControlItemPoznamka2"
        Me.BLayoutControlItemPoznamka2.Size = New System.Drawing.Size(241, 30)
        resources.ApplyResources(Me.BLayoutControlItemPoznamka2, "BLayoutControlItemPoznamka2")
        Me.BLayoutControlItemPoznamka2.TextSize = New System.Drawing.Size(57, 13)
        '
        'BLayoutControlItemPrepravky
        '
        Me.BLayoutControlItemPrepravky.Control = Me.BTextEditPrepravky
        Me.BLayoutControlItemPrepravky.Location = New System.Drawing.Point(251, 169)
        Me.BLayoutControlItemPrepravky.Name = "BLayoutControlItemPrepravky"
        Me.BLayoutControlItemPrepravky.Size = New System.Drawing.Size(378, 30)
        resources.ApplyResources(Me.BLayoutControlItemPrepravky, "BLayoutControlItemPrepravky")
        Me.BLayoutControlItemPrepravky.TextSize = New System.Drawing.Size(49, 13)
        '
        'BLayoutControlItemDopravcaWELBENEX
        '
        Me.BLayoutControlItemDopravcaWELBENEX.Control = Me.BTextEditDopravcaWELBENEX
        Me.BLayoutControlItemDopravcaWELBENEX.Location = New System.Drawing.Point(0, 193)
        Me.BLayoutControlItemDopravcaWELBENEX.Name = "BLayoutControlItemDopravcaWELBENEX"
        Me.BLayoutControlItemDopravcaWELBENEX.Size = New System.Drawing.Size(219, 30)
        resources.ApplyResources(Me.BLayoutControlItemDopravcaWELBENEX, "BLayoutControlItemDopravcaWELBENEX")
        Me.BLayoutControlItemDopravcaWELBENEX.TextSize = New System.Drawing.Size(60, 13)
        '
        'BLayoutControlItemNajomcaWELBENEX
        '
        Me.BLayoutControlItemNajomcaWELBENEX.Control = Me.BTextEditNajomcaWELBENEX
        Me.BLayoutControlItemNajomcaWELBENEX.Location = New System.Drawing.Point(0, 193)
        Me.BLayoutControlItemNajomcaWELBENEX.Name = "BLayoutControlItemNajomcaWELBENEX"
        Me.BLayoutControlItemNajomcaWELBENEX.Size = New System.Drawing.Size(438, 30)
        resources.ApplyResources(Me.BLayoutControlItemNajomcaWELBENEX, "BLayoutControlItemNajomcaWELBENEX")
        Me.BLayoutControlItemNajomcaWELBENEX.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.TabbedControlGroupPI, Me.SplitterItemPolozky})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(653, 405)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.XtraTabControl1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 250)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(653, 155)
        Me.LayoutControlItem5.TextVisible = False
        '
        'TabbedControlGroupPI
        '
        Me.TabbedControlGroupPI.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroupPI.Name = "TabbedControlGroupPI"
        Me.TabbedControlGroupPI.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroupPI.SelectedTabPage = Me.LayoutControlGroupPI
        Me.TabbedControlGroupPI.Size = New System.Drawing.Size(653, 240)
        Me.TabbedControlGroupPI.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupPI, Me.LayoutControlGroup4})
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutFaktAdresa, Me.LayoutPrijemca, Me.BLayoutControlItem1, Me.BLayoutControlItem3})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(629, 193)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        '
        'LayoutFaktAdresa
        '
        Me.LayoutFaktAdresa.Control = Me.BLookUpEditXnoFaktAdresa
        Me.LayoutFaktAdresa.Location = New System.Drawing.Point(0, 60)
        Me.LayoutFaktAdresa.Name = "LayoutFaktAdresa"
        Me.LayoutFaktAdresa.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutFaktAdresa.Size = New System.Drawing.Size(629, 24)
        resources.ApplyResources(Me.LayoutFaktAdresa, "LayoutFaktAdresa")
        Me.LayoutFaktAdresa.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutPrijemca
        '
        Me.LayoutPrijemca.Control = Me.BLookUpEditXnoPrijemca
        Me.LayoutPrijemca.Location = New System.Drawing.Point(0, 84)
        Me.LayoutPrijemca.Name = "LayoutPrijemca"
        Me.LayoutPrijemca.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutPrijemca.Size = New System.Drawing.Size(629, 109)
        resources.ApplyResources(Me.LayoutPrijemca, "LayoutPrijemca")
        Me.LayoutPrijemca.TextSize = New System.Drawing.Size(60, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditDL
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(629, 30)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditNezobrazitSkener
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(629, 30)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroupPI
        '
        Me.LayoutControlGroupPI.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayCtrlTypDokladu, Me.LayCtrlSklad, Me.LayCtrlProtiSklad, Me.LayoutControlItem2, Me.LayoutControlItem7, Me.LayoutControlGroup3, Me.LayoutZariadenie, Me.LayouZakazka, Me.LayoutOrganizacia, Me.EmptySpaceItem7, Me.BEmptySpaceItem1, Me.BLayoutControlItemOddelenie, Me.LayoutControlItem1, Me.LayoutControlItemPrac, Me.BLayoutControlItemZodpovedny})
        Me.LayoutControlGroupPI.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPI.Name = "LayoutControlGroupPI"
        Me.LayoutControlGroupPI.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPI.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroupPI.Size = New System.Drawing.Size(629, 193)
        resources.ApplyResources(Me.LayoutControlGroupPI, "LayoutControlGroupPI")
        '
        'LayCtrlTypDokladu
        '
        Me.LayCtrlTypDokladu.Control = Me.BLookUpTypDokladu
        resources.ApplyResources(Me.LayCtrlTypDokladu, "LayCtrlTypDokladu")
        Me.LayCtrlTypDokladu.Location = New System.Drawing.Point(0, 39)
        Me.LayCtrlTypDokladu.Name = "LayCtrlTypDokladu"
        Me.LayCtrlTypDokladu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayCtrlTypDokladu.Size = New System.Drawing.Size(242, 24)
        Me.LayCtrlTypDokladu.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayCtrlSklad
        '
        Me.LayCtrlSklad.Control = Me.BLookUpEditSklad
        resources.ApplyResources(Me.LayCtrlSklad, "LayCtrlSklad")
        Me.LayCtrlSklad.Location = New System.Drawing.Point(242, 39)
        Me.LayCtrlSklad.Name = "LayCtrlSklad"
        Me.LayCtrlSklad.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayCtrlSklad.Size = New System.Drawing.Size(196, 24)
        Me.LayCtrlSklad.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayCtrlProtiSklad
        '
        Me.LayCtrlProtiSklad.Control = Me.BLookUpEditProtiSklad
        resources.ApplyResources(Me.LayCtrlProtiSklad, "LayCtrlProtiSklad")
        Me.LayCtrlProtiSklad.Location = New System.Drawing.Point(438, 39)
        Me.LayCtrlProtiSklad.Name = "LayCtrlProtiSklad"
        Me.LayCtrlProtiSklad.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayCtrlProtiSklad.Size = New System.Drawing.Size(191, 24)
        Me.LayCtrlProtiSklad.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 63)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(438, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BDateEditDatUctPln
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 87)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(242, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(309, 39)
        Me.LayoutControlGroup3.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 7)
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItem9.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlItem9.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem9.Control = Me.BTextEditCisloDL
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(300, 28)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(12, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutZariadenie
        '
        Me.LayoutZariadenie.Control = Me.BSearchLookUpEditLinqZariadenie
        Me.LayoutZariadenie.Location = New System.Drawing.Point(0, 169)
        Me.LayoutZariadenie.Name = "LayoutZariadenie"
        Me.LayoutZariadenie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutZariadenie.Size = New System.Drawing.Size(438, 24)
        resources.ApplyResources(Me.LayoutZariadenie, "LayoutZariadenie")
        Me.LayoutZariadenie.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayouZakazka
        '
        Me.LayouZakazka.Control = Me.BSearchLookUpEditZakazka
        Me.LayouZakazka.Location = New System.Drawing.Point(242, 87)
        Me.LayouZakazka.Name = "LayouZakazka"
        Me.LayouZakazka.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayouZakazka.Size = New System.Drawing.Size(387, 24)
        resources.ApplyResources(Me.LayouZakazka, "LayouZakazka")
        Me.LayouZakazka.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutOrganizacia
        '
        Me.LayoutOrganizacia.Control = Me.BSearchLookUpEditLinqOrganizacia
        Me.LayoutOrganizacia.Location = New System.Drawing.Point(0, 145)
        Me.LayoutOrganizacia.Name = "LayoutOrganizacia"
        Me.LayoutOrganizacia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutOrganizacia.Size = New System.Drawing.Size(438, 24)
        resources.ApplyResources(Me.LayoutOrganizacia, "LayoutOrganizacia")
        Me.LayoutOrganizacia.TextSize = New System.Drawing.Size(60, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 111)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(629, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(309, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(320, 39)
        '
        'BLayoutControlItemOddelenie
        '
        Me.BLayoutControlItemOddelenie.Control = Me.BGridLookUpEditXnoOddelenie
        Me.BLayoutControlItemOddelenie.Location = New System.Drawing.Point(0, 121)
        Me.BLayoutControlItemOddelenie.Name = "BLayoutControlItemOddelenie"
        Me.BLayoutControlItemOddelenie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemOddelenie.Size = New System.Drawing.Size(629, 24)
        resources.ApplyResources(Me.BLayoutControlItemOddelenie, "BLayoutControlItemOddelenie")
        Me.BLayoutControlItemOddelenie.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXpcHS
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(438, 63)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(191, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemPrac
        '
        Me.LayoutControlItemPrac.Control = Me.BSearchLookUpEditLinqPrac
        Me.LayoutControlItemPrac.Location = New System.Drawing.Point(438, 145)
        Me.LayoutControlItemPrac.Name = "LayoutControlItemPrac"
        Me.LayoutControlItemPrac.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemPrac.Size = New System.Drawing.Size(191, 24)
        resources.ApplyResources(Me.LayoutControlItemPrac, "LayoutControlItemPrac")
        Me.LayoutControlItemPrac.TextSize = New System.Drawing.Size(60, 13)
        '
        'BLayoutControlItemZodpovedny
        '
        Me.BLayoutControlItemZodpovedny.Control = Me.BLookUpEditZodpovedny
        Me.BLayoutControlItemZodpovedny.Location = New System.Drawing.Point(438, 169)
        Me.BLayoutControlItemZodpovedny.Name = "BLayoutControlItem2"
        Me.BLayoutControlItemZodpovedny.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemZodpovedny.Size = New System.Drawing.Size(191, 24)
        resources.ApplyResources(Me.BLayoutControlItemZodpovedny, "BLayoutControlItemZodpovedny")
        Me.BLayoutControlItemZodpovedny.TextSize = New System.Drawing.Size(60, 13)
        '
        'SplitterItemPolozky
        '
        Me.SplitterItemPolozky.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItemPolozky.Location = New System.Drawing.Point(0, 240)
        Me.SplitterItemPolozky.Name = "SplitterItemPolozky"
        Me.SplitterItemPolozky.Size = New System.Drawing.Size(653, 10)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditZodpovedny
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(387, 169)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(242, 30)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(60, 13)
        '
        'EditPI
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPI"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditNezobrazitSkener.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNajomcaWELBENEX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDopravcaWELBENEX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOddelenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPrepravky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPrijemca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoFaktAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqPrac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditProtiSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUctPln.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUctPln.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditVP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoznamka2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrepravky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDopravcaWELBENEX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNajomcaWELBENEX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroupPI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutFaktAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPrijemca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayCtrlTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayCtrlSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayCtrlProtiSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZariadenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayouZakazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOddelenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItemPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BDateEditDatUctPln As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTextEditCisloDL As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BLookUpEditSklad As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditProtiSklad As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpTypDokladu As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents XtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents TabPagePolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents TabPagePoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageTexty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabbedControlGroupPI As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroupPI As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayCtrlTypDokladu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayCtrlSklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayCtrlProtiSklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSearchLookUpEditLinqZariadenie As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutZariadenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqPrac As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemPrac As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqOrganizacia As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutOrganizacia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoPrijemca As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoFaktAdresa As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutFaktAdresa As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutPrijemca As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItemPolozky As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents BSearchLookUpEditZakazka As bSearchLookUpEditLinqPripad
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayouZakazka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents TabPageKontacia As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BCheckEditDL As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditVP As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents layVP As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditXpcHS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditPoznamka2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemPoznamka2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPrepravky As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemPrepravky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents TabPageSarze As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePozicie As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BGridLookUpEditXnoOddelenie As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemOddelenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditZodpovedny As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZodpovedny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNajomcaWELBENEX As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditDopravcaWELBENEX As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemDopravcaWELBENEX As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemNajomcaWELBENEX As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNezobrazitSkener As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
