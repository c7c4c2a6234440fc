Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditSkupinaZariadeni
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form override dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSkupinaZariadeni))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridHromadnePrehliadky1 = New uPanelGridHromadnePrehliadky()
        Me.BEnumGridLookUpEditDruhZariadenia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditVyhovujePrevadzke = New ObneDor.Fw.Win.bCheckEdit()
        Me.BGridLookUpEditXnoPrevadzka = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditXnoOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelGridHromadneZariadenia1 = New uPanelGridHromadneZariadenia()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BEnumGridLookUpEditDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyhovujePrevadzke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 404)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(631, 42)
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
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridHromadneZariadenia1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridHromadnePrehliadky1)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditDruhZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyhovujePrevadzke)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(631, 373)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridHromadnePrehliadky1
        '
        Me.UPanelGridHromadnePrehliadky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridHromadnePrehliadky1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridHromadnePrehliadky1.ChangeColumnsDict = Nothing
        Me.UPanelGridHromadnePrehliadky1.DataObjectType = Nothing
        Me.UPanelGridHromadnePrehliadky1.DataSource = Nothing
        Me.UPanelGridHromadnePrehliadky1.DataTypeCollection = Nothing
        Me.UPanelGridHromadnePrehliadky1.DC_Postfix = ""
        Me.UPanelGridHromadnePrehliadky1.filteringUIContext = Nothing
        Me.UPanelGridHromadnePrehliadky1.FormatColumnsDict = Nothing
        Me.UPanelGridHromadnePrehliadky1.GridID = Nothing
        Me.UPanelGridHromadnePrehliadky1.GridStatusBar = ObneDor.Fw.Win.GridStatusBarItems.Standard
        Me.UPanelGridHromadnePrehliadky1.IsLinqDatasource = False
        Me.UPanelGridHromadnePrehliadky1.jePrezeraciMod = False
        Me.UPanelGridHromadnePrehliadky1.LinqIFSource = Nothing
        Me.UPanelGridHromadnePrehliadky1.Location = New System.Drawing.Point(7, 181)
        Me.UPanelGridHromadnePrehliadky1.MaSumary = False
        Me.UPanelGridHromadnePrehliadky1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridHromadnePrehliadky1.Name = "UPanelGridHromadnePrehliadky1"
        Me.UPanelGridHromadnePrehliadky1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridHromadnePrehliadky1.NechcemNacitavatPohlady = False
        Me.UPanelGridHromadnePrehliadky1.NechcemSpravuFiltrov = False
        Me.UPanelGridHromadnePrehliadky1.NotSaveRestore = False
        Me.UPanelGridHromadnePrehliadky1.oAplikaciaData = Nothing
        Me.UPanelGridHromadnePrehliadky1.oAplikaciaWin = Nothing
        Me.UPanelGridHromadnePrehliadky1.ObdobiePanelu = Nothing
        Me.UPanelGridHromadnePrehliadky1.Oid = ""
        Me.UPanelGridHromadnePrehliadky1.ParentPanel = Nothing
        Me.UPanelGridHromadnePrehliadky1.PivotForm = Nothing
        Me.UPanelGridHromadnePrehliadky1.PovolDragDropNaPaneli = False
        Me.UPanelGridHromadnePrehliadky1.PriamaTlac = False
        Me.UPanelGridHromadnePrehliadky1.QuickSearchEnabled = False
        Me.UPanelGridHromadnePrehliadky1.RiadkovaEditacia = False
        Me.UPanelGridHromadnePrehliadky1.RokVisible = False
        Me.UPanelGridHromadnePrehliadky1.SchovavatTooBar = False
        Me.UPanelGridHromadnePrehliadky1.SchovavatZalozku = False
        Me.UPanelGridHromadnePrehliadky1.Size = New System.Drawing.Size(613, 181)
        Me.UPanelGridHromadnePrehliadky1.SpravcaRozlozeni = Nothing
        Me.UPanelGridHromadnePrehliadky1.StlpcePostFix = Nothing
        Me.UPanelGridHromadnePrehliadky1.StlpcePostFixPivot = Nothing
        Me.UPanelGridHromadnePrehliadky1.TabIndex = 13
        Me.UPanelGridHromadnePrehliadky1.Uow = Nothing
        Me.UPanelGridHromadnePrehliadky1.UseQuickSearch = True
        Me.UPanelGridHromadnePrehliadky1.ZakazKopia = False
        Me.UPanelGridHromadnePrehliadky1.ZobrazitBarNadpis = True
        '
        'BEnumGridLookUpEditDruhZariadenia
        '
        Me.BEnumGridLookUpEditDruhZariadenia.EnterIndex = 0
        Me.BEnumGridLookUpEditDruhZariadenia.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditDruhZariadenia.EnterStop = False
        Me.BEnumGridLookUpEditDruhZariadenia.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditDruhZariadenia.Location = New System.Drawing.Point(126, 5)
        Me.BEnumGridLookUpEditDruhZariadenia.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditDruhZariadenia.Name = "BEnumGridLookUpEditDruhZariadenia"
        Me.BEnumGridLookUpEditDruhZariadenia.NoUpAndDown = True
        Me.BEnumGridLookUpEditDruhZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BEnumGridLookUpEditDruhZariadenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditDruhZariadenia.Properties.NullText = "-"
        Me.BEnumGridLookUpEditDruhZariadenia.Size = New System.Drawing.Size(500, 20)
        Me.BEnumGridLookUpEditDruhZariadenia.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditDruhZariadenia.TabIndex = 12
        '
        'BCheckEditVyhovujePrevadzke
        '
        Me.BCheckEditVyhovujePrevadzke.EnterIndex = 0
        Me.BCheckEditVyhovujePrevadzke.EnterMoveNextControl = True
        Me.BCheckEditVyhovujePrevadzke.EnterStop = False
        Me.BCheckEditVyhovujePrevadzke.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVyhovujePrevadzke.Location = New System.Drawing.Point(5, 125)
        Me.BCheckEditVyhovujePrevadzke.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVyhovujePrevadzke.Name = "BCheckEditVyhovujePrevadzke"
        Me.BCheckEditVyhovujePrevadzke.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditVyhovujePrevadzke.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVyhovujePrevadzke.Properties.Caption = "Zariadenia vyhovujú prevádzke"
        Me.BCheckEditVyhovujePrevadzke.Size = New System.Drawing.Size(621, 19)
        Me.BCheckEditVyhovujePrevadzke.StyleController = Me.BLayoutControl1
        Me.BCheckEditVyhovujePrevadzke.TabIndex = 9
        '
        'BGridLookUpEditXnoPrevadzka
        '
        Me.BGridLookUpEditXnoPrevadzka.DetailMember = Nothing
        Me.BGridLookUpEditXnoPrevadzka.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.EnterIndex = 0
        Me.BGridLookUpEditXnoPrevadzka.EnterStop = False
        Me.BGridLookUpEditXnoPrevadzka.Funkcie = Nothing
        Me.BGridLookUpEditXnoPrevadzka.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoPrevadzka.Location = New System.Drawing.Point(126, 65)
        Me.BGridLookUpEditXnoPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPrevadzka.Name = "BGridLookUpEditXnoPrevadzka"
        Me.BGridLookUpEditXnoPrevadzka.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPrevadzka.NoUpAndDown = False
        Me.BGridLookUpEditXnoPrevadzka.ParentObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoPrevadzka.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditXnoPrevadzka.Size = New System.Drawing.Size(500, 20)
        Me.BGridLookUpEditXnoPrevadzka.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPrevadzka.TabIndex = 6
        Me.BGridLookUpEditXnoPrevadzka.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPrevadzka.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPrevadzka.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditXnoOrganizacia
        '
        Me.BGridLookUpEditXnoOrganizacia.DetailMember = Nothing
        Me.BGridLookUpEditXnoOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditXnoOrganizacia.EnterStop = False
        Me.BGridLookUpEditXnoOrganizacia.Funkcie = Nothing
        Me.BGridLookUpEditXnoOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoOrganizacia.Location = New System.Drawing.Point(126, 35)
        Me.BGridLookUpEditXnoOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoOrganizacia.Name = "BGridLookUpEditXnoOrganizacia"
        Me.BGridLookUpEditXnoOrganizacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoOrganizacia.NoUpAndDown = False
        Me.BGridLookUpEditXnoOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoOrganizacia.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoOrganizacia.Size = New System.Drawing.Size(500, 20)
        Me.BGridLookUpEditXnoOrganizacia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoOrganizacia.TabIndex = 5
        Me.BGridLookUpEditXnoOrganizacia.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoOrganizacia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoOrganizacia.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(126, 95)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(500, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 4
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.TabbedControlGroup1, Me.LayoutControlItem6, Me.LayoutControlItem9})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(631, 373)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BGridLookUpEditXnoOrganizacia
        Me.LayoutControlItem2.CustomizationFormText = "Organizácia"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(631, 30)
        Me.LayoutControlItem2.Text = "Organizácia"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BGridLookUpEditXnoPrevadzka
        Me.LayoutControlItem3.CustomizationFormText = "Prevádzka"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(631, 30)
        Me.LayoutControlItem3.Text = "Prevádzka"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditNazov
        Me.LayoutControlItem1.CustomizationFormText = "Názov skupiny zariadení"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(631, 30)
        Me.LayoutControlItem1.Text = "Názov skupiny zariadení"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(116, 13)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 149)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 1
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(631, 224)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlGroup2})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImageOptions.Image = My.Resources.Resources.calendar_execute
        Me.LayoutControlGroup2.CustomizationFormText = "Hromadné prehliadky"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(623, 191)
        Me.LayoutControlGroup2.Text = "Hromadné prehliadky"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelGridHromadnePrehliadky1
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(623, 191)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CaptionImageOptions.Image = My.Resources.Resources.BO_Product
        Me.LayoutControlGroup1.CustomizationFormText = "Zariadenia"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(623, 191)
        Me.LayoutControlGroup1.Text = "Zariadenia"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditVyhovujePrevadzke
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(631, 29)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BEnumGridLookUpEditDruhZariadenia
        Me.LayoutControlItem9.CustomizationFormText = "Druh zariadenia"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(631, 30)
        Me.LayoutControlItem9.Text = "Druh zariadenia"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(116, 13)
        '
        'UPanelGridHromadneZariadenia1
        '
        Me.UPanelGridHromadneZariadenia1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridHromadneZariadenia1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridHromadneZariadenia1.ChangeColumnsDict = Nothing
        Me.UPanelGridHromadneZariadenia1.DataObjectType = Nothing
        Me.UPanelGridHromadneZariadenia1.DataSource = Nothing
        Me.UPanelGridHromadneZariadenia1.DataTypeCollection = Nothing
        Me.UPanelGridHromadneZariadenia1.DC_Postfix = ""
        Me.UPanelGridHromadneZariadenia1.filteringUIContext = Nothing
        Me.UPanelGridHromadneZariadenia1.FormatColumnsDict = Nothing
        Me.UPanelGridHromadneZariadenia1.GridID = Nothing
        Me.UPanelGridHromadneZariadenia1.GridStatusBar = ObneDor.Fw.Win.GridStatusBarItems.Standard
        Me.UPanelGridHromadneZariadenia1.IsLinqDatasource = False
        Me.UPanelGridHromadneZariadenia1.jePrezeraciMod = False
        Me.UPanelGridHromadneZariadenia1.LinqIFSource = Nothing
        Me.UPanelGridHromadneZariadenia1.Location = New System.Drawing.Point(7, 181)
        Me.UPanelGridHromadneZariadenia1.MaSumary = False
        Me.UPanelGridHromadneZariadenia1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridHromadneZariadenia1.Name = "UPanelGridHromadneZariadenia1"
        Me.UPanelGridHromadneZariadenia1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridHromadneZariadenia1.NechcemNacitavatPohlady = False
        Me.UPanelGridHromadneZariadenia1.NechcemSpravuFiltrov = False
        Me.UPanelGridHromadneZariadenia1.NotSaveRestore = False
        Me.UPanelGridHromadneZariadenia1.oAplikaciaData = Nothing
        Me.UPanelGridHromadneZariadenia1.oAplikaciaWin = Nothing
        Me.UPanelGridHromadneZariadenia1.ObdobiePanelu = Nothing
        Me.UPanelGridHromadneZariadenia1.Oid = ""
        Me.UPanelGridHromadneZariadenia1.ParentPanel = Nothing
        Me.UPanelGridHromadneZariadenia1.PivotForm = Nothing
        Me.UPanelGridHromadneZariadenia1.PovolDragDropNaPaneli = False
        Me.UPanelGridHromadneZariadenia1.PriamaTlac = False
        Me.UPanelGridHromadneZariadenia1.QuickSearchEnabled = False
        Me.UPanelGridHromadneZariadenia1.RiadkovaEditacia = False
        Me.UPanelGridHromadneZariadenia1.RokVisible = False
        Me.UPanelGridHromadneZariadenia1.SchovavatTooBar = False
        Me.UPanelGridHromadneZariadenia1.SchovavatZalozku = False
        Me.UPanelGridHromadneZariadenia1.Size = New System.Drawing.Size(613, 181)
        Me.UPanelGridHromadneZariadenia1.SpravcaRozlozeni = Nothing
        Me.UPanelGridHromadneZariadenia1.StlpcePostFix = Nothing
        Me.UPanelGridHromadneZariadenia1.StlpcePostFixPivot = Nothing
        Me.UPanelGridHromadneZariadenia1.TabIndex = 14
        Me.UPanelGridHromadneZariadenia1.Uow = Nothing
        Me.UPanelGridHromadneZariadenia1.UseQuickSearch = True
        Me.UPanelGridHromadneZariadenia1.ZakazKopia = False
        Me.UPanelGridHromadneZariadenia1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridHromadneZariadenia1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(623, 191)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EditSkupinaZariadeni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(631, 446)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditSkupinaZariadeni"
        Me.Text = "Skupina zariadení"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BEnumGridLookUpEditDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyhovujePrevadzke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents BGridLookUpEditXnoOrganizacia As bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoPrevadzka As bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BCheckEditVyhovujePrevadzke As bCheckEdit
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditDruhZariadenia As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents UPanelGridHromadnePrehliadky1 As uPanelGridHromadnePrehliadky
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents UPanelGridHromadneZariadenia1 As uPanelGridHromadneZariadenia
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
End Class
End Namespace
