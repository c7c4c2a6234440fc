Namespace EcoSun.Win.Esc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridVodicESC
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridVodicESC))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.ZalozkyVodica = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabSkolenie = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabOsvedcenie = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPriloha = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabBankovyUcet = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabAdresa = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridVodici1 = New ObneDor.EcoSun.Win.Esc.uPanelGridVodici()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.ZalozkyVodica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ZalozkyVodica.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.ZalozkyVodica)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVodici1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'ZalozkyVodica
        '
        Me.ZalozkyVodica.AllowDrop = True
        resources.ApplyResources(Me.ZalozkyVodica, "ZalozkyVodica")
        Me.ZalozkyVodica.Name = "ZalozkyVodica"
        Me.ZalozkyVodica.NoRestoreFromStorage = False
        Me.ZalozkyVodica.SelectedTabPage = Me.tabSkolenie
        Me.ZalozkyVodica.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabSkolenie, Me.tabOsvedcenie, Me.tabPriloha, Me.tabBankovyUcet, Me.tabAdresa})
        Me.ZalozkyVodica.TabStop = False
        '
        'tabSkolenie
        '
        Me.tabSkolenie.Name = "tabSkolenie"
        Me.tabSkolenie.PageVisibleByUser = True
        Me.tabSkolenie.PageVisibleOnFirstStart = True
        Me.tabSkolenie.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSkolenie, "tabSkolenie")
        Me.tabSkolenie.Visibility = True
        '
        'tabOsvedcenie
        '
        Me.tabOsvedcenie.Name = "tabOsvedcenie"
        Me.tabOsvedcenie.PageVisibleByUser = True
        Me.tabOsvedcenie.PageVisibleOnFirstStart = True
        Me.tabOsvedcenie.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabOsvedcenie, "tabOsvedcenie")
        Me.tabOsvedcenie.Visibility = True
        '
        'tabPriloha
        '
        Me.tabPriloha.Name = "tabPriloha"
        Me.tabPriloha.PageVisibleByUser = True
        Me.tabPriloha.PageVisibleOnFirstStart = True
        Me.tabPriloha.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPriloha, "tabPriloha")
        Me.tabPriloha.Visibility = True
        '
        'tabBankovyUcet
        '
        Me.tabBankovyUcet.Name = "tabBankovyUcet"
        Me.tabBankovyUcet.PageVisibleByUser = True
        Me.tabBankovyUcet.PageVisibleOnFirstStart = True
        Me.tabBankovyUcet.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabBankovyUcet, "tabBankovyUcet")
        Me.tabBankovyUcet.Visibility = True
        '
        'tabAdresa
        '
        Me.tabAdresa.Name = "tabAdresa"
        Me.tabAdresa.PageVisibleByUser = True
        Me.tabAdresa.PageVisibleOnFirstStart = True
        Me.tabAdresa.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabAdresa, "tabAdresa")
        Me.tabAdresa.Visibility = True
        '
        'UPanelGridVodici1
        '
        Me.UPanelGridVodici1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVodici1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVodici1.ChangeColumnsDict = Nothing
        Me.UPanelGridVodici1.DataObjectType = Nothing
        Me.UPanelGridVodici1.DataSource = Nothing
        Me.UPanelGridVodici1.DataTypeCollection = Nothing
        Me.UPanelGridVodici1.DC_Postfix = ""
        Me.UPanelGridVodici1.ExportImport = False
        Me.UPanelGridVodici1.filteringUIContext = Nothing
        Me.UPanelGridVodici1.FormatColumnsDict = Nothing
        Me.UPanelGridVodici1.GridID = Nothing
        Me.UPanelGridVodici1.GridStatusBar = 0
        Me.UPanelGridVodici1.IsLinqDatasource = False
        Me.UPanelGridVodici1.jePrezeraciMod = False
        Me.UPanelGridVodici1.KontrolovatChybneSumare = False
        Me.UPanelGridVodici1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVodici1, "UPanelGridVodici1")
        Me.UPanelGridVodici1.MaSumary = False
        Me.UPanelGridVodici1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVodici1.Name = "UPanelGridVodici1"
        Me.UPanelGridVodici1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVodici1.NechcemNacitavatPohlady = False
        Me.UPanelGridVodici1.NechcemSpravuFiltrov = False
        Me.UPanelGridVodici1.NedavatMesiacDoTextu = False
        Me.UPanelGridVodici1.NotSaveRestore = False
        Me.UPanelGridVodici1.oAplikaciaData = Nothing
        Me.UPanelGridVodici1.oAplikaciaWin = Nothing
        Me.UPanelGridVodici1.ObdobiePanelu = Nothing
        Me.UPanelGridVodici1.Oid = ""
        Me.UPanelGridVodici1.oStlpceHelper = Nothing
        Me.UPanelGridVodici1.ParentPanel = Nothing
        Me.UPanelGridVodici1.PivotForm = Nothing
        Me.UPanelGridVodici1.PomObjectType = Nothing
        Me.UPanelGridVodici1.PovolDragDropNaPaneli = False
        Me.UPanelGridVodici1.PriamaTlac = False
        Me.UPanelGridVodici1.QuickSearchEnabled = False
        Me.UPanelGridVodici1.RiadkovaEditacia = False
        Me.UPanelGridVodici1.RokVisible = False
        Me.UPanelGridVodici1.SchovavatTooBar = False
        Me.UPanelGridVodici1.SchovavatZalozku = False
        Me.UPanelGridVodici1.SpravcaRozlozeni = Nothing
        Me.UPanelGridVodici1.StlpcePostFix = Nothing
        Me.UPanelGridVodici1.StlpcePostFixPivot = Nothing
        Me.UPanelGridVodici1.Uow = Nothing
        Me.UPanelGridVodici1.UseQuickSearch = True
        Me.UPanelGridVodici1.ZakazKopia = False
        Me.UPanelGridVodici1.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(580, 478)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVodici1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(580, 299)
        Me.LayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.ZalozkyVodica
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 299)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(580, 179)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridVodicESC
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridVodicESC"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.ZalozkyVodica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ZalozkyVodica.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridVodici1 As uPanelGridVodici
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents ZalozkyVodica As Fw.Win.bXtraTabControl
    Friend WithEvents tabSkolenie As Fw.Win.bXtraTabPage
    Friend WithEvents tabOsvedcenie As Fw.Win.bXtraTabPage
    Friend WithEvents tabPriloha As Fw.Win.bXtraTabPage
    Friend WithEvents tabBankovyUcet As Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents tabAdresa As Fw.Win.bXtraTabPage
End Class
End Namespace
