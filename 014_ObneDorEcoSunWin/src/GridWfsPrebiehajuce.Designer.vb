Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridWfsPrebiehajuce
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridWfsPrebiehajuce))
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutSchvalovanieTlacidla = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridFileDokumenty = New ObneDor.Fw.Win.uPanelGridFile()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.UPanelPdf1 = New ObneDor.Fw.Win.uPanelPdf()
        Me.UPanelGridWfs1 = New ObneDor.EcoSun.Win.uPanelGridWfs()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutSchvalovanieTlacidla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLayoutControl2)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFileDokumenty)
        Me.BLayoutControl1.Controls.Add(Me.UPanelPdf1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridWfs1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(334, 537, 650, 400)
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(784, 561)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLayoutControl2
        '
        Me.BLayoutControl2.Location = New System.Drawing.Point(398, 473)
        Me.BLayoutControl2.Name = "BLayoutControl2"
        Me.BLayoutControl2.Root = Me.LayoutSchvalovanieTlacidla
        Me.BLayoutControl2.Size = New System.Drawing.Size(374, 76)
        Me.BLayoutControl2.TabIndex = 7
        Me.BLayoutControl2.Text = "BLayoutControl2"
        '
        'LayoutSchvalovanieTlacidla
        '
        Me.LayoutSchvalovanieTlacidla.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutSchvalovanieTlacidla.GroupBordersVisible = False
        Me.LayoutSchvalovanieTlacidla.Name = "LayoutSchvalovanieTlacidla"
        Me.LayoutSchvalovanieTlacidla.Size = New System.Drawing.Size(374, 76)
        Me.LayoutSchvalovanieTlacidla.TextVisible = False
        '
        'UPanelGridFileDokumenty
        '
        Me.UPanelGridFileDokumenty.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFileDokumenty.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFileDokumenty.ChangeColumnsDict = Nothing
        Me.UPanelGridFileDokumenty.DataObjectType = Nothing
        Me.UPanelGridFileDokumenty.DataSource = Nothing
        Me.UPanelGridFileDokumenty.DataTypeCollection = Nothing
        Me.UPanelGridFileDokumenty.DC_Postfix = ""
        Me.UPanelGridFileDokumenty.filteringUIContext = Nothing
        Me.UPanelGridFileDokumenty.FormatColumnsDict = Nothing
        Me.UPanelGridFileDokumenty.GridID = Nothing
        Me.UPanelGridFileDokumenty.GridStatusBar = ObneDor.Fw.Win.GridStatusBarType.NotDefined
        Me.UPanelGridFileDokumenty.IsLinqDatasource = False
        Me.UPanelGridFileDokumenty.jePrezeraciMod = False
        Me.UPanelGridFileDokumenty.LinqIFSource = Nothing
        Me.UPanelGridFileDokumenty.Location = New System.Drawing.Point(12, 402)
        Me.UPanelGridFileDokumenty.MaSumary = False
        Me.UPanelGridFileDokumenty.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridFileDokumenty.Name = "UPanelGridFileDokumenty"
        Me.UPanelGridFileDokumenty.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFileDokumenty.NechcemNacitavatPohlady = False
        Me.UPanelGridFileDokumenty.NechcemSpravuFiltrov = False
        Me.UPanelGridFileDokumenty.NedavatMesiacDoTextu = False
        Me.UPanelGridFileDokumenty.NotSaveRestore = False
        Me.UPanelGridFileDokumenty.oAplikaciaData = Nothing
        Me.UPanelGridFileDokumenty.oAplikaciaWin = Nothing
        Me.UPanelGridFileDokumenty.ObdobiePanelu = Nothing
        Me.UPanelGridFileDokumenty.Oid = ""
        Me.UPanelGridFileDokumenty.ParentForm1 = Me
        Me.UPanelGridFileDokumenty.ParentPanel = Nothing
        Me.UPanelGridFileDokumenty.PivotForm = Nothing
        Me.UPanelGridFileDokumenty.PomObjectType = Nothing
        Me.UPanelGridFileDokumenty.PovolDragDropNaPaneli = False
        Me.UPanelGridFileDokumenty.PriamaTlac = False
        Me.UPanelGridFileDokumenty.QuickSearchEnabled = False
        Me.UPanelGridFileDokumenty.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFileDokumenty.RiadkovaEditacia = False
        Me.UPanelGridFileDokumenty.RokVisible = False
        Me.UPanelGridFileDokumenty.SchovavatTooBar = False
        Me.UPanelGridFileDokumenty.SchovavatZalozku = False
        Me.UPanelGridFileDokumenty.Size = New System.Drawing.Size(377, 147)
        Me.UPanelGridFileDokumenty.SpravcaRozlozeni = Nothing
        Me.UPanelGridFileDokumenty.StlpcePostFix = Nothing
        Me.UPanelGridFileDokumenty.StlpcePostFixPivot = Nothing
        Me.UPanelGridFileDokumenty.TabIndex = 6
        Me.UPanelGridFileDokumenty.Uow = Nothing
        Me.UPanelGridFileDokumenty.UseQuickSearch = True
        Me.UPanelGridFileDokumenty.ZakazKopia = False
        Me.UPanelGridFileDokumenty.ZobrazitBarNadpis = True
        '
        'RepositoryItemComboBoxVyber
        '
        Me.RepositoryItemComboBoxVyber.AutoHeight = False
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {"Voľné", "Všetky"})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'UPanelPdf1
        '
        Me.UPanelPdf1.jePrezeraciMod = False
        Me.UPanelPdf1.Location = New System.Drawing.Point(398, 12)
        Me.UPanelPdf1.Name = "UPanelPdf1"
        Me.UPanelPdf1.PanelGridPrilohy = Nothing
        Me.UPanelPdf1.Size = New System.Drawing.Size(374, 457)
        Me.UPanelPdf1.TabIndex = 5
        '
        'UPanelGridWfs1
        '
        Me.UPanelGridWfs1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridWfs1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridWfs1.ChangeColumnsDict = Nothing
        Me.UPanelGridWfs1.DataObjectType = Nothing
        Me.UPanelGridWfs1.DataSource = Nothing
        Me.UPanelGridWfs1.DataTypeCollection = Nothing
        Me.UPanelGridWfs1.DC_Postfix = ""
        Me.UPanelGridWfs1.filteringUIContext = Nothing
        Me.UPanelGridWfs1.FormatColumnsDict = Nothing
        Me.UPanelGridWfs1.GridID = Nothing
        Me.UPanelGridWfs1.GridStatusBar = ObneDor.Fw.Win.GridStatusBarType.NotDefined
        Me.UPanelGridWfs1.IsLinqDatasource = False
        Me.UPanelGridWfs1.jePrezeraciMod = False
        Me.UPanelGridWfs1.LinqIFSource = Nothing
        Me.UPanelGridWfs1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridWfs1.MaSumary = False
        Me.UPanelGridWfs1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridWfs1.Name = "UPanelGridWfs1"
        Me.UPanelGridWfs1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridWfs1.NechcemNacitavatPohlady = False
        Me.UPanelGridWfs1.NechcemSpravuFiltrov = False
        Me.UPanelGridWfs1.NedavatMesiacDoTextu = False
        Me.UPanelGridWfs1.NotSaveRestore = False
        Me.UPanelGridWfs1.oAplikaciaData = Nothing
        Me.UPanelGridWfs1.oAplikaciaWin = Nothing
        Me.UPanelGridWfs1.ObdobiePanelu = Nothing
        Me.UPanelGridWfs1.Oid = ""
        Me.UPanelGridWfs1.ParentPanel = Nothing
        Me.UPanelGridWfs1.PivotForm = Nothing
        Me.UPanelGridWfs1.PomObjectType = Nothing
        Me.UPanelGridWfs1.PovolDragDropNaPaneli = False
        Me.UPanelGridWfs1.PriamaTlac = False
        Me.UPanelGridWfs1.QuickSearchEnabled = False
        Me.UPanelGridWfs1.RiadkovaEditacia = False
        Me.UPanelGridWfs1.RokVisible = False
        Me.UPanelGridWfs1.SchovavatTooBar = False
        Me.UPanelGridWfs1.SchovavatZalozku = False
        Me.UPanelGridWfs1.Size = New System.Drawing.Size(377, 381)
        Me.UPanelGridWfs1.SpravcaRozlozeni = Nothing
        Me.UPanelGridWfs1.StlpcePostFix = Nothing
        Me.UPanelGridWfs1.StlpcePostFixPivot = Nothing
        Me.UPanelGridWfs1.TabIndex = 4
        Me.UPanelGridWfs1.Uow = Nothing
        Me.UPanelGridWfs1.UseQuickSearch = True
        Me.UPanelGridWfs1.ZakazKopia = False
        Me.UPanelGridWfs1.ZobrazitBarNadpis = True
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.SplitterItem1, Me.SplitterItem2})
        Me.BLayoutControlGroup1.Name = "Root"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(784, 561)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridWfs1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(381, 385)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.UPanelPdf1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(386, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(378, 461)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.UPanelGridFileDokumenty
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 390)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(381, 151)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BLayoutControl2
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(386, 461)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(378, 80)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(381, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 541)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 385)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(381, 5)
        '
        'GridWfsPrebiehajuce
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridWfsPrebiehajuce"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutSchvalovanieTlacidla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridWfs1 As uPanelGridWfs
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents UPanelPdf1 As uPanelPdf
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents UPanelGridFileDokumenty As uPanelGridFile
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BLayoutControl2 As bLayoutControl
    Friend WithEvents LayoutSchvalovanieTlacidla As bLayoutControlGroup
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents SplitterItem2 As DevExpress.XtraLayout.SplitterItem
End Class
