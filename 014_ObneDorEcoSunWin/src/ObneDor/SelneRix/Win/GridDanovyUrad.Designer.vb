Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridDanovyUrad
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridDanovyUrad))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridBankovyUcet = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridFilePrilohy = New ObneDor.Fw.Win.uPanelGridFile()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.UPanelGridZdravPoistovna = New uPanelGridDanovyUrad()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridBankovyUcet)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFilePrilohy)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZdravPoistovna)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridBankovyUcet
        '
        Me.UPanelGridBankovyUcet.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridBankovyUcet.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridBankovyUcet.ChangeColumnsDict = Nothing
        Me.UPanelGridBankovyUcet.DataObjectType = Nothing
        Me.UPanelGridBankovyUcet.DataSource = Nothing
        Me.UPanelGridBankovyUcet.DataTypeCollection = Nothing
        Me.UPanelGridBankovyUcet.DC_Postfix = ""
        Me.UPanelGridBankovyUcet.filteringUIContext = Nothing
        Me.UPanelGridBankovyUcet.FormatColumnsDict = Nothing
        Me.UPanelGridBankovyUcet.GridID = Nothing
        Me.UPanelGridBankovyUcet.GridStatusBar = Nothing
        Me.UPanelGridBankovyUcet.IsLinqDatasource = False
        Me.UPanelGridBankovyUcet.jePrezeraciMod = False
        Me.UPanelGridBankovyUcet.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridBankovyUcet, "UPanelGridBankovyUcet")
        Me.UPanelGridBankovyUcet.MaSumary = False
        Me.UPanelGridBankovyUcet.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridBankovyUcet.Name = "UPanelGridBankovyUcet"
        Me.UPanelGridBankovyUcet.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridBankovyUcet.NechcemNacitavatPohlady = False
        Me.UPanelGridBankovyUcet.NechcemSpravuFiltrov = False
        Me.UPanelGridBankovyUcet.NedavatMesiacDoTextu = False
        Me.UPanelGridBankovyUcet.NotSaveRestore = False
        Me.UPanelGridBankovyUcet.oAplikaciaData = Nothing
        Me.UPanelGridBankovyUcet.oAplikaciaWin = Nothing
        Me.UPanelGridBankovyUcet.ObdobiePanelu = Nothing
        Me.UPanelGridBankovyUcet.Oid = ""
        Me.UPanelGridBankovyUcet.oStlpceHelper = Nothing
        Me.UPanelGridBankovyUcet.ParentPanel = Nothing
        Me.UPanelGridBankovyUcet.PivotForm = Nothing
        Me.UPanelGridBankovyUcet.PomObjectType = Nothing
        Me.UPanelGridBankovyUcet.PovolDragDropNaPaneli = False
        Me.UPanelGridBankovyUcet.PriamaTlac = False
        Me.UPanelGridBankovyUcet.QuickSearchEnabled = False
        Me.UPanelGridBankovyUcet.RiadkovaEditacia = False
        Me.UPanelGridBankovyUcet.RokVisible = False
        Me.UPanelGridBankovyUcet.SchovavatTooBar = False
        Me.UPanelGridBankovyUcet.SchovavatZalozku = False
        Me.UPanelGridBankovyUcet.SpravcaRozlozeni = Nothing
        Me.UPanelGridBankovyUcet.StlpcePostFix = Nothing
        Me.UPanelGridBankovyUcet.StlpcePostFixPivot = Nothing
        Me.UPanelGridBankovyUcet.Uow = Nothing
        Me.UPanelGridBankovyUcet.UseQuickSearch = True
        Me.UPanelGridBankovyUcet.ZakazKopia = False
        Me.UPanelGridBankovyUcet.ZobrazitBarNadpis = True
        '
        'UPanelGridFilePrilohy
        '
        Me.UPanelGridFilePrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFilePrilohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFilePrilohy.ChangeColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.DataObjectType = Nothing
        Me.UPanelGridFilePrilohy.DataSource = Nothing
        Me.UPanelGridFilePrilohy.DataTypeCollection = Nothing
        Me.UPanelGridFilePrilohy.DC_Postfix = "FS"
        Me.UPanelGridFilePrilohy.filteringUIContext = Nothing
        Me.UPanelGridFilePrilohy.FormatColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.GridID = Nothing
        Me.UPanelGridFilePrilohy.GridStatusBar = Nothing
        Me.UPanelGridFilePrilohy.IsLinqDatasource = False
        Me.UPanelGridFilePrilohy.jePrezeraciMod = False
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
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'UPanelGridZdravPoistovna
        '
        Me.UPanelGridZdravPoistovna.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZdravPoistovna.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZdravPoistovna.ChangeColumnsDict = Nothing
        Me.UPanelGridZdravPoistovna.DataObjectType = Nothing
        Me.UPanelGridZdravPoistovna.DataSource = Nothing
        Me.UPanelGridZdravPoistovna.DataTypeCollection = Nothing
        Me.UPanelGridZdravPoistovna.DC_Postfix = ""
        Me.UPanelGridZdravPoistovna.filteringUIContext = Nothing
        Me.UPanelGridZdravPoistovna.FormatColumnsDict = Nothing
        Me.UPanelGridZdravPoistovna.GridID = Nothing
        Me.UPanelGridZdravPoistovna.GridStatusBar = Nothing
        Me.UPanelGridZdravPoistovna.IsLinqDatasource = False
        Me.UPanelGridZdravPoistovna.jePrezeraciMod = False
        Me.UPanelGridZdravPoistovna.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZdravPoistovna, "UPanelGridZdravPoistovna")
        Me.UPanelGridZdravPoistovna.MaSumary = False
        Me.UPanelGridZdravPoistovna.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZdravPoistovna.Name = "UPanelGridZdravPoistovna"
        Me.UPanelGridZdravPoistovna.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZdravPoistovna.NechcemNacitavatPohlady = False
        Me.UPanelGridZdravPoistovna.NechcemSpravuFiltrov = False
        Me.UPanelGridZdravPoistovna.NedavatMesiacDoTextu = False
        Me.UPanelGridZdravPoistovna.NotSaveRestore = False
        Me.UPanelGridZdravPoistovna.oAplikaciaData = Nothing
        Me.UPanelGridZdravPoistovna.oAplikaciaWin = Nothing
        Me.UPanelGridZdravPoistovna.ObdobiePanelu = Nothing
        Me.UPanelGridZdravPoistovna.Oid = ""
        Me.UPanelGridZdravPoistovna.oStlpceHelper = Nothing
        Me.UPanelGridZdravPoistovna.ParentPanel = Nothing
        Me.UPanelGridZdravPoistovna.PivotForm = Nothing
        Me.UPanelGridZdravPoistovna.PomObjectType = Nothing
        Me.UPanelGridZdravPoistovna.PovolDragDropNaPaneli = False
        Me.UPanelGridZdravPoistovna.PriamaTlac = False
        Me.UPanelGridZdravPoistovna.QuickSearchEnabled = False
        Me.UPanelGridZdravPoistovna.RiadkovaEditacia = False
        Me.UPanelGridZdravPoistovna.RokVisible = False
        Me.UPanelGridZdravPoistovna.SchovavatTooBar = False
        Me.UPanelGridZdravPoistovna.SchovavatZalozku = False
        Me.UPanelGridZdravPoistovna.SpravcaRozlozeni = Nothing
        Me.UPanelGridZdravPoistovna.StlpcePostFix = Nothing
        Me.UPanelGridZdravPoistovna.StlpcePostFixPivot = Nothing
        Me.UPanelGridZdravPoistovna.Uow = Nothing
        Me.UPanelGridZdravPoistovna.UseQuickSearch = True
        Me.UPanelGridZdravPoistovna.ZakazKopia = False
        Me.UPanelGridZdravPoistovna.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(704, 462)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridZdravPoistovna
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(704, 231)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 231)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup4
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(704, 231)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup4})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(696, 201)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridBankovyUcet
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(696, 201)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(696, 201)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridFilePrilohy
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(696, 201)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'GridDanovyUrad
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridDanovyUrad"
        Me.RokVisible = True
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridZdravPoistovna As uPanelGridDanovyUrad
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridFilePrilohy As ObneDor.Fw.Win.uPanelGridFile
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridBankovyUcet As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
