<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridZariadenie
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridZariadenie))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePripady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageUlohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageVykaz = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePlanServisu = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageMaterial = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePocitadla = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridAktivita = New ObneDor.Fw.Win.uPanelGrid()
        Me.uPanelGridZariadenia = New ObneDor.EcoSun.Win.uPanelGridZariadenie()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridAktivita)
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridZariadenia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup6})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(456, 324, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPagePoznamka
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPagePoznamka, Me.BXtraTabPagePripady, Me.BXtraTabPageUlohy, Me.BXtraTabPageVykaz, Me.BXtraTabPagePrilohy, Me.BXtraTabPagePlanServisu, Me.BXtraTabPageMaterial, Me.BXtraTabPagePocitadla})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPagePoznamka
        '
        Me.BXtraTabPagePoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.BXtraTabPagePoznamka.Name = "BXtraTabPagePoznamka"
        Me.BXtraTabPagePoznamka.PageVisibleByUser = True
        Me.BXtraTabPagePoznamka.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePoznamka, "BXtraTabPagePoznamka")
        Me.BXtraTabPagePoznamka.Visibility = True
        '
        'BXtraTabPagePripady
        '
        Me.BXtraTabPagePripady.ImageOptions.Image = My.Resources.Resources.ProjektOP
        Me.BXtraTabPagePripady.Name = "BXtraTabPagePripady"
        Me.BXtraTabPagePripady.PageVisibleByUser = True
        Me.BXtraTabPagePripady.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePripady.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePripady, "BXtraTabPagePripady")
        Me.BXtraTabPagePripady.Visibility = True
        '
        'BXtraTabPageUlohy
        '
        Me.BXtraTabPageUlohy.ImageOptions.Image = My.Resources.Resources.BO_Task
        Me.BXtraTabPageUlohy.Name = "BXtraTabPageUlohy"
        Me.BXtraTabPageUlohy.PageVisibleByUser = True
        Me.BXtraTabPageUlohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPageUlohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageUlohy, "BXtraTabPageUlohy")
        Me.BXtraTabPageUlohy.Visibility = True
        '
        'BXtraTabPageVykaz
        '
        Me.BXtraTabPageVykaz.ImageOptions.Image = My.Resources.Resources.VykazPrace
        Me.BXtraTabPageVykaz.Name = "BXtraTabPageVykaz"
        Me.BXtraTabPageVykaz.PageVisibleByUser = True
        Me.BXtraTabPageVykaz.PageVisibleOnFirstStart = True
        Me.BXtraTabPageVykaz.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageVykaz, "BXtraTabPageVykaz")
        Me.BXtraTabPageVykaz.Visibility = True
        '
        'BXtraTabPagePrilohy
        '
        Me.BXtraTabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        Me.BXtraTabPagePrilohy.PageVisibleByUser = True
        Me.BXtraTabPagePrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePrilohy, "BXtraTabPagePrilohy")
        Me.BXtraTabPagePrilohy.Visibility = True
        '
        'BXtraTabPagePlanServisu
        '
        Me.BXtraTabPagePlanServisu.ImageOptions.Image = My.Resources.Resources.Execute
        Me.BXtraTabPagePlanServisu.Name = "BXtraTabPagePlanServisu"
        Me.BXtraTabPagePlanServisu.PageVisibleByUser = True
        Me.BXtraTabPagePlanServisu.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePlanServisu.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePlanServisu, "BXtraTabPagePlanServisu")
        Me.BXtraTabPagePlanServisu.Visibility = True
        '
        'BXtraTabPageMaterial
        '
        Me.BXtraTabPageMaterial.ImageOptions.Image = My.Resources.Resources.skladmenu
        Me.BXtraTabPageMaterial.Name = "BXtraTabPageMaterial"
        Me.BXtraTabPageMaterial.PageVisibleByUser = True
        Me.BXtraTabPageMaterial.PageVisibleOnFirstStart = False
        Me.BXtraTabPageMaterial.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageMaterial, "BXtraTabPageMaterial")
        Me.BXtraTabPageMaterial.Visibility = True
        '
        'BXtraTabPagePocitadla
        '
        Me.BXtraTabPagePocitadla.ImageOptions.Image = My.Resources.Resources.linenumbering_16x16
        Me.BXtraTabPagePocitadla.Name = "BXtraTabPagePocitadla"
        Me.BXtraTabPagePocitadla.PageVisibleByUser = True
        Me.BXtraTabPagePocitadla.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePocitadla.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePocitadla, "BXtraTabPagePocitadla")
        Me.BXtraTabPagePocitadla.Visibility = True
        '
        'UPanelGridAktivita
        '
        Me.UPanelGridAktivita.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridAktivita.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridAktivita.ChangeColumnsDict = Nothing
        Me.UPanelGridAktivita.DataObjectType = Nothing
        Me.UPanelGridAktivita.DataSource = Nothing
        Me.UPanelGridAktivita.DataTypeCollection = Nothing
        Me.UPanelGridAktivita.DC_Postfix = ""
        Me.UPanelGridAktivita.filteringUIContext = Nothing
        Me.UPanelGridAktivita.FormatColumnsDict = Nothing
        Me.UPanelGridAktivita.GridID = Nothing
        Me.UPanelGridAktivita.GridStatusBar = 0
        Me.UPanelGridAktivita.IsLinqDatasource = False
        Me.UPanelGridAktivita.jePrezeraciMod = False
        Me.UPanelGridAktivita.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridAktivita, "UPanelGridAktivita")
        Me.UPanelGridAktivita.MaSumary = False
        Me.UPanelGridAktivita.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridAktivita.Name = "UPanelGridAktivita"
        Me.UPanelGridAktivita.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridAktivita.NechcemNacitavatPohlady = False
        Me.UPanelGridAktivita.NechcemSpravuFiltrov = False
        Me.UPanelGridAktivita.NedavatMesiacDoTextu = False
        Me.UPanelGridAktivita.NotSaveRestore = False
        Me.UPanelGridAktivita.oAplikaciaData = Nothing
        Me.UPanelGridAktivita.oAplikaciaWin = Nothing
        Me.UPanelGridAktivita.ObdobiePanelu = Nothing
        Me.UPanelGridAktivita.Oid = ""
        Me.UPanelGridAktivita.oStlpceHelper = Nothing
        Me.UPanelGridAktivita.ParentPanel = Nothing
        Me.UPanelGridAktivita.PivotForm = Nothing
        Me.UPanelGridAktivita.PomObjectType = Nothing
        Me.UPanelGridAktivita.PovolDragDropNaPaneli = False
        Me.UPanelGridAktivita.PriamaTlac = False
        Me.UPanelGridAktivita.QuickSearchEnabled = False
        Me.UPanelGridAktivita.RiadkovaEditacia = False
        Me.UPanelGridAktivita.RokVisible = False
        Me.UPanelGridAktivita.SchovavatTooBar = False
        Me.UPanelGridAktivita.SchovavatZalozku = False
        Me.UPanelGridAktivita.SpravcaRozlozeni = Nothing
        Me.UPanelGridAktivita.StlpcePostFix = Nothing
        Me.UPanelGridAktivita.StlpcePostFixPivot = Nothing
        Me.UPanelGridAktivita.Uow = Nothing
        Me.UPanelGridAktivita.UseQuickSearch = True
        Me.UPanelGridAktivita.ZakazKopia = False
        Me.UPanelGridAktivita.ZobrazitBarNadpis = True
        '
        'uPanelGridZariadenia
        '
        Me.uPanelGridZariadenia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridZariadenia.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelGridZariadenia.ChangeColumnsDict = Nothing
        Me.uPanelGridZariadenia.DataObjectType = Nothing
        Me.uPanelGridZariadenia.DataSource = Nothing
        Me.uPanelGridZariadenia.DataTypeCollection = Nothing
        Me.uPanelGridZariadenia.DC_Postfix = ""
        Me.uPanelGridZariadenia.filteringUIContext = Nothing
        Me.uPanelGridZariadenia.FormatColumnsDict = Nothing
        Me.uPanelGridZariadenia.GridID = Nothing
        Me.uPanelGridZariadenia.GridStatusBar = 0
        Me.uPanelGridZariadenia.IsLinqDatasource = False
        Me.uPanelGridZariadenia.jePrezeraciMod = False
        Me.uPanelGridZariadenia.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridZariadenia, "uPanelGridZariadenia")
        Me.uPanelGridZariadenia.MaSumary = False
        Me.uPanelGridZariadenia.NahradnyTypPreTlacak = Nothing
        Me.uPanelGridZariadenia.Name = "uPanelGridZariadenia"
        Me.uPanelGridZariadenia.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridZariadenia.NechcemNacitavatPohlady = False
        Me.uPanelGridZariadenia.NechcemSpravuFiltrov = False
        Me.uPanelGridZariadenia.NedavatMesiacDoTextu = False
        Me.uPanelGridZariadenia.NotSaveRestore = False
        Me.uPanelGridZariadenia.oAplikaciaData = Nothing
        Me.uPanelGridZariadenia.oAplikaciaWin = Nothing
        Me.uPanelGridZariadenia.ObdobiePanelu = Nothing
        Me.uPanelGridZariadenia.Oid = ""
        Me.uPanelGridZariadenia.oStlpceHelper = Nothing
        Me.uPanelGridZariadenia.ParentPanel = Nothing
        Me.uPanelGridZariadenia.PivotForm = Nothing
        Me.uPanelGridZariadenia.PomObjectType = Nothing
        Me.uPanelGridZariadenia.PovolDragDropNaPaneli = False
        Me.uPanelGridZariadenia.PriamaTlac = False
        Me.uPanelGridZariadenia.QuickSearchEnabled = False
        Me.uPanelGridZariadenia.RiadkovaEditacia = False
        Me.uPanelGridZariadenia.RokVisible = False
        Me.uPanelGridZariadenia.SchovavatTooBar = False
        Me.uPanelGridZariadenia.SchovavatZalozku = True
        Me.uPanelGridZariadenia.SpravcaRozlozeni = Nothing
        Me.uPanelGridZariadenia.StlpcePostFix = Nothing
        Me.uPanelGridZariadenia.StlpcePostFixPivot = Nothing
        Me.uPanelGridZariadenia.Uow = Nothing
        Me.uPanelGridZariadenia.UseQuickSearch = True
        Me.uPanelGridZariadenia.ZakazKopia = False
        Me.uPanelGridZariadenia.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup6.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(816, 215)
        Me.LayoutControlGroup6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridAktivita
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(816, 215)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SplitterItem1, Me.LayoutControlItem7, Me.LayoutControlItem8})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(824, 505)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 240)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(824, 10)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.uPanelGridZariadenia
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(824, 240)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BXtraTabControl1
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 250)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(824, 255)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'GridZariadenie
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("GridZariadenie.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "GridZariadenie"
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents uPanelGridZariadenia As uPanelGridZariadenie
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridAktivita As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup6 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPagePoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePripady As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageUlohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageVykaz As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPagePlanServisu As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageMaterial As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePocitadla As ObneDor.Fw.Win.bXtraTabPage
End Class
