Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridDmvVykaz
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridDmvVykaz))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridVozidla = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridVykaz = New ObneDor.EcoSun.Win.Pu.uPanelGridDmvVykaz()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.grpSuvaha = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSuvaha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVozidla)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVykaz)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(438, 117, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridVozidla
        '
        Me.UPanelGridVozidla.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVozidla.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVozidla.ChangeColumnsDict = Nothing
        Me.UPanelGridVozidla.DataObjectType = Nothing
        Me.UPanelGridVozidla.DataSource = Nothing
        Me.UPanelGridVozidla.DataTypeCollection = Nothing
        Me.UPanelGridVozidla.DC_Postfix = ""
        Me.UPanelGridVozidla.ExportImport = False
        Me.UPanelGridVozidla.filteringUIContext = Nothing
        Me.UPanelGridVozidla.FormatColumnsDict = Nothing
        Me.UPanelGridVozidla.GridID = Nothing
        Me.UPanelGridVozidla.GridStatusBar = CType(0, Byte)
        Me.UPanelGridVozidla.IsLinqDatasource = False
        Me.UPanelGridVozidla.jePrezeraciMod = False
        Me.UPanelGridVozidla.KontrolovatChybneSumare = False
        Me.UPanelGridVozidla.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVozidla, "UPanelGridVozidla")
        Me.UPanelGridVozidla.MaSumary = False
        Me.UPanelGridVozidla.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVozidla.Name = "UPanelGridVozidla"
        Me.UPanelGridVozidla.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVozidla.NechcemNacitavatPohlady = False
        Me.UPanelGridVozidla.NechcemSpravuFiltrov = False
        Me.UPanelGridVozidla.NedavatMesiacDoTextu = False
        Me.UPanelGridVozidla.NotSaveRestore = False
        Me.UPanelGridVozidla.oAplikaciaData = Nothing
        Me.UPanelGridVozidla.oAplikaciaWin = Nothing
        Me.UPanelGridVozidla.ObdobiePanelu = Nothing
        Me.UPanelGridVozidla.Oid = ""
        Me.UPanelGridVozidla.oStlpceHelper = Nothing
        CType(Me.UPanelGridVozidla, ObneDor.Fw.Win.bPanelData).ParentPanel = Nothing
        Me.UPanelGridVozidla.PivotForm = Nothing
        Me.UPanelGridVozidla.PomObjectType = Nothing
        Me.UPanelGridVozidla.PovolDragDropNaPaneli = False
        Me.UPanelGridVozidla.PriamaTlac = False
        Me.UPanelGridVozidla.QuickSearchEnabled = False
        Me.UPanelGridVozidla.RiadkovaEditacia = False
        Me.UPanelGridVozidla.RokVisible = False
        Me.UPanelGridVozidla.SchovavatTooBar = False
        Me.UPanelGridVozidla.SchovavatZalozku = False
        Me.UPanelGridVozidla.SpravcaRozlozeni = Nothing
        Me.UPanelGridVozidla.StlpcePostFix = Nothing
        Me.UPanelGridVozidla.StlpcePostFixPivot = Nothing
        Me.UPanelGridVozidla.Uow = Nothing
        Me.UPanelGridVozidla.UseQuickSearch = True
        Me.UPanelGridVozidla.ZakazKopia = False
        Me.UPanelGridVozidla.ZobrazitBarNadpis = True
        '
        'UPanelGridVykaz
        '
        Me.UPanelGridVykaz.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVykaz.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVykaz.ChangeColumnsDict = Nothing
        Me.UPanelGridVykaz.DataObjectType = Nothing
        Me.UPanelGridVykaz.DataSource = Nothing
        Me.UPanelGridVykaz.DataTypeCollection = Nothing
        Me.UPanelGridVykaz.DC_Postfix = ""
        Me.UPanelGridVykaz.ExportImport = False
        Me.UPanelGridVykaz.filteringUIContext = Nothing
        Me.UPanelGridVykaz.FormatColumnsDict = Nothing
        Me.UPanelGridVykaz.GridID = Nothing
        Me.UPanelGridVykaz.GridStatusBar = CType(0, Byte)
        Me.UPanelGridVykaz.IsLinqDatasource = False
        Me.UPanelGridVykaz.jePrezeraciMod = False
        Me.UPanelGridVykaz.KontrolovatChybneSumare = False
        Me.UPanelGridVykaz.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVykaz, "UPanelGridVykaz")
        Me.UPanelGridVykaz.MaSumary = False
        Me.UPanelGridVykaz.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVykaz.Name = "UPanelGridVykaz"
        Me.UPanelGridVykaz.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVykaz.NechcemNacitavatPohlady = False
        Me.UPanelGridVykaz.NechcemSpravuFiltrov = False
        Me.UPanelGridVykaz.NedavatMesiacDoTextu = False
        Me.UPanelGridVykaz.NotSaveRestore = False
        Me.UPanelGridVykaz.oAplikaciaData = Nothing
        Me.UPanelGridVykaz.oAplikaciaWin = Nothing
        Me.UPanelGridVykaz.ObdobiePanelu = Nothing
        Me.UPanelGridVykaz.Oid = ""
        Me.UPanelGridVykaz.oStlpceHelper = Nothing
        CType(Me.UPanelGridVykaz, ObneDor.Fw.Win.bPanelData).ParentPanel = Nothing
        Me.UPanelGridVykaz.PivotForm = Nothing
        Me.UPanelGridVykaz.PomObjectType = Nothing
        Me.UPanelGridVykaz.PovolDragDropNaPaneli = False
        Me.UPanelGridVykaz.PriamaTlac = False
        Me.UPanelGridVykaz.QuickSearchEnabled = False
        Me.UPanelGridVykaz.RiadkovaEditacia = False
        Me.UPanelGridVykaz.RokVisible = False
        Me.UPanelGridVykaz.SchovavatTooBar = False
        Me.UPanelGridVykaz.SchovavatZalozku = False
        Me.UPanelGridVykaz.SpravcaRozlozeni = Nothing
        Me.UPanelGridVykaz.StlpcePostFix = Nothing
        Me.UPanelGridVykaz.StlpcePostFixPivot = Nothing
        Me.UPanelGridVykaz.Uow = Nothing
        Me.UPanelGridVykaz.UseQuickSearch = True
        Me.UPanelGridVykaz.ZakazKopia = False
        Me.UPanelGridVykaz.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.LayoutControlItem1, Me.SplitterItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(767, 510)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 191)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.grpSuvaha
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(767, 319)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpSuvaha})
        '
        'grpSuvaha
        '
        Me.grpSuvaha.CaptionImageOptions.Image = My.Resources.Resources.Suvaha
        resources.ApplyResources(Me.grpSuvaha, "grpSuvaha")
        Me.grpSuvaha.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.grpSuvaha.Location = New System.Drawing.Point(0, 0)
        Me.grpSuvaha.Name = "grpSuvaha"
        Me.grpSuvaha.OptionsItemText.TextToControlDistance = 5
        Me.grpSuvaha.Size = New System.Drawing.Size(763, 289)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridVozidla
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(763, 289)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVykaz
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(767, 181)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 181)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(767, 10)
        '
        'GridDmvVykaz
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridDmvVykaz"
        Me.RokVisible = True
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSuvaha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridVozidla As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents UPanelGridVykaz As ObneDor.EcoSun.Win.Pu.uPanelGridDmvVykaz
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents grpSuvaha As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As ObneDor.Fw.Win.bSplitterItem
End Class
End Namespace
