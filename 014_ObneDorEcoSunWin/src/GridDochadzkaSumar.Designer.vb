<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridDochadzkaSumar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridDochadzkaSumar))
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.UPanelGridKampane = New uPanelGridDochadzka()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelGridDochadzka1 = New uPanelGridDochadzka()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDochadzka1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKampane)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(421, 334, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(784, 562)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.BLayoutControlItem1, Me.SplitterItem1})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(784, 562)
        Me.Root.TextVisible = False
        '
        'RepositoryItemComboBoxVyber
        '
        Me.RepositoryItemComboBoxVyber.AutoHeight = False
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {"Voľné", "Všetky"})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'UPanelGridKampane
        '
        Me.UPanelGridKampane.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKampane.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridKampane.ChangeColumnsDict = Nothing
        Me.UPanelGridKampane.DataObjectType = Nothing
        Me.UPanelGridKampane.DataSource = Nothing
        Me.UPanelGridKampane.DataTypeCollection = Nothing
        Me.UPanelGridKampane.DC_Postfix = ""
        Me.UPanelGridKampane.filteringUIContext = Nothing
        Me.UPanelGridKampane.FormatColumnsDict = Nothing
        Me.UPanelGridKampane.GridID = Nothing
        Me.UPanelGridKampane.GridStatusBar = 0
        Me.UPanelGridKampane.IsLinqDatasource = False
        Me.UPanelGridKampane.jePrezeraciMod = False
        Me.UPanelGridKampane.LinqIFSource = Nothing
        Me.UPanelGridKampane.Location = New System.Drawing.Point(5, 288)
        Me.UPanelGridKampane.MaSumary = False
        Me.UPanelGridKampane.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridKampane.Name = "UPanelGridKampane"
        Me.UPanelGridKampane.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKampane.NechcemNacitavatPohlady = False
        Me.UPanelGridKampane.NechcemSpravuFiltrov = False
        Me.UPanelGridKampane.NedavatMesiacDoTextu = False
        Me.UPanelGridKampane.NotSaveRestore = False
        Me.UPanelGridKampane.oAplikaciaData = Nothing
        Me.UPanelGridKampane.oAplikaciaWin = Nothing
        Me.UPanelGridKampane.ObdobiePanelu = Nothing
        Me.UPanelGridKampane.Oid = ""
        Me.UPanelGridKampane.oStlpceHelper = Nothing
        Me.UPanelGridKampane.ParentPanel = Nothing
        Me.UPanelGridKampane.PivotForm = Nothing
        Me.UPanelGridKampane.PomObjectType = Nothing
        Me.UPanelGridKampane.PovolDragDropNaPaneli = False
        Me.UPanelGridKampane.PriamaTlac = False
        Me.UPanelGridKampane.QuickSearchEnabled = False
        Me.UPanelGridKampane.RiadkovaEditacia = False
        Me.UPanelGridKampane.RokVisible = False
        Me.UPanelGridKampane.SchovavatTooBar = False
        Me.UPanelGridKampane.SchovavatZalozku = True
        Me.UPanelGridKampane.Size = New System.Drawing.Size(774, 269)
        Me.UPanelGridKampane.SpravcaRozlozeni = Nothing
        Me.UPanelGridKampane.StlpcePostFix = Nothing
        Me.UPanelGridKampane.StlpcePostFixPivot = Nothing
        Me.UPanelGridKampane.TabIndex = 4
        Me.UPanelGridKampane.Uow = Nothing
        Me.UPanelGridKampane.UseQuickSearch = True
        Me.UPanelGridKampane.ZakazKopia = False
        Me.UPanelGridKampane.ZobrazitBarNadpis = True
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridKampane
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 283)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(784, 279)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'UPanelGridDochadzka1
        '
        Me.UPanelGridDochadzka1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDochadzka1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDochadzka1.ChangeColumnsDict = Nothing
        Me.UPanelGridDochadzka1.DataObjectType = Nothing
        Me.UPanelGridDochadzka1.DataSource = Nothing
        Me.UPanelGridDochadzka1.DataTypeCollection = Nothing
        Me.UPanelGridDochadzka1.DC_Postfix = ""
        Me.UPanelGridDochadzka1.filteringUIContext = Nothing
        Me.UPanelGridDochadzka1.FormatColumnsDict = Nothing
        Me.UPanelGridDochadzka1.GridID = Nothing
        Me.UPanelGridDochadzka1.GridStatusBar = 0
        Me.UPanelGridDochadzka1.IsLinqDatasource = False
        Me.UPanelGridDochadzka1.jePrezeraciMod = False
        Me.UPanelGridDochadzka1.LinqIFSource = Nothing
        Me.UPanelGridDochadzka1.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridDochadzka1.MaSumary = False
        Me.UPanelGridDochadzka1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDochadzka1.Name = "UPanelGridDochadzka1"
        Me.UPanelGridDochadzka1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDochadzka1.NechcemNacitavatPohlady = False
        Me.UPanelGridDochadzka1.NechcemSpravuFiltrov = False
        Me.UPanelGridDochadzka1.NedavatMesiacDoTextu = False
        Me.UPanelGridDochadzka1.NotSaveRestore = False
        Me.UPanelGridDochadzka1.oAplikaciaData = Nothing
        Me.UPanelGridDochadzka1.oAplikaciaWin = Nothing
        Me.UPanelGridDochadzka1.ObdobiePanelu = Nothing
        Me.UPanelGridDochadzka1.Oid = ""
        Me.UPanelGridDochadzka1.oStlpceHelper = Nothing
        Me.UPanelGridDochadzka1.ParentPanel = Nothing
        Me.UPanelGridDochadzka1.PivotForm = Nothing
        Me.UPanelGridDochadzka1.PomObjectType = Nothing
        Me.UPanelGridDochadzka1.PovolDragDropNaPaneli = False
        Me.UPanelGridDochadzka1.PriamaTlac = False
        Me.UPanelGridDochadzka1.QuickSearchEnabled = False
        Me.UPanelGridDochadzka1.RiadkovaEditacia = False
        Me.UPanelGridDochadzka1.RokVisible = False
        Me.UPanelGridDochadzka1.SchovavatTooBar = False
        Me.UPanelGridDochadzka1.SchovavatZalozku = False
        Me.UPanelGridDochadzka1.Size = New System.Drawing.Size(774, 268)
        Me.UPanelGridDochadzka1.SpravcaRozlozeni = Nothing
        Me.UPanelGridDochadzka1.StlpcePostFix = Nothing
        Me.UPanelGridDochadzka1.StlpcePostFixPivot = Nothing
        Me.UPanelGridDochadzka1.TabIndex = 5
        Me.UPanelGridDochadzka1.Uow = Nothing
        Me.UPanelGridDochadzka1.UseQuickSearch = True
        Me.UPanelGridDochadzka1.ZakazKopia = False
        Me.UPanelGridDochadzka1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridDochadzka1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(784, 278)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 278)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(784, 5)
        '
        'GridDochadzkaSumar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridDochadzkaSumar"
        Me.RokVisible = True
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridKampane As uPanelGridDochadzka
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents UPanelGridDochadzka1 As uPanelGridDochadzka
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
End Class
