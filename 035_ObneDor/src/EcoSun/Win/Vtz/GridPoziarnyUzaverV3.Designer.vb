Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridPoziarnyUzaverV3
    Inherits Fw.Win.bXtraForm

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPoziarnyUzaverV3))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridFilePrilohy = New ObneDor.Fw.Win.uPanelGridFile()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroupTechnickeParametre = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupNedostatky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup9 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupObrazky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.UPanelGridPolozkyZariadenia = New ObneDor.EcoSun.Win.Vtz.uPanelGridPolozkyZariadenia()
        Me.UPanelGridPorucha = New ObneDor.EcoSun.Win.Vtz.uPanelGridPorucha()
        Me.UPanelGridDefiniciaPrehliadok = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.UPanelGridZoznamDokumetnacie1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridZoznamDokumentacie()
        Me.UPanelGridPrehliadky1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.UPanelGridPoziarneUzavery1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridPoziarneUzavery()
        Me.UPanelGridNedostatky = New ObneDor.EcoSun.Win.Vtz.uPanelGridZoznamNedostatkovV3()
        Me.PanelObrazky = New ObneDor.SelneRix.Win.Vtz.PanelObrazkyDrahaVTZV3()
        Me.TechParamPoziarnyUzaverV31 = New ObneDor.EcoSun.Win.Vtz.TechParamPoziarnyUzaverV3()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTechParamPoziarnyUzaverV3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNedostatky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObrazky = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupTechnickeParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupNedostatky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupObrazky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTechParamPoziarnyUzaverV3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNedostatky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObrazky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPolozkyZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPorucha)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDefiniciaPrehliadok)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZoznamDokumetnacie1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFilePrilohy)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrehliadky1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPoziarneUzavery1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridNedostatky)
        Me.BLayoutControl1.Controls.Add(Me.PanelObrazky)
        Me.BLayoutControl1.Controls.Add(Me.TechParamPoziarnyUzaverV31)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(523, 263, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'UPanelGridFilePrilohy
        '
        Me.UPanelGridFilePrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFilePrilohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFilePrilohy.ChangeColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.DataObjectType = Nothing
        Me.UPanelGridFilePrilohy.DataSource = Nothing
        Me.UPanelGridFilePrilohy.DataTypeCollection = Nothing
        Me.UPanelGridFilePrilohy.DC_Postfix = ""
        Me.UPanelGridFilePrilohy.ExportImport = False
        Me.UPanelGridFilePrilohy.filteringUIContext = Nothing
        Me.UPanelGridFilePrilohy.FormatColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.GridID = Nothing
        Me.UPanelGridFilePrilohy.GridStatusBar = Fw.Win.GridStatusBarItems.Standard
        Me.UPanelGridFilePrilohy.IsLinqDatasource = False
        Me.UPanelGridFilePrilohy.jePrezeraciMod = False
        Me.UPanelGridFilePrilohy.KontrolovatChybneSumare = False
        Me.UPanelGridFilePrilohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFilePrilohy, "UPanelGridFilePrilohy")
        Me.UPanelGridFilePrilohy.MaSumary = False
        Me.UPanelGridFilePrilohy.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridFilePrilohy.Name = "UPanelGridFilePrilohy"
        Me.UPanelGridFilePrilohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFilePrilohy.NechcemNacitavatPohlady = False
        Me.UPanelGridFilePrilohy.NechcemSpravuFiltrov = False
        Me.UPanelGridFilePrilohy.NedavatMesiacDoTextu = False
        Me.UPanelGridFilePrilohy.NotSaveRestore = False
        Me.UPanelGridFilePrilohy.oAplikaciaData = Nothing
        Me.UPanelGridFilePrilohy.oAplikaciaWin = Nothing
        Me.UPanelGridFilePrilohy.ObdobiePanelu = Nothing
        Me.UPanelGridFilePrilohy.Oid = ""
        Me.UPanelGridFilePrilohy.oStlpceHelper = Nothing
        Me.UPanelGridFilePrilohy.ParentForm1 = Me
        Me.UPanelGridFilePrilohy.ParentPanel = Nothing
        Me.UPanelGridFilePrilohy.PivotForm = Nothing
        Me.UPanelGridFilePrilohy.PomObjectType = Nothing
        Me.UPanelGridFilePrilohy.PovolDragDropNaPaneli = False
        Me.UPanelGridFilePrilohy.PriamaTlac = False
        Me.UPanelGridFilePrilohy.QuickSearchEnabled = False
        Me.UPanelGridFilePrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFilePrilohy.RiadkovaEditacia = False
        Me.UPanelGridFilePrilohy.RokVisible = False
        Me.UPanelGridFilePrilohy.SchovavatTooBar = False
        Me.UPanelGridFilePrilohy.SchovavatZalozku = False
        Me.UPanelGridFilePrilohy.SpravcaRozlozeni = Nothing
        Me.UPanelGridFilePrilohy.StlpcePostFix = Nothing
        Me.UPanelGridFilePrilohy.StlpcePostFixPivot = Nothing
        Me.UPanelGridFilePrilohy.Uow = Nothing
        Me.UPanelGridFilePrilohy.UseQuickSearch = True
        Me.UPanelGridFilePrilohy.ZakazKopia = False
        Me.UPanelGridFilePrilohy.ZobrazitBarNadpis = True
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1"), resources.GetString("RepositoryItemComboBoxVyber.Items2"), resources.GetString("RepositoryItemComboBoxVyber.Items3")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.TabbedControlGroup1, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(719, 438)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 248)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupTechnickeParametre
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(719, 190)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroupNedostatky, Me.LayoutControlGroup8, Me.LayoutControlGroup5, Me.LayoutControlGroup6, Me.LayoutControlGroup9, Me.LayoutControlGroup7, Me.LayoutControlGroupObrazky, Me.LayoutControlGroupTechnickeParametre})
        '
        'LayoutControlGroupTechnickeParametre
        '
        Me.LayoutControlGroupTechnickeParametre.CaptionImageOptions.Image = My.Resources.Resources.options
        Me.LayoutControlGroupTechnickeParametre.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTechParamPoziarnyUzaverV3})
        Me.LayoutControlGroupTechnickeParametre.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupTechnickeParametre.Name = "LayoutControlGroupTechnickeParametre"
        Me.LayoutControlGroupTechnickeParametre.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupTechnickeParametre.Size = New System.Drawing.Size(715, 160)
        resources.ApplyResources(Me.LayoutControlGroupTechnickeParametre, "LayoutControlGroupTechnickeParametre")
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImageOptions.Image = My.Resources.Resources.calendar_execute
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(715, 160)
        '
        'LayoutControlGroupNedostatky
        '
        Me.LayoutControlGroupNedostatky.CaptionImageOptions.Image = My.Resources.Resources.warning
        Me.LayoutControlGroupNedostatky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemNedostatky})
        Me.LayoutControlGroupNedostatky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupNedostatky.Name = "LayoutControlGroupNedostatky"
        Me.LayoutControlGroupNedostatky.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupNedostatky.Size = New System.Drawing.Size(715, 160)
        resources.ApplyResources(Me.LayoutControlGroupNedostatky, "LayoutControlGroupNedostatky")
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CaptionImageOptions.Image = My.Resources.Resources.Poruchy
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(715, 160)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup5.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(715, 160)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelGridFilePrilohy
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(715, 160)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CaptionImageOptions.Image = My.Resources.Resources.Schedule
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(715, 160)
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CaptionImageOptions.Image = My.Resources.Resources.VTZ_PolozkyZariadenia
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(715, 160)
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup7.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(715, 160)
        '
        'LayoutControlGroupObrazky
        '
        Me.LayoutControlGroupObrazky.CaptionImageOptions.Image = My.Resources.Resources.picture
        Me.LayoutControlGroupObrazky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemObrazky})
        Me.LayoutControlGroupObrazky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupObrazky.Name = "LayoutControlGroupObrazky"
        Me.LayoutControlGroupObrazky.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupObrazky.Size = New System.Drawing.Size(715, 160)
        resources.ApplyResources(Me.LayoutControlGroupObrazky, "LayoutControlGroupObrazky")
        '
        'SplitterItem1
        '
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 238)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(719, 10)
        '
        'UPanelGridPolozkyZariadenia
        '
        Me.UPanelGridPolozkyZariadenia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPolozkyZariadenia.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPolozkyZariadenia.ChangeColumnsDict = Nothing
        Me.UPanelGridPolozkyZariadenia.DataObjectType = Nothing
        Me.UPanelGridPolozkyZariadenia.DataSource = Nothing
        Me.UPanelGridPolozkyZariadenia.DataTypeCollection = Nothing
        Me.UPanelGridPolozkyZariadenia.DC_Postfix = ""
        Me.UPanelGridPolozkyZariadenia.ExportImport = False
        Me.UPanelGridPolozkyZariadenia.filteringUIContext = Nothing
        Me.UPanelGridPolozkyZariadenia.FormatColumnsDict = Nothing
        Me.UPanelGridPolozkyZariadenia.GridID = Nothing
        Me.UPanelGridPolozkyZariadenia.GridStatusBar = Fw.Win.GridStatusBarItems.Standard
        Me.UPanelGridPolozkyZariadenia.IsLinqDatasource = False
        Me.UPanelGridPolozkyZariadenia.jePrezeraciMod = False
        Me.UPanelGridPolozkyZariadenia.KontrolovatChybneSumare = False
        Me.UPanelGridPolozkyZariadenia.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPolozkyZariadenia, "UPanelGridPolozkyZariadenia")
        Me.UPanelGridPolozkyZariadenia.MaSumary = False
        Me.UPanelGridPolozkyZariadenia.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPolozkyZariadenia.Name = "UPanelGridPolozkyZariadenia"
        Me.UPanelGridPolozkyZariadenia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPolozkyZariadenia.NechcemNacitavatPohlady = False
        Me.UPanelGridPolozkyZariadenia.NechcemSpravuFiltrov = False
        Me.UPanelGridPolozkyZariadenia.NedavatMesiacDoTextu = False
        Me.UPanelGridPolozkyZariadenia.NotSaveRestore = False
        Me.UPanelGridPolozkyZariadenia.oAplikaciaData = Nothing
        Me.UPanelGridPolozkyZariadenia.oAplikaciaWin = Nothing
        Me.UPanelGridPolozkyZariadenia.ObdobiePanelu = Nothing
        Me.UPanelGridPolozkyZariadenia.Oid = ""
        Me.UPanelGridPolozkyZariadenia.oStlpceHelper = Nothing
        Me.UPanelGridPolozkyZariadenia.ParentPanel = Nothing
        Me.UPanelGridPolozkyZariadenia.PivotForm = Nothing
        Me.UPanelGridPolozkyZariadenia.PomObjectType = Nothing
        Me.UPanelGridPolozkyZariadenia.PovolDragDropNaPaneli = False
        Me.UPanelGridPolozkyZariadenia.PriamaTlac = False
        Me.UPanelGridPolozkyZariadenia.QuickSearchEnabled = False
        Me.UPanelGridPolozkyZariadenia.RiadkovaEditacia = False
        Me.UPanelGridPolozkyZariadenia.RokVisible = False
        Me.UPanelGridPolozkyZariadenia.SchovavatTooBar = False
        Me.UPanelGridPolozkyZariadenia.SchovavatZalozku = False
        Me.UPanelGridPolozkyZariadenia.SpravcaRozlozeni = Nothing
        Me.UPanelGridPolozkyZariadenia.StlpcePostFix = Nothing
        Me.UPanelGridPolozkyZariadenia.StlpcePostFixPivot = Nothing
        Me.UPanelGridPolozkyZariadenia.Uow = Nothing
        Me.UPanelGridPolozkyZariadenia.UseQuickSearch = True
        Me.UPanelGridPolozkyZariadenia.ZakazKopia = False
        Me.UPanelGridPolozkyZariadenia.ZobrazitBarNadpis = True
        '
        'UPanelGridPorucha
        '
        Me.UPanelGridPorucha.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPorucha.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPorucha.ChangeColumnsDict = Nothing
        Me.UPanelGridPorucha.DataObjectType = Nothing
        Me.UPanelGridPorucha.DataSource = Nothing
        Me.UPanelGridPorucha.DataTypeCollection = Nothing
        Me.UPanelGridPorucha.DC_Postfix = ""
        Me.UPanelGridPorucha.ExportImport = False
        Me.UPanelGridPorucha.filteringUIContext = Nothing
        Me.UPanelGridPorucha.FormatColumnsDict = Nothing
        Me.UPanelGridPorucha.GridID = Nothing
        Me.UPanelGridPorucha.GridStatusBar = Fw.Win.GridStatusBarItems.Standard
        Me.UPanelGridPorucha.IsLinqDatasource = False
        Me.UPanelGridPorucha.jePrezeraciMod = False
        Me.UPanelGridPorucha.KontrolovatChybneSumare = False
        Me.UPanelGridPorucha.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPorucha, "UPanelGridPorucha")
        Me.UPanelGridPorucha.MaSumary = False
        Me.UPanelGridPorucha.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPorucha.Name = "UPanelGridPorucha"
        Me.UPanelGridPorucha.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPorucha.NechcemNacitavatPohlady = False
        Me.UPanelGridPorucha.NechcemSpravuFiltrov = False
        Me.UPanelGridPorucha.NedavatMesiacDoTextu = False
        Me.UPanelGridPorucha.NotSaveRestore = False
        Me.UPanelGridPorucha.oAplikaciaData = Nothing
        Me.UPanelGridPorucha.oAplikaciaWin = Nothing
        Me.UPanelGridPorucha.ObdobiePanelu = Nothing
        Me.UPanelGridPorucha.Oid = ""
        Me.UPanelGridPorucha.oStlpceHelper = Nothing
        Me.UPanelGridPorucha.ParentPanel = Nothing
        Me.UPanelGridPorucha.PivotForm = Nothing
        Me.UPanelGridPorucha.PomObjectType = Nothing
        Me.UPanelGridPorucha.PovolDragDropNaPaneli = False
        Me.UPanelGridPorucha.PriamaTlac = False
        Me.UPanelGridPorucha.QuickSearchEnabled = False
        Me.UPanelGridPorucha.RiadkovaEditacia = False
        Me.UPanelGridPorucha.RokVisible = False
        Me.UPanelGridPorucha.SchovavatTooBar = False
        Me.UPanelGridPorucha.SchovavatZalozku = True
        Me.UPanelGridPorucha.SpravcaRozlozeni = Nothing
        Me.UPanelGridPorucha.StlpcePostFix = Nothing
        Me.UPanelGridPorucha.StlpcePostFixPivot = Nothing
        Me.UPanelGridPorucha.Uow = Nothing
        Me.UPanelGridPorucha.UseQuickSearch = True
        Me.UPanelGridPorucha.ZakazKopia = False
        Me.UPanelGridPorucha.ZobrazitBarNadpis = True
        '
        'UPanelGridDefiniciaPrehliadok
        '
        Me.UPanelGridDefiniciaPrehliadok.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDefiniciaPrehliadok.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDefiniciaPrehliadok.ChangeColumnsDict = Nothing
        Me.UPanelGridDefiniciaPrehliadok.DataObjectType = Nothing
        Me.UPanelGridDefiniciaPrehliadok.DataSource = Nothing
        Me.UPanelGridDefiniciaPrehliadok.DataTypeCollection = Nothing
        Me.UPanelGridDefiniciaPrehliadok.DC_Postfix = ""
        Me.UPanelGridDefiniciaPrehliadok.ExportImport = False
        Me.UPanelGridDefiniciaPrehliadok.filteringUIContext = Nothing
        Me.UPanelGridDefiniciaPrehliadok.FormatColumnsDict = Nothing
        Me.UPanelGridDefiniciaPrehliadok.GridID = Nothing
        Me.UPanelGridDefiniciaPrehliadok.GridStatusBar = Fw.Win.GridStatusBarItems.Standard
        Me.UPanelGridDefiniciaPrehliadok.IsLinqDatasource = False
        Me.UPanelGridDefiniciaPrehliadok.jePrezeraciMod = False
        Me.UPanelGridDefiniciaPrehliadok.KontrolovatChybneSumare = False
        Me.UPanelGridDefiniciaPrehliadok.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDefiniciaPrehliadok, "UPanelGridDefiniciaPrehliadok")
        Me.UPanelGridDefiniciaPrehliadok.MaSumary = False
        Me.UPanelGridDefiniciaPrehliadok.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDefiniciaPrehliadok.Name = "UPanelGridDefiniciaPrehliadok"
        Me.UPanelGridDefiniciaPrehliadok.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDefiniciaPrehliadok.NechcemNacitavatPohlady = False
        Me.UPanelGridDefiniciaPrehliadok.NechcemSpravuFiltrov = False
        Me.UPanelGridDefiniciaPrehliadok.NedavatMesiacDoTextu = False
        Me.UPanelGridDefiniciaPrehliadok.NotSaveRestore = False
        Me.UPanelGridDefiniciaPrehliadok.oAplikaciaData = Nothing
        Me.UPanelGridDefiniciaPrehliadok.oAplikaciaWin = Nothing
        Me.UPanelGridDefiniciaPrehliadok.ObdobiePanelu = Nothing
        Me.UPanelGridDefiniciaPrehliadok.Oid = ""
        Me.UPanelGridDefiniciaPrehliadok.oStlpceHelper = Nothing
        Me.UPanelGridDefiniciaPrehliadok.ParentPanel = Nothing
        Me.UPanelGridDefiniciaPrehliadok.PivotForm = Nothing
        Me.UPanelGridDefiniciaPrehliadok.PomObjectType = Nothing
        Me.UPanelGridDefiniciaPrehliadok.PovolDragDropNaPaneli = False
        Me.UPanelGridDefiniciaPrehliadok.PriamaTlac = False
        Me.UPanelGridDefiniciaPrehliadok.QuickSearchEnabled = False
        Me.UPanelGridDefiniciaPrehliadok.RiadkovaEditacia = False
        Me.UPanelGridDefiniciaPrehliadok.RokVisible = False
        Me.UPanelGridDefiniciaPrehliadok.SchovavatTooBar = False
        Me.UPanelGridDefiniciaPrehliadok.SchovavatZalozku = True
        Me.UPanelGridDefiniciaPrehliadok.SpravcaRozlozeni = Nothing
        Me.UPanelGridDefiniciaPrehliadok.StlpcePostFix = Nothing
        Me.UPanelGridDefiniciaPrehliadok.StlpcePostFixPivot = Nothing
        Me.UPanelGridDefiniciaPrehliadok.Uow = Nothing
        Me.UPanelGridDefiniciaPrehliadok.UseQuickSearch = True
        Me.UPanelGridDefiniciaPrehliadok.ZakazKopia = False
        Me.UPanelGridDefiniciaPrehliadok.ZobrazitBarNadpis = True
        '
        'UPanelGridZoznamDokumetnacie1
        '
        Me.UPanelGridZoznamDokumetnacie1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZoznamDokumetnacie1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZoznamDokumetnacie1.ChangeColumnsDict = Nothing
        Me.UPanelGridZoznamDokumetnacie1.DataObjectType = Nothing
        Me.UPanelGridZoznamDokumetnacie1.DataSource = Nothing
        Me.UPanelGridZoznamDokumetnacie1.DataTypeCollection = Nothing
        Me.UPanelGridZoznamDokumetnacie1.DC_Postfix = ""
        Me.UPanelGridZoznamDokumetnacie1.ExportImport = False
        Me.UPanelGridZoznamDokumetnacie1.filteringUIContext = Nothing
        Me.UPanelGridZoznamDokumetnacie1.FormatColumnsDict = Nothing
        Me.UPanelGridZoznamDokumetnacie1.GridID = Nothing
        Me.UPanelGridZoznamDokumetnacie1.GridStatusBar = Fw.Win.GridStatusBarItems.Standard
        Me.UPanelGridZoznamDokumetnacie1.IsLinqDatasource = False
        Me.UPanelGridZoznamDokumetnacie1.jePrezeraciMod = False
        Me.UPanelGridZoznamDokumetnacie1.KontrolovatChybneSumare = False
        Me.UPanelGridZoznamDokumetnacie1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZoznamDokumetnacie1, "UPanelGridZoznamDokumetnacie1")
        Me.UPanelGridZoznamDokumetnacie1.MaSumary = False
        Me.UPanelGridZoznamDokumetnacie1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZoznamDokumetnacie1.Name = "UPanelGridZoznamDokumetnacie1"
        Me.UPanelGridZoznamDokumetnacie1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZoznamDokumetnacie1.NechcemNacitavatPohlady = False
        Me.UPanelGridZoznamDokumetnacie1.NechcemSpravuFiltrov = False
        Me.UPanelGridZoznamDokumetnacie1.NedavatMesiacDoTextu = False
        Me.UPanelGridZoznamDokumetnacie1.NotSaveRestore = False
        Me.UPanelGridZoznamDokumetnacie1.oAplikaciaData = Nothing
        Me.UPanelGridZoznamDokumetnacie1.oAplikaciaWin = Nothing
        Me.UPanelGridZoznamDokumetnacie1.ObdobiePanelu = Nothing
        Me.UPanelGridZoznamDokumetnacie1.Oid = ""
        Me.UPanelGridZoznamDokumetnacie1.oStlpceHelper = Nothing
        Me.UPanelGridZoznamDokumetnacie1.ParentPanel = Nothing
        Me.UPanelGridZoznamDokumetnacie1.PivotForm = Nothing
        Me.UPanelGridZoznamDokumetnacie1.PomObjectType = Nothing
        Me.UPanelGridZoznamDokumetnacie1.PovolDragDropNaPaneli = False
        Me.UPanelGridZoznamDokumetnacie1.PriamaTlac = False
        Me.UPanelGridZoznamDokumetnacie1.QuickSearchEnabled = False
        Me.UPanelGridZoznamDokumetnacie1.RiadkovaEditacia = False
        Me.UPanelGridZoznamDokumetnacie1.RokVisible = False
        Me.UPanelGridZoznamDokumetnacie1.SchovavatTooBar = False
        Me.UPanelGridZoznamDokumetnacie1.SchovavatZalozku = False
        Me.UPanelGridZoznamDokumetnacie1.SpravcaRozlozeni = Nothing
        Me.UPanelGridZoznamDokumetnacie1.StlpcePostFix = Nothing
        Me.UPanelGridZoznamDokumetnacie1.StlpcePostFixPivot = Nothing
        Me.UPanelGridZoznamDokumetnacie1.Uow = Nothing
        Me.UPanelGridZoznamDokumetnacie1.UseQuickSearch = True
        Me.UPanelGridZoznamDokumetnacie1.ZakazKopia = False
        Me.UPanelGridZoznamDokumetnacie1.ZobrazitBarNadpis = True
        '
        'UPanelGridPrehliadky1
        '
        Me.UPanelGridPrehliadky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrehliadky1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPrehliadky1.ChangeColumnsDict = Nothing
        Me.UPanelGridPrehliadky1.DataObjectType = Nothing
        Me.UPanelGridPrehliadky1.DataSource = Nothing
        Me.UPanelGridPrehliadky1.DataTypeCollection = Nothing
        Me.UPanelGridPrehliadky1.DC_Postfix = ""
        Me.UPanelGridPrehliadky1.ExportImport = False
        Me.UPanelGridPrehliadky1.filteringUIContext = Nothing
        Me.UPanelGridPrehliadky1.FormatColumnsDict = Nothing
        Me.UPanelGridPrehliadky1.GridID = Nothing
        Me.UPanelGridPrehliadky1.GridStatusBar = Fw.Win.GridStatusBarItems.Standard
        Me.UPanelGridPrehliadky1.IsLinqDatasource = False
        Me.UPanelGridPrehliadky1.jePrezeraciMod = False
        Me.UPanelGridPrehliadky1.KontrolovatChybneSumare = False
        Me.UPanelGridPrehliadky1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPrehliadky1, "UPanelGridPrehliadky1")
        Me.UPanelGridPrehliadky1.MaSumary = False
        Me.UPanelGridPrehliadky1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPrehliadky1.Name = "UPanelGridPrehliadky1"
        Me.UPanelGridPrehliadky1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrehliadky1.NechcemNacitavatPohlady = False
        Me.UPanelGridPrehliadky1.NechcemSpravuFiltrov = False
        Me.UPanelGridPrehliadky1.NedavatMesiacDoTextu = False
        Me.UPanelGridPrehliadky1.NotSaveRestore = False
        Me.UPanelGridPrehliadky1.oAplikaciaData = Nothing
        Me.UPanelGridPrehliadky1.oAplikaciaWin = Nothing
        Me.UPanelGridPrehliadky1.ObdobiePanelu = Nothing
        Me.UPanelGridPrehliadky1.Oid = ""
        Me.UPanelGridPrehliadky1.oStlpceHelper = Nothing
        Me.UPanelGridPrehliadky1.ParentPanel = Nothing
        Me.UPanelGridPrehliadky1.PivotForm = Nothing
        Me.UPanelGridPrehliadky1.PomObjectType = Nothing
        Me.UPanelGridPrehliadky1.PovolDragDropNaPaneli = False
        Me.UPanelGridPrehliadky1.PriamaTlac = False
        Me.UPanelGridPrehliadky1.QuickSearchEnabled = False
        Me.UPanelGridPrehliadky1.RiadkovaEditacia = False
        Me.UPanelGridPrehliadky1.RokVisible = False
        Me.UPanelGridPrehliadky1.SchovavatTooBar = False
        Me.UPanelGridPrehliadky1.SchovavatZalozku = True
        Me.UPanelGridPrehliadky1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPrehliadky1.StlpcePostFix = Nothing
        Me.UPanelGridPrehliadky1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPrehliadky1.Uow = Nothing
        Me.UPanelGridPrehliadky1.UseQuickSearch = True
        Me.UPanelGridPrehliadky1.ZakazKopia = False
        Me.UPanelGridPrehliadky1.ZobrazitBarNadpis = True
        '
        'UPanelGridPoziarneUzavery1
        '
        Me.UPanelGridPoziarneUzavery1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPoziarneUzavery1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPoziarneUzavery1.ChangeColumnsDict = Nothing
        Me.UPanelGridPoziarneUzavery1.DataObjectType = Nothing
        Me.UPanelGridPoziarneUzavery1.DataSource = Nothing
        Me.UPanelGridPoziarneUzavery1.DataTypeCollection = Nothing
        Me.UPanelGridPoziarneUzavery1.DC_Postfix = ""
        Me.UPanelGridPoziarneUzavery1.ExportImport = False
        Me.UPanelGridPoziarneUzavery1.filteringUIContext = Nothing
        Me.UPanelGridPoziarneUzavery1.FormatColumnsDict = Nothing
        Me.UPanelGridPoziarneUzavery1.GridID = Nothing
        Me.UPanelGridPoziarneUzavery1.GridStatusBar = Fw.Win.GridStatusBarItems.Standard
        Me.UPanelGridPoziarneUzavery1.IsLinqDatasource = False
        Me.UPanelGridPoziarneUzavery1.jePrezeraciMod = False
        Me.UPanelGridPoziarneUzavery1.KontrolovatChybneSumare = False
        Me.UPanelGridPoziarneUzavery1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPoziarneUzavery1, "UPanelGridPoziarneUzavery1")
        Me.UPanelGridPoziarneUzavery1.MaSumary = False
        Me.UPanelGridPoziarneUzavery1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPoziarneUzavery1.Name = "UPanelGridPoziarneUzavery1"
        Me.UPanelGridPoziarneUzavery1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPoziarneUzavery1.NechcemNacitavatPohlady = False
        Me.UPanelGridPoziarneUzavery1.NechcemSpravuFiltrov = False
        Me.UPanelGridPoziarneUzavery1.NedavatMesiacDoTextu = False
        Me.UPanelGridPoziarneUzavery1.NotSaveRestore = False
        Me.UPanelGridPoziarneUzavery1.oAplikaciaData = Nothing
        Me.UPanelGridPoziarneUzavery1.oAplikaciaWin = Nothing
        Me.UPanelGridPoziarneUzavery1.ObdobiePanelu = Nothing
        Me.UPanelGridPoziarneUzavery1.Oid = ""
        Me.UPanelGridPoziarneUzavery1.oStlpceHelper = Nothing
        Me.UPanelGridPoziarneUzavery1.ParentPanel = Nothing
        Me.UPanelGridPoziarneUzavery1.PivotForm = Nothing
        Me.UPanelGridPoziarneUzavery1.PomObjectType = Nothing
        Me.UPanelGridPoziarneUzavery1.PovolDragDropNaPaneli = False
        Me.UPanelGridPoziarneUzavery1.PriamaTlac = False
        Me.UPanelGridPoziarneUzavery1.QuickSearchEnabled = False
        Me.UPanelGridPoziarneUzavery1.RiadkovaEditacia = False
        Me.UPanelGridPoziarneUzavery1.RokVisible = False
        Me.UPanelGridPoziarneUzavery1.SchovavatTooBar = False
        Me.UPanelGridPoziarneUzavery1.SchovavatZalozku = False
        Me.UPanelGridPoziarneUzavery1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPoziarneUzavery1.StlpcePostFix = Nothing
        Me.UPanelGridPoziarneUzavery1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPoziarneUzavery1.Uow = Nothing
        Me.UPanelGridPoziarneUzavery1.UseQuickSearch = True
        Me.UPanelGridPoziarneUzavery1.ZakazKopia = False
        Me.UPanelGridPoziarneUzavery1.ZobrazitBarNadpis = True
        '
        'UPanelGridNedostatky
        '
        Me.UPanelGridNedostatky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridNedostatky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridNedostatky.ChangeColumnsDict = Nothing
        Me.UPanelGridNedostatky.DataObjectType = Nothing
        Me.UPanelGridNedostatky.DataSource = Nothing
        Me.UPanelGridNedostatky.DataTypeCollection = Nothing
        Me.UPanelGridNedostatky.DC_Postfix = ""
        Me.UPanelGridNedostatky.ExportImport = False
        Me.UPanelGridNedostatky.filteringUIContext = Nothing
        Me.UPanelGridNedostatky.FormatColumnsDict = Nothing
        Me.UPanelGridNedostatky.GridID = Nothing
        Me.UPanelGridNedostatky.GridStatusBar = Fw.Win.GridStatusBarItems.Standard
        Me.UPanelGridNedostatky.IsLinqDatasource = False
        Me.UPanelGridNedostatky.jePrezeraciMod = False
        Me.UPanelGridNedostatky.KontrolovatChybneSumare = False
        Me.UPanelGridNedostatky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridNedostatky, "UPanelGridNedostatky")
        Me.UPanelGridNedostatky.MaSumary = False
        Me.UPanelGridNedostatky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridNedostatky.Name = "UPanelGridNedostatky"
        Me.UPanelGridNedostatky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridNedostatky.NechcemNacitavatPohlady = False
        Me.UPanelGridNedostatky.NechcemSpravuFiltrov = False
        Me.UPanelGridNedostatky.NedavatMesiacDoTextu = False
        Me.UPanelGridNedostatky.NotSaveRestore = False
        Me.UPanelGridNedostatky.oAplikaciaData = Nothing
        Me.UPanelGridNedostatky.oAplikaciaWin = Nothing
        Me.UPanelGridNedostatky.ObdobiePanelu = Nothing
        Me.UPanelGridNedostatky.Oid = ""
        Me.UPanelGridNedostatky.oStlpceHelper = Nothing
        Me.UPanelGridNedostatky.ParentPanel = Nothing
        Me.UPanelGridNedostatky.PivotForm = Nothing
        Me.UPanelGridNedostatky.PomObjectType = Nothing
        Me.UPanelGridNedostatky.PovolDragDropNaPaneli = False
        Me.UPanelGridNedostatky.PriamaTlac = False
        Me.UPanelGridNedostatky.QuickSearchEnabled = False
        Me.UPanelGridNedostatky.RiadkovaEditacia = False
        Me.UPanelGridNedostatky.RokVisible = False
        Me.UPanelGridNedostatky.SchovavatTooBar = False
        Me.UPanelGridNedostatky.SchovavatZalozku = False
        Me.UPanelGridNedostatky.SpravcaRozlozeni = Nothing
        Me.UPanelGridNedostatky.StlpcePostFix = Nothing
        Me.UPanelGridNedostatky.StlpcePostFixPivot = Nothing
        Me.UPanelGridNedostatky.Uow = Nothing
        Me.UPanelGridNedostatky.UseQuickSearch = True
        Me.UPanelGridNedostatky.ZakazKopia = False
        Me.UPanelGridNedostatky.ZobrazitBarNadpis = True
        '
        'PanelObrazky
        '
        resources.ApplyResources(Me.PanelObrazky, "PanelObrazky")
        Me.PanelObrazky.Name = "PanelObrazky"
        Me.PanelObrazky.ParentPanel = Nothing
        '
        'TechParamPoziarnyUzaverV31
        '
        resources.ApplyResources(Me.TechParamPoziarnyUzaverV31, "TechParamPoziarnyUzaverV31")
        Me.TechParamPoziarnyUzaverV31.Name = "TechParamPoziarnyUzaverV31"
        Me.TechParamPoziarnyUzaverV31.ParentPanel = Nothing
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPoziarneUzavery1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(719, 238)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItemTechParamPoziarnyUzaverV3
        '
        Me.LayoutControlItemTechParamPoziarnyUzaverV3.Control = Me.TechParamPoziarnyUzaverV31
        Me.LayoutControlItemTechParamPoziarnyUzaverV3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemTechParamPoziarnyUzaverV3.Name = "LayoutControlItemTechParamPoziarnyUzaverV3"
        Me.LayoutControlItemTechParamPoziarnyUzaverV3.Size = New System.Drawing.Size(715, 160)
        Me.LayoutControlItemTechParamPoziarnyUzaverV3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridPrehliadky1
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(715, 160)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItemNedostatky
        '
        Me.LayoutControlItemNedostatky.Control = Me.UPanelGridNedostatky
        Me.LayoutControlItemNedostatky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemNedostatky.Name = "LayoutControlItemNedostatky"
        Me.LayoutControlItemNedostatky.Size = New System.Drawing.Size(715, 160)
        Me.LayoutControlItemNedostatky.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.UPanelGridPorucha
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(715, 160)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.UPanelGridDefiniciaPrehliadok
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(715, 160)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.UPanelGridPolozkyZariadenia
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(715, 160)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelGridZoznamDokumetnacie1
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(715, 160)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItemObrazky
        '
        Me.LayoutControlItemObrazky.Control = Me.PanelObrazky
        Me.LayoutControlItemObrazky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemObrazky.Name = "LayoutControlItemObrazky"
        Me.LayoutControlItemObrazky.Size = New System.Drawing.Size(715, 160)
        Me.LayoutControlItemObrazky.TextVisible = False
        '
        'GridPoziarnyUzaverV3
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPoziarnyUzaverV3"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupTechnickeParametre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupNedostatky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupObrazky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTechParamPoziarnyUzaverV3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNedostatky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObrazky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridPrehliadky1 As uPanelGridPrehliadky
    Friend WithEvents UPanelGridPoziarneUzavery1 As uPanelGridPoziarneUzavery
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup6 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridFilePrilohy As Fw.Win.uPanelGridFile
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents UPanelGridZoznamDokumetnacie1 As uPanelGridZoznamDokumentacie
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents LayoutControlGroup7 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridDefiniciaPrehliadok As uPanelGridPrehliadky
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPorucha As uPanelGridPorucha
    Friend WithEvents LayoutControlGroup8 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPolozkyZariadenia As uPanelGridPolozkyZariadenia
    Friend WithEvents LayoutControlGroup9 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup5 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridNedostatky As uPanelGridZoznamNedostatkovV3
    Friend WithEvents PanelObrazky As PanelObrazkyDrahaVTZV3
    Friend WithEvents LayoutControlGroupObrazky As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemObrazky As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupTechnickeParametre As Fw.Win.bLayoutControlGroup
    Friend WithEvents TechParamPoziarnyUzaverV31 As TechParamPoziarnyUzaverV3
    Friend WithEvents LayoutControlItemTechParamPoziarnyUzaverV3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupNedostatky As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemNedostatky As Fw.Win.bLayoutControlItem
End Class
End Namespace
