<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridWfsDefinicia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridWfsDefinicia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPageKroky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridWfsDefinicaSchvalovania = New ObneDor.EcoSun.Win.uPanelGridWfsDefinicia()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridWfsDefinicaSchvalovania)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(515, 123, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPageKroky
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageKroky})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPageKroky
        '
        Me.BXtraTabPageKroky.Name = "BXtraTabPageKroky"
        Me.BXtraTabPageKroky.PageVisibleByUser = True
        Me.BXtraTabPageKroky.PageVisibleOnFirstStart = True
        Me.BXtraTabPageKroky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageKroky, "BXtraTabPageKroky")
        Me.BXtraTabPageKroky.Visibility = True
        '
        'UPanelGridWfsDefinicaSchvalovania
        '
        Me.UPanelGridWfsDefinicaSchvalovania.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridWfsDefinicaSchvalovania.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridWfsDefinicaSchvalovania.ChangeColumnsDict = Nothing
        Me.UPanelGridWfsDefinicaSchvalovania.DataObjectType = Nothing
        Me.UPanelGridWfsDefinicaSchvalovania.DataSource = Nothing
        Me.UPanelGridWfsDefinicaSchvalovania.DataTypeCollection = Nothing
        Me.UPanelGridWfsDefinicaSchvalovania.DC_Postfix = ""
        Me.UPanelGridWfsDefinicaSchvalovania.filteringUIContext = Nothing
        Me.UPanelGridWfsDefinicaSchvalovania.FormatColumnsDict = Nothing
        Me.UPanelGridWfsDefinicaSchvalovania.GridID = Nothing
        Me.UPanelGridWfsDefinicaSchvalovania.GridStatusBar = Nothing
        Me.UPanelGridWfsDefinicaSchvalovania.IsLinqDatasource = False
        Me.UPanelGridWfsDefinicaSchvalovania.jePrezeraciMod = False
        Me.UPanelGridWfsDefinicaSchvalovania.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridWfsDefinicaSchvalovania, "UPanelGridWfsDefinicaSchvalovania")
        Me.UPanelGridWfsDefinicaSchvalovania.MaSumary = False
        Me.UPanelGridWfsDefinicaSchvalovania.Name = "UPanelGridWfsDefinicaSchvalovania"
        Me.UPanelGridWfsDefinicaSchvalovania.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridWfsDefinicaSchvalovania.NechcemNacitavatPohlady = False
        Me.UPanelGridWfsDefinicaSchvalovania.NechcemSpravuFiltrov = False
        Me.UPanelGridWfsDefinicaSchvalovania.NotSaveRestore = False
        Me.UPanelGridWfsDefinicaSchvalovania.oAplikaciaData = Nothing
        Me.UPanelGridWfsDefinicaSchvalovania.oAplikaciaWin = Nothing
        Me.UPanelGridWfsDefinicaSchvalovania.ObdobiePanelu = Nothing
        Me.UPanelGridWfsDefinicaSchvalovania.ParentPanel = Nothing
        Me.UPanelGridWfsDefinicaSchvalovania.PivotForm = Nothing
        Me.UPanelGridWfsDefinicaSchvalovania.PovolDragDropNaPaneli = False
        Me.UPanelGridWfsDefinicaSchvalovania.PriamaTlac = False
        Me.UPanelGridWfsDefinicaSchvalovania.QuickSearchEnabled = False
        Me.UPanelGridWfsDefinicaSchvalovania.RiadkovaEditacia = False
        Me.UPanelGridWfsDefinicaSchvalovania.RokVisible = False
        Me.UPanelGridWfsDefinicaSchvalovania.SchovavatTooBar = False
        Me.UPanelGridWfsDefinicaSchvalovania.SchovavatZalozku = False
        Me.UPanelGridWfsDefinicaSchvalovania.SpravcaRozlozeni = Nothing
        Me.UPanelGridWfsDefinicaSchvalovania.StlpcePostFix = Nothing
        Me.UPanelGridWfsDefinicaSchvalovania.StlpcePostFixPivot = Nothing
        Me.UPanelGridWfsDefinicaSchvalovania.Uow = Nothing
        Me.UPanelGridWfsDefinicaSchvalovania.UseQuickSearch = True
        Me.UPanelGridWfsDefinicaSchvalovania.ZakazKopia = False
        Me.UPanelGridWfsDefinicaSchvalovania.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SplitterItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(461, 321)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridWfsDefinicaSchvalovania
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(461, 163)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BXtraTabControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(461, 153)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 163)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(461, 5)
        '
        'GridWfsDefinicia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridWfsDefinicia"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridWfsDefinicaSchvalovania As uPanelGridWfsDefinicia
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPageKroky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
End Class
