Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPDFD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPDFD))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.XtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.TabPageSumar = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageDPH = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageUhrady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageKontaciaFA = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageObjednavky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabTexty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridPe = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridPDFD()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPe)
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
        Me.XtraTabControl1.SelectedTabPage = Me.TabPageSumar
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPagePolozky, Me.TabPageSumar, Me.TabPageDPH, Me.TabPageUhrady, Me.TabPageKontaciaFA, Me.TabPageObjednavky, Me.TabPagePoznamka, Me.TabPagePrilohy, Me.BXtraTabTexty})
        Me.XtraTabControl1.TabStop = False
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
        'UPanelGridPe
        '
        Me.UPanelGridPe.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPe.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPe.ChangeColumnsDict = Nothing
        Me.UPanelGridPe.DataObjectType = Nothing
        Me.UPanelGridPe.DataSource = Nothing
        Me.UPanelGridPe.DataTypeCollection = Nothing
        Me.UPanelGridPe.DC_Postfix = ""
        Me.UPanelGridPe.filteringUIContext = Nothing
        Me.UPanelGridPe.FormatColumnsDict = Nothing
        Me.UPanelGridPe.GridID = Nothing
        Me.UPanelGridPe.GridStatusBar = CType(0, Byte)
        Me.UPanelGridPe.IsLinqDatasource = False
        Me.UPanelGridPe.jePrezeraciMod = False
        Me.UPanelGridPe.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPe, "UPanelGridPe")
        Me.UPanelGridPe.MaSumary = False
        Me.UPanelGridPe.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPe.Name = "UPanelGridPe"
        Me.UPanelGridPe.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPe.NechcemNacitavatPohlady = False
        Me.UPanelGridPe.NechcemSpravuFiltrov = False
        Me.UPanelGridPe.NotSaveRestore = False
        Me.UPanelGridPe.oAplikaciaData = Nothing
        Me.UPanelGridPe.oAplikaciaWin = Nothing
        Me.UPanelGridPe.ObdobiePanelu = Nothing
        Me.UPanelGridPe.Oid = ""
        Me.UPanelGridPe.ParentPanel = Nothing
        Me.UPanelGridPe.PivotForm = Nothing
        Me.UPanelGridPe.PomObjectType = Nothing
        Me.UPanelGridPe.PovolDragDropNaPaneli = False
        Me.UPanelGridPe.PriamaTlac = False
        Me.UPanelGridPe.QuickSearchEnabled = False
        Me.UPanelGridPe.RiadkovaEditacia = False
        Me.UPanelGridPe.RokVisible = False
        Me.UPanelGridPe.SchovavatTooBar = False
        Me.UPanelGridPe.SchovavatZalozku = False
        Me.UPanelGridPe.SpravcaRozlozeni = Nothing
        Me.UPanelGridPe.StlpcePostFix = Nothing
        Me.UPanelGridPe.StlpcePostFixPivot = Nothing
        Me.UPanelGridPe.Uow = Nothing
        Me.UPanelGridPe.UseQuickSearch = True
        Me.UPanelGridPe.ZakazKopia = False
        Me.UPanelGridPe.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem9, Me.SplitterItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(947, 529)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPe
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(947, 292)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.XtraTabControl1
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 297)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(947, 232)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 292)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(947, 5)
        '
        'GridPDFD
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPDFD"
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

    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridPe As ObneDor.EcoSun.Win.Fenrevel.uPanelGridPDFD
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents XtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents TabPageSumar As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents TabPageDPH As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageUhrady As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageKontaciaFA As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageObjednavky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabTexty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePolozky As ObneDor.Fw.Win.bXtraTabPage
End Class
End Namespace
