Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridDDS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridDDS))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.XtraTabPage1 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridFile1 = New ObneDor.Fw.Win.uPanelGridFile()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelGridDDS1 = New ObneDor.EcoSun.Win.Pam.uPanelGridDDS()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl2.SuspendLayout()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDDS1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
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
        Me.BXtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
        Me.BXtraTabControl1.TabStop = False
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.BLayoutControl2)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.PageVisibleByUser = True
        Me.XtraTabPage1.PageVisibleOnFirstStart = True
        Me.XtraTabPage1.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.XtraTabPage1, "XtraTabPage1")
        Me.XtraTabPage1.Visibility = True
        '
        'BLayoutControl2
        '
        Me.BLayoutControl2.Controls.Add(Me.UPanelGridFile1)
        resources.ApplyResources(Me.BLayoutControl2, "BLayoutControl2")
        Me.BLayoutControl2.Name = "BLayoutControl2"
        Me.BLayoutControl2.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl2.OptionsView.UseSkinIndents = False
        Me.BLayoutControl2.Root = Me.LayoutControlGroup2
        '
        'UPanelGridFile1
        '
        Me.UPanelGridFile1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFile1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFile1.ChangeColumnsDict = Nothing
        Me.UPanelGridFile1.DataObjectType = Nothing
        Me.UPanelGridFile1.DataSource = Nothing
        Me.UPanelGridFile1.DataTypeCollection = Nothing
        Me.UPanelGridFile1.DC_Postfix = "PAM"
        Me.UPanelGridFile1.filteringUIContext = Nothing
        Me.UPanelGridFile1.FormatColumnsDict = Nothing
        Me.UPanelGridFile1.GridID = Nothing
        Me.UPanelGridFile1.GridStatusBar = 0
        Me.UPanelGridFile1.IsLinqDatasource = False
        Me.UPanelGridFile1.jePrezeraciMod = False
        Me.UPanelGridFile1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFile1, "UPanelGridFile1")
        Me.UPanelGridFile1.MaSumary = False
        Me.UPanelGridFile1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridFile1.Name = "UPanelGridFile1"
        Me.UPanelGridFile1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFile1.NechcemNacitavatPohlady = False
        Me.UPanelGridFile1.NechcemSpravuFiltrov = False
        Me.UPanelGridFile1.NedavatMesiacDoTextu = False
        Me.UPanelGridFile1.NotSaveRestore = False
        Me.UPanelGridFile1.oAplikaciaData = Nothing
        Me.UPanelGridFile1.oAplikaciaWin = Nothing
        Me.UPanelGridFile1.ObdobiePanelu = Nothing
        Me.UPanelGridFile1.Oid = ""
        Me.UPanelGridFile1.oStlpceHelper = Nothing
        Me.UPanelGridFile1.ParentForm1 = Me
        Me.UPanelGridFile1.ParentPanel = Nothing
        Me.UPanelGridFile1.PivotForm = Nothing
        Me.UPanelGridFile1.PomObjectType = Nothing
        Me.UPanelGridFile1.PovolDragDropNaPaneli = False
        Me.UPanelGridFile1.PriamaTlac = False
        Me.UPanelGridFile1.QuickSearchEnabled = False
        Me.UPanelGridFile1.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFile1.RiadkovaEditacia = False
        Me.UPanelGridFile1.RokVisible = False
        Me.UPanelGridFile1.SchovavatTooBar = False
        Me.UPanelGridFile1.SchovavatZalozku = False
        Me.UPanelGridFile1.SpravcaRozlozeni = Nothing
        Me.UPanelGridFile1.StlpcePostFix = Nothing
        Me.UPanelGridFile1.StlpcePostFixPivot = Nothing
        Me.UPanelGridFile1.Uow = Nothing
        Me.UPanelGridFile1.UseQuickSearch = True
        Me.UPanelGridFile1.ZakazKopia = False
        Me.UPanelGridFile1.ZobrazitBarNadpis = True
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(688, 173)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridFile1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(688, 173)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'UPanelGridDDS1
        '
        Me.UPanelGridDDS1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDDS1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDDS1.ChangeColumnsDict = Nothing
        Me.UPanelGridDDS1.DataObjectType = Nothing
        Me.UPanelGridDDS1.DataSource = Nothing
        Me.UPanelGridDDS1.DataTypeCollection = Nothing
        Me.UPanelGridDDS1.DC_Postfix = ""
        Me.UPanelGridDDS1.filteringUIContext = Nothing
        Me.UPanelGridDDS1.FormatColumnsDict = Nothing
        Me.UPanelGridDDS1.GridID = Nothing
        Me.UPanelGridDDS1.GridStatusBar = 0
        Me.UPanelGridDDS1.IsLinqDatasource = False
        Me.UPanelGridDDS1.jePrezeraciMod = False
        Me.UPanelGridDDS1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDDS1, "UPanelGridDDS1")
        Me.UPanelGridDDS1.MaSumary = False
        Me.UPanelGridDDS1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDDS1.Name = "UPanelGridDDS1"
        Me.UPanelGridDDS1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDDS1.NechcemNacitavatPohlady = False
        Me.UPanelGridDDS1.NechcemSpravuFiltrov = False
        Me.UPanelGridDDS1.NedavatMesiacDoTextu = False
        Me.UPanelGridDDS1.NotSaveRestore = False
        Me.UPanelGridDDS1.oAplikaciaData = Nothing
        Me.UPanelGridDDS1.oAplikaciaWin = Nothing
        Me.UPanelGridDDS1.ObdobiePanelu = Nothing
        Me.UPanelGridDDS1.Oid = ""
        Me.UPanelGridDDS1.oStlpceHelper = Nothing
        Me.UPanelGridDDS1.ParentPanel = Nothing
        Me.UPanelGridDDS1.PivotForm = Nothing
        Me.UPanelGridDDS1.PomObjectType = Nothing
        Me.UPanelGridDDS1.PovolDragDropNaPaneli = False
        Me.UPanelGridDDS1.PriamaTlac = False
        Me.UPanelGridDDS1.QuickSearchEnabled = False
        Me.UPanelGridDDS1.RiadkovaEditacia = False
        Me.UPanelGridDDS1.RokVisible = False
        Me.UPanelGridDDS1.SchovavatTooBar = False
        Me.UPanelGridDDS1.SchovavatZalozku = False
        Me.UPanelGridDDS1.SpravcaRozlozeni = Nothing
        Me.UPanelGridDDS1.StlpcePostFix = Nothing
        Me.UPanelGridDDS1.StlpcePostFixPivot = Nothing
        Me.UPanelGridDDS1.Uow = Nothing
        Me.UPanelGridDDS1.UseQuickSearch = True
        Me.UPanelGridDDS1.ZakazKopia = False
        Me.UPanelGridDDS1.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(704, 462)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridDDS1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(704, 246)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BXtraTabControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 251)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(704, 211)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 246)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(704, 5)
        '
        'GridDDS
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridDDS"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl2.ResumeLayout(False)
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridDDS1 As ObneDor.EcoSun.Win.Pam.uPanelGridDDS
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents XtraTabPage1 As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControl2 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridFile1 As ObneDor.Fw.Win.uPanelGridFile
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
End Class
End Namespace
