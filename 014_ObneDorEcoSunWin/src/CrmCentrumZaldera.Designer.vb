<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CrmCentrumZaldera
    Inherits bXtraFormEcoSun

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CrmCentrumZaldera))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New Fw.Win.bXtraTabControl()
        Me.BXtraTabPagePrehliadky = New Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoruchy = New Fw.Win.bXtraTabPage()
        Me.AppointmentLabelEdit1 = New DevExpress.XtraScheduler.UI.AppointmentLabelEdit()
        Me.BDateNavigator1 = New Fw.Win.bDateNavigator()
        Me.PdfViewer1 = New DevExpress.XtraPdfViewer.PdfViewer()
        Me.UPanelGridUlohy = New ObneDor.EcoSun.Win.uPanelGridUloha()
        Me.UPanelGridKalendar = New ObneDor.EcoSun.Win.uPanelKalendarEcoSun()
        Me.RepositoryItemAppointmentResource1 = New DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource()
        Me.LayoutPDFViewer = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New Fw.Win.bSplitterItem()
        Me.SplitterItem2 = New Fw.Win.bSplitterItem()
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.BSplitterItem1 = New Fw.Win.bSplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.AppointmentLabelEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateNavigator1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemAppointmentResource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPDFViewer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.AppointmentLabelEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BDateNavigator1)
        Me.BLayoutControl1.Controls.Add(Me.PdfViewer1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridUlohy)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKalendar)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutPDFViewer})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(737, 46, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPagePrehliadky
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPagePrehliadky, Me.BXtraTabPagePoruchy})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPagePrehliadky
        '
        Me.BXtraTabPagePrehliadky.Name = "BXtraTabPagePrehliadky"
        Me.BXtraTabPagePrehliadky.PageVisibleByUser = True
        Me.BXtraTabPagePrehliadky.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrehliadky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePrehliadky, "BXtraTabPagePrehliadky")
        Me.BXtraTabPagePrehliadky.Visibility = True
        '
        'BXtraTabPagePoruchy
        '
        Me.BXtraTabPagePoruchy.Name = "BXtraTabPagePoruchy"
        Me.BXtraTabPagePoruchy.PageVisibleByUser = True
        Me.BXtraTabPagePoruchy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoruchy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePoruchy, "BXtraTabPagePoruchy")
        Me.BXtraTabPagePoruchy.Visibility = True
        '
        'AppointmentLabelEdit1
        '
        resources.ApplyResources(Me.AppointmentLabelEdit1, "AppointmentLabelEdit1")
        Me.AppointmentLabelEdit1.Name = "AppointmentLabelEdit1"
        Me.AppointmentLabelEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("AppointmentLabelEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.AppointmentLabelEdit1.StyleController = Me.BLayoutControl1
        '
        'BDateNavigator1
        '
        Me.BDateNavigator1.CalendarAppearance.DayCellSpecial.FontStyleDelta = CType(resources.GetObject("BDateNavigator1.CalendarAppearance.DayCellSpecial.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BDateNavigator1.CalendarAppearance.DayCellSpecial.Options.UseFont = True
        Me.BDateNavigator1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateNavigator1.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateNavigator1.FirstDayOfWeek = System.DayOfWeek.Monday
        resources.ApplyResources(Me.BDateNavigator1, "BDateNavigator1")
        Me.BDateNavigator1.Name = "BDateNavigator1"
        Me.BDateNavigator1.StyleController = Me.BLayoutControl1
        '
        'PdfViewer1
        '
        resources.ApplyResources(Me.PdfViewer1, "PdfViewer1")
        Me.PdfViewer1.Name = "PdfViewer1"
        '
        'UPanelGridUlohy
        '
        Me.UPanelGridUlohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridUlohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridUlohy.ChangeColumnsDict = Nothing
        Me.UPanelGridUlohy.DataObjectType = Nothing
        Me.UPanelGridUlohy.DataSource = Nothing
        Me.UPanelGridUlohy.DataTypeCollection = Nothing
        Me.UPanelGridUlohy.DC_Postfix = ""
        Me.UPanelGridUlohy.ExportImport = False
        Me.UPanelGridUlohy.FilteringUIContext = Nothing
        Me.UPanelGridUlohy.FormatColumnsDict = Nothing
        Me.UPanelGridUlohy.GridID = Nothing
        Me.UPanelGridUlohy.GridStatusBar = ObneDor.Fw.Win.Moznosti.Predvolene
        Me.UPanelGridUlohy.IsLinqDatasource = False
        Me.UPanelGridUlohy.jePrezeraciMod = False
        Me.UPanelGridUlohy.KontrolovatChybneSumare = False
        Me.UPanelGridUlohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridUlohy, "UPanelGridUlohy")
        Me.UPanelGridUlohy.MaSumary = False
        Me.UPanelGridUlohy.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridUlohy.Name = "UPanelGridUlohy"
        Me.UPanelGridUlohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridUlohy.NechcemNacitavatPohlady = False
        Me.UPanelGridUlohy.NechcemSpravuFiltrov = False
        Me.UPanelGridUlohy.NedavatMesiacDoTextu = False
        Me.UPanelGridUlohy.NotSaveRestore = False
        Me.UPanelGridUlohy.oAplikaciaData = Nothing
        Me.UPanelGridUlohy.oAplikaciaWin = Nothing
        Me.UPanelGridUlohy.ObdobiePanelu = Nothing
        Me.UPanelGridUlohy.Oid = ""
        Me.UPanelGridUlohy.oStlpceHelper = Nothing
        Me.UPanelGridUlohy.ParentPanel = Nothing
        Me.UPanelGridUlohy.PivotForm = Nothing
        Me.UPanelGridUlohy.PomObjectType = Nothing
        Me.UPanelGridUlohy.PovolDragDropNaPaneli = False
        Me.UPanelGridUlohy.PriamaTlac = False
        Me.UPanelGridUlohy.QuickSearchEnabled = False
        Me.UPanelGridUlohy.RiadkovaEditacia = False
        Me.UPanelGridUlohy.RokVisible = False
        Me.UPanelGridUlohy.SchovavatTooBar = False
        Me.UPanelGridUlohy.SchovavatZalozku = True
        Me.UPanelGridUlohy.SpravcaRozlozeni = Nothing
        Me.UPanelGridUlohy.StlpcePostFix = Nothing
        Me.UPanelGridUlohy.StlpcePostFixPivot = Nothing
        Me.UPanelGridUlohy.Typ = ObneDor.EcoSun.Data.eTypPripadu.Zamestnanec
        Me.UPanelGridUlohy.Uow = Nothing
        Me.UPanelGridUlohy.UseQuickSearch = True
        Me.UPanelGridUlohy.ZakazKopia = False
        Me.UPanelGridUlohy.ZobrazitBarNadpis = True
        '
        'UPanelGridKalendar
        '
        Me.UPanelGridKalendar.BSchedulerControlUloha = Nothing
        Me.UPanelGridKalendar.BSchedulerStorageUloha1 = Nothing
        Me.UPanelGridKalendar.LayoutNacitany = False
        resources.ApplyResources(Me.UPanelGridKalendar, "UPanelGridKalendar")
        Me.UPanelGridKalendar.Name = "UPanelGridKalendar"
        Me.UPanelGridKalendar.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKalendar.NechcemNacitavatPohlady = False
        Me.UPanelGridKalendar.oAplikaciaData = Nothing
        Me.UPanelGridKalendar.oAplikaciaWin = Nothing
        Me.UPanelGridKalendar.RepositoryItemAppointmentResource1 = Me.RepositoryItemAppointmentResource1
        Me.UPanelGridKalendar.ToolBarCasZobrazit = True
        '
        'RepositoryItemAppointmentResource1
        '
        resources.ApplyResources(Me.RepositoryItemAppointmentResource1, "RepositoryItemAppointmentResource1")
        Me.RepositoryItemAppointmentResource1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemAppointmentResource1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemAppointmentResource1.Name = "RepositoryItemAppointmentResource1"
        '
        'LayoutPDFViewer
        '
        Me.LayoutPDFViewer.Control = Me.PdfViewer1
        resources.ApplyResources(Me.LayoutPDFViewer, "LayoutPDFViewer")
        Me.LayoutPDFViewer.Location = New System.Drawing.Point(574, 229)
        Me.LayoutPDFViewer.Name = "LayoutPDFViewer"
        Me.LayoutPDFViewer.Size = New System.Drawing.Size(219, 273)
        Me.LayoutPDFViewer.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutPDFViewer.TextVisible = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(799, 533)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup2.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.SplitterItem1, Me.SplitterItem2, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BSplitterItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(799, 533)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridKalendar
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(583, 303)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup3.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup3.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 313)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(346, 193)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BXtraTabControl1
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(340, 166)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup4.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup4.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup4.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(356, 313)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(437, 193)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridUlohy
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(431, 166)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 303)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(793, 10)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem2, "SplitterItem2")
        Me.SplitterItem2.Location = New System.Drawing.Point(346, 313)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(10, 193)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BDateNavigator1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(593, 30)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(200, 273)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.AppointmentLabelEdit1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(593, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(200, 30)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(50, 13)
        '
        'BSplitterItem1
        '
        Me.BSplitterItem1.AllowHotTrack = True
        Me.BSplitterItem1.Location = New System.Drawing.Point(583, 0)
        Me.BSplitterItem1.Name = "BSplitterItem1"
        Me.BSplitterItem1.Size = New System.Drawing.Size(10, 303)
        '
        'CrmCentrumZaldera
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "CrmCentrumZaldera"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.AppointmentLabelEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateNavigator1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemAppointmentResource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPDFViewer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridKalendar As uPanelKalendarEcoSun
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridUlohy As uPanelGridUloha
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As Fw.Win.bSplitterItem
    Friend WithEvents PdfViewer1 As DevExpress.XtraPdfViewer.PdfViewer
    Friend WithEvents LayoutPDFViewer As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateNavigator1 As Fw.Win.bDateNavigator
    Private WithEvents RepositoryItemAppointmentResource1 As DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents AppointmentLabelEdit1 As DevExpress.XtraScheduler.UI.AppointmentLabelEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPagePrehliadky As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoruchy As Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSplitterItem1 As Fw.Win.bSplitterItem
End Class
