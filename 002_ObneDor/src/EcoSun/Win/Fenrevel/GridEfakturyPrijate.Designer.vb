Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridEfakturyPrijate
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridEfakturyPrijate))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.XtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.TabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageUdalostiDokladu = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageSchvalovanie = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGrid = New uPanelGridEFakturyPrijate()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.XtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGrid)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1357, 288, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.XtraTabControl1, "XtraTabControl1")
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.NoRestoreFromStorage = False
        Me.XtraTabControl1.SelectedTabPage = Me.TabPagePoznamka
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPageUdalostiDokladu, Me.TabPagePrilohy, Me.TabPagePoznamka, Me.TabPageSchvalovanie})
        Me.XtraTabControl1.TabStop = False
        '
        'TabPagePoznamka
        '
        Me.TabPagePoznamka.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.BO_Note
        Me.TabPagePoznamka.Name = "TabPagePoznamka"
        Me.TabPagePoznamka.PageVisibleByUser = True
        Me.TabPagePoznamka.PageVisibleOnFirstStart = True
        Me.TabPagePoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePoznamka, "TabPagePoznamka")
        Me.TabPagePoznamka.Visibility = False
        '
        'TabPageUdalostiDokladu
        '
        Me.TabPageUdalostiDokladu.ImageOptions.Image = CType(resources.GetObject("TabPageUdalostiDokladu.ImageOptions.Image"), System.Drawing.Image)
        Me.TabPageUdalostiDokladu.Name = "TabPageUdalostiDokladu"
        Me.TabPageUdalostiDokladu.PageVisibleByUser = True
        Me.TabPageUdalostiDokladu.PageVisibleOnFirstStart = True
        Me.TabPageUdalostiDokladu.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageUdalostiDokladu, "TabPageUdalostiDokladu")
        Me.TabPageUdalostiDokladu.Visibility = True
        '
        'TabPagePrilohy
        '
        Me.TabPagePrilohy.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.Paper_Clip
        Me.TabPagePrilohy.Name = "TabPagePrilohy"
        Me.TabPagePrilohy.PageVisibleByUser = True
        Me.TabPagePrilohy.PageVisibleOnFirstStart = True
        Me.TabPagePrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePrilohy, "TabPagePrilohy")
        Me.TabPagePrilohy.Visibility = True
        '
        'TabPageSchvalovanie
        '
        Me.TabPageSchvalovanie.Name = "TabPageSchvalovanie"
        Me.TabPageSchvalovanie.Text = "Schvaľovanie"
        Me.TabPageSchvalovanie.PageVisibleByUser = True
        Me.TabPageSchvalovanie.PageVisibleOnFirstStart = True
        Me.TabPageSchvalovanie.RefreshPanelDataOnDeactivate = False
        Me.TabPageSchvalovanie.Visibility = True
        '
        'UPanelGrid
        '
        Me.UPanelGrid.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGrid.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGrid.ChangeColumnsDict = Nothing
        Me.UPanelGrid.DataObjectType = Nothing
        Me.UPanelGrid.DataSource = Nothing
        Me.UPanelGrid.DataTypeCollection = Nothing
        Me.UPanelGrid.DC_Postfix = ""
        Me.UPanelGrid.ExportImport = False
        Me.UPanelGrid.filteringUIContext = Nothing
        Me.UPanelGrid.FormatColumnsDict = Nothing
        Me.UPanelGrid.GridID = Nothing
        Me.UPanelGrid.GridStatusBar = ObneDor.Fw.Win.eGridStatusBar.Standard
        Me.UPanelGrid.IsLinqDatasource = False
        Me.UPanelGrid.jePrezeraciMod = False
        Me.UPanelGrid.KontrolovatChybneSumare = False
        Me.UPanelGrid.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGrid, "UPanelGridVe")
        Me.UPanelGrid.MaSumary = False
        Me.UPanelGrid.NahradnyTypPreTlacak = Nothing
        Me.UPanelGrid.Name = "UPanelGridVe"
        Me.UPanelGrid.NazovPracovnehoPrvku = Nothing
        Me.UPanelGrid.NechcemNacitavatPohlady = False
        Me.UPanelGrid.NechcemSpravuFiltrov = False
        Me.UPanelGrid.NedavatMesiacDoTextu = False
        Me.UPanelGrid.NotSaveRestore = False
        Me.UPanelGrid.oAplikaciaData = Nothing
        Me.UPanelGrid.oAplikaciaWin = Nothing
        Me.UPanelGrid.ObdobiePanelu = Nothing
        Me.UPanelGrid.Oid = ""
        Me.UPanelGrid.oStlpceHelper = Nothing
        Me.UPanelGrid.ParentPanel = Nothing
        Me.UPanelGrid.PivotForm = Nothing
        Me.UPanelGrid.PomObjectType = Nothing
        Me.UPanelGrid.PovolDragDropNaPaneli = False
        Me.UPanelGrid.PriamaTlac = False
        Me.UPanelGrid.QuickSearchEnabled = False
        Me.UPanelGrid.RiadkovaEditacia = False
        Me.UPanelGrid.RokVisible = False
        Me.UPanelGrid.SchovavatTooBar = False
        Me.UPanelGrid.SchovavatZalozku = False
        Me.UPanelGrid.SpravcaRozlozeni = Nothing
        Me.UPanelGrid.StlpcePostFix = Nothing
        Me.UPanelGrid.StlpcePostFixPivot = Nothing
        Me.UPanelGrid.Uow = Nothing
        Me.UPanelGrid.UseQuickSearch = True
        Me.UPanelGrid.ZakazKopia = False
        Me.UPanelGrid.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem9, Me.SplitterItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(869, 505)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGrid
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(869, 279)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.XtraTabControl1
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 289)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(869, 216)
        Me.LayoutControlItem9.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 279)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(869, 10)
        '
        'GridEfakturyPrijate
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridEfakturyPrijate"
        Me.RokVisible = True
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGrid As uPanelGridEFakturyPrijate
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents XtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents TabPagePoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageUdalostiDokladu As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageSchvalovanie As ObneDor.Fw.Win.bXtraTabPage
End Class
End Namespace
