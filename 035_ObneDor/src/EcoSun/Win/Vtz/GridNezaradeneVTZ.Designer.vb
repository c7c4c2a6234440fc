Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridNezaradeneVTZ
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
        Dim ResourceManager1 As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridNezaradeneVTZ))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPagePrehliadky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoruchy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageHarmonogram = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePolozkyZariadenia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageDokumentacia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageObsluha = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageMaterial = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridZariadenieNezaradene = New ObneDor.EcoSun.Win.Vtz.uPanelGridZariadenieNezaradene()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.BXtraTabPageTechnickeParametre = New ObneDor.Fw.Win.bXtraTabPage()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZariadenieNezaradene)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(839, 337, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(784, 561)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(5, 287)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPagePrehliadky
        Me.BXtraTabControl1.Size = New System.Drawing.Size(774, 269)
        Me.BXtraTabControl1.TabIndex = 5
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPagePrehliadky, Me.BXtraTabPagePoruchy, Me.BXtraTabPagePrilohy, Me.BXtraTabPagePoznamky, Me.BXtraTabPageHarmonogram, Me.BXtraTabPagePolozkyZariadenia, Me.BXtraTabPageTechnickeParametre, Me.BXtraTabPageDokumentacia, Me.BXtraTabPageObsluha, Me.BXtraTabPageMaterial})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPagePrehliadky
        '
        Me.BXtraTabPagePrehliadky.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.calendar_execute
        Me.BXtraTabPagePrehliadky.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.BXtraTabPagePrehliadky.Name = "BXtraTabPagePrehliadky"
        Me.BXtraTabPagePrehliadky.PageVisibleByUser = True
        Me.BXtraTabPagePrehliadky.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrehliadky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrehliadky.Size = New System.Drawing.Size(768, 238)
        Me.BXtraTabPagePrehliadky.Text = "Prehliadky"
        Me.BXtraTabPagePrehliadky.Visibility = True
        '
        'BXtraTabPagePoruchy
        '
        Me.BXtraTabPagePoruchy.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.Poruchy
        Me.BXtraTabPagePoruchy.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.BXtraTabPagePoruchy.Name = "BXtraTabPagePoruchy"
        Me.BXtraTabPagePoruchy.PageVisibleByUser = True
        Me.BXtraTabPagePoruchy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoruchy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoruchy.Size = New System.Drawing.Size(768, 238)
        Me.BXtraTabPagePoruchy.Text = "Poruchy"
        Me.BXtraTabPagePoruchy.Visibility = True
        '
        'BXtraTabPagePrilohy
        '
        Me.BXtraTabPagePrilohy.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.Paper_Clip
        Me.BXtraTabPagePrilohy.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        Me.BXtraTabPagePrilohy.PageVisibleByUser = True
        Me.BXtraTabPagePrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrilohy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrilohy.Size = New System.Drawing.Size(768, 238)
        Me.BXtraTabPagePrilohy.Text = "Prílohy"
        Me.BXtraTabPagePrilohy.Visibility = True
        '
        'BXtraTabPagePoznamky
        '
        Me.BXtraTabPagePoznamky.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.BO_Note
        Me.BXtraTabPagePoznamky.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.BXtraTabPagePoznamky.Name = "BXtraTabPagePoznamky"
        Me.BXtraTabPagePoznamky.PageVisibleByUser = True
        Me.BXtraTabPagePoznamky.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoznamky.Size = New System.Drawing.Size(768, 238)
        Me.BXtraTabPagePoznamky.Text = "Poznámky"
        Me.BXtraTabPagePoznamky.Visibility = True
        '
        'BXtraTabPageHarmonogram
        '
        Me.BXtraTabPageHarmonogram.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.Schedule
        Me.BXtraTabPageHarmonogram.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.BXtraTabPageHarmonogram.Name = "BXtraTabPageHarmonogram"
        Me.BXtraTabPageHarmonogram.PageVisibleByUser = True
        Me.BXtraTabPageHarmonogram.PageVisibleOnFirstStart = True
        Me.BXtraTabPageHarmonogram.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageHarmonogram.Size = New System.Drawing.Size(768, 238)
        Me.BXtraTabPageHarmonogram.Text = "Harmonogram prehliadok"
        Me.BXtraTabPageHarmonogram.Visibility = True
        '
        'BXtraTabPagePolozkyZariadenia
        '
        Me.BXtraTabPagePolozkyZariadenia.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.BO_Product_Group
        Me.BXtraTabPagePolozkyZariadenia.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.BXtraTabPagePolozkyZariadenia.Name = "BXtraTabPagePolozkyZariadenia"
        Me.BXtraTabPagePolozkyZariadenia.PageVisibleByUser = True
        Me.BXtraTabPagePolozkyZariadenia.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePolozkyZariadenia.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePolozkyZariadenia.Size = New System.Drawing.Size(768, 238)
        Me.BXtraTabPagePolozkyZariadenia.Text = "Položky zariadenia"
        Me.BXtraTabPagePolozkyZariadenia.Visibility = True
        '
        'BXtraTabPageDokumentacia
        '
        Me.BXtraTabPageDokumentacia.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.Attachment
        Me.BXtraTabPageDokumentacia.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.BXtraTabPageDokumentacia.Name = "BXtraTabPageDokumentacia"
        Me.BXtraTabPageDokumentacia.PageVisibleByUser = True
        Me.BXtraTabPageDokumentacia.PageVisibleOnFirstStart = True
        Me.BXtraTabPageDokumentacia.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageDokumentacia.Size = New System.Drawing.Size(768, 238)
        Me.BXtraTabPageDokumentacia.Text = "Technická dokumentácia"
        Me.BXtraTabPageDokumentacia.Visibility = True
        '
        'BXtraTabPageObsluha
        '
        Me.BXtraTabPageObsluha.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.Members
        Me.BXtraTabPageObsluha.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.BXtraTabPageObsluha.Name = "BXtraTabPageObsluha"
        Me.BXtraTabPageObsluha.PageVisibleByUser = True
        Me.BXtraTabPageObsluha.PageVisibleOnFirstStart = True
        Me.BXtraTabPageObsluha.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageObsluha.Size = New System.Drawing.Size(768, 238)
        Me.BXtraTabPageObsluha.Text = "Obsluha zariadenia"
        Me.BXtraTabPageObsluha.Visibility = True
        '
        'BXtraTabPageMaterial
        '
        Me.BXtraTabPageMaterial.ImageOptions.Image = CType(ResourceManager1.GetObject("BXtraTabPageMaterial.ImageOptions.Image"), System.Drawing.Image)
        Me.BXtraTabPageMaterial.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.BXtraTabPageMaterial.Name = "BXtraTabPageMaterial"
        Me.BXtraTabPageMaterial.PageVisibleByUser = True
        Me.BXtraTabPageMaterial.PageVisibleOnFirstStart = True
        Me.BXtraTabPageMaterial.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageMaterial.Size = New System.Drawing.Size(768, 238)
        Me.BXtraTabPageMaterial.Text = "Materiál"
        Me.BXtraTabPageMaterial.Visibility = True
        '
        'UPanelGridZariadenieNezaradene
        '
        Me.UPanelGridZariadenieNezaradene.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZariadenieNezaradene.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZariadenieNezaradene.ChangeColumnsDict = Nothing
        Me.UPanelGridZariadenieNezaradene.DataObjectType = Nothing
        Me.UPanelGridZariadenieNezaradene.DataSource = Nothing
        Me.UPanelGridZariadenieNezaradene.DataTypeCollection = Nothing
        Me.UPanelGridZariadenieNezaradene.DC_Postfix = ""
        Me.UPanelGridZariadenieNezaradene.filteringUIContext = Nothing
        Me.UPanelGridZariadenieNezaradene.FormatColumnsDict = Nothing
        Me.UPanelGridZariadenieNezaradene.GridID = Nothing
        Me.UPanelGridZariadenieNezaradene.GridStatusBar = ObneDor.Fw.Win.GridStatusBarItems.Zobrazit
        Me.UPanelGridZariadenieNezaradene.IsLinqDatasource = False
        Me.UPanelGridZariadenieNezaradene.jePrezeraciMod = False
        Me.UPanelGridZariadenieNezaradene.LinqIFSource = Nothing
        Me.UPanelGridZariadenieNezaradene.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridZariadenieNezaradene.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridZariadenieNezaradene.MaSumary = False
        Me.UPanelGridZariadenieNezaradene.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZariadenieNezaradene.Name = "UPanelGridZariadenieNezaradene"
        Me.UPanelGridZariadenieNezaradene.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZariadenieNezaradene.NechcemNacitavatPohlady = False
        Me.UPanelGridZariadenieNezaradene.NechcemSpravuFiltrov = False
        Me.UPanelGridZariadenieNezaradene.NedavatMesiacDoTextu = False
        Me.UPanelGridZariadenieNezaradene.NotSaveRestore = False
        Me.UPanelGridZariadenieNezaradene.oAplikaciaData = Nothing
        Me.UPanelGridZariadenieNezaradene.oAplikaciaWin = Nothing
        Me.UPanelGridZariadenieNezaradene.ObdobiePanelu = Nothing
        Me.UPanelGridZariadenieNezaradene.Oid = ""
        Me.UPanelGridZariadenieNezaradene.ParentPanel = Nothing
        Me.UPanelGridZariadenieNezaradene.PivotForm = Nothing
        Me.UPanelGridZariadenieNezaradene.PomObjectType = Nothing
        Me.UPanelGridZariadenieNezaradene.PovolDragDropNaPaneli = False
        Me.UPanelGridZariadenieNezaradene.PriamaTlac = False
        Me.UPanelGridZariadenieNezaradene.QuickSearchEnabled = False
        Me.UPanelGridZariadenieNezaradene.RiadkovaEditacia = False
        Me.UPanelGridZariadenieNezaradene.RokVisible = False
        Me.UPanelGridZariadenieNezaradene.SchovavatTooBar = False
        Me.UPanelGridZariadenieNezaradene.SchovavatZalozku = True
        Me.UPanelGridZariadenieNezaradene.Size = New System.Drawing.Size(774, 267)
        Me.UPanelGridZariadenieNezaradene.SpravcaRozlozeni = Nothing
        Me.UPanelGridZariadenieNezaradene.StlpcePostFix = Nothing
        Me.UPanelGridZariadenieNezaradene.StlpcePostFixPivot = Nothing
        Me.UPanelGridZariadenieNezaradene.TabIndex = 4
        Me.UPanelGridZariadenieNezaradene.Uow = Nothing
        Me.UPanelGridZariadenieNezaradene.UseQuickSearch = True
        Me.UPanelGridZariadenieNezaradene.ZakazKopia = False
        Me.UPanelGridZariadenieNezaradene.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 561)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridZariadenieNezaradene
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(784, 277)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BXtraTabControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 282)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(784, 279)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Inverted = True
        Me.SplitterItem1.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 277)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(784, 5)
        '
        'BXtraTabPageTechnickeParametre
        '
        Me.BXtraTabPageTechnickeParametre.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.options
        Me.BXtraTabPageTechnickeParametre.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.BXtraTabPageTechnickeParametre.Name = "BXtraTabPageTechnickeParametre"
        Me.BXtraTabPageTechnickeParametre.PageVisibleByUser = True
        Me.BXtraTabPageTechnickeParametre.PageVisibleOnFirstStart = True
        Me.BXtraTabPageTechnickeParametre.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageTechnickeParametre.Size = New System.Drawing.Size(0, 0)
        Me.BXtraTabPageTechnickeParametre.Text = "Technické parametre"
        Me.BXtraTabPageTechnickeParametre.Visibility = True
        '
        'GridNezaradeneVTZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridNezaradeneVTZ"
        Me.Text = "Nezaradené VTZ"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPagePrehliadky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoruchy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents UPanelGridZariadenieNezaradene As ObneDor.EcoSun.Win.Vtz.uPanelGridZariadenieNezaradene
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoznamky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageHarmonogram As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePolozkyZariadenia As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageDokumentacia As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageObsluha As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageMaterial As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents BXtraTabPageTechnickeParametre As ObneDor.Fw.Win.bXtraTabPage
End Class
End Namespace
