<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridZmluvyDodavatel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridZmluvyDodavatel))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridZmluvyDodavatel = New ObneDor.EcoSun.Win.uPanelGridZmluvaDodavatel()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabPoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZmluvyDodavatel)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(380, 408, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridZmluvyDodavatel
        '
        Me.UPanelGridZmluvyDodavatel.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZmluvyDodavatel.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZmluvyDodavatel.ChangeColumnsDict = Nothing
        Me.UPanelGridZmluvyDodavatel.DataObjectType = Nothing
        Me.UPanelGridZmluvyDodavatel.DataSource = Nothing
        Me.UPanelGridZmluvyDodavatel.DataTypeCollection = Nothing
        Me.UPanelGridZmluvyDodavatel.DC_Postfix = ""
        Me.UPanelGridZmluvyDodavatel.filteringUIContext = Nothing
        Me.UPanelGridZmluvyDodavatel.FormatColumnsDict = Nothing
        Me.UPanelGridZmluvyDodavatel.GridID = Nothing
        Me.UPanelGridZmluvyDodavatel.GridStatusBar = CType(0, Byte)
        Me.UPanelGridZmluvyDodavatel.IsLinqDatasource = False
        Me.UPanelGridZmluvyDodavatel.jePrezeraciMod = False
        Me.UPanelGridZmluvyDodavatel.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZmluvyDodavatel, "UPanelGridZmluvyDodavatel")
        Me.UPanelGridZmluvyDodavatel.MaSumary = False
        Me.UPanelGridZmluvyDodavatel.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZmluvyDodavatel.Name = "UPanelGridZmluvyDodavatel"
        Me.UPanelGridZmluvyDodavatel.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZmluvyDodavatel.NechcemNacitavatPohlady = False
        Me.UPanelGridZmluvyDodavatel.NechcemSpravuFiltrov = False
        Me.UPanelGridZmluvyDodavatel.NedavatMesiacDoTextu = False
        Me.UPanelGridZmluvyDodavatel.NotSaveRestore = False
        Me.UPanelGridZmluvyDodavatel.oAplikaciaData = Nothing
        Me.UPanelGridZmluvyDodavatel.oAplikaciaWin = Nothing
        Me.UPanelGridZmluvyDodavatel.ObdobiePanelu = Nothing
        Me.UPanelGridZmluvyDodavatel.Oid = ""
        Me.UPanelGridZmluvyDodavatel.oStlpceHelper = Nothing
        Me.UPanelGridZmluvyDodavatel.ParentPanel = Nothing
        Me.UPanelGridZmluvyDodavatel.PivotForm = Nothing
        Me.UPanelGridZmluvyDodavatel.PomObjectType = Nothing
        Me.UPanelGridZmluvyDodavatel.PovolDragDropNaPaneli = False
        Me.UPanelGridZmluvyDodavatel.PriamaTlac = False
        Me.UPanelGridZmluvyDodavatel.QuickSearchEnabled = False
        Me.UPanelGridZmluvyDodavatel.RiadkovaEditacia = False
        Me.UPanelGridZmluvyDodavatel.RokVisible = False
        Me.UPanelGridZmluvyDodavatel.SchovavatTooBar = False
        Me.UPanelGridZmluvyDodavatel.SchovavatZalozku = False
        Me.UPanelGridZmluvyDodavatel.SpravcaRozlozeni = Nothing
        Me.UPanelGridZmluvyDodavatel.StlpcePostFix = Nothing
        Me.UPanelGridZmluvyDodavatel.StlpcePostFixPivot = Nothing
        Me.UPanelGridZmluvyDodavatel.Uow = Nothing
        Me.UPanelGridZmluvyDodavatel.UseQuickSearch = True
        Me.UPanelGridZmluvyDodavatel.ZakazKopia = False
        Me.UPanelGridZmluvyDodavatel.ZobrazitBarNadpis = True
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.tabPoznamka
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPoznamka, Me.tabPrilohy})
        Me.BXtraTabControl1.TabStop = False
        '
        'tabPoznamka
        '
        Me.tabPoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.tabPoznamka.Name = "tabPoznamka"
        Me.tabPoznamka.PageVisibleByUser = True
        Me.tabPoznamka.PageVisibleOnFirstStart = True
        Me.tabPoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPoznamka, "tabPoznamka")
        Me.tabPoznamka.Visibility = True
        '
        'tabPrilohy
        '
        Me.tabPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.tabPrilohy.Name = "tabPrilohy"
        Me.tabPrilohy.PageVisibleByUser = True
        Me.tabPrilohy.PageVisibleOnFirstStart = True
        Me.tabPrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPrilohy, "tabPrilohy")
        Me.tabPrilohy.Visibility = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.SplitterItem1, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(683, 576)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BXtraTabControl1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 299)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(683, 277)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(683, 10)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridZmluvyDodavatel
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 10)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(683, 289)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'GridZmluvyDodavatel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("GridZmluvyDodavatel.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = My.Resources.Resources.contract_to_customer
        Me.Name = "GridZmluvyDodavatel"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents tabPoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabPrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridZmluvyDodavatel As ObneDor.EcoSun.Win.uPanelGridZmluvaDodavatel
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
