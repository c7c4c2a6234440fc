<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridZmluvy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridZmluvy))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New Fw.Win.bXtraTabControl()
        Me.tabPolozky = New Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePolozkyNavrhu = New Fw.Win.bXtraTabPage()
        Me.tabPredmety = New Fw.Win.bXtraTabPage()
        Me.BXtraTabPageKontakty = New Fw.Win.bXtraTabPage()
        Me.BXtraTabPageZlucene = New Fw.Win.bXtraTabPage()
        Me.tabPoznamka = New Fw.Win.bXtraTabPage()
        Me.tabFa = New Fw.Win.bXtraTabPage()
        Me.BXtraTabPageTexty = New Fw.Win.bXtraTabPage()
        Me.tabPocitadla = New Fw.Win.bXtraTabPage()
        Me.BXtraTabPageDodatky = New Fw.Win.bXtraTabPage()
        Me.BXtraTabPageTextyDodatku = New Fw.Win.bXtraTabPage()
        Me.tabPrilohy = New Fw.Win.bXtraTabPage()
        Me.BXtraTabPageAktPolozky = New Fw.Win.bXtraTabPage()
        Me.tabZakazky = New Fw.Win.bXtraTabPage()
        Me.uPanelGridZmluvy = New uPanelGridZmluvy()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New Fw.Win.bSplitterItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridZmluvy)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(380, 408, 250, 350)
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
        Me.BXtraTabControl1.SelectedTabPage = Me.tabPolozky
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPolozky, Me.BXtraTabPagePolozkyNavrhu, Me.tabPredmety, Me.BXtraTabPageKontakty, Me.BXtraTabPageZlucene, Me.tabPoznamka, Me.tabFa, Me.BXtraTabPageTexty, Me.tabPocitadla, Me.BXtraTabPageDodatky, Me.BXtraTabPageTextyDodatku, Me.tabPrilohy, Me.BXtraTabPageAktPolozky, Me.tabZakazky})
        Me.BXtraTabControl1.TabStop = False
        '
        'tabPolozky
        '
        Me.tabPolozky.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.pol
        Me.tabPolozky.Name = "tabPolozky"
        Me.tabPolozky.PageVisibleByUser = True
        Me.tabPolozky.PageVisibleOnFirstStart = True
        Me.tabPolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPolozky, "tabPolozky")
        Me.tabPolozky.Visibility = True
        '
        'BXtraTabPagePolozkyNavrhu
        '
        Me.BXtraTabPagePolozkyNavrhu.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.list
        Me.BXtraTabPagePolozkyNavrhu.Name = "BXtraTabPagePolozkyNavrhu"
        Me.BXtraTabPagePolozkyNavrhu.PageVisibleByUser = True
        Me.BXtraTabPagePolozkyNavrhu.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePolozkyNavrhu.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePolozkyNavrhu, "BXtraTabPagePolozkyNavrhu")
        Me.BXtraTabPagePolozkyNavrhu.Visibility = True
        '
        'tabPredmety
        '
        Me.tabPredmety.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.procedure_edit
        Me.tabPredmety.Name = "tabPredmety"
        Me.tabPredmety.PageVisibleByUser = True
        Me.tabPredmety.PageVisibleOnFirstStart = True
        Me.tabPredmety.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPredmety, "tabPredmety")
        Me.tabPredmety.Visibility = True
        '
        'BXtraTabPageKontakty
        '
        Me.BXtraTabPageKontakty.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.user_id1
        Me.BXtraTabPageKontakty.Name = "BXtraTabPageKontakty"
        Me.BXtraTabPageKontakty.PageVisibleByUser = True
        Me.BXtraTabPageKontakty.PageVisibleOnFirstStart = True
        Me.BXtraTabPageKontakty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageKontakty, "BXtraTabPageKontakty")
        Me.BXtraTabPageKontakty.Visibility = True
        '
        'BXtraTabPageZlucene
        '
        Me.BXtraTabPageZlucene.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.contract
        Me.BXtraTabPageZlucene.Name = "BXtraTabPageZlucene"
        Me.BXtraTabPageZlucene.PageVisibleByUser = True
        Me.BXtraTabPageZlucene.PageVisibleOnFirstStart = True
        Me.BXtraTabPageZlucene.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageZlucene, "BXtraTabPageZlucene")
        Me.BXtraTabPageZlucene.Visibility = True
        '
        'tabPoznamka
        '
        Me.tabPoznamka.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Note
        Me.tabPoznamka.Name = "tabPoznamka"
        Me.tabPoznamka.PageVisibleByUser = True
        Me.tabPoznamka.PageVisibleOnFirstStart = True
        Me.tabPoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPoznamka, "tabPoznamka")
        Me.tabPoznamka.Visibility = True
        '
        'tabFa
        '
        Me.tabFa.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.pfv
        Me.tabFa.Name = "tabFa"
        Me.tabFa.PageVisibleByUser = True
        Me.tabFa.PageVisibleOnFirstStart = True
        Me.tabFa.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabFa, "tabFa")
        Me.tabFa.Visibility = True
        '
        'BXtraTabPageTexty
        '
        Me.BXtraTabPageTexty.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.richtext_16x16
        Me.BXtraTabPageTexty.Name = "BXtraTabPageTexty"
        Me.BXtraTabPageTexty.PageVisibleByUser = True
        Me.BXtraTabPageTexty.PageVisibleOnFirstStart = True
        Me.BXtraTabPageTexty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageTexty, "BXtraTabPageTexty")
        Me.BXtraTabPageTexty.Visibility = True
        '
        'tabPocitadla
        '
        Me.tabPocitadla.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.linenumbering_16x16
        Me.tabPocitadla.Name = "tabPocitadla"
        Me.tabPocitadla.PageVisibleByUser = True
        Me.tabPocitadla.PageVisibleOnFirstStart = True
        Me.tabPocitadla.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPocitadla, "tabPocitadla")
        Me.tabPocitadla.Visibility = True
        '
        'BXtraTabPageDodatky
        '
        Me.BXtraTabPageDodatky.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.contract_attach
        Me.BXtraTabPageDodatky.Name = "BXtraTabPageDodatky"
        Me.BXtraTabPageDodatky.PageVisibleByUser = True
        Me.BXtraTabPageDodatky.PageVisibleOnFirstStart = True
        Me.BXtraTabPageDodatky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageDodatky, "BXtraTabPageDodatky")
        Me.BXtraTabPageDodatky.Visibility = True
        '
        'BXtraTabPageTextyDodatku
        '
        Me.BXtraTabPageTextyDodatku.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.document_text_image_info
        Me.BXtraTabPageTextyDodatku.Name = "BXtraTabPageTextyDodatku"
        Me.BXtraTabPageTextyDodatku.PageVisibleByUser = True
        Me.BXtraTabPageTextyDodatku.PageVisibleOnFirstStart = True
        Me.BXtraTabPageTextyDodatku.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageTextyDodatku, "BXtraTabPageTextyDodatku")
        Me.BXtraTabPageTextyDodatku.Visibility = True
        '
        'tabPrilohy
        '
        Me.tabPrilohy.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Paper_Clip
        Me.tabPrilohy.Name = "tabPrilohy"
        Me.tabPrilohy.PageVisibleByUser = True
        Me.tabPrilohy.PageVisibleOnFirstStart = True
        Me.tabPrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPrilohy, "tabPrilohy")
        Me.tabPrilohy.Visibility = True
        '
        'BXtraTabPageAktPolozky
        '
        Me.BXtraTabPageAktPolozky.Name = "BXtraTabPageAktPolozky"
        Me.BXtraTabPageAktPolozky.PageVisibleByUser = True
        Me.BXtraTabPageAktPolozky.PageVisibleOnFirstStart = True
        Me.BXtraTabPageAktPolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageAktPolozky, "BXtraTabPageAktPolozky")
        Me.BXtraTabPageAktPolozky.Visibility = True
        '
        'tabZakazky
        '
        Me.tabZakazky.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.zakazka
        Me.tabZakazky.Name = "tabZakazky"
        Me.tabZakazky.PageVisibleByUser = True
        Me.tabZakazky.PageVisibleOnFirstStart = True
        Me.tabZakazky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabZakazky, "tabZakazky")
        Me.tabZakazky.Visibility = True
        '
        'uPanelGridZmluvy
        '
        Me.uPanelGridZmluvy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridZmluvy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelGridZmluvy.ChangeColumnsDict = Nothing
        Me.uPanelGridZmluvy.DataObjectType = Nothing
        Me.uPanelGridZmluvy.DataSource = Nothing
        Me.uPanelGridZmluvy.DataTypeCollection = Nothing
        Me.uPanelGridZmluvy.DC_Postfix = ""
        Me.uPanelGridZmluvy.ExportImport = False
        Me.uPanelGridZmluvy.filteringUIContext = Nothing
        Me.uPanelGridZmluvy.FormatColumnsDict = Nothing
        Me.uPanelGridZmluvy.GridID = Nothing
        Me.uPanelGridZmluvy.GridStatusBar = 0
        Me.uPanelGridZmluvy.IsLinqDatasource = False
        Me.uPanelGridZmluvy.jePrezeraciMod = False
        Me.uPanelGridZmluvy.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridZmluvy, "uPanelGridZmluvy")
        Me.uPanelGridZmluvy.MaSumary = False
        Me.uPanelGridZmluvy.NahradnyTypPreTlacak = Nothing
        Me.uPanelGridZmluvy.Name = "uPanelGridZmluvy"
        Me.uPanelGridZmluvy.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridZmluvy.NechcemNacitavatPohlady = False
        Me.uPanelGridZmluvy.NechcemSpravuFiltrov = False
        Me.uPanelGridZmluvy.NedavatMesiacDoTextu = False
        Me.uPanelGridZmluvy.NotSaveRestore = False
        Me.uPanelGridZmluvy.oAplikaciaData = Nothing
        Me.uPanelGridZmluvy.oAplikaciaWin = Nothing
        Me.uPanelGridZmluvy.ObdobiePanelu = Nothing
        Me.uPanelGridZmluvy.Oid = ""
        Me.uPanelGridZmluvy.oStlpceHelper = Nothing
        Me.uPanelGridZmluvy.ParentPanel = Nothing
        Me.uPanelGridZmluvy.PivotForm = Nothing
        Me.uPanelGridZmluvy.PomObjectType = Nothing
        Me.uPanelGridZmluvy.PovolDragDropNaPaneli = False
        Me.uPanelGridZmluvy.PriamaTlac = False
        Me.uPanelGridZmluvy.QuickSearchEnabled = False
        Me.uPanelGridZmluvy.RiadkovaEditacia = False
        Me.uPanelGridZmluvy.RokVisible = True
        Me.uPanelGridZmluvy.SchovavatTooBar = False
        Me.uPanelGridZmluvy.SchovavatZalozku = True
        Me.uPanelGridZmluvy.SpravcaRozlozeni = Nothing
        Me.uPanelGridZmluvy.StlpcePostFix = Nothing
        Me.uPanelGridZmluvy.StlpcePostFixPivot = Nothing
        Me.uPanelGridZmluvy.Uow = Nothing
        Me.uPanelGridZmluvy.UseQuickSearch = True
        Me.uPanelGridZmluvy.ZakazKopia = False
        Me.uPanelGridZmluvy.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem3, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(683, 576)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.uPanelGridZmluvy
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(683, 271)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BXtraTabControl1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 281)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(683, 295)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 271)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(683, 10)
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'GridZmluvy
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("GridZmluvy.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Contract_Large
        Me.Name = "GridZmluvy"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents tabPoznamka As Fw.Win.bXtraTabPage
    Friend WithEvents tabPredmety As Fw.Win.bXtraTabPage
    Friend WithEvents tabPolozky As Fw.Win.bXtraTabPage
    Friend WithEvents tabPrilohy As Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents uPanelGridZmluvy As uPanelGridZmluvy
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents tabFa As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageTexty As Fw.Win.bXtraTabPage
    Friend WithEvents tabPocitadla As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageZlucene As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageDodatky As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageTextyDodatku As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageKontakty As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePolozkyNavrhu As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageAktPolozky As Fw.Win.bXtraTabPage
    Friend WithEvents tabZakazky As Fw.Win.bXtraTabPage
End Class
