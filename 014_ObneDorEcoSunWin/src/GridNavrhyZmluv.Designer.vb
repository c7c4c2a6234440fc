<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridNavrhyZmluv
    Inherits Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridNavrhyZmluv))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New Fw.Win.bXtraTabControl()
        Me.tabPoznamka = New Fw.Win.bXtraTabPage()
        Me.tabPolozky = New Fw.Win.bXtraTabPage()
        Me.tabPredmety = New Fw.Win.bXtraTabPage()
        Me.BXtraTabPageKontakty = New Fw.Win.bXtraTabPage()
        Me.tabPrilohy = New Fw.Win.bXtraTabPage()
        Me.UPanelGridNavrhyZmluv = New ObneDor.EcoSun.Win.uPanelGridNavrhyZmluv()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridNavrhyZmluv)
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
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPolozky, Me.tabPredmety, Me.BXtraTabPageKontakty, Me.tabPoznamka, Me.tabPrilohy})
        Me.BXtraTabControl1.TabStop = False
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
        'tabPolozky
        '
        Me.tabPolozky.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.pol
        Me.tabPolozky.Name = "tabPolozky"
        Me.tabPolozky.PageVisibleByUser = True
        Me.tabPolozky.PageVisibleOnFirstStart = False
        Me.tabPolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPolozky, "tabPolozky")
        Me.tabPolozky.Visibility = True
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
        Me.BXtraTabPageKontakty.Name = "BXtraTabPageKontakty"
        Me.BXtraTabPageKontakty.PageVisibleByUser = True
        Me.BXtraTabPageKontakty.PageVisibleOnFirstStart = True
        Me.BXtraTabPageKontakty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageKontakty, "BXtraTabPageKontakty")
        Me.BXtraTabPageKontakty.Visibility = True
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
        'UPanelGridNavrhyZmluv
        '
        Me.UPanelGridNavrhyZmluv.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridNavrhyZmluv.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridNavrhyZmluv.ChangeColumnsDict = Nothing
        Me.UPanelGridNavrhyZmluv.DataObjectType = Nothing
        Me.UPanelGridNavrhyZmluv.DataSource = Nothing
        Me.UPanelGridNavrhyZmluv.DataTypeCollection = Nothing
        Me.UPanelGridNavrhyZmluv.DC_Postfix = ""
        Me.UPanelGridNavrhyZmluv.filteringUIContext = Nothing
        Me.UPanelGridNavrhyZmluv.FormatColumnsDict = Nothing
        Me.UPanelGridNavrhyZmluv.GridID = Nothing
        Me.UPanelGridNavrhyZmluv.GridStatusBar = CType(0, Byte)
        Me.UPanelGridNavrhyZmluv.IsLinqDatasource = False
        Me.UPanelGridNavrhyZmluv.jePrezeraciMod = False
        Me.UPanelGridNavrhyZmluv.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridNavrhyZmluv, "UPanelGridNavrhyZmluv")
        Me.UPanelGridNavrhyZmluv.MaSumary = False
        Me.UPanelGridNavrhyZmluv.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridNavrhyZmluv.Name = "UPanelGridNavrhyZmluv"
        Me.UPanelGridNavrhyZmluv.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridNavrhyZmluv.NechcemNacitavatPohlady = False
        Me.UPanelGridNavrhyZmluv.NechcemSpravuFiltrov = False
        Me.UPanelGridNavrhyZmluv.NedavatMesiacDoTextu = False
        Me.UPanelGridNavrhyZmluv.NotSaveRestore = False
        Me.UPanelGridNavrhyZmluv.oAplikaciaData = Nothing
        Me.UPanelGridNavrhyZmluv.oAplikaciaWin = Nothing
        Me.UPanelGridNavrhyZmluv.ObdobiePanelu = Nothing
        Me.UPanelGridNavrhyZmluv.Oid = ""
        Me.UPanelGridNavrhyZmluv.oStlpceHelper = Nothing
        Me.UPanelGridNavrhyZmluv.ParentPanel = Nothing
        Me.UPanelGridNavrhyZmluv.PivotForm = Nothing
        Me.UPanelGridNavrhyZmluv.PomObjectType = Nothing
        Me.UPanelGridNavrhyZmluv.PovolDragDropNaPaneli = False
        Me.UPanelGridNavrhyZmluv.PriamaTlac = False
        Me.UPanelGridNavrhyZmluv.QuickSearchEnabled = False
        Me.UPanelGridNavrhyZmluv.RiadkovaEditacia = False
        Me.UPanelGridNavrhyZmluv.RokVisible = False
        Me.UPanelGridNavrhyZmluv.SchovavatTooBar = False
        Me.UPanelGridNavrhyZmluv.SchovavatZalozku = True
        Me.UPanelGridNavrhyZmluv.SpravcaRozlozeni = Nothing
        Me.UPanelGridNavrhyZmluv.StlpcePostFix = Nothing
        Me.UPanelGridNavrhyZmluv.StlpcePostFixPivot = Nothing
        Me.UPanelGridNavrhyZmluv.Uow = Nothing
        Me.UPanelGridNavrhyZmluv.UseQuickSearch = True
        Me.UPanelGridNavrhyZmluv.ZakazKopia = False
        Me.UPanelGridNavrhyZmluv.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem3, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(824, 611)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelGridNavrhyZmluv
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(824, 300)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BXtraTabControl1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 310)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(824, 301)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 300)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(824, 10)
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'GridNavrhyZmluv
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("GridNavrhyZmluv.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "GridNavrhyZmluv"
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
    Friend WithEvents UPanelGridNavrhyZmluv As uPanelGridNavrhyZmluv
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPageKontakty As Fw.Win.bXtraTabPage
End Class
