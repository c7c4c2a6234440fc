Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridODPFV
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridODPFV))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabObjedPrijate = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabSumar = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabDph = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabUhrady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabDokladyFS = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabVE = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabVI = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabTexty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageUdalostiDokladu = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageUlohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabVyrobnePrikazy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageParametre = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageVykazPrace = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridVE = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridODPFV()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabObjedPrijate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabObjedPrijate.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabObjedPrijate)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVE)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(498, 324, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = Global.DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BXtraTabObjedPrijate
        '
        Me.BXtraTabObjedPrijate.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabObjedPrijate, "BXtraTabObjedPrijate")
        Me.BXtraTabObjedPrijate.Name = "BXtraTabObjedPrijate"
        Me.BXtraTabObjedPrijate.NoRestoreFromStorage = False
        Me.BXtraTabObjedPrijate.SelectedTabPage = Me.BXtraTabPolozky
        Me.BXtraTabObjedPrijate.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPolozky, Me.BXtraTabSumar, Me.BXtraTabDph, Me.BXtraTabUhrady, Me.BXtraTabPoznamka, Me.BXtraTabPrilohy, Me.BXtraTabDokladyFS, Me.BXtraTabVE, Me.BXtraTabVI, Me.BXtraTabTexty, Me.TabPageUdalostiDokladu, Me.BXtraTabPageUlohy, Me.BXtraTabPageVykazPrace, Me.BXtraTabVyrobnePrikazy, Me.TabPageParametre})
        Me.BXtraTabObjedPrijate.TabStop = False
        '
        'BXtraTabPolozky
        '
        Me.BXtraTabPolozky.ImageOptions.Image = My.Resources.Resources.pol
        Me.BXtraTabPolozky.Name = "BXtraTabPolozky"
        Me.BXtraTabPolozky.PageVisibleByUser = True
        Me.BXtraTabPolozky.PageVisibleOnFirstStart = True
        Me.BXtraTabPolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPolozky, "BXtraTabPolozky")
        Me.BXtraTabPolozky.Visibility = True
        '
        'BXtraTabSumar
        '
        Me.BXtraTabSumar.ImageOptions.Image = My.Resources.Resources.summary_16x16
        Me.BXtraTabSumar.Name = "BXtraTabSumar"
        Me.BXtraTabSumar.PageVisibleByUser = True
        Me.BXtraTabSumar.PageVisibleOnFirstStart = True
        Me.BXtraTabSumar.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabSumar, "BXtraTabSumar")
        Me.BXtraTabSumar.Visibility = True
        '
        'BXtraTabDph
        '
        Me.BXtraTabDph.ImageOptions.Image = My.Resources.Resources.DphDoklad
        Me.BXtraTabDph.Name = "BXtraTabDph"
        Me.BXtraTabDph.PageVisibleByUser = True
        Me.BXtraTabDph.PageVisibleOnFirstStart = False
        Me.BXtraTabDph.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabDph, "BXtraTabDph")
        Me.BXtraTabDph.Visibility = True
        '
        'BXtraTabUhrady
        '
        Me.BXtraTabUhrady.ImageOptions.Image = My.Resources.Resources.uhrady_prijate
        Me.BXtraTabUhrady.Name = "BXtraTabUhrady"
        Me.BXtraTabUhrady.PageVisibleByUser = True
        Me.BXtraTabUhrady.PageVisibleOnFirstStart = True
        Me.BXtraTabUhrady.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabUhrady, "BXtraTabUhrady")
        Me.BXtraTabUhrady.Visibility = True
        '
        'BXtraTabPoznamka
        '
        Me.BXtraTabPoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.BXtraTabPoznamka.Name = "BXtraTabPoznamka"
        Me.BXtraTabPoznamka.PageVisibleByUser = True
        Me.BXtraTabPoznamka.PageVisibleOnFirstStart = True
        Me.BXtraTabPoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPoznamka, "BXtraTabPoznamka")
        Me.BXtraTabPoznamka.Visibility = True
        '
        'BXtraTabPrilohy
        '
        Me.BXtraTabPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.BXtraTabPrilohy.Name = "BXtraTabPrilohy"
        Me.BXtraTabPrilohy.PageVisibleByUser = True
        Me.BXtraTabPrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPrilohy, "BXtraTabPrilohy")
        Me.BXtraTabPrilohy.Visibility = True
        '
        'BXtraTabDokladyFS
        '
        Me.BXtraTabDokladyFS.ImageOptions.Image = My.Resources.Resources.faktury
        Me.BXtraTabDokladyFS.Name = "BXtraTabDokladyFS"
        Me.BXtraTabDokladyFS.PageVisibleByUser = True
        Me.BXtraTabDokladyFS.PageVisibleOnFirstStart = True
        Me.BXtraTabDokladyFS.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabDokladyFS, "BXtraTabDokladyFS")
        Me.BXtraTabDokladyFS.Visibility = True
        '
        'BXtraTabVE
        '
        Me.BXtraTabVE.ImageOptions.Image = My.Resources.Resources.vefa
        Me.BXtraTabVE.Name = "BXtraTabVE"
        Me.BXtraTabVE.PageVisibleByUser = True
        Me.BXtraTabVE.PageVisibleOnFirstStart = True
        Me.BXtraTabVE.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabVE, "BXtraTabVE")
        Me.BXtraTabVE.Visibility = True
        '
        'BXtraTabVI
        '
        Me.BXtraTabVI.ImageOptions.Image = My.Resources.Resources.vi
        Me.BXtraTabVI.Name = "BXtraTabVI"
        Me.BXtraTabVI.PageVisibleByUser = True
        Me.BXtraTabVI.PageVisibleOnFirstStart = True
        Me.BXtraTabVI.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabVI, "BXtraTabVI")
        Me.BXtraTabVI.Visibility = True
        '
        'BXtraTabTexty
        '
        Me.BXtraTabTexty.ImageOptions.Image = My.Resources.Resources.richtext_16x16
        Me.BXtraTabTexty.Name = "BXtraTabTexty"
        Me.BXtraTabTexty.PageVisibleByUser = True
        Me.BXtraTabTexty.PageVisibleOnFirstStart = True
        Me.BXtraTabTexty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabTexty, "BXtraTabTexty")
        Me.BXtraTabTexty.Visibility = True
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
        'BXtraTabVyrobnePrikazy
        '
        Me.BXtraTabVyrobnePrikazy.ImageOptions.Image = My.Resources.Resources.showoutlineformpivottable_16x16
        Me.BXtraTabVyrobnePrikazy.Name = "BXtraTabVyrobnePrikazy"
        Me.BXtraTabVyrobnePrikazy.PageVisibleByUser = True
        Me.BXtraTabVyrobnePrikazy.PageVisibleOnFirstStart = False
        Me.BXtraTabVyrobnePrikazy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabVyrobnePrikazy, "BXtraTabVyrobnePrikazy")
        Me.BXtraTabVyrobnePrikazy.Visibility = True
        '
        'TabPageParametre
        '
        Me.TabPageParametre.Name = "TabPageParametre"
        Me.TabPageParametre.PageVisibleByUser = True
        Me.TabPageParametre.PageVisibleOnFirstStart = True
        Me.TabPageParametre.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageParametre, "TabPageParametre")
        Me.TabPageParametre.Visibility = True
        '
        'BXtraTabPageVykazPrace
        '
        Me.BXtraTabPageVykazPrace.ImageOptions.Image = CType(resources.GetObject("BXtraTabPageVykazPrace.ImageOptions.Image"), System.Drawing.Image)
        Me.BXtraTabPageVykazPrace.Name = "BXtraTabPageVykazPrace"
        Me.BXtraTabPageVykazPrace.PageVisibleByUser = True
        Me.BXtraTabPageVykazPrace.PageVisibleOnFirstStart = True
        Me.BXtraTabPageVykazPrace.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageVykazPrace, "BXtraTabPageVykazPrace")
        Me.BXtraTabPageVykazPrace.Visibility = True
        '
        'UPanelGridVE
        '
        Me.UPanelGridVE.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVE.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVE.ChangeColumnsDict = Nothing
        Me.UPanelGridVE.DataObjectType = Nothing
        Me.UPanelGridVE.DataSource = Nothing
        Me.UPanelGridVE.DataTypeCollection = Nothing
        Me.UPanelGridVE.DC_Postfix = ""
        Me.UPanelGridVE.ExportImport = False
        Me.UPanelGridVE.filteringUIContext = Nothing
        Me.UPanelGridVE.FormatColumnsDict = Nothing
        Me.UPanelGridVE.GridID = Nothing
        Me.UPanelGridVE.GridStatusBar = ObneDor.Fw.Win.GridStatusBar.ObjektoveUdajeOblast
        Me.UPanelGridVE.IsLinqDatasource = False
        Me.UPanelGridVE.jePrezeraciMod = False
        Me.UPanelGridVE.KontrolovatChybneSumare = False
        Me.UPanelGridVE.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVE, "UPanelGridVE")
        Me.UPanelGridVE.MaSumary = False
        Me.UPanelGridVE.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVE.Name = "UPanelGridVE"
        Me.UPanelGridVE.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVE.NechcemNacitavatPohlady = False
        Me.UPanelGridVE.NechcemSpravuFiltrov = False
        Me.UPanelGridVE.NedavatMesiacDoTextu = False
        Me.UPanelGridVE.NotSaveRestore = False
        Me.UPanelGridVE.oAplikaciaData = Nothing
        Me.UPanelGridVE.oAplikaciaWin = Nothing
        Me.UPanelGridVE.ObdobiePanelu = Nothing
        Me.UPanelGridVE.Oid = ""
        Me.UPanelGridVE.oStlpceHelper = Nothing
        Me.UPanelGridVE.ParentPanel = Nothing
        Me.UPanelGridVE.PivotForm = Nothing
        Me.UPanelGridVE.PomObjectType = Nothing
        Me.UPanelGridVE.PovolDragDropNaPaneli = False
        Me.UPanelGridVE.PriamaTlac = False
        Me.UPanelGridVE.QuickSearchEnabled = False
        Me.UPanelGridVE.RiadkovaEditacia = False
        Me.UPanelGridVE.RokVisible = False
        Me.UPanelGridVE.SchovavatTooBar = False
        Me.UPanelGridVE.SchovavatZalozku = False
        Me.UPanelGridVE.SpravcaRozlozeni = Nothing
        Me.UPanelGridVE.StlpcePostFix = Nothing
        Me.UPanelGridVE.StlpcePostFixPivot = Nothing
        Me.UPanelGridVE.Uow = Nothing
        Me.UPanelGridVE.UseQuickSearch = True
        Me.UPanelGridVE.ZakazKopia = False
        Me.UPanelGridVE.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(836, 548)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVE
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(836, 277)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Inverted = True
        Me.SplitterItem1.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 277)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(836, 10)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BXtraTabObjedPrijate
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 287)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(836, 261)
        Me.LayoutControlItem3.TextVisible = False
        '
        'GridODPFV
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridODPFV"
        Me.RokVisible = True
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabObjedPrijate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabObjedPrijate.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridVE As uPanelGridODPFV
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BXtraTabObjedPrijate As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabSumar As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabDph As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabTexty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabUhrady As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabDokladyFS As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageUdalostiDokladu As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageUlohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabVyrobnePrikazy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabVE As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabVI As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageParametre As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageVykazPrace As ObneDor.Fw.Win.bXtraTabPage
End Class
End Namespace
