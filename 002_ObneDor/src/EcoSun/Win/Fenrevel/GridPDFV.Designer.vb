Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPDFV
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPDFV))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.XtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.TabPagePolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageSumar = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageDPH = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageUhrady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageKontaciaFA = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageObjednavky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabTexty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageUdalostiDokladu = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridVe = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridPDFV()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.XtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVe)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1357, 288, 250, 350)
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
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPagePolozky, Me.TabPageSumar, Me.TabPageDPH, Me.TabPageUhrady, Me.TabPageKontaciaFA, Me.TabPageObjednavky, Me.TabPagePoznamka, Me.TabPagePrilohy, Me.BXtraTabTexty, Me.TabPageUdalostiDokladu})
        Me.XtraTabControl1.TabStop = False
        '
        'TabPagePolozky
        '
        Me.TabPagePolozky.ImageOptions.Image = My.Resources.Resources.pol
        Me.TabPagePolozky.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.TabPagePolozky.Name = "TabPagePolozky"
        Me.TabPagePolozky.PageVisibleByUser = True
        Me.TabPagePolozky.PageVisibleOnFirstStart = True
        Me.TabPagePolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePolozky, "TabPagePolozky")
        Me.TabPagePolozky.Visibility = True
        '
        'TabPageSumar
        '
        Me.TabPageSumar.ImageOptions.Image = My.Resources.Resources.pivotgrid_16x16
        Me.TabPageSumar.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.TabPageSumar.Name = "TabPageSumar"
        Me.TabPageSumar.PageVisibleByUser = True
        Me.TabPageSumar.PageVisibleOnFirstStart = True
        Me.TabPageSumar.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageSumar, "TabPageSumar")
        Me.TabPageSumar.Visibility = True
        '
        'TabPageDPH
        '
        Me.TabPageDPH.ImageOptions.Image = My.Resources.Resources.DphDoklad
        Me.TabPageDPH.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.TabPageDPH.Name = "TabPageDPH"
        Me.TabPageDPH.PageVisibleByUser = True
        Me.TabPageDPH.PageVisibleOnFirstStart = True
        Me.TabPageDPH.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageDPH, "TabPageDPH")
        Me.TabPageDPH.Visibility = True
        '
        'TabPageUhrady
        '
        Me.TabPageUhrady.ImageOptions.Image = My.Resources.Resources.uhrady_prijate
        Me.TabPageUhrady.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.TabPageUhrady.Name = "TabPageUhrady"
        Me.TabPageUhrady.PageVisibleByUser = True
        Me.TabPageUhrady.PageVisibleOnFirstStart = True
        Me.TabPageUhrady.RefreshPanelDataOnDeactivate = True
        resources.ApplyResources(Me.TabPageUhrady, "TabPageUhrady")
        Me.TabPageUhrady.Visibility = True
        '
        'TabPageKontaciaFA
        '
        Me.TabPageKontaciaFA.ImageOptions.Image = My.Resources.Resources.kontacia
        Me.TabPageKontaciaFA.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.TabPageKontaciaFA.Name = "TabPageKontaciaFA"
        Me.TabPageKontaciaFA.PageVisibleByUser = True
        Me.TabPageKontaciaFA.PageVisibleOnFirstStart = True
        Me.TabPageKontaciaFA.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageKontaciaFA, "TabPageKontaciaFA")
        Me.TabPageKontaciaFA.Visibility = True
        '
        'TabPageObjednavky
        '
        Me.TabPageObjednavky.ImageOptions.Image = My.Resources.Resources.objd
        Me.TabPageObjednavky.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.TabPageObjednavky.Name = "TabPageObjednavky"
        Me.TabPageObjednavky.PageVisibleByUser = True
        Me.TabPageObjednavky.PageVisibleOnFirstStart = True
        Me.TabPageObjednavky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageObjednavky, "TabPageObjednavky")
        Me.TabPageObjednavky.Visibility = True
        '
        'TabPagePoznamka
        '
        Me.TabPagePoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.TabPagePoznamka.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.TabPagePoznamka.Name = "TabPagePoznamka"
        Me.TabPagePoznamka.PageVisibleByUser = True
        Me.TabPagePoznamka.PageVisibleOnFirstStart = True
        Me.TabPagePoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePoznamka, "TabPagePoznamka")
        Me.TabPagePoznamka.Visibility = True
        '
        'TabPagePrilohy
        '
        Me.TabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.TabPagePrilohy.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.TabPagePrilohy.Name = "TabPagePrilohy"
        Me.TabPagePrilohy.PageVisibleByUser = True
        Me.TabPagePrilohy.PageVisibleOnFirstStart = True
        Me.TabPagePrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePrilohy, "TabPagePrilohy")
        Me.TabPagePrilohy.Visibility = True
        '
        'BXtraTabTexty
        '
        Me.BXtraTabTexty.ImageOptions.Image = My.Resources.Resources.richtext_16x16
        Me.BXtraTabTexty.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.BXtraTabTexty.Name = "BXtraTabTexty"
        Me.BXtraTabTexty.PageVisibleByUser = True
        Me.BXtraTabTexty.PageVisibleOnFirstStart = True
        Me.BXtraTabTexty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabTexty, "BXtraTabTexty")
        Me.BXtraTabTexty.Visibility = True
        '
        'TabPageUdalostiDokladu
        '
        Me.TabPageUdalostiDokladu.ImageOptions.Image = CType(resources.GetObject("TabPageUdalostiDokladu.ImageOptions.Image"), System.Drawing.Image)
        Me.TabPageUdalostiDokladu.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.TabPageUdalostiDokladu.Name = "TabPageUdalostiDokladu"
        Me.TabPageUdalostiDokladu.PageVisibleByUser = True
        Me.TabPageUdalostiDokladu.PageVisibleOnFirstStart = True
        Me.TabPageUdalostiDokladu.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageUdalostiDokladu, "TabPageUdalostiDokladu")
        Me.TabPageUdalostiDokladu.Visibility = True
        '
        'UPanelGridVe
        '
        Me.UPanelGridVe.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVe.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVe.ChangeColumnsDict = Nothing
        Me.UPanelGridVe.DataObjectType = Nothing
        Me.UPanelGridVe.DataSource = Nothing
        Me.UPanelGridVe.DataTypeCollection = Nothing
        Me.UPanelGridVe.DC_Postfix = ""
        Me.UPanelGridVe.filteringUIContext = Nothing
        Me.UPanelGridVe.FormatColumnsDict = Nothing
        Me.UPanelGridVe.GridID = Nothing
        Me.UPanelGridVe.GridStatusBar = 0
        Me.UPanelGridVe.IsLinqDatasource = False
        Me.UPanelGridVe.jePrezeraciMod = False
        Me.UPanelGridVe.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVe, "UPanelGridVe")
        Me.UPanelGridVe.MaSumary = False
        Me.UPanelGridVe.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVe.Name = "UPanelGridVe"
        Me.UPanelGridVe.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVe.NechcemNacitavatPohlady = False
        Me.UPanelGridVe.NechcemSpravuFiltrov = False
        Me.UPanelGridVe.NotSaveRestore = False
        Me.UPanelGridVe.oAplikaciaData = Nothing
        Me.UPanelGridVe.oAplikaciaWin = Nothing
        Me.UPanelGridVe.ObdobiePanelu = Nothing
        Me.UPanelGridVe.Oid = ""
        Me.UPanelGridVe.ParentPanel = Nothing
        Me.UPanelGridVe.PivotForm = Nothing
        Me.UPanelGridVe.PomObjectType = Nothing
        Me.UPanelGridVe.PovolDragDropNaPaneli = False
        Me.UPanelGridVe.PriamaTlac = False
        Me.UPanelGridVe.QuickSearchEnabled = False
        Me.UPanelGridVe.RiadkovaEditacia = False
        Me.UPanelGridVe.RokVisible = False
        Me.UPanelGridVe.SchovavatTooBar = False
        Me.UPanelGridVe.SchovavatZalozku = False
        Me.UPanelGridVe.SpravcaRozlozeni = Nothing
        Me.UPanelGridVe.StlpcePostFix = Nothing
        Me.UPanelGridVe.StlpcePostFixPivot = Nothing
        Me.UPanelGridVe.Uow = Nothing
        Me.UPanelGridVe.UseQuickSearch = True
        Me.UPanelGridVe.ZakazKopia = False
        Me.UPanelGridVe.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem9, Me.SplitterItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(869, 505)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVe
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(869, 279)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.XtraTabControl1
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 284)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(869, 221)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 279)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(869, 5)
        '
        'GridPDFV
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPDFV"
        Me.RokVisible = True
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridVe As uPanelGridPDFV
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents XtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents TabPagePolozky As Fw.Win.bXtraTabPage
    Friend WithEvents TabPageSumar As Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As Fw.Win.bSplitterItem
    Friend WithEvents TabPageDPH As Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePoznamka As Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePrilohy As Fw.Win.bXtraTabPage
    Friend WithEvents TabPageUhrady As Fw.Win.bXtraTabPage
    Friend WithEvents TabPageKontaciaFA As Fw.Win.bXtraTabPage
    Friend WithEvents TabPageObjednavky As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabTexty As Fw.Win.bXtraTabPage
    Friend WithEvents TabPageUdalostiDokladu As Fw.Win.bXtraTabPage
End Class
End Namespace
