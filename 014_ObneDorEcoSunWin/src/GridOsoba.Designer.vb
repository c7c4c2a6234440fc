<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridOsoba
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridOsoba))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.uPanelGridOsoby = New ObneDor.EcoSun.Win.uPanelGridOsoba()
        Me.BXtraTabControlTabs = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabPoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabAdresy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabCisla = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPripady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabOsvedcenia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPracZaradenia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPracovnyFond = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabOchrannePracProstriedky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabSkolenia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layTabs = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControlTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControlTabs.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridOsoby)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControlTabs)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "5"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(456, 324, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'uPanelGridOsoby
        '
        Me.uPanelGridOsoby.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridOsoby.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelGridOsoby.ChangeColumnsDict = Nothing
        Me.uPanelGridOsoby.DataObjectType = Nothing
        Me.uPanelGridOsoby.DataSource = Nothing
        Me.uPanelGridOsoby.DataTypeCollection = Nothing
        Me.uPanelGridOsoby.DC_Postfix = ""
        Me.uPanelGridOsoby.filteringUIContext = Nothing
        Me.uPanelGridOsoby.FormatColumnsDict = Nothing
        Me.uPanelGridOsoby.GridID = Nothing
        Me.uPanelGridOsoby.GridStatusBar = Nothing
        Me.uPanelGridOsoby.IsLinqDatasource = False
        Me.uPanelGridOsoby.jePrezeraciMod = False
        Me.uPanelGridOsoby.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridOsoby, "uPanelGridOsoby")
        Me.uPanelGridOsoby.MaSumary = False
        Me.uPanelGridOsoby.NahradnyTypPreTlacak = Nothing
        Me.uPanelGridOsoby.Name = "uPanelGridOsoby"
        Me.uPanelGridOsoby.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridOsoby.NechcemNacitavatPohlady = False
        Me.uPanelGridOsoby.NechcemSpravuFiltrov = False
        Me.uPanelGridOsoby.NedavatMesiacDoTextu = False
        Me.uPanelGridOsoby.NotSaveRestore = False
        Me.uPanelGridOsoby.oAplikaciaData = Nothing
        Me.uPanelGridOsoby.oAplikaciaWin = Nothing
        Me.uPanelGridOsoby.ObdobiePanelu = Nothing
        Me.uPanelGridOsoby.Oid = ""
        Me.uPanelGridOsoby.oStlpceHelper = Nothing
        Me.uPanelGridOsoby.ParentPanel = Nothing
        Me.uPanelGridOsoby.PivotForm = Nothing
        Me.uPanelGridOsoby.PomObjectType = Nothing
        Me.uPanelGridOsoby.PovolDragDropNaPaneli = False
        Me.uPanelGridOsoby.PriamaTlac = False
        Me.uPanelGridOsoby.QuickSearchEnabled = False
        Me.uPanelGridOsoby.RiadkovaEditacia = False
        Me.uPanelGridOsoby.RokVisible = False
        Me.uPanelGridOsoby.SchovavatTooBar = False
        Me.uPanelGridOsoby.SchovavatZalozku = True
        Me.uPanelGridOsoby.SpravcaRozlozeni = Nothing
        Me.uPanelGridOsoby.StlpcePostFix = Nothing
        Me.uPanelGridOsoby.StlpcePostFixPivot = Nothing
        Me.uPanelGridOsoby.Uow = Nothing
        Me.uPanelGridOsoby.UseQuickSearch = True
        Me.uPanelGridOsoby.ZakazKopia = False
        Me.uPanelGridOsoby.ZobrazitBarNadpis = True
        '
        'BXtraTabControlTabs
        '
        Me.BXtraTabControlTabs.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControlTabs, "BXtraTabControlTabs")
        Me.BXtraTabControlTabs.Name = "BXtraTabControlTabs"
        Me.BXtraTabControlTabs.NoRestoreFromStorage = False
        Me.BXtraTabControlTabs.SelectedTabPage = Me.tabPoznamka
        Me.BXtraTabControlTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPoznamka, Me.tabAdresy, Me.tabCisla, Me.tabPrilohy, Me.tabPripady, Me.tabOsvedcenia, Me.tabPracZaradenia, Me.tabPracovnyFond, Me.tabOchrannePracProstriedky, Me.tabSkolenia})
        Me.BXtraTabControlTabs.TabStop = False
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
        'tabAdresy
        '
        Me.tabAdresy.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Address
        Me.tabAdresy.Name = "tabAdresy"
        Me.tabAdresy.PageVisibleByUser = True
        Me.tabAdresy.PageVisibleOnFirstStart = False
        Me.tabAdresy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabAdresy, "tabAdresy")
        Me.tabAdresy.Visibility = True
        '
        'tabCisla
        '
        Me.tabCisla.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Telephone
        Me.tabCisla.Name = "tabCisla"
        Me.tabCisla.PageVisibleByUser = True
        Me.tabCisla.PageVisibleOnFirstStart = True
        Me.tabCisla.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabCisla, "tabCisla")
        Me.tabCisla.Visibility = True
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
        'tabPripady
        '
        Me.tabPripady.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.ProjektOP
        Me.tabPripady.Name = "tabPripady"
        Me.tabPripady.PageVisibleByUser = True
        Me.tabPripady.PageVisibleOnFirstStart = False
        Me.tabPripady.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPripady, "tabPripady")
        Me.tabPripady.Visibility = True
        '
        'tabOsvedcenia
        '
        Me.tabOsvedcenia.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Contract
        Me.tabOsvedcenia.Name = "tabOsvedcenia"
        Me.tabOsvedcenia.PageVisibleByUser = True
        Me.tabOsvedcenia.PageVisibleOnFirstStart = False
        Me.tabOsvedcenia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabOsvedcenia, "tabOsvedcenia")
        Me.tabOsvedcenia.Visibility = True
        '
        'tabPracZaradenia
        '
        Me.tabPracZaradenia.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.vendors
        Me.tabPracZaradenia.Name = "tabPracZaradenia"
        Me.tabPracZaradenia.PageVisibleByUser = True
        Me.tabPracZaradenia.PageVisibleOnFirstStart = False
        Me.tabPracZaradenia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPracZaradenia, "tabPracZaradenia")
        Me.tabPracZaradenia.Visibility = True
        '
        'tabPracovnyFond
        '
        Me.tabPracovnyFond.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.calendar_user
        Me.tabPracovnyFond.Name = "tabPracovnyFond"
        Me.tabPracovnyFond.PageVisibleByUser = True
        Me.tabPracovnyFond.PageVisibleOnFirstStart = False
        Me.tabPracovnyFond.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPracovnyFond, "tabPracovnyFond")
        Me.tabPracovnyFond.Visibility = True
        '
        'tabOchrannePracProstriedky
        '
        Me.tabOchrannePracProstriedky.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.boemployee_16x16
        Me.tabOchrannePracProstriedky.Name = "tabOchrannePracProstriedky"
        Me.tabOchrannePracProstriedky.PageVisibleByUser = True
        Me.tabOchrannePracProstriedky.PageVisibleOnFirstStart = False
        Me.tabOchrannePracProstriedky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabOchrannePracProstriedky, "tabOchrannePracProstriedky")
        Me.tabOchrannePracProstriedky.Visibility = True
        '
        'tabSkolenia
        '
        Me.tabSkolenia.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.boposition2_16x16
        Me.tabSkolenia.Name = "tabSkolenia"
        Me.tabSkolenia.PageVisibleByUser = True
        Me.tabSkolenia.PageVisibleOnFirstStart = False
        Me.tabSkolenia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSkolenia, "tabSkolenia")
        Me.tabSkolenia.Visibility = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SplitterItem1, Me.LayoutControlItem7, Me.layTabs})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(820, 509)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 245)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(820, 10)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.uPanelGridOsoby
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(820, 245)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'layTabs
        '
        Me.layTabs.Control = Me.BXtraTabControlTabs
        resources.ApplyResources(Me.layTabs, "layTabs")
        Me.layTabs.Location = New System.Drawing.Point(0, 255)
        Me.layTabs.Name = "layTabs"
        Me.layTabs.Size = New System.Drawing.Size(820, 254)
        Me.layTabs.TextSize = New System.Drawing.Size(0, 0)
        Me.layTabs.TextVisible = False
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'GridOsoba
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("GridOsoba.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "GridOsoba"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControlTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControlTabs.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTabs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents uPanelGridOsoby As uPanelGridOsoba
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BXtraTabControlTabs As Fw.Win.bXtraTabControl
    Friend WithEvents tabPoznamka As Fw.Win.bXtraTabPage
    Friend WithEvents tabCisla As Fw.Win.bXtraTabPage
    Friend WithEvents tabAdresy As Fw.Win.bXtraTabPage
    Friend WithEvents tabPrilohy As Fw.Win.bXtraTabPage
    Friend WithEvents tabPripady As Fw.Win.bXtraTabPage
    Friend WithEvents tabOsvedcenia As Fw.Win.bXtraTabPage
    Friend WithEvents tabPracZaradenia As Fw.Win.bXtraTabPage
    Friend WithEvents tabPracovnyFond As Fw.Win.bXtraTabPage
    Friend WithEvents tabOchrannePracProstriedky As Fw.Win.bXtraTabPage
    Friend WithEvents tabSkolenia As Fw.Win.bXtraTabPage
    Friend WithEvents layTabs As DevExpress.XtraLayout.LayoutControlItem
End Class
