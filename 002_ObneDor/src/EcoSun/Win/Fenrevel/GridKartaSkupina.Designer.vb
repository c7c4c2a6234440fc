Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridKartaSkupina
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridKartaSkupina))
        Dim PanelGridPomObjekt1 As OdkladaciObjektKariet = New OdkladaciObjektKariet()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.PanelPreObrazkyTovSkupiny = New ObneDor.Fw.Win.PanelPreObrazky()
        Me.UPanelGridTovarSkup = New ObneDor.SelneRix.Win.Fenrevel.uPanelGridTovarSkupina()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroupObrazok = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupObrazok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.PanelPreObrazkyTovSkupiny)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridTovarSkup)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(627, 297, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'PanelPreObrazkyTovSkupiny
        '
        resources.ApplyResources(Me.PanelPreObrazkyTovSkupiny, "PanelPreObrazkyTovSkupiny")
        Me.PanelPreObrazkyTovSkupiny.Name = "PanelPreObrazkyTovSkupiny"
        '
        'UPanelGridTovarSkup
        '
        Me.UPanelGridTovarSkup.AktivnyRowGriduOID = Nothing
        Me.UPanelGridTovarSkup.ChangeColumnsDict = Nothing
        Me.UPanelGridTovarSkup.DataSource = Nothing
        Me.UPanelGridTovarSkup.DC_Postfix = ""
        Me.UPanelGridTovarSkup.filteringUIContext = Nothing
        Me.UPanelGridTovarSkup.FormatColumnsDict = Nothing
        Me.UPanelGridTovarSkup.GridID = Nothing
        Me.UPanelGridTovarSkup.IsLinqDatasource = False
        Me.UPanelGridTovarSkup.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridTovarSkup, "UPanelGridTovarSkup")
        Me.UPanelGridTovarSkup.MaSumary = False
        Me.UPanelGridTovarSkup.Name = "UPanelGridTovarSkup"
        Me.UPanelGridTovarSkup.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridTovarSkup.NechcemNacitavatPohlady = False
        Me.UPanelGridTovarSkup.NechcemSpravuFiltrov = False
        Me.UPanelGridTovarSkup.NotSaveRestore = False
        Me.UPanelGridTovarSkup.oAplikaciaData = Nothing
        Me.UPanelGridTovarSkup.oAplikaciaWin = Nothing
        Me.UPanelGridTovarSkup.ObdobiePanelu = Nothing
        Me.UPanelGridTovarSkup.PivotForm = Nothing
        PanelGridPomObjekt1.lZaDatum = New Date(CType(0, Long))
        PanelGridPomObjekt1.MamNacitane = False
        PanelGridPomObjekt1.ObrazkyZapnute = False
        PanelGridPomObjekt1.sDph = False
        PanelGridPomObjekt1.Subor = "c:\empty.cfg"
        PanelGridPomObjekt1.typCenyZobr = 0
        PanelGridPomObjekt1.VybranySkladOid = Nothing
        PanelGridPomObjekt1.zaAktDatum = False
        Me.UPanelGridTovarSkup.PomObjPreGridTovSkup = PanelGridPomObjekt1
        Me.UPanelGridTovarSkup.PovolDragDropNaPaneli = False
        Me.UPanelGridTovarSkup.PriamaTlac = False
        Me.UPanelGridTovarSkup.RiadkovaEditacia = False
        Me.UPanelGridTovarSkup.RokVisible = False
        Me.UPanelGridTovarSkup.SchovavatTooBar = False
        Me.UPanelGridTovarSkup.SchovavatZalozku = False
        Me.UPanelGridTovarSkup.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.TabbedControlGroup1, Me.SplitterItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(531, 475)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridTovarSkup
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(531, 342)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 347)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupObrazok
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(531, 128)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupObrazok})
        '
        'LayoutControlGroupObrazok
        '
        Me.LayoutControlGroupObrazok.CaptionImage = Global.ObneDor.My.Resources.Resources.Obrazky
        resources.ApplyResources(Me.LayoutControlGroupObrazok, "LayoutControlGroupObrazok")
        Me.LayoutControlGroupObrazok.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroupObrazok.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupObrazok.Name = "LayoutControlGroupObrazok"
        Me.LayoutControlGroupObrazok.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupObrazok.Size = New System.Drawing.Size(523, 95)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.PanelPreObrazkyTovSkupiny
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(523, 95)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 342)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(531, 5)
        '
        'GridKartaSkupina
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridKartaSkupina"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupObrazok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridTovarSkup As uPanelGridTovarSkupina
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents PanelPreObrazkyTovSkupiny As ObneDor.Fw.Win.PanelPreObrazky
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroupObrazok As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
End Class
End Namespace
