Namespace SelneRix.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditElektrickeVTZ
    Inherits EditZariadenieBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditElektrickeVTZ))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPagePrehliadky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoruchy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageHarmonogram = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePolozkyZariadenia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePolozkyRozvadzaca = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageTechnickeParametre = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageBezpecnostnePrislusenstvo = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageDokumentacia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageObsluha = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageMaterial = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TechParamElektrickeVTZ1 = New ObneDor.EcoSun.Win.Vtz.TechParamElektrickeVTZ()
        Me.SubFormPripojeneZariadenia1 = New ObneDor.EcoSun.Win.Vtz.subFormPripojeneZariadenia()
        Me.SubFormPodrobnosti1 = New ObneDor.EcoSun.Win.Vtz.subFormPodrobnosti()
        Me.SubFormZariadenieVTZ1 = New ObneDor.EcoSun.Win.Vtz.subFormZariadenieVTZ()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemZariadenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroupPodrobnosti = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPodrobnosti = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupTechnickeParametre = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemTechnickeParametre = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupPripojeneZariadenia = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPripojeneZariadenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupCena = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZariadenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPodrobnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPodrobnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupTechnickeParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTechnickeParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPripojeneZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPripojeneZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 621)
        Me.UcStyriEditTlacitka1.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.UcStyriEditTlacitka1.MaximumSize = New System.Drawing.Size(0, 94)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(940, 28)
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
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.TechParamElektrickeVTZ1)
        Me.BLayoutControl1.Controls.Add(Me.SubFormPripojeneZariadenia1)
        Me.BLayoutControl1.Controls.Add(Me.SubFormPodrobnosti1)
        Me.BLayoutControl1.Controls.Add(Me.SubFormZariadenieVTZ1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(840, 398, 450, 400))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(940, 597)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(3, 433)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPagePrehliadky
        Me.BXtraTabControl1.Size = New System.Drawing.Size(934, 161)
        Me.BXtraTabControl1.TabIndex = 9
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPagePrehliadky, Me.BXtraTabPagePoruchy, Me.BXtraTabPagePrilohy, Me.BXtraTabPagePoznamky, Me.BXtraTabPageHarmonogram, Me.BXtraTabPagePolozkyZariadenia, Me.BXtraTabPagePolozkyRozvadzaca, Me.BXtraTabPageTechnickeParametre, Me.BXtraTabPageBezpecnostnePrislusenstvo, Me.BXtraTabPageDokumentacia, Me.BXtraTabPageObsluha, Me.BXtraTabPageMaterial})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPagePrehliadky
        '
        Me.BXtraTabPagePrehliadky.ImageOptions.Image = My.Resources.Resources.calendar_execute
        Me.BXtraTabPagePrehliadky.Name = "BXtraTabPagePrehliadky"
        Me.BXtraTabPagePrehliadky.PageVisibleByUser = True
        Me.BXtraTabPagePrehliadky.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrehliadky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrehliadky.Size = New System.Drawing.Size(932, 133)
        Me.BXtraTabPagePrehliadky.Text = "Prehliadky"
        Me.BXtraTabPagePrehliadky.Visibility = True
        '
        'BXtraTabPagePoruchy
        '
        Me.BXtraTabPagePoruchy.ImageOptions.Image = My.Resources.Resources.Poruchy
        Me.BXtraTabPagePoruchy.Name = "BXtraTabPagePoruchy"
        Me.BXtraTabPagePoruchy.PageVisibleByUser = True
        Me.BXtraTabPagePoruchy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoruchy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoruchy.Size = New System.Drawing.Size(932, 130)
        Me.BXtraTabPagePoruchy.Text = "Poruchy"
        Me.BXtraTabPagePoruchy.Visibility = True
        '
        'BXtraTabPagePrilohy
        '
        Me.BXtraTabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        Me.BXtraTabPagePrilohy.PageVisibleByUser = True
        Me.BXtraTabPagePrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrilohy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrilohy.Size = New System.Drawing.Size(932, 130)
        Me.BXtraTabPagePrilohy.Text = "Prílohy"
        Me.BXtraTabPagePrilohy.Visibility = True
        '
        'BXtraTabPagePoznamky
        '
        Me.BXtraTabPagePoznamky.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.BXtraTabPagePoznamky.Name = "BXtraTabPagePoznamky"
        Me.BXtraTabPagePoznamky.PageVisibleByUser = True
        Me.BXtraTabPagePoznamky.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoznamky.Size = New System.Drawing.Size(932, 130)
        Me.BXtraTabPagePoznamky.Text = "Poznámky"
        Me.BXtraTabPagePoznamky.Visibility = True
        '
        'BXtraTabPageHarmonogram
        '
        Me.BXtraTabPageHarmonogram.ImageOptions.Image = My.Resources.Resources.Schedule
        Me.BXtraTabPageHarmonogram.Name = "BXtraTabPageHarmonogram"
        Me.BXtraTabPageHarmonogram.PageVisibleByUser = True
        Me.BXtraTabPageHarmonogram.PageVisibleOnFirstStart = True
        Me.BXtraTabPageHarmonogram.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageHarmonogram.Size = New System.Drawing.Size(932, 130)
        Me.BXtraTabPageHarmonogram.Text = "Harmonogram prehliadok"
        Me.BXtraTabPageHarmonogram.Visibility = True
        '
        'BXtraTabPagePolozkyZariadenia
        '
        Me.BXtraTabPagePolozkyZariadenia.ImageOptions.Image = My.Resources.Resources.BO_Product_Group
        Me.BXtraTabPagePolozkyZariadenia.Name = "BXtraTabPagePolozkyZariadenia"
        Me.BXtraTabPagePolozkyZariadenia.PageVisibleByUser = True
        Me.BXtraTabPagePolozkyZariadenia.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePolozkyZariadenia.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePolozkyZariadenia.Size = New System.Drawing.Size(932, 130)
        Me.BXtraTabPagePolozkyZariadenia.Text = "Položky zariadenia"
        Me.BXtraTabPagePolozkyZariadenia.Visibility = True
        '
        'BXtraTabPagePolozkyRozvadzaca
        '
        Me.BXtraTabPagePolozkyRozvadzaca.ImageOptions.Image = My.Resources.Resources.PolozkyRozvadzaca
        Me.BXtraTabPagePolozkyRozvadzaca.Name = "BXtraTabPagePolozkyRozvadzaca"
        Me.BXtraTabPagePolozkyRozvadzaca.PageVisibleByUser = True
        Me.BXtraTabPagePolozkyRozvadzaca.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePolozkyRozvadzaca.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePolozkyRozvadzaca.Size = New System.Drawing.Size(932, 130)
        Me.BXtraTabPagePolozkyRozvadzaca.Text = "Položky rozvádzača"
        Me.BXtraTabPagePolozkyRozvadzaca.Visibility = True
        '
        'BXtraTabPageTechnickeParametre
        '
        Me.BXtraTabPageTechnickeParametre.ImageOptions.Image = My.Resources.Resources.options
        Me.BXtraTabPageTechnickeParametre.Name = "BXtraTabPageTechnickeParametre"
        Me.BXtraTabPageTechnickeParametre.PageVisibleByUser = True
        Me.BXtraTabPageTechnickeParametre.PageVisibleOnFirstStart = True
        Me.BXtraTabPageTechnickeParametre.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageTechnickeParametre.Size = New System.Drawing.Size(932, 130)
        Me.BXtraTabPageTechnickeParametre.Text = "Technické parametre"
        Me.BXtraTabPageTechnickeParametre.Visibility = True
        '
        'BXtraTabPageBezpecnostnePrislusenstvo
        '
        Me.BXtraTabPageBezpecnostnePrislusenstvo.ImageOptions.Image = My.Resources.Resources.BezpecPrislus
        Me.BXtraTabPageBezpecnostnePrislusenstvo.Name = "BXtraTabPageBezpecnostnePrislusenstvo"
        Me.BXtraTabPageBezpecnostnePrislusenstvo.PageVisibleByUser = True
        Me.BXtraTabPageBezpecnostnePrislusenstvo.PageVisibleOnFirstStart = True
        Me.BXtraTabPageBezpecnostnePrislusenstvo.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageBezpecnostnePrislusenstvo.Size = New System.Drawing.Size(932, 130)
        Me.BXtraTabPageBezpecnostnePrislusenstvo.Text = "Bezpečnostné príslušenstvo"
        Me.BXtraTabPageBezpecnostnePrislusenstvo.Visibility = True
        '
        'BXtraTabPageDokumentacia
        '
        Me.BXtraTabPageDokumentacia.ImageOptions.Image = My.Resources.Resources.Attachment
        Me.BXtraTabPageDokumentacia.Name = "BXtraTabPageDokumentacia"
        Me.BXtraTabPageDokumentacia.PageVisibleByUser = True
        Me.BXtraTabPageDokumentacia.PageVisibleOnFirstStart = True
        Me.BXtraTabPageDokumentacia.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageDokumentacia.Size = New System.Drawing.Size(932, 130)
        Me.BXtraTabPageDokumentacia.Text = "Technická dokumentácia"
        Me.BXtraTabPageDokumentacia.Visibility = True
        '
        'BXtraTabPageObsluha
        '
        Me.BXtraTabPageObsluha.ImageOptions.Image = My.Resources.Resources.Members
        Me.BXtraTabPageObsluha.Name = "BXtraTabPageObsluha"
        Me.BXtraTabPageObsluha.PageVisibleByUser = True
        Me.BXtraTabPageObsluha.PageVisibleOnFirstStart = True
        Me.BXtraTabPageObsluha.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageObsluha.Size = New System.Drawing.Size(932, 130)
        Me.BXtraTabPageObsluha.Text = "Obsluha zariadenia"
        Me.BXtraTabPageObsluha.Visibility = True
        '
        'BXtraTabPageMaterial
        '
        Me.BXtraTabPageMaterial.ImageOptions.Image = CType(resources.GetObject("BXtraTabPageMaterial.ImageOptions.Image"), System.Drawing.Image)
        Me.BXtraTabPageMaterial.Name = "BXtraTabPageMaterial"
        Me.BXtraTabPageMaterial.PageVisibleByUser = True
        Me.BXtraTabPageMaterial.PageVisibleOnFirstStart = True
        Me.BXtraTabPageMaterial.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageMaterial.Size = New System.Drawing.Size(932, 130)
        Me.BXtraTabPageMaterial.Text = "Materiál"
        Me.BXtraTabPageMaterial.Visibility = True
        '
        'TechParamElektrickeVTZ1
        '
        Me.TechParamElektrickeVTZ1.Location = New System.Drawing.Point(5, 239)
        Me.TechParamElektrickeVTZ1.Name = "TechParamElektrickeVTZ1"
        Me.TechParamElektrickeVTZ1.Padding = New System.Windows.Forms.Padding(10, 10, 10, 10)
        Me.TechParamElektrickeVTZ1.ParentPanel = Nothing
        Me.TechParamElektrickeVTZ1.Size = New System.Drawing.Size(930, 176)
        Me.TechParamElektrickeVTZ1.TabIndex = 8
        '
        'SubFormPripojeneZariadenia1
        '
        Me.SubFormPripojeneZariadenia1.Location = New System.Drawing.Point(5, 239)
        Me.SubFormPripojeneZariadenia1.Name = "SubFormPripojeneZariadenia1"
        Me.SubFormPripojeneZariadenia1.Padding = New System.Windows.Forms.Padding(10, 10, 10, 10)
        Me.SubFormPripojeneZariadenia1.ParentPanel = Nothing
        Me.SubFormPripojeneZariadenia1.Size = New System.Drawing.Size(930, 176)
        Me.SubFormPripojeneZariadenia1.TabIndex = 6
        '
        'SubFormPodrobnosti1
        '
        Me.SubFormPodrobnosti1.Location = New System.Drawing.Point(5, 239)
        Me.SubFormPodrobnosti1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SubFormPodrobnosti1.Name = "SubFormPodrobnosti1"
        Me.SubFormPodrobnosti1.Padding = New System.Windows.Forms.Padding(10, 10, 10, 10)
        Me.SubFormPodrobnosti1.ParentPanel = Nothing
        Me.SubFormPodrobnosti1.Size = New System.Drawing.Size(930, 176)
        Me.SubFormPodrobnosti1.TabIndex = 5
        '
        'SubFormZariadenieVTZ1
        '
        Me.SubFormZariadenieVTZ1.Location = New System.Drawing.Point(0, 0)
        Me.SubFormZariadenieVTZ1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SubFormZariadenieVTZ1.Name = "SubFormZariadenieVTZ1"
        Me.SubFormZariadenieVTZ1.Padding = New System.Windows.Forms.Padding(10, 10, 10, 10)
        Me.SubFormZariadenieVTZ1.ParentPanel = Nothing
        Me.SubFormZariadenieVTZ1.Size = New System.Drawing.Size(940, 211)
        Me.SubFormZariadenieVTZ1.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemZariadenie, Me.TabbedControlGroup1, Me.LayoutControlItem6, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(940, 597)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemZariadenie
        '
        Me.LayoutControlItemZariadenie.Control = Me.SubFormZariadenieVTZ1
        Me.LayoutControlItemZariadenie.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemZariadenie.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItemZariadenie.Name = "LayoutControlItemZariadenie"
        Me.LayoutControlItemZariadenie.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItemZariadenie.Size = New System.Drawing.Size(940, 211)
        Me.LayoutControlItemZariadenie.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemZariadenie.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 211)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupPodrobnosti
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(940, 209)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupPodrobnosti, Me.LayoutControlGroupTechnickeParametre, Me.LayoutControlGroupPripojeneZariadenia, Me.LayoutControlGroupCena})
        '
        'LayoutControlGroupPodrobnosti
        '
        Me.LayoutControlGroupPodrobnosti.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPodrobnosti})
        Me.LayoutControlGroupPodrobnosti.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPodrobnosti.Name = "LayoutControlGroupPodrobnosti"
        Me.LayoutControlGroupPodrobnosti.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPodrobnosti.Size = New System.Drawing.Size(936, 182)
        Me.LayoutControlGroupPodrobnosti.Text = "Podrobnosti"
        '
        'LayoutControlItemPodrobnosti
        '
        Me.LayoutControlItemPodrobnosti.Control = Me.SubFormPodrobnosti1
        Me.LayoutControlItemPodrobnosti.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemPodrobnosti.Name = "LayoutControlItemPodrobnosti"
        Me.LayoutControlItemPodrobnosti.Size = New System.Drawing.Size(936, 182)
        Me.LayoutControlItemPodrobnosti.TextVisible = False
        '
        'LayoutControlGroupTechnickeParametre
        '
        Me.LayoutControlGroupTechnickeParametre.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTechnickeParametre})
        Me.LayoutControlGroupTechnickeParametre.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupTechnickeParametre.Name = "LayoutControlGroupTechnickeParametre"
        Me.LayoutControlGroupTechnickeParametre.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupTechnickeParametre.Size = New System.Drawing.Size(936, 182)
        Me.LayoutControlGroupTechnickeParametre.Text = "Technické parametre"
        '
        'LayoutControlItemTechnickeParametre
        '
        Me.LayoutControlItemTechnickeParametre.Control = Me.TechParamElektrickeVTZ1
        Me.LayoutControlItemTechnickeParametre.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemTechnickeParametre.Name = "LayoutControlItemTechnickeParametre"
        Me.LayoutControlItemTechnickeParametre.Size = New System.Drawing.Size(936, 182)
        Me.LayoutControlItemTechnickeParametre.TextVisible = False
        '
        'LayoutControlGroupPripojeneZariadenia
        '
        Me.LayoutControlGroupPripojeneZariadenia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPripojeneZariadenia})
        Me.LayoutControlGroupPripojeneZariadenia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPripojeneZariadenia.Name = "LayoutControlGroupPripojeneZariadenia"
        Me.LayoutControlGroupPripojeneZariadenia.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPripojeneZariadenia.Size = New System.Drawing.Size(936, 182)
        Me.LayoutControlGroupPripojeneZariadenia.Text = "Pripojené zariadenia"
        '
        'LayoutControlItemPripojeneZariadenia
        '
        Me.LayoutControlItemPripojeneZariadenia.Control = Me.SubFormPripojeneZariadenia1
        Me.LayoutControlItemPripojeneZariadenia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemPripojeneZariadenia.Name = "LayoutControlItemPripojeneZariadenia"
        Me.LayoutControlItemPripojeneZariadenia.Size = New System.Drawing.Size(936, 182)
        Me.LayoutControlItemPripojeneZariadenia.TextVisible = False
        '
        'LayoutControlGroupCena
        '
        Me.LayoutControlGroupCena.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupCena.Name = "LayoutControlGroupCena"
        Me.LayoutControlGroupCena.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupCena.Size = New System.Drawing.Size(936, 182)
        Me.LayoutControlGroupCena.Text = "Cena"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BXtraTabControl1
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 430)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(940, 167)
        Me.LayoutControlItem6.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 420)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(940, 10)
        '
        'EditElektrickeVTZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(940, 649)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(9, 9, 9, 9)
        Me.Name = "EditElektrickeVTZ"
        Me.Text = "Evidenčná karta pre elektrické zariadenie VTZ"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZariadenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPodrobnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPodrobnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupTechnickeParametre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTechnickeParametre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPripojeneZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPripojeneZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents SubFormZariadenieVTZ1 As subFormZariadenieVTZ
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemZariadenie As Fw.Win.bLayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroupPodrobnosti As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroupTechnickeParametre As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroupPripojeneZariadenia As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroupCena As Fw.Win.bLayoutControlGroup
    Friend WithEvents SubFormPripojeneZariadenia1 As ObneDor.EcoSun.Win.Vtz.subFormPripojeneZariadenia
    Friend WithEvents SubFormPodrobnosti1 As ObneDor.EcoSun.Win.Vtz.subFormPodrobnosti
    Friend WithEvents LayoutControlItemPodrobnosti As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPripojeneZariadenia As Fw.Win.bLayoutControlItem
    Friend WithEvents TechParamElektrickeVTZ1 As ObneDor.EcoSun.Win.Vtz.TechParamElektrickeVTZ
    Friend WithEvents LayoutControlItemTechnickeParametre As Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPagePrehliadky As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoruchy As Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPagePrilohy As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoznamky As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageHarmonogram As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePolozkyZariadenia As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePolozkyRozvadzaca As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageDokumentacia As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageObsluha As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageMaterial As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageBezpecnostnePrislusenstvo As Fw.Win.bXtraTabPage
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents BXtraTabPageTechnickeParametre As Fw.Win.bXtraTabPage
End Class
End Namespace
