Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPrehlady
    Inherits bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPrehlady))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.btnObnovit = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnZobrazitSuvisiace = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnHistoriaZmien = New ObneDor.Fw.Win.bSimpleButton()
        Me.UPanelGrid = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridPrehlady()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layHistoriaZmien = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItemSpodnyRiadok = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layZobrazitSuvisiace = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layObnovit = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layHistoriaZmien, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemSpodnyRiadok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZobrazitSuvisiace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layObnovit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.btnObnovit)
        Me.BLayoutControl1.Controls.Add(Me.btnZobrazitSuvisiace)
        Me.BLayoutControl1.Controls.Add(Me.btnHistoriaZmien)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGrid)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(515, 123, 500, 750)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'btnObnovit
        '
        Me.btnObnovit.EnterIndex = 0
        Me.btnObnovit.EnterMoveNextControl = False
        Me.btnObnovit.EnterStop = False
        resources.ApplyResources(Me.btnObnovit, "btnObnovit")
        Me.btnObnovit.Name = "btnObnovit"
        Me.btnObnovit.PaintDisabledAsEnabled = False
        Me.btnObnovit.StyleController = Me.BLayoutControl1
        '
        'btnZobrazitSuvisiace
        '
        Me.btnZobrazitSuvisiace.EnterIndex = 0
        Me.btnZobrazitSuvisiace.EnterMoveNextControl = False
        Me.btnZobrazitSuvisiace.EnterStop = False
        resources.ApplyResources(Me.btnZobrazitSuvisiace, "btnZobrazitSuvisiace")
        Me.btnZobrazitSuvisiace.Name = "btnZobrazitSuvisiace"
        Me.btnZobrazitSuvisiace.PaintDisabledAsEnabled = False
        Me.btnZobrazitSuvisiace.StyleController = Me.BLayoutControl1
        '
        'btnHistoriaZmien
        '
        Me.btnHistoriaZmien.EnterIndex = 0
        Me.btnHistoriaZmien.EnterMoveNextControl = False
        Me.btnHistoriaZmien.EnterStop = False
        resources.ApplyResources(Me.btnHistoriaZmien, "btnHistoriaZmien")
        Me.btnHistoriaZmien.Name = "btnHistoriaZmien"
        Me.btnHistoriaZmien.PaintDisabledAsEnabled = False
        Me.btnHistoriaZmien.StyleController = Me.BLayoutControl1
        '
        'UPanelGrid
        '
        Me.UPanelGrid.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGrid.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGrid.ChangeColumnsDict = Nothing
        Me.UPanelGrid.DataObjectType = Nothing
        Me.UPanelGrid.DataSource = Nothing
        Me.UPanelGrid.DataTypeCollection = Nothing
        Me.UPanelGrid.DC_Postfix = ""
        Me.UPanelGrid.ExportImport = False
        Me.UPanelGrid.filteringUIContext = Nothing
        Me.UPanelGrid.FormatColumnsDict = Nothing
        Me.UPanelGrid.GridID = Nothing
        Me.UPanelGrid.GridStatusBar = 0
        Me.UPanelGrid.IsLinqDatasource = False
        Me.UPanelGrid.jePrezeraciMod = False
        Me.UPanelGrid.KontrolovatChybneSumare = False
        Me.UPanelGrid.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGrid, "UPanelGrid")
        Me.UPanelGrid.MaSumary = False
        Me.UPanelGrid.NahradnyTypPreTlacak = Nothing
        Me.UPanelGrid.Name = "UPanelGrid"
        Me.UPanelGrid.NazovPracovnehoPrvku = Nothing
        Me.UPanelGrid.NechcemNacitavatPohlady = False
        Me.UPanelGrid.NechcemSpravuFiltrov = False
        Me.UPanelGrid.NedavatMesiacDoTextu = False
        Me.UPanelGrid.NotSaveRestore = False
        Me.UPanelGrid.oAplikaciaData = Nothing
        Me.UPanelGrid.oAplikaciaWin = Nothing
        Me.UPanelGrid.ObdobiePanelu = Nothing
        Me.UPanelGrid.Oid = ""
        Me.UPanelGrid.oStlpceHelper = Nothing
        Me.UPanelGrid.ParentPanel = Nothing
        Me.UPanelGrid.PivotForm = Nothing
        Me.UPanelGrid.PomObjectType = Nothing
        Me.UPanelGrid.PovolDragDropNaPaneli = False
        Me.UPanelGrid.PriamaTlac = False
        Me.UPanelGrid.QuickSearchEnabled = False
        Me.UPanelGrid.RiadkovaEditacia = False
        Me.UPanelGrid.RokVisible = False
        Me.UPanelGrid.SchovavatTooBar = False
        Me.UPanelGrid.SchovavatZalozku = False
        Me.UPanelGrid.SpravcaRozlozeni = Nothing
        Me.UPanelGrid.StlpcePostFix = Nothing
        Me.UPanelGrid.StlpcePostFixPivot = Nothing
        Me.UPanelGrid.Uow = Nothing
        Me.UPanelGrid.UseQuickSearch = True
        Me.UPanelGrid.ZakazKopia = False
        Me.UPanelGrid.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.layHistoriaZmien, Me.BEmptySpaceItemSpodnyRiadok, Me.layZobrazitSuvisiace, Me.layObnovit})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(962, 555)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGrid
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(962, 523)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'layHistoriaZmien
        '
        Me.layHistoriaZmien.Control = Me.btnHistoriaZmien
        Me.layHistoriaZmien.Location = New System.Drawing.Point(783, 523)
        Me.layHistoriaZmien.Name = "layHistoriaZmien"
        Me.layHistoriaZmien.Size = New System.Drawing.Size(179, 32)
        resources.ApplyResources(Me.layHistoriaZmien, "layHistoriaZmien")
        Me.layHistoriaZmien.TextSize = New System.Drawing.Size(0, 0)
        Me.layHistoriaZmien.TextVisible = False
        '
        'BEmptySpaceItemSpodnyRiadok
        '
        Me.BEmptySpaceItemSpodnyRiadok.AllowHotTrack = False
        resources.ApplyResources(Me.BEmptySpaceItemSpodnyRiadok, "BEmptySpaceItemSpodnyRiadok")
        Me.BEmptySpaceItemSpodnyRiadok.Location = New System.Drawing.Point(0, 523)
        Me.BEmptySpaceItemSpodnyRiadok.Name = "BEmptySpaceItemSpodnyRiadok"
        Me.BEmptySpaceItemSpodnyRiadok.Size = New System.Drawing.Size(450, 32)
        Me.BEmptySpaceItemSpodnyRiadok.TextSize = New System.Drawing.Size(0, 0)
        '
        'layZobrazitSuvisiace
        '
        Me.layZobrazitSuvisiace.Control = Me.btnZobrazitSuvisiace
        Me.layZobrazitSuvisiace.Location = New System.Drawing.Point(610, 523)
        Me.layZobrazitSuvisiace.Name = "layZobrazitSuvisiace"
        Me.layZobrazitSuvisiace.Size = New System.Drawing.Size(173, 32)
        resources.ApplyResources(Me.layZobrazitSuvisiace, "layZobrazitSuvisiace")
        Me.layZobrazitSuvisiace.TextSize = New System.Drawing.Size(0, 0)
        Me.layZobrazitSuvisiace.TextVisible = False
        '
        'layObnovit
        '
        Me.layObnovit.Control = Me.btnObnovit
        Me.layObnovit.Location = New System.Drawing.Point(450, 523)
        Me.layObnovit.Name = "layObnovit"
        Me.layObnovit.Size = New System.Drawing.Size(160, 32)
        resources.ApplyResources(Me.layObnovit, "layObnovit")
        Me.layObnovit.TextSize = New System.Drawing.Size(0, 0)
        Me.layObnovit.TextVisible = False
        '
        'GridBezTypu
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridBezTypu"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layHistoriaZmien, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemSpodnyRiadok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZobrazitSuvisiace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layObnovit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents UPanelGrid As uPanelGridPrehlady
    Friend WithEvents btnHistoriaZmien As bSimpleButton
    Friend WithEvents layHistoriaZmien As bLayoutControlItem
    Friend WithEvents BEmptySpaceItemSpodnyRiadok As bEmptySpaceItem
    Friend WithEvents btnZobrazitSuvisiace As bSimpleButton
    Friend WithEvents layZobrazitSuvisiace As bLayoutControlItem
    Friend WithEvents btnObnovit As bSimpleButton
    Friend WithEvents layObnovit As bLayoutControlItem
End Class
End Namespace
