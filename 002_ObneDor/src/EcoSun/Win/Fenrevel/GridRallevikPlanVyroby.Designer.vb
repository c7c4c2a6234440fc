Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridRallevikPlanVyroby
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridRallevikPlanVyroby))
        Me.RepositoryItemCheckedComboBoxEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.UPanelGridRallevikPlanVyroby1 = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridRallevikPlanVyroby()
        Me.BXtraTabControl1 = New Fw.Win.bXtraTabControl()
        Me.tabVyrobnePrikazy = New Fw.Win.bXtraTabPage()
        Me.tabObjednavkyVystavene = New Fw.Win.bXtraTabPage()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.BSplitterItem1 = New Fw.Win.bSplitterItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.tabObjD = New Fw.Win.bXtraTabPage()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemCheckedComboBoxEdit1
        '
        Me.RepositoryItemCheckedComboBoxEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemCheckedComboBoxEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemCheckedComboBoxEdit1.Name = "RepositoryItemCheckedComboBoxEdit1"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridRallevikPlanVyroby1)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "7"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(380, 408, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridRallevikPlanVyroby1
        '
        Me.UPanelGridRallevikPlanVyroby1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridRallevikPlanVyroby1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridRallevikPlanVyroby1.ChangeColumnsDict = Nothing
        Me.UPanelGridRallevikPlanVyroby1.DataObjectType = Nothing
        Me.UPanelGridRallevikPlanVyroby1.DataSource = Nothing
        Me.UPanelGridRallevikPlanVyroby1.DataTypeCollection = Nothing
        Me.UPanelGridRallevikPlanVyroby1.DC_Postfix = ""
        Me.UPanelGridRallevikPlanVyroby1.filteringUIContext = Nothing
        Me.UPanelGridRallevikPlanVyroby1.FormatColumnsDict = Nothing
        Me.UPanelGridRallevikPlanVyroby1.GridID = Nothing
        Me.UPanelGridRallevikPlanVyroby1.GridStatusBar = CType(0, Byte)
        Me.UPanelGridRallevikPlanVyroby1.IsLinqDatasource = False
        Me.UPanelGridRallevikPlanVyroby1.jePrezeraciMod = False
        Me.UPanelGridRallevikPlanVyroby1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridRallevikPlanVyroby1, "UPanelGridRallevikPlanVyroby1")
        Me.UPanelGridRallevikPlanVyroby1.MaSumary = False
        Me.UPanelGridRallevikPlanVyroby1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridRallevikPlanVyroby1.Name = "UPanelGridRallevikPlanVyroby1"
        Me.UPanelGridRallevikPlanVyroby1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridRallevikPlanVyroby1.NechcemNacitavatPohlady = False
        Me.UPanelGridRallevikPlanVyroby1.NechcemSpravuFiltrov = False
        Me.UPanelGridRallevikPlanVyroby1.NedavatMesiacDoTextu = False
        Me.UPanelGridRallevikPlanVyroby1.NotSaveRestore = False
        Me.UPanelGridRallevikPlanVyroby1.oAplikaciaData = Nothing
        Me.UPanelGridRallevikPlanVyroby1.oAplikaciaWin = Nothing
        Me.UPanelGridRallevikPlanVyroby1.ObdobiePanelu = Nothing
        Me.UPanelGridRallevikPlanVyroby1.Oid = ""
        Me.UPanelGridRallevikPlanVyroby1.oStlpceHelper = Nothing
        Me.UPanelGridRallevikPlanVyroby1.ParentPanel = Nothing
        Me.UPanelGridRallevikPlanVyroby1.PivotForm = Nothing
        Me.UPanelGridRallevikPlanVyroby1.PomObjectType = Nothing
        Me.UPanelGridRallevikPlanVyroby1.PovolDragDropNaPaneli = False
        Me.UPanelGridRallevikPlanVyroby1.PriamaTlac = False
        Me.UPanelGridRallevikPlanVyroby1.QuickSearchEnabled = False
        Me.UPanelGridRallevikPlanVyroby1.RiadkovaEditacia = False
        Me.UPanelGridRallevikPlanVyroby1.RokVisible = True
        Me.UPanelGridRallevikPlanVyroby1.SchovavatTooBar = False
        Me.UPanelGridRallevikPlanVyroby1.SchovavatZalozku = False
        Me.UPanelGridRallevikPlanVyroby1.SpravcaRozlozeni = Nothing
        Me.UPanelGridRallevikPlanVyroby1.StlpcePostFix = Nothing
        Me.UPanelGridRallevikPlanVyroby1.StlpcePostFixPivot = Nothing
        Me.UPanelGridRallevikPlanVyroby1.Uow = Nothing
        Me.UPanelGridRallevikPlanVyroby1.UseQuickSearch = True
        Me.UPanelGridRallevikPlanVyroby1.ZakazKopia = False
        Me.UPanelGridRallevikPlanVyroby1.ZobrazitBarNadpis = True
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.tabVyrobnePrikazy
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabVyrobnePrikazy, Me.tabObjednavkyVystavene, Me.tabObjD})
        Me.BXtraTabControl1.TabStop = False
        '
        'tabVyrobnePrikazy
        '
        Me.tabVyrobnePrikazy.ImageOptions.Image = My.Resources.Resources.showoutlineformpivottable_16x16
        Me.tabVyrobnePrikazy.Name = "tabVyrobnePrikazy"
        Me.tabVyrobnePrikazy.PageVisibleByUser = True
        Me.tabVyrobnePrikazy.PageVisibleOnFirstStart = True
        Me.tabVyrobnePrikazy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVyrobnePrikazy, "tabVyrobnePrikazy")
        Me.tabVyrobnePrikazy.Visibility = True
        '
        'tabObjednavkyVystavene
        '
        Me.tabObjednavkyVystavene.ImageOptions.Image = My.Resources.Resources.objv
        Me.tabObjednavkyVystavene.Name = "tabObjednavkyVystavene"
        Me.tabObjednavkyVystavene.PageVisibleByUser = True
        Me.tabObjednavkyVystavene.PageVisibleOnFirstStart = True
        Me.tabObjednavkyVystavene.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabObjednavkyVystavene, "tabObjednavkyVystavene")
        Me.tabObjednavkyVystavene.Visibility = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.BLayoutControlItem1, Me.BSplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1056, 611)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BXtraTabControl1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 377)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(1056, 234)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridRallevikPlanVyroby1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(1056, 367)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BSplitterItem1
        '
        Me.BSplitterItem1.AllowHotTrack = True
        Me.BSplitterItem1.Location = New System.Drawing.Point(0, 367)
        Me.BSplitterItem1.Name = "BSplitterItem1"
        Me.BSplitterItem1.Size = New System.Drawing.Size(1056, 10)
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'tabObjD
        '
        Me.tabObjD.ImageOptions.Image = My.Resources.Resources.objd
        Me.tabObjD.Name = "tabObjD"
        Me.tabObjD.PageVisibleByUser = True
        Me.tabObjD.PageVisibleOnFirstStart = True
        Me.tabObjD.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabObjD, "tabObjD")
        Me.tabObjD.Visibility = True
        '
        'GridRallevikPlanVyroby
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("GridRallevikPlanVyroby.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = My.Resources.Resources.Notepad
        Me.Name = "GridRallevikPlanVyroby"
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents RepositoryItemCheckedComboBoxEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents tabVyrobnePrikazy As Fw.Win.bXtraTabPage
    Friend WithEvents tabObjednavkyVystavene As Fw.Win.bXtraTabPage
    Friend WithEvents UPanelGridRallevikPlanVyroby1 As ObneDor.EcoSun.Win.Fenrevel.uPanelGridRallevikPlanVyroby
    Friend WithEvents BSplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents tabObjD As Fw.Win.bXtraTabPage
End Class
End Namespace
