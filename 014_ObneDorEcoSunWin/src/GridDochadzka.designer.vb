<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridDochadzka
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridDochadzka))
        components = New ComponentModel.Container()
        BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        UPanelGridSumar = New ObneDor.Fw.Win.uPanelGrid()
        UPanelGridKampane = New uPanelGridDochadzka()
        Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(UPanelGridSumar)
        BLayoutControl1.Controls.Add(UPanelGridKampane)
        BLayoutControl1.Dock = DockStyle.Fill
        BLayoutControl1.Location = New Point(0, 0)
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(421, 333, 250, 350)
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.OptionsView.UseSkinIndents = False
        BLayoutControl1.Root = Root
        BLayoutControl1.Size = New Size(784, 562)
        BLayoutControl1.TabIndex = 0
        BLayoutControl1.Text = "BLayoutControl1"
        ' 
        ' UPanelGridSumar
        ' 
        UPanelGridSumar.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridSumar.BarBackgroundColor = Color.Transparent
        UPanelGridSumar.ChangeColumnsDict = Nothing
        UPanelGridSumar.DataObjectType = Nothing
        UPanelGridSumar.DataSource = Nothing
        UPanelGridSumar.DataTypeCollection = Nothing
        UPanelGridSumar.DC_Postfix = ""
        UPanelGridSumar.filteringUIContext = Nothing
        UPanelGridSumar.FormatColumnsDict = Nothing
        UPanelGridSumar.GridID = Nothing
        UPanelGridSumar.GridStatusBar = ObneDor.Fw.Win.Moznosti.Zobrazit
        UPanelGridSumar.IsLinqDatasource = False
        UPanelGridSumar.jePrezeraciMod = False
        UPanelGridSumar.LinqIFSource = Nothing
        UPanelGridSumar.Location = New Point(5, 289)
        UPanelGridSumar.MaSumary = False
        UPanelGridSumar.NahradnyTypPreTlacak = Nothing
        UPanelGridSumar.Name = "UPanelGridSumar"
        UPanelGridSumar.NazovPracovnehoPrvku = Nothing
        UPanelGridSumar.NechcemNacitavatPohlady = False
        UPanelGridSumar.NechcemSpravuFiltrov = False
        UPanelGridSumar.NedavatMesiacDoTextu = False
        UPanelGridSumar.NotSaveRestore = False
        UPanelGridSumar.oAplikaciaData = Nothing
        UPanelGridSumar.oAplikaciaWin = Nothing
        UPanelGridSumar.ObdobiePanelu = Nothing
        UPanelGridSumar.Oid = ""
        UPanelGridSumar.ParentPanel = Nothing
        UPanelGridSumar.PivotForm = Nothing
        UPanelGridSumar.PomObjectType = Nothing
        UPanelGridSumar.PovolDragDropNaPaneli = False
        UPanelGridSumar.PriamaTlac = False
        UPanelGridSumar.QuickSearchEnabled = False
        UPanelGridSumar.RiadkovaEditacia = False
        UPanelGridSumar.RokVisible = False
        UPanelGridSumar.SchovavatTooBar = False
        UPanelGridSumar.SchovavatZalozku = False
        UPanelGridSumar.Size = New Size(774, 268)
        UPanelGridSumar.SpravcaRozlozeni = Nothing
        UPanelGridSumar.StlpcePostFix = Nothing
        UPanelGridSumar.StlpcePostFixPivot = Nothing
        UPanelGridSumar.TabIndex = 5
        UPanelGridSumar.Uow = Nothing
        UPanelGridSumar.UseQuickSearch = True
        UPanelGridSumar.ZakazKopia = False
        UPanelGridSumar.ZobrazitBarNadpis = True
        ' 
        ' UPanelGridKampane
        ' 
        UPanelGridKampane.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridKampane.BarBackgroundColor = Color.Transparent
        UPanelGridKampane.ChangeColumnsDict = Nothing
        UPanelGridKampane.DataObjectType = Nothing
        UPanelGridKampane.DataSource = Nothing
        UPanelGridKampane.DataTypeCollection = Nothing
        UPanelGridKampane.DC_Postfix = ""
        UPanelGridKampane.filteringUIContext = Nothing
        UPanelGridKampane.FormatColumnsDict = Nothing
        UPanelGridKampane.GridID = Nothing
        UPanelGridKampane.GridStatusBar = ObneDor.Fw.Win.Moznosti.Zobrazit
        UPanelGridKampane.IsLinqDatasource = False
        UPanelGridKampane.jePrezeraciMod = False
        UPanelGridKampane.LinqIFSource = Nothing
        UPanelGridKampane.Location = New Point(5, 5)
        UPanelGridKampane.MaSumary = False
        UPanelGridKampane.NahradnyTypPreTlacak = Nothing
        UPanelGridKampane.Name = "UPanelGridKampane"
        UPanelGridKampane.NazovPracovnehoPrvku = Nothing
        UPanelGridKampane.NechcemNacitavatPohlady = False
        UPanelGridKampane.NechcemSpravuFiltrov = False
        UPanelGridKampane.NedavatMesiacDoTextu = False
        UPanelGridKampane.NotSaveRestore = False
        UPanelGridKampane.oAplikaciaData = Nothing
        UPanelGridKampane.oAplikaciaWin = Nothing
        UPanelGridKampane.ObdobiePanelu = Nothing
        UPanelGridKampane.Oid = ""
        UPanelGridKampane.ParentPanel = Nothing
        UPanelGridKampane.PivotForm = Nothing
        UPanelGridKampane.PomObjectType = Nothing
        UPanelGridKampane.PovolDragDropNaPaneli = False
        UPanelGridKampane.PriamaTlac = False
        UPanelGridKampane.QuickSearchEnabled = False
        UPanelGridKampane.RiadkovaEditacia = False
        UPanelGridKampane.RokVisible = False
        UPanelGridKampane.SchovavatTooBar = False
        UPanelGridKampane.SchovavatZalozku = True
        UPanelGridKampane.Size = New Size(774, 269)
        UPanelGridKampane.SpravcaRozlozeni = Nothing
        UPanelGridKampane.StlpcePostFix = Nothing
        UPanelGridKampane.StlpcePostFixPivot = Nothing
        UPanelGridKampane.TabIndex = 4
        UPanelGridKampane.Uow = Nothing
        UPanelGridKampane.UseQuickSearch = True
        UPanelGridKampane.ZakazKopia = False
        UPanelGridKampane.ZobrazitBarNadpis = True
        ' 
        ' Root
        ' 
        Root.CustomizationFormText = "Root"
        Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Root.GroupBordersVisible = False
        Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1, BLayoutControlItem1, SplitterItem1})
        Root.Name = "Root"
        Root.OptionsItemText.TextToControlDistance = 5
        Root.Size = New Size(784, 562)
        Root.TextVisible = False
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = UPanelGridKampane
        LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        LayoutControlItem1.Location = New Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(784, 279)
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextVisible = False
        ' 
        ' BLayoutControlItem1
        ' 
        BLayoutControlItem1.Control = UPanelGridSumar
        BLayoutControlItem1.Location = New Point(0, 284)
        BLayoutControlItem1.Name = "BLayoutControlItem1"
        BLayoutControlItem1.Size = New Size(784, 278)
        BLayoutControlItem1.TextSize = New Size(0, 0)
        BLayoutControlItem1.TextVisible = False
        ' 
        ' SplitterItem1
        ' 
        SplitterItem1.AllowHotTrack = True
        SplitterItem1.Location = New Point(0, 279)
        SplitterItem1.Name = "SplitterItem1"
        SplitterItem1.Size = New Size(784, 5)
        ' 
        ' RepositoryItemComboBoxVyber
        ' 
        RepositoryItemComboBoxVyber.AutoHeight = False
        RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RepositoryItemComboBoxVyber.Items.AddRange(New Object() {"Voľné", "Všetky"})
        RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        ' 
        ' GridDochadzka
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        ClientSize = New Size(784, 562)
        Controls.Add(BLayoutControl1)
        Name = "GridDochadzka"
        RokVisible = True
        Text = resources.GetString("$this.Text")
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridKampane As uPanelGridDochadzka
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents UPanelGridSumar As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem

End Class
