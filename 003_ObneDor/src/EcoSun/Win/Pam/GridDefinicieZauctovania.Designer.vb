Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridDefinicieZauctovania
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridDefinicieZauctovania))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridDefinicieZauctovania1 = New ObneDor.EcoSun.Win.Pam.uPanelGridDefinicieZauctovania()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDefinicieZauctovania1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridDefinicieZauctovania1
        '
        Me.UPanelGridDefinicieZauctovania1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDefinicieZauctovania1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDefinicieZauctovania1.ChangeColumnsDict = Nothing
        Me.UPanelGridDefinicieZauctovania1.DataObjectType = Nothing
        Me.UPanelGridDefinicieZauctovania1.DataSource = CType(resources.GetObject("UPanelGridDefinicieZauctovania1.DataSource"), Object)
        Me.UPanelGridDefinicieZauctovania1.DataTypeCollection = Nothing
        Me.UPanelGridDefinicieZauctovania1.DC_Postfix = ""
        Me.UPanelGridDefinicieZauctovania1.filteringUIContext = Nothing
        Me.UPanelGridDefinicieZauctovania1.FormatColumnsDict = Nothing
        Me.UPanelGridDefinicieZauctovania1.GridID = Nothing
        Me.UPanelGridDefinicieZauctovania1.GridStatusBar = CType(resources.GetObject("UPanelGridDefinicieZauctovania1.GridStatusBar"), ObneDor.Fw.Win.bUnboundColumnProvider)
        Me.UPanelGridDefinicieZauctovania1.IsLinqDatasource = False
        Me.UPanelGridDefinicieZauctovania1.jePrezeraciMod = False
        Me.UPanelGridDefinicieZauctovania1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDefinicieZauctovania1, "UPanelGridDefinicieZauctovania1")
        Me.UPanelGridDefinicieZauctovania1.MaSumary = False
        Me.UPanelGridDefinicieZauctovania1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDefinicieZauctovania1.Name = "UPanelGridDefinicieZauctovania1"
        Me.UPanelGridDefinicieZauctovania1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDefinicieZauctovania1.NechcemNacitavatPohlady = False
        Me.UPanelGridDefinicieZauctovania1.NechcemSpravuFiltrov = False
        Me.UPanelGridDefinicieZauctovania1.NotSaveRestore = False
        Me.UPanelGridDefinicieZauctovania1.oAplikaciaData = Nothing
        Me.UPanelGridDefinicieZauctovania1.oAplikaciaWin = Nothing
        Me.UPanelGridDefinicieZauctovania1.ObdobiePanelu = Nothing
        Me.UPanelGridDefinicieZauctovania1.ParentPanel = Nothing
        Me.UPanelGridDefinicieZauctovania1.PivotForm = Nothing
        Me.UPanelGridDefinicieZauctovania1.PovolDragDropNaPaneli = False
        Me.UPanelGridDefinicieZauctovania1.PriamaTlac = False
        Me.UPanelGridDefinicieZauctovania1.QuickSearchEnabled = False
        Me.UPanelGridDefinicieZauctovania1.RiadkovaEditacia = False
        Me.UPanelGridDefinicieZauctovania1.RokVisible = False
        Me.UPanelGridDefinicieZauctovania1.SchovavatTooBar = False
        Me.UPanelGridDefinicieZauctovania1.SchovavatZalozku = False
        Me.UPanelGridDefinicieZauctovania1.SpravcaRozlozeni = Nothing
        Me.UPanelGridDefinicieZauctovania1.StlpcePostFix = Nothing
        Me.UPanelGridDefinicieZauctovania1.StlpcePostFixPivot = Nothing
        Me.UPanelGridDefinicieZauctovania1.Uow = Nothing
        Me.UPanelGridDefinicieZauctovania1.UseQuickSearch = True
        Me.UPanelGridDefinicieZauctovania1.ZakazKopia = False
        Me.UPanelGridDefinicieZauctovania1.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(704, 462)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridDefinicieZauctovania1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(704, 462)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'GridDefinicieZauctovania
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridDefinicieZauctovania"
        Me.RokVisible = True
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents UPanelGridDefinicieZauctovania1 As uPanelGridDefinicieZauctovania
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
