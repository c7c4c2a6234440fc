<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridDokument
    Inherits bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridDokument))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.uPanelGridFileDokumenty = New uPanelGridFileEcoSun()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridFileDokumenty)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'uPanelGridFileDokumenty
        '
        Me.uPanelGridFileDokumenty.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridFileDokumenty.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelGridFileDokumenty.ChangeColumnsDict = Nothing
        Me.uPanelGridFileDokumenty.DataObjectType = Nothing
        Me.uPanelGridFileDokumenty.DataSource = Nothing
        Me.uPanelGridFileDokumenty.DataTypeCollection = Nothing
        Me.uPanelGridFileDokumenty.DC_Postfix = ""
        Me.uPanelGridFileDokumenty.filteringUIContext = Nothing
        Me.uPanelGridFileDokumenty.FormatColumnsDict = Nothing
        Me.uPanelGridFileDokumenty.GridID = Nothing
        Me.uPanelGridFileDokumenty.GridStatusBar = 0
        Me.uPanelGridFileDokumenty.IsLinqDatasource = False
        Me.uPanelGridFileDokumenty.jePrezeraciMod = False
        Me.uPanelGridFileDokumenty.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridFileDokumenty, "uPanelGridFileDokumenty")
        Me.uPanelGridFileDokumenty.MaSumary = False
        Me.uPanelGridFileDokumenty.Name = "uPanelGridFileDokumenty"
        Me.uPanelGridFileDokumenty.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridFileDokumenty.NechcemNacitavatPohlady = False
        Me.uPanelGridFileDokumenty.NechcemSpravuFiltrov = False
        Me.uPanelGridFileDokumenty.NotSaveRestore = False
        Me.uPanelGridFileDokumenty.oAplikaciaData = Nothing
        Me.uPanelGridFileDokumenty.oAplikaciaWin = Nothing
        Me.uPanelGridFileDokumenty.ObdobiePanelu = Nothing
        Me.uPanelGridFileDokumenty.ParentForm1 = Me
        Me.uPanelGridFileDokumenty.ParentPanel = Nothing
        Me.uPanelGridFileDokumenty.PivotForm = Nothing
        Me.uPanelGridFileDokumenty.PovolDragDropNaPaneli = False
        Me.uPanelGridFileDokumenty.PriamaTlac = False
        Me.uPanelGridFileDokumenty.QuickSearchEnabled = False
        Me.uPanelGridFileDokumenty.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.uPanelGridFileDokumenty.RiadkovaEditacia = False
        Me.uPanelGridFileDokumenty.RokVisible = False
        Me.uPanelGridFileDokumenty.SchovavatTooBar = False
        Me.uPanelGridFileDokumenty.SchovavatZalozku = False
        Me.uPanelGridFileDokumenty.SpravcaRozlozeni = Nothing
        Me.uPanelGridFileDokumenty.StlpcePostFix = Nothing
        Me.uPanelGridFileDokumenty.StlpcePostFixPivot = Nothing
        Me.uPanelGridFileDokumenty.Uow = Nothing
        Me.uPanelGridFileDokumenty.UseQuickSearch = True
        Me.uPanelGridFileDokumenty.ZakazKopia = False
        Me.uPanelGridFileDokumenty.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(446, 189)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.uPanelGridFileDokumenty
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(446, 189)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridDokument
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridDokument"
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents uPanelGridFileDokumenty As uPanelGridFileEcoSun
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
