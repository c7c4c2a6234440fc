Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridSOLLATRA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridSOLLATRA))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridSOLLATRA1 = New ObneDor.EcoSun.Win.Pam.uPanelGridSOLLATRA()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridFile1 = New ObneDor.Fw.Win.uPanelGridFile()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl2.SuspendLayout()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSOLLATRA1)
        Me.BLayoutControl1.Controls.Add(Me.XtraTabControl1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridSOLLATRA1
        '
        Me.UPanelGridSOLLATRA1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSOLLATRA1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridSOLLATRA1.ChangeColumnsDict = Nothing
        Me.UPanelGridSOLLATRA1.DataObjectType = Nothing
        Me.UPanelGridSOLLATRA1.DataSource = Nothing
        Me.UPanelGridSOLLATRA1.DataTypeCollection = Nothing
        Me.UPanelGridSOLLATRA1.DC_Postfix = ""
        Me.UPanelGridSOLLATRA1.filteringUIContext = Nothing
        Me.UPanelGridSOLLATRA1.FormatColumnsDict = Nothing
        Me.UPanelGridSOLLATRA1.GridID = Nothing
        Me.UPanelGridSOLLATRA1.GridStatusBar = ObneDor.Fw.Win.PanelStatusBar.ppTotalRowsCount
        Me.UPanelGridSOLLATRA1.IsLinqDatasource = False
        Me.UPanelGridSOLLATRA1.jePrezeraciMod = False
        Me.UPanelGridSOLLATRA1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridSOLLATRA1, "UPanelGridSOLLATRA1")
        Me.UPanelGridSOLLATRA1.MaSumary = False
        Me.UPanelGridSOLLATRA1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridSOLLATRA1.Name = "UPanelGridSOLLATRA1"
        Me.UPanelGridSOLLATRA1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSOLLATRA1.NechcemNacitavatPohlady = False
        Me.UPanelGridSOLLATRA1.NechcemSpravuFiltrov = False
        Me.UPanelGridSOLLATRA1.NedavatMesiacDoTextu = False
        Me.UPanelGridSOLLATRA1.NotSaveRestore = False
        Me.UPanelGridSOLLATRA1.oAplikaciaData = Nothing
        Me.UPanelGridSOLLATRA1.oAplikaciaWin = Nothing
        Me.UPanelGridSOLLATRA1.ObdobiePanelu = Nothing
        Me.UPanelGridSOLLATRA1.Oid = ""
        Me.UPanelGridSOLLATRA1.oStlpceHelper = Nothing
        Me.UPanelGridSOLLATRA1.ParentPanel = Nothing
        Me.UPanelGridSOLLATRA1.PivotForm = Nothing
        Me.UPanelGridSOLLATRA1.PomObjectType = Nothing
        Me.UPanelGridSOLLATRA1.PovolDragDropNaPaneli = False
        Me.UPanelGridSOLLATRA1.PriamaTlac = False
        Me.UPanelGridSOLLATRA1.QuickSearchEnabled = False
        Me.UPanelGridSOLLATRA1.RiadkovaEditacia = False
        Me.UPanelGridSOLLATRA1.RokVisible = False
        Me.UPanelGridSOLLATRA1.SchovavatTooBar = False
        Me.UPanelGridSOLLATRA1.SchovavatZalozku = False
        Me.UPanelGridSOLLATRA1.SpravcaRozlozeni = Nothing
        Me.UPanelGridSOLLATRA1.StlpcePostFix = Nothing
        Me.UPanelGridSOLLATRA1.StlpcePostFixPivot = Nothing
        Me.UPanelGridSOLLATRA1.Uow = Nothing
        Me.UPanelGridSOLLATRA1.UseQuickSearch = True
        Me.UPanelGridSOLLATRA1.ZakazKopia = False
        Me.UPanelGridSOLLATRA1.ZobrazitBarNadpis = True
        '
        'XtraTabControl1
        '
        resources.ApplyResources(Me.XtraTabControl1, "XtraTabControl1")
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.BLayoutControl2)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        resources.ApplyResources(Me.XtraTabPage1, "XtraTabPage1")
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
        Me.UPanelGridFile1.GridStatusBar = ObneDor.Fw.Win.PanelStatusBar.ppTotalRowsCount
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
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(679, 208)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridFile1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(679, 208)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem1, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(695, 559)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.XtraTabControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 313)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(695, 246)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridSOLLATRA1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(695, 308)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 308)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(695, 5)
        '
        'GridSOLLATRA
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridSOLLATRA"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl2.ResumeLayout(False)
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControl2 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridFile1 As ObneDor.Fw.Win.uPanelGridFile
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridSOLLATRA1 As ObneDor.EcoSun.Win.Pam.uPanelGridSOLLATRA
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
End Class
End Namespace
