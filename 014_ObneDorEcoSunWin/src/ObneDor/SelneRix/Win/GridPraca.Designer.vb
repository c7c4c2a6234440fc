Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPraca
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPraca))
    Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
    Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
    Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
    Me.UPanelGridPrilohy = New ObneDor.SelneRix.Win.uPanelGridFileSelneRix()
    Me.UPanelGridPraca = New ObneDor.SelneRix.Win.uPanelGridPraca()
    Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.LayoutControlGroup1,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.SplitterItem1,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.LayoutControlItem1,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'RepositoryItemComboBoxVyber
    '
    resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
    Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
    Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrilohy)
    Me.BLayoutControl1.Controls.Add(Me.UPanelGridPraca)
    resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
    Me.BLayoutControl1.Name = "BLayoutControl1"
    Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(528, 257, 450, 400))
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = false
    Me.BLayoutControl1.OptionsView.UseSkinIndents = false
    Me.BLayoutControl1.Root = Me.LayoutControlGroup1
    '
    'LayoutControlGroup1
    '
    resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup1.GroupBordersVisible = false
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.BLayoutControlItem1, Me.SplitterItem1})
    Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup1.Name = "Root"
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(677, 481)
    Me.LayoutControlGroup1.TextVisible = false
    '
    'SplitterItem1
    '
    Me.SplitterItem1.AllowHotTrack = true
    Me.SplitterItem1.Location = New System.Drawing.Point(0, 285)
    Me.SplitterItem1.Name = "SplitterItem1"
    Me.SplitterItem1.Size = New System.Drawing.Size(677, 5)
    '
    'UPanelGridPrilohy
    '
    Me.UPanelGridPrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
    Me.UPanelGridPrilohy.BarBackgroundColor = System.Drawing.Color.Transparent
    Me.UPanelGridPrilohy.ChangeColumnsDict = Nothing
    Me.UPanelGridPrilohy.DataObjectType = Nothing
    Me.UPanelGridPrilohy.DataSource = Nothing
    Me.UPanelGridPrilohy.DataTypeCollection = Nothing
    Me.UPanelGridPrilohy.DC_Postfix = ""
    Me.UPanelGridPrilohy.filteringUIContext = Nothing
    Me.UPanelGridPrilohy.FormatColumnsDict = Nothing
    Me.UPanelGridPrilohy.GridID = Nothing
    Me.UPanelGridPrilohy.GridStatusBar = 0
    Me.UPanelGridPrilohy.IsLinqDatasource = false
    Me.UPanelGridPrilohy.jePrezeraciMod = false
    Me.UPanelGridPrilohy.LinqIFSource = Nothing
    resources.ApplyResources(Me.UPanelGridPrilohy, "UPanelGridPrilohy")
    Me.UPanelGridPrilohy.MaSumary = false
    Me.UPanelGridPrilohy.NahradnyTypPreTlacak = Nothing
    Me.UPanelGridPrilohy.Name = "UPanelGridPrilohy"
    Me.UPanelGridPrilohy.NazovPracovnehoPrvku = Nothing
    Me.UPanelGridPrilohy.NechcemNacitavatPohlady = false
    Me.UPanelGridPrilohy.NechcemSpravuFiltrov = false
    Me.UPanelGridPrilohy.NotSaveRestore = false
    Me.UPanelGridPrilohy.oAplikaciaData = Nothing
    Me.UPanelGridPrilohy.oAplikaciaWin = Nothing
    Me.UPanelGridPrilohy.ObdobiePanelu = Nothing
    Me.UPanelGridPrilohy.ParentForm1 = Me
    Me.UPanelGridPrilohy.ParentPanel = Nothing
    Me.UPanelGridPrilohy.PivotForm = Nothing
    Me.UPanelGridPrilohy.PovolDragDropNaPaneli = false
    Me.UPanelGridPrilohy.PriamaTlac = false
    Me.UPanelGridPrilohy.QuickSearchEnabled = false
    Me.UPanelGridPrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
    Me.UPanelGridPrilohy.RiadkovaEditacia = false
    Me.UPanelGridPrilohy.RokVisible = false
    Me.UPanelGridPrilohy.SchovavatTooBar = false
    Me.UPanelGridPrilohy.SchovavatZalozku = false
    Me.UPanelGridPrilohy.SpravcaRozlozeni = Nothing
    Me.UPanelGridPrilohy.StlpcePostFix = Nothing
    Me.UPanelGridPrilohy.StlpcePostFixPivot = Nothing
    Me.UPanelGridPrilohy.Uow = Nothing
    Me.UPanelGridPrilohy.UseQuickSearch = true
    Me.UPanelGridPrilohy.ZakazKopia = false
    Me.UPanelGridPrilohy.ZobrazitBarNadpis = true
    '
    'UPanelGridPraca
    '
    Me.UPanelGridPraca.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
    Me.UPanelGridPraca.BarBackgroundColor = System.Drawing.Color.Transparent
    Me.UPanelGridPraca.ChangeColumnsDict = Nothing
    Me.UPanelGridPraca.DataObjectType = Nothing
    Me.UPanelGridPraca.DataSource = Nothing
    Me.UPanelGridPraca.DataTypeCollection = Nothing
    Me.UPanelGridPraca.DC_Postfix = ""
    Me.UPanelGridPraca.filteringUIContext = Nothing
    Me.UPanelGridPraca.FormatColumnsDict = Nothing
    Me.UPanelGridPraca.GridID = Nothing
    Me.UPanelGridPraca.GridStatusBar = 0
    Me.UPanelGridPraca.IsLinqDatasource = false
    Me.UPanelGridPraca.jePrezeraciMod = false
    Me.UPanelGridPraca.LinqIFSource = Nothing
    resources.ApplyResources(Me.UPanelGridPraca, "UPanelGridPraca")
    Me.UPanelGridPraca.MaSumary = false
    Me.UPanelGridPraca.NahradnyTypPreTlacak = Nothing
    Me.UPanelGridPraca.Name = "UPanelGridPraca"
    Me.UPanelGridPraca.NazovPracovnehoPrvku = Nothing
    Me.UPanelGridPraca.NechcemNacitavatPohlady = false
    Me.UPanelGridPraca.NechcemSpravuFiltrov = false
    Me.UPanelGridPraca.NotSaveRestore = false
    Me.UPanelGridPraca.oAplikaciaData = Nothing
    Me.UPanelGridPraca.oAplikaciaWin = Nothing
    Me.UPanelGridPraca.ObdobiePanelu = Nothing
    Me.UPanelGridPraca.ParentPanel = Nothing
    Me.UPanelGridPraca.PivotForm = Nothing
    Me.UPanelGridPraca.PovolDragDropNaPaneli = false
    Me.UPanelGridPraca.PriamaTlac = false
    Me.UPanelGridPraca.QuickSearchEnabled = false
    Me.UPanelGridPraca.RiadkovaEditacia = false
    Me.UPanelGridPraca.RokVisible = false
    Me.UPanelGridPraca.SchovavatTooBar = false
    Me.UPanelGridPraca.SchovavatZalozku = true
    Me.UPanelGridPraca.SpravcaRozlozeni = Nothing
    Me.UPanelGridPraca.StlpcePostFix = Nothing
    Me.UPanelGridPraca.StlpcePostFixPivot = Nothing
    Me.UPanelGridPraca.Uow = Nothing
    Me.UPanelGridPraca.UseQuickSearch = true
    Me.UPanelGridPraca.ZakazKopia = false
    Me.UPanelGridPraca.ZobrazitBarNadpis = true
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.UPanelGridPraca
    resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(677, 285)
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem1.TextVisible = false
    '
    'BLayoutControlItem1
    '
    Me.BLayoutControlItem1.Control = Me.UPanelGridPrilohy
    Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 290)
    Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
    Me.BLayoutControlItem1.Size = New System.Drawing.Size(677, 191)
    Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem1.TextVisible = false
    '
    'GridPraca
    '
    resources.ApplyResources(Me, "$this")
    Me.Controls.Add(Me.BLayoutControl1)
    Me.Name = "GridPraca"
    CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(false)
    CType(Me.LayoutControlGroup1,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.SplitterItem1,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.LayoutControlItem1,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(false)

End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridPraca As ObneDor.SelneRix.Win.uPanelGridPraca
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPrilohy As ObneDor.SelneRix.Win.uPanelGridFileSelneRix
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox

End Class
End Namespace
