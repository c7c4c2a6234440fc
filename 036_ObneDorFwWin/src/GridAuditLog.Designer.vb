<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridAuditLog
    Inherits ObneDor.Fw.Win.bXtraForm

    'Formulár overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžaduje Návrhár okien Windows Form
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: Nasledujúci postup vyžaduje Návrhár okien Windows Form
    'Môžete ho upraviť pomocou Návrhára formulárov Windows.  
    'Nepoužívajte editor kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridAuditLog))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.BMemoEditZmeny = New ObneDor.Fw.Win.bMemoEdit
        Me.UPanelGridAuditLog = New ObneDor.Fw.Win.uPanelGridAuditLog
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditZmeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.GridControl1)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditZmeny)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridAuditLog)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(353, 305, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'GridControl1
        '
        resources.ApplyResources(Me.GridControl1, "GridControl1")
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        resources.ApplyResources(Me.GridColumn1, "GridColumn1")
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridColumn2
        '
        resources.ApplyResources(Me.GridColumn2, "GridColumn2")
        Me.GridColumn2.Name = "GridColumn2"
        '
        'GridColumn3
        '
        resources.ApplyResources(Me.GridColumn3, "GridColumn3")
        Me.GridColumn3.Name = "GridColumn3"
        '
        'BMemoEditZmeny
        '
        resources.ApplyResources(Me.BMemoEditZmeny, "BMemoEditZmeny")
        Me.BMemoEditZmeny.Name = "BMemoEditZmeny"
        Me.BMemoEditZmeny.NoUpAndDown = False
        Me.BMemoEditZmeny.Properties.ReadOnly = True
        Me.BMemoEditZmeny.StyleController = Me.BLayoutControl1
        '
        'UPanelGridAuditLog
        '
        Me.UPanelGridAuditLog.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridAuditLog.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridAuditLog.ChangeColumnsDict = Nothing
        Me.UPanelGridAuditLog.DataObjectType = Nothing
        Me.UPanelGridAuditLog.DataSource = Nothing
        Me.UPanelGridAuditLog.DataTypeCollection = Nothing
        Me.UPanelGridAuditLog.DC_Postfix = ""
        Me.UPanelGridAuditLog.filteringUIContext = Nothing
        Me.UPanelGridAuditLog.FormatColumnsDict = Nothing
        Me.UPanelGridAuditLog.GridID = Nothing
        Me.UPanelGridAuditLog.GridStatusBar = CType(0, Byte)
        Me.UPanelGridAuditLog.IsLinqDatasource = False
        Me.UPanelGridAuditLog.jePrezeraciMod = False
        Me.UPanelGridAuditLog.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridAuditLog, "UPanelGridAuditLog")
        Me.UPanelGridAuditLog.MaSumary = False
        Me.UPanelGridAuditLog.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridAuditLog.Name = "UPanelGridAuditLog"
        Me.UPanelGridAuditLog.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridAuditLog.NechcemNacitavatPohlady = False
        Me.UPanelGridAuditLog.NechcemSpravuFiltrov = False
        Me.UPanelGridAuditLog.NotSaveRestore = False
        Me.UPanelGridAuditLog.oAplikaciaData = Nothing
        Me.UPanelGridAuditLog.oAplikaciaWin = Nothing
        Me.UPanelGridAuditLog.ObdobiePanelu = Nothing
        Me.UPanelGridAuditLog.Oid = ""
        Me.UPanelGridAuditLog.ParentPanel = Nothing
        Me.UPanelGridAuditLog.PivotForm = Nothing
        Me.UPanelGridAuditLog.PovolDragDropNaPaneli = False
        Me.UPanelGridAuditLog.PriamaTlac = False
        Me.UPanelGridAuditLog.QuickSearchEnabled = False
        Me.UPanelGridAuditLog.RiadkovaEditacia = False
        Me.UPanelGridAuditLog.RokVisible = False
        Me.UPanelGridAuditLog.SchovavatTooBar = False
        Me.UPanelGridAuditLog.SchovavatZalozku = False
        Me.UPanelGridAuditLog.SpravcaRozlozeni = Nothing
        Me.UPanelGridAuditLog.StlpcePostFix = Nothing
        Me.UPanelGridAuditLog.StlpcePostFixPivot = Nothing
        Me.UPanelGridAuditLog.Uow = Nothing
        Me.UPanelGridAuditLog.UseQuickSearch = True
        Me.UPanelGridAuditLog.ZakazKopia = False
        Me.UPanelGridAuditLog.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.AllowHtmlStringInCaption = True
        Me.BLayoutControlItem1.Control = Me.BMemoEditZmeny
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 325)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(525, 122)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(515, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(852, 447)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridAuditLog
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(852, 320)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Inverted = True
        Me.SplitterItem1.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 320)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(852, 5)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.GridControl1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 325)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(852, 122)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'GridAuditLog
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridAuditLog"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditZmeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridAuditLog As ObneDor.Fw.Win.uPanelGridAuditLog
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditZmeny As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
