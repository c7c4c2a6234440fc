<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridZiadanky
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridZiadanky))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.RtFpanelZiadost = New ObneDor.Fw.Win.RTFpanel()
        Me.UPanelGridZiadanky = New ObneDor.EcoSun.Win.uPanelGridZiadanka()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.uPanelPrilohy = New uPanelGridFileEcoSun()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.uPanelPrilohy)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanelZiadost)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZiadanky)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(591, 292, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(543, 553)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'RtFpanelZiadost
        '
        Me.RtFpanelZiadost.Location = New System.Drawing.Point(7, 323)
        Me.RtFpanelZiadost.Name = "RtFpanelZiadost"
        Me.RtFpanelZiadost.ParentPanel = Nothing
        Me.RtFpanelZiadost.SablonaKluc = Nothing
        Me.RtFpanelZiadost.Size = New System.Drawing.Size(529, 223)
        Me.RtFpanelZiadost.TabIndex = 5
        '
        'UPanelGridZiadanky
        '
        Me.UPanelGridZiadanky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZiadanky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZiadanky.ChangeColumnsDict = Nothing
        Me.UPanelGridZiadanky.DataObjectType = Nothing
        Me.UPanelGridZiadanky.DataSource = Nothing
        Me.UPanelGridZiadanky.DataTypeCollection = Nothing
        Me.UPanelGridZiadanky.DC_Postfix = ""
        Me.UPanelGridZiadanky.ExportImport = False
        Me.UPanelGridZiadanky.filteringUIContext = Nothing
        Me.UPanelGridZiadanky.FormatColumnsDict = Nothing
        Me.UPanelGridZiadanky.GridID = Nothing
        Me.UPanelGridZiadanky.GridStatusBar = 0
        Me.UPanelGridZiadanky.IsLinqDatasource = False
        Me.UPanelGridZiadanky.jePrezeraciMod = False
        Me.UPanelGridZiadanky.LinqIFSource = Nothing
        Me.UPanelGridZiadanky.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridZiadanky.MaSumary = False
        Me.UPanelGridZiadanky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZiadanky.Name = "UPanelGridZiadanky"
        Me.UPanelGridZiadanky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZiadanky.NechcemNacitavatPohlady = False
        Me.UPanelGridZiadanky.NechcemSpravuFiltrov = False
        Me.UPanelGridZiadanky.NedavatMesiacDoTextu = False
        Me.UPanelGridZiadanky.NotSaveRestore = False
        Me.UPanelGridZiadanky.oAplikaciaData = Nothing
        Me.UPanelGridZiadanky.oAplikaciaWin = Nothing
        Me.UPanelGridZiadanky.ObdobiePanelu = Nothing
        Me.UPanelGridZiadanky.Oid = ""
        Me.UPanelGridZiadanky.oStlpceHelper = Nothing
        Me.UPanelGridZiadanky.ParentPanel = Nothing
        Me.UPanelGridZiadanky.PivotForm = Nothing
        Me.UPanelGridZiadanky.PomObjectType = Nothing
        Me.UPanelGridZiadanky.PovolDragDropNaPaneli = False
        Me.UPanelGridZiadanky.PriamaTlac = False
        Me.UPanelGridZiadanky.QuickSearchEnabled = False
        Me.UPanelGridZiadanky.RiadkovaEditacia = False
        Me.UPanelGridZiadanky.RokVisible = False
        Me.UPanelGridZiadanky.SchovavatTooBar = False
        Me.UPanelGridZiadanky.SchovavatZalozku = False
        Me.UPanelGridZiadanky.Size = New System.Drawing.Size(533, 270)
        Me.UPanelGridZiadanky.SpravcaRozlozeni = Nothing
        Me.UPanelGridZiadanky.StlpcePostFix = Nothing
        Me.UPanelGridZiadanky.StlpcePostFixPivot = Nothing
        Me.UPanelGridZiadanky.TabIndex = 4
        Me.UPanelGridZiadanky.Uow = Nothing
        Me.UPanelGridZiadanky.UseQuickSearch = True
        Me.UPanelGridZiadanky.ZakazKopia = False
        Me.UPanelGridZiadanky.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(543, 553)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridZiadanky
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(543, 280)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 280)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(543, 10)
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 290)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(543, 263)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.BLayoutControlGroup2})
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.CaptionImageOptions.Image = My.Resources.Resources.Notepad
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(539, 233)
        Me.BLayoutControlGroup1.Text = "Žiadosť"
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.RtFpanelZiadost
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(539, 233)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.CaptionImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(539, 233)
        Me.BLayoutControlGroup2.Text = "Prílohy"
        '
        'uPanelPrilohy
        '
        Me.uPanelPrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelPrilohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.uPanelPrilohy.ChangeColumnsDict = Nothing
        Me.uPanelPrilohy.DataObjectType = Nothing
        Me.uPanelPrilohy.DataSource = Nothing
        Me.uPanelPrilohy.DataTypeCollection = Nothing
        Me.uPanelPrilohy.DC_Postfix = ""
        Me.uPanelPrilohy.ExportImport = False
        Me.uPanelPrilohy.filteringUIContext = Nothing
        Me.uPanelPrilohy.FormatColumnsDict = Nothing
        Me.uPanelPrilohy.GridID = Nothing
        Me.uPanelPrilohy.GridStatusBar = 0
        Me.uPanelPrilohy.IsLinqDatasource = False
        Me.uPanelPrilohy.jePrezeraciMod = False
        Me.uPanelPrilohy.LinqIFSource = Nothing
        Me.uPanelPrilohy.Location = New System.Drawing.Point(7, 323)
        Me.uPanelPrilohy.MaSumary = False
        Me.uPanelPrilohy.NahradnyTypPreTlacak = Nothing
        Me.uPanelPrilohy.Name = "uPanelPrilohy"
        Me.uPanelPrilohy.NazovPracovnehoPrvku = Nothing
        Me.uPanelPrilohy.NechcemNacitavatPohlady = False
        Me.uPanelPrilohy.NechcemSpravuFiltrov = False
        Me.uPanelPrilohy.NedavatMesiacDoTextu = False
        Me.uPanelPrilohy.NotSaveRestore = False
        Me.uPanelPrilohy.oAplikaciaData = Nothing
        Me.uPanelPrilohy.oAplikaciaWin = Nothing
        Me.uPanelPrilohy.ObdobiePanelu = Nothing
        Me.uPanelPrilohy.Oid = ""
        Me.uPanelPrilohy.oStlpceHelper = Nothing
        Me.uPanelPrilohy.ParentForm1 = Me
        Me.uPanelPrilohy.ParentPanel = Nothing
        Me.uPanelPrilohy.PivotForm = Nothing
        Me.uPanelPrilohy.PomObjectType = Nothing
        Me.uPanelPrilohy.PovolDragDropNaPaneli = False
        Me.uPanelPrilohy.PriamaTlac = False
        Me.uPanelPrilohy.QuickSearchEnabled = False
        '
        'RepositoryItemComboBoxVyber
        '
        Me.RepositoryItemComboBoxVyber.AutoHeight = False
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {"Voľné", "Všetky"})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        Me.uPanelPrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.uPanelPrilohy.RiadkovaEditacia = False
        Me.uPanelPrilohy.RokVisible = False
        Me.uPanelPrilohy.SchovavatTooBar = False
        Me.uPanelPrilohy.SchovavatZalozku = False
        Me.uPanelPrilohy.Size = New System.Drawing.Size(529, 223)
        Me.uPanelPrilohy.SpravcaRozlozeni = Nothing
        Me.uPanelPrilohy.StlpcePostFix = Nothing
        Me.uPanelPrilohy.StlpcePostFixPivot = Nothing
        Me.uPanelPrilohy.TabIndex = 6
        Me.uPanelPrilohy.Uow = Nothing
        Me.uPanelPrilohy.UseQuickSearch = True
        Me.uPanelPrilohy.ZakazKopia = False
        Me.uPanelPrilohy.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.uPanelPrilohy
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(539, 233)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'GridZiadanky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(543, 553)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("GridZiadanky.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = My.Resources.Resources.assignto_16x16
        Me.Name = "GridZiadanky"
        Me.Text = "Žiadanky"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridZiadanky As uPanelGridZiadanka
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents RtFpanelZiadost As Fw.Win.RTFpanel
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents uPanelPrilohy As uPanelGridFileEcoSun
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BTabbedGroup1 As Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
End Class
