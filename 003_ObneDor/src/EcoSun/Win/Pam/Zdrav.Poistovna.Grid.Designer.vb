Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridZdravPoistovna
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridZdravPoistovna))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New Fw.Win.bXtraTabControl()
        Me.XtraTabPage1 = New Fw.Win.bXtraTabPage()
        Me.BLayoutControl2 = New Fw.Win.bLayoutControl()
        Me.UPanelGridFilePrilohy = New Fw.Win.uPanelGridFile()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.LayoutControlGroup2 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.UPanelGridZdravPoistovna = New ObneDor.EcoSun.Win.Pam.uPanelGridZdravPoistovna()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New Fw.Win.bSplitterItem()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZdravPoistovna)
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
        Me.XtraTabPage1.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.PageVisibleByUser = True
        Me.XtraTabPage1.PageVisibleOnFirstStart = True
        Me.XtraTabPage1.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.XtraTabPage1, "XtraTabPage1")
        Me.XtraTabPage1.Visibility = True
        '
        'BLayoutControl2
        '
        Me.BLayoutControl2.Controls.Add(Me.UPanelGridFilePrilohy)
        resources.ApplyResources(Me.BLayoutControl2, "BLayoutControl2")
        Me.BLayoutControl2.Name = "BLayoutControl2"
        Me.BLayoutControl2.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl2.OptionsView.UseSkinIndents = False
        Me.BLayoutControl2.Root = Me.LayoutControlGroup2
        '
        'UPanelGridFilePrilohy
        '
        Me.UPanelGridFilePrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFilePrilohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFilePrilohy.ChangeColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.DataObjectType = Nothing
        Me.UPanelGridFilePrilohy.DataSource = Nothing
        Me.UPanelGridFilePrilohy.DataTypeCollection = Nothing
        Me.UPanelGridFilePrilohy.DC_Postfix = "PAM"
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
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(688, 169)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridFilePrilohy
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(688, 169)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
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
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(704, 462)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridZdravPoistovna
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(704, 247)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BXtraTabControl1
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 252)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(704, 210)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 247)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(704, 5)
        '
        'GridZdravPoistovna
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridZdravPoistovna"
        Me.RokVisible = True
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

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridZdravPoistovna As ObneDor.EcoSun.Win.Pam.uPanelGridZdravPoistovna
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents XtraTabPage1 As Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControl2 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridFilePrilohy As Fw.Win.uPanelGridFile
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
End Class
End Namespace
