<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MapaBingKalendarZariadenia
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MapaBingKalendarZariadenia))
        Me.components = New System.ComponentModel.Container()
        Me.PanelMapaBing = New ObneDor.Fw.Win.uPanelMapaAzure()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridUloha1 = New uPanelGridUloha()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemMapa = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.UPanelKalendarEcoSun1 = New uPanelKalendarEcoSun()
        Me.RepositoryItemAppointmentResource1 = New DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemAppointmentResource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelMapaBing
        '
        Me.PanelMapaBing.Location = New System.Drawing.Point(573, 12)
        Me.PanelMapaBing.MapaTyp = CType(0, ObneDor.Fw.Base.eTypMapa)
        Me.PanelMapaBing.Name = "PanelMapaBing"
        Me.PanelMapaBing.NazovPracovnehoPrvku = Nothing
        Me.PanelMapaBing.oAplikaciaData = Nothing
        Me.PanelMapaBing.oAplikaciaWin = Nothing
        Me.PanelMapaBing.ReadOnly = False
        Me.PanelMapaBing.ReadOnlyPushPins = False
        Me.PanelMapaBing.Size = New System.Drawing.Size(539, 417)
        Me.PanelMapaBing.TabIndex = 0
        Me.PanelMapaBing.TrasaDatumCasZaciatok = New Date(2024, 2, 21, 12, 26, 30, 601)
        Me.PanelMapaBing.VypnutyZoomFitRefresh = False
        Me.PanelMapaBing.ZobrazitPlanovanieTrasy = True
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.UPanelKalendarEcoSun1)
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridUloha1)
        Me.BLayoutControlMain.Controls.Add(Me.PanelMapaBing)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1012, 522, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(1124, 596)
        Me.BLayoutControlMain.TabIndex = 2
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'UPanelGridUloha1
        '
        Me.UPanelGridUloha1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridUloha1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridUloha1.ChangeColumnsDict = Nothing
        Me.UPanelGridUloha1.DataObjectType = Nothing
        Me.UPanelGridUloha1.DataSource = Nothing
        Me.UPanelGridUloha1.DataTypeCollection = Nothing
        Me.UPanelGridUloha1.DC_Postfix = ""
        Me.UPanelGridUloha1.ExportImport = False
        Me.UPanelGridUloha1.filteringUIContext = Nothing
        Me.UPanelGridUloha1.FormatColumnsDict = Nothing
        Me.UPanelGridUloha1.GridID = Nothing
        Me.UPanelGridUloha1.GridStatusBar = 0
        Me.UPanelGridUloha1.IsLinqDatasource = False
        Me.UPanelGridUloha1.jePrezeraciMod = False
        Me.UPanelGridUloha1.KontrolovatChybneSumare = False
        Me.UPanelGridUloha1.LinqIFSource = Nothing
        Me.UPanelGridUloha1.Location = New System.Drawing.Point(12, 443)
        Me.UPanelGridUloha1.MaSumary = False
        Me.UPanelGridUloha1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridUloha1.Name = "UPanelGridUloha1"
        Me.UPanelGridUloha1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridUloha1.NechcemNacitavatPohlady = False
        Me.UPanelGridUloha1.NechcemSpravuFiltrov = False
        Me.UPanelGridUloha1.NedavatMesiacDoTextu = False
        Me.UPanelGridUloha1.NotSaveRestore = False
        Me.UPanelGridUloha1.oAplikaciaData = Nothing
        Me.UPanelGridUloha1.oAplikaciaWin = Nothing
        Me.UPanelGridUloha1.ObdobiePanelu = Nothing
        Me.UPanelGridUloha1.Oid = ""
        Me.UPanelGridUloha1.oStlpceHelper = Nothing
        Me.UPanelGridUloha1.ParentPanel = Nothing
        Me.UPanelGridUloha1.PivotForm = Nothing
        Me.UPanelGridUloha1.PomObjectType = Nothing
        Me.UPanelGridUloha1.PovolDragDropNaPaneli = False
        Me.UPanelGridUloha1.PriamaTlac = False
        Me.UPanelGridUloha1.QuickSearchEnabled = False
        Me.UPanelGridUloha1.RiadkovaEditacia = False
        Me.UPanelGridUloha1.RokVisible = False
        Me.UPanelGridUloha1.SchovavatTooBar = False
        Me.UPanelGridUloha1.SchovavatZalozku = True
        Me.UPanelGridUloha1.Size = New System.Drawing.Size(1100, 141)
        Me.UPanelGridUloha1.SpravcaRozlozeni = Nothing
        Me.UPanelGridUloha1.StlpcePostFix = Nothing
        Me.UPanelGridUloha1.StlpcePostFixPivot = Nothing
        Me.UPanelGridUloha1.TabIndex = 4
        Me.UPanelGridUloha1.Typ = CType(0, ObneDor.EcoSun.Data.eTypPripadu)
        Me.UPanelGridUloha1.Uow = Nothing
        Me.UPanelGridUloha1.UseQuickSearch = True
        Me.UPanelGridUloha1.ZakazKopia = False
        Me.UPanelGridUloha1.ZobrazitBarNadpis = True
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemMapa, Me.BLayoutControlItem1, Me.SplitterItem1, Me.BLayoutControlItem2, Me.SplitterItem2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1124, 596)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemMapa
        '
        Me.BLayoutControlItemMapa.Control = Me.PanelMapaBing
        Me.BLayoutControlItemMapa.Location = New System.Drawing.Point(561, 0)
        Me.BLayoutControlItemMapa.Name = "BLayoutControlItemMapa"
        Me.BLayoutControlItemMapa.Size = New System.Drawing.Size(543, 421)
        Me.BLayoutControlItemMapa.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemMapa.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridUloha1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 431)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(1104, 145)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 421)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(1104, 10)
        '
        'UPanelKalendarEcoSun1
        '
        Me.UPanelKalendarEcoSun1.BSchedulerControlUloha = Nothing
        Me.UPanelKalendarEcoSun1.BSchedulerStorageUloha1 = Nothing
        Me.UPanelKalendarEcoSun1.LayoutNacitany = False
        Me.UPanelKalendarEcoSun1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelKalendarEcoSun1.Name = "UPanelKalendarEcoSun1"
        Me.UPanelKalendarEcoSun1.NazovPracovnehoPrvku = Nothing
        Me.UPanelKalendarEcoSun1.NechcemNacitavatPohlady = False
        Me.UPanelKalendarEcoSun1.oAplikaciaData = Nothing
        Me.UPanelKalendarEcoSun1.oAplikaciaWin = Nothing
        Me.UPanelKalendarEcoSun1.RepositoryItemAppointmentResource1 = Me.RepositoryItemAppointmentResource1
        Me.UPanelKalendarEcoSun1.Size = New System.Drawing.Size(547, 417)
        Me.UPanelKalendarEcoSun1.TabIndex = 5
        Me.UPanelKalendarEcoSun1.ToolBarCasZobrazit = True
        '
        'RepositoryItemAppointmentResource1
        '
        Me.RepositoryItemAppointmentResource1.AutoHeight = False
        Me.RepositoryItemAppointmentResource1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemAppointmentResource1.Name = "RepositoryItemAppointmentResource1"
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.UPanelKalendarEcoSun1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(551, 421)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(551, 0)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(10, 421)
        '
        'MapaBingKalendarZariadenia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1124, 596)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "MapaBingKalendarZariadenia"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMapa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemAppointmentResource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelMapaBing As ObneDor.Fw.Win.uPanelMapaAzure
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItemMapa As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridUloha1 As uPanelGridUloha
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelKalendarEcoSun1 As uPanelKalendarEcoSun
    Private WithEvents RepositoryItemAppointmentResource1 As DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As DevExpress.XtraLayout.SplitterItem
End Class
