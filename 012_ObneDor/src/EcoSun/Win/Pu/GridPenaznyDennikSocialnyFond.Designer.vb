Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPenaznyDennikSocialnyFond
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPenaznyDennikSocialnyFond))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.XtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.TabPagePolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageDPH = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageKontacie = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridPokDok = New ObneDor.EcoSun.Win.Pu.uPanelGridPenaznyDennikDoklad()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.XtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPokDok)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(410, 297, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.XtraTabControl1, "XtraTabControl1")
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.NoRestoreFromStorage = False
        Me.XtraTabControl1.SelectedTabPage = Me.TabPagePolozky
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPagePolozky, Me.TabPageDPH, Me.TabPageKontacie, Me.TabPagePoznamka, Me.tabPrilohy})
        Me.XtraTabControl1.TabStop = False
        '
        'TabPagePolozky
        '
        Me.TabPagePolozky.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.pol
        Me.TabPagePolozky.Name = "TabPagePolozky"
        Me.TabPagePolozky.PageVisibleByUser = True
        Me.TabPagePolozky.PageVisibleOnFirstStart = True
        Me.TabPagePolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePolozky, "TabPagePolozky")
        Me.TabPagePolozky.Visibility = True
        '
        'TabPageDPH
        '
        Me.TabPageDPH.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.DphDoklad
        Me.TabPageDPH.Name = "TabPageDPH"
        Me.TabPageDPH.PageVisibleByUser = True
        Me.TabPageDPH.PageVisibleOnFirstStart = True
        Me.TabPageDPH.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageDPH, "TabPageDPH")
        Me.TabPageDPH.Visibility = True
        '
        'TabPageKontacie
        '
        Me.TabPageKontacie.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.kontacia
        Me.TabPageKontacie.Name = "TabPageKontacie"
        Me.TabPageKontacie.PageVisible = False
        Me.TabPageKontacie.PageVisibleByUser = True
        Me.TabPageKontacie.PageVisibleOnFirstStart = True
        Me.TabPageKontacie.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageKontacie, "TabPageKontacie")
        Me.TabPageKontacie.Visibility = True
        '
        'TabPagePoznamka
        '
        Me.TabPagePoznamka.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.BO_Note
        Me.TabPagePoznamka.Name = "TabPagePoznamka"
        Me.TabPagePoznamka.PageVisible = False
        Me.TabPagePoznamka.PageVisibleByUser = True
        Me.TabPagePoznamka.PageVisibleOnFirstStart = True
        Me.TabPagePoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePoznamka, "TabPagePoznamka")
        Me.TabPagePoznamka.Visibility = True
        '
        'tabPrilohy
        '
        Me.tabPrilohy.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.Paper_Clip
        Me.tabPrilohy.Name = "tabPrilohy"
        Me.tabPrilohy.PageVisibleByUser = True
        Me.tabPrilohy.PageVisibleOnFirstStart = True
        Me.tabPrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPrilohy, "tabPrilohy")
        Me.tabPrilohy.Visibility = True
        '
        'UPanelGridPokDok
        '
        Me.UPanelGridPokDok.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPokDok.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPokDok.ChangeColumnsDict = Nothing
        Me.UPanelGridPokDok.DataObjectType = Nothing
        Me.UPanelGridPokDok.DataSource = Nothing
        Me.UPanelGridPokDok.DataTypeCollection = Nothing
        Me.UPanelGridPokDok.DC_Postfix = ""
        Me.UPanelGridPokDok.ExportImport = False
        Me.UPanelGridPokDok.filteringUIContext = Nothing
        Me.UPanelGridPokDok.FormatColumnsDict = Nothing
        Me.UPanelGridPokDok.GridID = Nothing
        Me.UPanelGridPokDok.GridStatusBar = CType(0, Short)
        Me.UPanelGridPokDok.IsLinqDatasource = False
        Me.UPanelGridPokDok.jePrezeraciMod = False
        Me.UPanelGridPokDok.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPokDok, "UPanelGridPokDok")
        Me.UPanelGridPokDok.MaSumary = False
        Me.UPanelGridPokDok.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPokDok.Name = "UPanelGridPokDok"
        Me.UPanelGridPokDok.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPokDok.NechcemNacitavatPohlady = False
        Me.UPanelGridPokDok.NechcemSpravuFiltrov = False
        Me.UPanelGridPokDok.NedavatMesiacDoTextu = False
        Me.UPanelGridPokDok.NotSaveRestore = False
        Me.UPanelGridPokDok.oAplikaciaData = Nothing
        Me.UPanelGridPokDok.oAplikaciaWin = Nothing
        Me.UPanelGridPokDok.ObdobiePanelu = Nothing
        Me.UPanelGridPokDok.Oid = ""
        Me.UPanelGridPokDok.oStlpceHelper = Nothing
        Me.UPanelGridPokDok.ParentPanel = Nothing
        Me.UPanelGridPokDok.PivotForm = Nothing
        Me.UPanelGridPokDok.PomObjectType = Nothing
        Me.UPanelGridPokDok.PovolDragDropNaPaneli = False
        Me.UPanelGridPokDok.PriamaTlac = False
        Me.UPanelGridPokDok.QuickSearchEnabled = False
        Me.UPanelGridPokDok.RiadkovaEditacia = False
        Me.UPanelGridPokDok.RokVisible = True
        Me.UPanelGridPokDok.SchovavatTooBar = False
        Me.UPanelGridPokDok.SchovavatZalozku = False
        Me.UPanelGridPokDok.SpravcaRozlozeni = Nothing
        Me.UPanelGridPokDok.StlpcePostFix = Nothing
        Me.UPanelGridPokDok.StlpcePostFixPivot = Nothing
        Me.UPanelGridPokDok.Uow = Nothing
        Me.UPanelGridPokDok.UseQuickSearch = True
        Me.UPanelGridPokDok.ZakazKopia = False
        Me.UPanelGridPokDok.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(606, 495)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPokDok
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(606, 272)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.XtraTabControl1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 282)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(606, 213)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 272)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(606, 10)
        '
        'GridPenaznyDennikSocialnyFond
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPenaznyDennikSocialnyFond"
        Me.RokVisible = True
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Protected WithEvents UPanelGridPokDok As ObneDor.EcoSun.Win.Pu.uPanelGridPenaznyDennikDoklad
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents XtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents TabPagePolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageDPH As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageKontacie As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents tabPrilohy As ObneDor.Fw.Win.bXtraTabPage
End Class
End Namespace
