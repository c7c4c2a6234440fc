Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridOVPFD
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridOVPFD))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabObjedVystavene = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabSumar = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabDph = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabUhrady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabDokladyFS = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabTexty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageUdalostiDokladu = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageUlohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabSchvalovanie = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridOVPFD = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridOVPFD()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabObjedVystavene, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabObjedVystavene.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabObjedVystavene)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOVPFD)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(498, 324, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BXtraTabObjedVystavene
        '
        Me.BXtraTabObjedVystavene.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabObjedVystavene, "BXtraTabObjedVystavene")
        Me.BXtraTabObjedVystavene.Name = "BXtraTabObjedVystavene"
        Me.BXtraTabObjedVystavene.NoRestoreFromStorage = False
        Me.BXtraTabObjedVystavene.SelectedTabPage = Me.BXtraTabPolozky
        Me.BXtraTabObjedVystavene.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPolozky, Me.BXtraTabSumar, Me.BXtraTabDph, Me.BXtraTabUhrady, Me.BXtraTabPoznamka, Me.BXtraTabPrilohy, Me.BXtraTabDokladyFS, Me.BXtraTabTexty, Me.TabPageUdalostiDokladu, Me.BXtraTabPageUlohy, Me.tabSchvalovanie})
        Me.BXtraTabObjedVystavene.TabStop = False
        '
        'BXtraTabPolozky
        '
        Me.BXtraTabPolozky.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.pol
        Me.BXtraTabPolozky.Name = "BXtraTabPolozky"
        Me.BXtraTabPolozky.PageVisibleByUser = True
        Me.BXtraTabPolozky.PageVisibleOnFirstStart = True
        Me.BXtraTabPolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPolozky, "BXtraTabPolozky")
        Me.BXtraTabPolozky.Visibility = True
        '
        'BXtraTabSumar
        '
        Me.BXtraTabSumar.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.summary_16x16
        Me.BXtraTabSumar.Name = "BXtraTabSumar"
        Me.BXtraTabSumar.PageVisibleByUser = True
        Me.BXtraTabSumar.PageVisibleOnFirstStart = True
        Me.BXtraTabSumar.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabSumar, "BXtraTabSumar")
        Me.BXtraTabSumar.Visibility = True
        '
        'BXtraTabDph
        '
        Me.BXtraTabDph.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.DphDoklad
        Me.BXtraTabDph.Name = "BXtraTabDph"
        Me.BXtraTabDph.PageVisibleByUser = True
        Me.BXtraTabDph.PageVisibleOnFirstStart = False
        Me.BXtraTabDph.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabDph, "BXtraTabDph")
        Me.BXtraTabDph.Visibility = True
        '
        'BXtraTabUhrady
        '
        Me.BXtraTabUhrady.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.uhrady_prijate
        Me.BXtraTabUhrady.Name = "BXtraTabUhrady"
        Me.BXtraTabUhrady.PageVisibleByUser = True
        Me.BXtraTabUhrady.PageVisibleOnFirstStart = True
        Me.BXtraTabUhrady.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabUhrady, "BXtraTabUhrady")
        Me.BXtraTabUhrady.Visibility = True
        '
        'BXtraTabPoznamka
        '
        Me.BXtraTabPoznamka.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.BO_Note
        Me.BXtraTabPoznamka.Name = "BXtraTabPoznamka"
        Me.BXtraTabPoznamka.PageVisibleByUser = True
        Me.BXtraTabPoznamka.PageVisibleOnFirstStart = True
        Me.BXtraTabPoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPoznamka, "BXtraTabPoznamka")
        Me.BXtraTabPoznamka.Visibility = True
        '
        'BXtraTabPrilohy
        '
        Me.BXtraTabPrilohy.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.Paper_Clip
        Me.BXtraTabPrilohy.Name = "BXtraTabPrilohy"
        Me.BXtraTabPrilohy.PageVisibleByUser = True
        Me.BXtraTabPrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPrilohy, "BXtraTabPrilohy")
        Me.BXtraTabPrilohy.Visibility = True
        '
        'BXtraTabDokladyFS
        '
        Me.BXtraTabDokladyFS.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.faktury
        Me.BXtraTabDokladyFS.Name = "BXtraTabDokladyFS"
        Me.BXtraTabDokladyFS.PageVisibleByUser = True
        Me.BXtraTabDokladyFS.PageVisibleOnFirstStart = True
        Me.BXtraTabDokladyFS.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabDokladyFS, "BXtraTabDokladyFS")
        Me.BXtraTabDokladyFS.Visibility = True
        '
        'BXtraTabTexty
        '
        Me.BXtraTabTexty.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.richtext_16x16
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
        Me.TabPageUdalostiDokladu.Name = "TabPageUdalostiDokladu"
        Me.TabPageUdalostiDokladu.PageVisibleByUser = True
        Me.TabPageUdalostiDokladu.PageVisibleOnFirstStart = True
        Me.TabPageUdalostiDokladu.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageUdalostiDokladu, "TabPageUdalostiDokladu")
        Me.TabPageUdalostiDokladu.Visibility = True
        '
        'BXtraTabPageUlohy
        '
        Me.BXtraTabPageUlohy.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.BO_Task
        Me.BXtraTabPageUlohy.Name = "BXtraTabPageUlohy"
        Me.BXtraTabPageUlohy.PageVisibleByUser = True
        Me.BXtraTabPageUlohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPageUlohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageUlohy, "BXtraTabPageUlohy")
        Me.BXtraTabPageUlohy.Visibility = True
        '
        'tabSchvalovanie
        '
        Me.tabSchvalovanie.ImageOptions.Image = CType(resources.GetObject("tabSchvalovanie.ImageOptions.Image"), System.Drawing.Image)
        Me.tabSchvalovanie.Name = "tabSchvalovanie"
        Me.tabSchvalovanie.PageVisibleByUser = True
        Me.tabSchvalovanie.PageVisibleOnFirstStart = True
        Me.tabSchvalovanie.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSchvalovanie, "tabSchvalovanie")
        Me.tabSchvalovanie.Visibility = True
        '
        'UPanelGridOVPFD
        '
        Me.UPanelGridOVPFD.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOVPFD.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridOVPFD.ChangeColumnsDict = Nothing
        Me.UPanelGridOVPFD.DataObjectType = Nothing
        Me.UPanelGridOVPFD.DataSource = Nothing
        Me.UPanelGridOVPFD.DataTypeCollection = Nothing
        Me.UPanelGridOVPFD.DC_Postfix = ""
        Me.UPanelGridOVPFD.ExportImport = False
        Me.UPanelGridOVPFD.filteringUIContext = Nothing
        Me.UPanelGridOVPFD.FormatColumnsDict = Nothing
        Me.UPanelGridOVPFD.GridID = Nothing
        Me.UPanelGridOVPFD.GridStatusBar = ObneDor.Fw.Win.EnumGridStatusBar.Select
        Me.UPanelGridOVPFD.IsLinqDatasource = False
        Me.UPanelGridOVPFD.jePrezeraciMod = False
        Me.UPanelGridOVPFD.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridOVPFD, "UPanelGridOVPFD")
        Me.UPanelGridOVPFD.MaSumary = False
        Me.UPanelGridOVPFD.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridOVPFD.Name = "UPanelGridOVPFD"
        Me.UPanelGridOVPFD.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOVPFD.NechcemNacitavatPohlady = False
        Me.UPanelGridOVPFD.NechcemSpravuFiltrov = False
        Me.UPanelGridOVPFD.NedavatMesiacDoTextu = False
        Me.UPanelGridOVPFD.NotSaveRestore = False
        Me.UPanelGridOVPFD.oAplikaciaData = Nothing
        Me.UPanelGridOVPFD.oAplikaciaWin = Nothing
        Me.UPanelGridOVPFD.ObdobiePanelu = Nothing
        Me.UPanelGridOVPFD.Oid = ""
        Me.UPanelGridOVPFD.oStlpceHelper = Nothing
        Me.UPanelGridOVPFD.ParentPanel = Nothing
        Me.UPanelGridOVPFD.PivotForm = Nothing
        Me.UPanelGridOVPFD.PomObjectType = Nothing
        Me.UPanelGridOVPFD.PovolDragDropNaPaneli = False
        Me.UPanelGridOVPFD.PriamaTlac = False
        Me.UPanelGridOVPFD.QuickSearchEnabled = False
        Me.UPanelGridOVPFD.RiadkovaEditacia = False
        Me.UPanelGridOVPFD.RokVisible = False
        Me.UPanelGridOVPFD.SchovavatTooBar = False
        Me.UPanelGridOVPFD.SchovavatZalozku = False
        Me.UPanelGridOVPFD.SpravcaRozlozeni = Nothing
        Me.UPanelGridOVPFD.StlpcePostFix = Nothing
        Me.UPanelGridOVPFD.StlpcePostFixPivot = Nothing
        Me.UPanelGridOVPFD.Uow = Nothing
        Me.UPanelGridOVPFD.UseQuickSearch = True
        Me.UPanelGridOVPFD.ZakazKopia = False
        Me.UPanelGridOVPFD.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(866, 545)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridOVPFD
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(866, 338)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Inverted = True
        Me.SplitterItem1.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 338)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(866, 10)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BXtraTabObjedVystavene
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 348)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(866, 197)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'GridOVPFD
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridOVPFD"
        Me.RokVisible = True
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabObjedVystavene, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabObjedVystavene.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridOVPFD As ObneDor.EcoSun.Win.Fenrevel.uPanelGridOVPFD
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BXtraTabObjedVystavene As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabSumar As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabDph As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabTexty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabUhrady As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabDokladyFS As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageUdalostiDokladu As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageUlohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabSchvalovanie As ObneDor.Fw.Win.bXtraTabPage
End Class
End Namespace
