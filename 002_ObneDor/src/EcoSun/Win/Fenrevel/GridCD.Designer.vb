Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridCD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridCD))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabCenoveDopyty = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabSumar = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabDPH = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabTexty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridVE = New ObneDor.SelneRix.Win.Fenrevel.uPanelGridCD()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BXtraTabUlohy = New ObneDor.Fw.Win.bXtraTabPage()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabCenoveDopyty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabCenoveDopyty.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabCenoveDopyty)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVE)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(498, 324, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BXtraTabCenoveDopyty
        '
        Me.BXtraTabCenoveDopyty.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabCenoveDopyty, "BXtraTabCenoveDopyty")
        Me.BXtraTabCenoveDopyty.Name = "BXtraTabCenoveDopyty"
        Me.BXtraTabCenoveDopyty.NoRestoreFromStorage = False
        Me.BXtraTabCenoveDopyty.SelectedTabPage = Me.BXtraTabPolozky
        Me.BXtraTabCenoveDopyty.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPolozky, Me.BXtraTabSumar, Me.BXtraTabDPH, Me.BXtraTabPoznamka, Me.BXtraTabPrilohy, Me.BXtraTabTexty, Me.BXtraTabUlohy})
        Me.BXtraTabCenoveDopyty.TabStop = False
        '
        'BXtraTabPolozky
        '
        Me.BXtraTabPolozky.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.pol
        Me.BXtraTabPolozky.Name = "BXtraTabPolozky"
        Me.BXtraTabPolozky.PageVisibleByUser = True
        Me.BXtraTabPolozky.PageVisibleOnFirstStart = True
        Me.BXtraTabPolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPolozky, "BXtraTabPolozky")
        Me.BXtraTabPolozky.Visibility = True
        '
        'BXtraTabSumar
        '
        Me.BXtraTabSumar.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.summary_16x16
        Me.BXtraTabSumar.Name = "BXtraTabSumar"
        Me.BXtraTabSumar.PageVisibleByUser = True
        Me.BXtraTabSumar.PageVisibleOnFirstStart = True
        Me.BXtraTabSumar.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabSumar, "BXtraTabSumar")
        Me.BXtraTabSumar.Visibility = True
        '
        'BXtraTabDPH
        '
        Me.BXtraTabDPH.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.DphDoklad
        Me.BXtraTabDPH.Name = "BXtraTabDPH"
        Me.BXtraTabDPH.PageVisibleByUser = True
        Me.BXtraTabDPH.PageVisibleOnFirstStart = True
        Me.BXtraTabDPH.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabDPH, "BXtraTabDPH")
        Me.BXtraTabDPH.Visibility = True
        '
        'BXtraTabPoznamka
        '
        Me.BXtraTabPoznamka.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.BO_Note
        Me.BXtraTabPoznamka.Name = "BXtraTabPoznamka"
        Me.BXtraTabPoznamka.PageVisibleByUser = True
        Me.BXtraTabPoznamka.PageVisibleOnFirstStart = True
        Me.BXtraTabPoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPoznamka, "BXtraTabPoznamka")
        Me.BXtraTabPoznamka.Visibility = True
        '
        'BXtraTabPrilohy
        '
        Me.BXtraTabPrilohy.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.Paper_Clip
        Me.BXtraTabPrilohy.Name = "BXtraTabPrilohy"
        Me.BXtraTabPrilohy.PageVisibleByUser = True
        Me.BXtraTabPrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPrilohy, "BXtraTabPrilohy")
        Me.BXtraTabPrilohy.Visibility = True
        '
        'BXtraTabTexty
        '
        Me.BXtraTabTexty.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.richtext_16x16
        Me.BXtraTabTexty.Name = "BXtraTabTexty"
        Me.BXtraTabTexty.PageVisibleByUser = True
        Me.BXtraTabTexty.PageVisibleOnFirstStart = True
        Me.BXtraTabTexty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabTexty, "BXtraTabTexty")
        Me.BXtraTabTexty.Visibility = True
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
        Me.UPanelGridVE.filteringUIContext = Nothing
        Me.UPanelGridVE.FormatColumnsDict = Nothing
        Me.UPanelGridVE.GridID = Nothing
        Me.UPanelGridVE.GridStatusBar = DevExpress.XtraBars.BarDockStyle.None
        Me.UPanelGridVE.IsLinqDatasource = False
        Me.UPanelGridVE.jePrezeraciMod = False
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
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(706, 505)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVE
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(706, 289)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 289)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(706, 5)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BXtraTabCenoveDopyty
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 294)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(706, 211)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'BXtraTabUlohy
        '
        Me.BXtraTabUlohy.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.BO_Task
        Me.BXtraTabUlohy.Name = "BXtraTabUlohy"
        Me.BXtraTabUlohy.PageVisibleByUser = True
        Me.BXtraTabUlohy.PageVisibleOnFirstStart = True
        Me.BXtraTabUlohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabUlohy, "BXtraTabUlohy")
        Me.BXtraTabUlohy.Visibility = True
        '
        'GridCD
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridCD"
        Me.RokVisible = True
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabCenoveDopyty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabCenoveDopyty.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridVE As uPanelGridCD
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BXtraTabCenoveDopyty As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabSumar As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabDPH As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabTexty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabUlohy As ObneDor.Fw.Win.bXtraTabPage

End Class
End Namespace
