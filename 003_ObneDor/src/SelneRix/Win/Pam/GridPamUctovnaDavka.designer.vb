Namespace SelneRix.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPamUctovnaDavka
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPamUctovnaDavka))
    Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
    Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
    Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
    Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
    Me.UPanelGridDennik1 = New ObneDor.EcoSun.Win.Pu.uPanelGridDennik()
    Me.UPanelGridPamUctovnaDavka1 = New ObneDor.SelneRix.Win.Pam.uPanelGridPamUctovnaDavka()
    Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.UPanelGridDennik1)
    Me.BLayoutControl1.Controls.Add(Me.UPanelGridPamUctovnaDavka1)
    resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
    Me.BLayoutControl1.Name = "BLayoutControl1"
    Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(501, 264, 250, 350)
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl1.OptionsView.UseSkinIndents = False
    Me.BLayoutControl1.Root = Me.LayoutControlGroup1
    '
    'LayoutControlGroup1
    '
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup1.GroupBordersVisible = False
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.TabbedControlGroup1})
    Me.LayoutControlGroup1.Name = "Root"
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(704, 462)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'SplitterItem1
    '
    Me.SplitterItem1.AllowHotTrack = True
    Me.SplitterItem1.Location = New System.Drawing.Point(0, 229)
    Me.SplitterItem1.Name = "SplitterItem1"
    Me.SplitterItem1.Size = New System.Drawing.Size(704, 5)
    '
    'TabbedControlGroup1
    '
    Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 234)
    Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
    Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
    Me.TabbedControlGroup1.Size = New System.Drawing.Size(704, 228)
    Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
    '
    'LayoutControlGroup2
    '
    Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
    Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
    Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup2.Size = New System.Drawing.Size(696, 198)
    resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
    '
    'RepositoryItemComboBoxVyber
    '
    resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
    Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
    '
    'UPanelGridDennik1
    '
    Me.UPanelGridDennik1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
    Me.UPanelGridDennik1.BarBackgroundColor = System.Drawing.Color.Transparent
    Me.UPanelGridDennik1.ChangeColumnsDict = Nothing
    Me.UPanelGridDennik1.DataObjectType = Nothing
    Me.UPanelGridDennik1.DataSource = Nothing
    Me.UPanelGridDennik1.DataTypeCollection = Nothing
    Me.UPanelGridDennik1.DC_Postfix = ""
    Me.UPanelGridDennik1.filteringUIContext = Nothing
    Me.UPanelGridDennik1.FormatColumnsDict = Nothing
    Me.UPanelGridDennik1.GridID = Nothing
    Me.UPanelGridDennik1.GridStatusBar = 0
    Me.UPanelGridDennik1.IsLinqDatasource = False
    Me.UPanelGridDennik1.jePrezeraciMod = False
    Me.UPanelGridDennik1.LinqIFSource = Nothing
    resources.ApplyResources(Me.UPanelGridDennik1, "UPanelGridDennik1")
    Me.UPanelGridDennik1.MaSumary = False
    Me.UPanelGridDennik1.NahradnyTypPreTlacak = Nothing
    Me.UPanelGridDennik1.Name = "UPanelGridDennik1"
    Me.UPanelGridDennik1.NazovPracovnehoPrvku = Nothing
    Me.UPanelGridDennik1.NechcemNacitavatPohlady = False
    Me.UPanelGridDennik1.NechcemSpravuFiltrov = False
    Me.UPanelGridDennik1.NedavatMesiacDoTextu = False
    Me.UPanelGridDennik1.NotSaveRestore = False
    Me.UPanelGridDennik1.oAplikaciaData = Nothing
    Me.UPanelGridDennik1.oAplikaciaWin = Nothing
    Me.UPanelGridDennik1.ObdobiePanelu = Nothing
    Me.UPanelGridDennik1.Oid = ""
    Me.UPanelGridDennik1.oStlpceHelper = Nothing
    Me.UPanelGridDennik1.ParentPanel = Nothing
    Me.UPanelGridDennik1.PivotForm = Nothing
    Me.UPanelGridDennik1.PomObjectType = Nothing
    Me.UPanelGridDennik1.PovolDragDropNaPaneli = False
    Me.UPanelGridDennik1.PriamaTlac = False
    Me.UPanelGridDennik1.QuickSearchEnabled = False
    Me.UPanelGridDennik1.RezimDennika = ObneDor.EcoSun.Win.Pu.eRezimDennika.Kompletny
    Me.UPanelGridDennik1.RiadkovaEditacia = False
    Me.UPanelGridDennik1.RokVisible = False
    Me.UPanelGridDennik1.SchovavatTooBar = False
    Me.UPanelGridDennik1.SchovavatZalozku = False
    Me.UPanelGridDennik1.SpravcaRozlozeni = Nothing
    Me.UPanelGridDennik1.StlpcePostFix = Nothing
    Me.UPanelGridDennik1.StlpcePostFixPivot = Nothing
    Me.UPanelGridDennik1.Uow = Nothing
    Me.UPanelGridDennik1.UseQuickSearch = True
    Me.UPanelGridDennik1.ZakazKopia = False
    Me.UPanelGridDennik1.ZobrazitBarNadpis = True
    '
    'UPanelGridPamUctovnaDavka1
    '
    Me.UPanelGridPamUctovnaDavka1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
    Me.UPanelGridPamUctovnaDavka1.BarBackgroundColor = System.Drawing.Color.Transparent
    Me.UPanelGridPamUctovnaDavka1.ChangeColumnsDict = Nothing
    Me.UPanelGridPamUctovnaDavka1.DataObjectType = Nothing
    Me.UPanelGridPamUctovnaDavka1.DataSource = Nothing
    Me.UPanelGridPamUctovnaDavka1.DataTypeCollection = Nothing
    Me.UPanelGridPamUctovnaDavka1.DC_Postfix = ""
    Me.UPanelGridPamUctovnaDavka1.filteringUIContext = Nothing
    Me.UPanelGridPamUctovnaDavka1.FormatColumnsDict = Nothing
    Me.UPanelGridPamUctovnaDavka1.GridID = Nothing
    Me.UPanelGridPamUctovnaDavka1.GridStatusBar = 0
    Me.UPanelGridPamUctovnaDavka1.IsLinqDatasource = False
    Me.UPanelGridPamUctovnaDavka1.jePrezeraciMod = False
    Me.UPanelGridPamUctovnaDavka1.LinqIFSource = Nothing
    resources.ApplyResources(Me.UPanelGridPamUctovnaDavka1, "UPanelGridPamUctovnaDavka1")
    Me.UPanelGridPamUctovnaDavka1.MaSumary = False
    Me.UPanelGridPamUctovnaDavka1.NahradnyTypPreTlacak = Nothing
    Me.UPanelGridPamUctovnaDavka1.Name = "UPanelGridPamUctovnaDavka1"
    Me.UPanelGridPamUctovnaDavka1.NazovPracovnehoPrvku = Nothing
    Me.UPanelGridPamUctovnaDavka1.NechcemNacitavatPohlady = False
    Me.UPanelGridPamUctovnaDavka1.NechcemSpravuFiltrov = False
    Me.UPanelGridPamUctovnaDavka1.NedavatMesiacDoTextu = False
    Me.UPanelGridPamUctovnaDavka1.NotSaveRestore = False
    Me.UPanelGridPamUctovnaDavka1.oAplikaciaData = Nothing
    Me.UPanelGridPamUctovnaDavka1.oAplikaciaWin = Nothing
    Me.UPanelGridPamUctovnaDavka1.ObdobiePanelu = Nothing
    Me.UPanelGridPamUctovnaDavka1.Oid = ""
    Me.UPanelGridPamUctovnaDavka1.oStlpceHelper = Nothing
    Me.UPanelGridPamUctovnaDavka1.ParentPanel = Nothing
    Me.UPanelGridPamUctovnaDavka1.PivotForm = Nothing
    Me.UPanelGridPamUctovnaDavka1.PomObjectType = Nothing
    Me.UPanelGridPamUctovnaDavka1.PovolDragDropNaPaneli = False
    Me.UPanelGridPamUctovnaDavka1.PriamaTlac = False
    Me.UPanelGridPamUctovnaDavka1.QuickSearchEnabled = False
    Me.UPanelGridPamUctovnaDavka1.RiadkovaEditacia = False
    Me.UPanelGridPamUctovnaDavka1.RokVisible = False
    Me.UPanelGridPamUctovnaDavka1.SchovavatTooBar = False
    Me.UPanelGridPamUctovnaDavka1.SchovavatZalozku = False
    Me.UPanelGridPamUctovnaDavka1.SpravcaRozlozeni = Nothing
    Me.UPanelGridPamUctovnaDavka1.StlpcePostFix = Nothing
    Me.UPanelGridPamUctovnaDavka1.StlpcePostFixPivot = Nothing
    Me.UPanelGridPamUctovnaDavka1.Uow = Nothing
    Me.UPanelGridPamUctovnaDavka1.UseQuickSearch = True
    Me.UPanelGridPamUctovnaDavka1.ZakazKopia = False
    Me.UPanelGridPamUctovnaDavka1.ZobrazitBarNadpis = True
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.UPanelGridPamUctovnaDavka1
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(704, 229)
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem1.TextVisible = False
    '
    'LayoutControlItem2
    '
    Me.LayoutControlItem2.Control = Me.UPanelGridDennik1
    Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem2.Name = "LayoutControlItem2"
    Me.LayoutControlItem2.Size = New System.Drawing.Size(696, 198)
    Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem2.TextVisible = False
    '
    'GridPamUctovnaDavka
    '
    resources.ApplyResources(Me, "$this")
    Me.Controls.Add(Me.BLayoutControl1)
    Me.IconOptions.Icon = CType(resources.GetObject("GridPamUctovnaDavka.IconOptions.Icon"), System.Drawing.Icon)
    Me.Name = "GridPamUctovnaDavka"
    Me.RokVisible = True
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
  Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
  Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
  Friend WithEvents UPanelGridPamUctovnaDavka1 As ObneDor.SelneRix.Win.Pam.uPanelGridPamUctovnaDavka
  Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
  Friend WithEvents UPanelGridDennik1 As ObneDor.EcoSun.Win.Pu.uPanelGridDennik
  Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
  Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
  Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
  Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
End Class
End Namespace
