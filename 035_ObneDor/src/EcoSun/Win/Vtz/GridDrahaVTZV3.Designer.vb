Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridDrahaVTZV3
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
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPagePrehliadky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoruchy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageHarmonogram = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageTechnickeParametre = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageDokumentacia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageObsluha = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePripojeneZariadenia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageNedostatky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageObrazky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridZariadenieDraha = New ObneDor.EcoSun.Win.Vtz.uPanelGridZariadenieDraha()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZariadenieDraha)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(839, 337, 450, 400))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(784, 561)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(5, 292)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPagePrehliadky
        Me.BXtraTabControl1.Size = New System.Drawing.Size(774, 264)
        Me.BXtraTabControl1.TabIndex = 5
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPagePrehliadky, Me.BXtraTabPageNedostatky, Me.BXtraTabPagePoruchy, Me.BXtraTabPageHarmonogram, Me.BXtraTabPagePripojeneZariadenia, Me.BXtraTabPageTechnickeParametre, Me.BXtraTabPageObsluha, Me.BXtraTabPagePoznamky, Me.BXtraTabPagePrilohy, Me.BXtraTabPageDokumentacia, Me.BXtraTabPageObrazky})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPagePrehliadky
        '
        Me.BXtraTabPagePrehliadky.ImageOptions.Image = My.Resources.Resources.calendar_execute
        Me.BXtraTabPagePrehliadky.Name = "BXtraTabPagePrehliadky"
        Me.BXtraTabPagePrehliadky.PageVisibleByUser = True
        Me.BXtraTabPagePrehliadky.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrehliadky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrehliadky.Size = New System.Drawing.Size(772, 236)
        Me.BXtraTabPagePrehliadky.Text = "Prehliadky"
        Me.BXtraTabPagePrehliadky.Visibility = True
        '
        'BXtraTabPagePoruchy
        '
        Me.BXtraTabPagePoruchy.ImageOptions.Image = My.Resources.Resources.Poruchy
        Me.BXtraTabPagePoruchy.Name = "BXtraTabPagePoruchy"
        Me.BXtraTabPagePoruchy.PageVisibleByUser = True
        Me.BXtraTabPagePoruchy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoruchy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoruchy.Size = New System.Drawing.Size(772, 236)
        Me.BXtraTabPagePoruchy.Text = "Poruchy"
        Me.BXtraTabPagePoruchy.Visibility = True
        '
        'BXtraTabPagePrilohy
        '
        Me.BXtraTabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        Me.BXtraTabPagePrilohy.PageVisibleByUser = True
        Me.BXtraTabPagePrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrilohy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrilohy.Size = New System.Drawing.Size(772, 236)
        Me.BXtraTabPagePrilohy.Text = "Prílohy"
        Me.BXtraTabPagePrilohy.Visibility = True
        '
        'BXtraTabPagePoznamky
        '
        Me.BXtraTabPagePoznamky.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.BXtraTabPagePoznamky.Name = "BXtraTabPagePoznamky"
        Me.BXtraTabPagePoznamky.PageVisibleByUser = True
        Me.BXtraTabPagePoznamky.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoznamky.Size = New System.Drawing.Size(772, 236)
        Me.BXtraTabPagePoznamky.Text = "Poznámky"
        Me.BXtraTabPagePoznamky.Visibility = True
        '
        'BXtraTabPageHarmonogram
        '
        Me.BXtraTabPageHarmonogram.ImageOptions.Image = My.Resources.Resources.Schedule
        Me.BXtraTabPageHarmonogram.Name = "BXtraTabPageHarmonogram"
        Me.BXtraTabPageHarmonogram.PageVisibleByUser = True
        Me.BXtraTabPageHarmonogram.PageVisibleOnFirstStart = True
        Me.BXtraTabPageHarmonogram.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageHarmonogram.Size = New System.Drawing.Size(772, 236)
        Me.BXtraTabPageHarmonogram.Text = "Harmonogram prehliadok"
        Me.BXtraTabPageHarmonogram.Visibility = True
        '
        'BXtraTabPageTechnickeParametre
        '
        Me.BXtraTabPageTechnickeParametre.ImageOptions.Image = My.Resources.Resources.options
        Me.BXtraTabPageTechnickeParametre.Name = "BXtraTabPageTechnickeParametre"
        Me.BXtraTabPageTechnickeParametre.PageVisibleByUser = True
        Me.BXtraTabPageTechnickeParametre.PageVisibleOnFirstStart = True
        Me.BXtraTabPageTechnickeParametre.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageTechnickeParametre.Size = New System.Drawing.Size(772, 236)
        Me.BXtraTabPageTechnickeParametre.Text = "Technické parametre"
        Me.BXtraTabPageTechnickeParametre.Visibility = True
        '
        'BXtraTabPageDokumentacia
        '
        Me.BXtraTabPageDokumentacia.ImageOptions.Image = My.Resources.Resources.Attachment
        Me.BXtraTabPageDokumentacia.Name = "BXtraTabPageDokumentacia"
        Me.BXtraTabPageDokumentacia.PageVisibleByUser = True
        Me.BXtraTabPageDokumentacia.PageVisibleOnFirstStart = True
        Me.BXtraTabPageDokumentacia.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageDokumentacia.Size = New System.Drawing.Size(772, 236)
        Me.BXtraTabPageDokumentacia.Text = "Technická dokumentácia"
        Me.BXtraTabPageDokumentacia.Visibility = True
        '
        'BXtraTabPageObsluha
        '
        Me.BXtraTabPageObsluha.ImageOptions.Image = My.Resources.Resources.Members
        Me.BXtraTabPageObsluha.Name = "BXtraTabPageObsluha"
        Me.BXtraTabPageObsluha.PageVisibleByUser = True
        Me.BXtraTabPageObsluha.PageVisibleOnFirstStart = True
        Me.BXtraTabPageObsluha.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageObsluha.Size = New System.Drawing.Size(772, 236)
        Me.BXtraTabPageObsluha.Text = "Obsluha zariadenia"
        Me.BXtraTabPageObsluha.Visibility = True
        '
        'BXtraTabPagePripojeneZariadenia
        '
        Me.BXtraTabPagePripojeneZariadenia.ImageOptions.Image = My.Resources.Resources.VTZ_PolozkyZariadenia
        Me.BXtraTabPagePripojeneZariadenia.Name = "BXtraTabPagePripojeneZariadenia"
        Me.BXtraTabPagePripojeneZariadenia.PageVisibleByUser = True
        Me.BXtraTabPagePripojeneZariadenia.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePripojeneZariadenia.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePripojeneZariadenia.Size = New System.Drawing.Size(772, 236)
        Me.BXtraTabPagePripojeneZariadenia.Text = "Pripojené zariadenia"
        Me.BXtraTabPagePripojeneZariadenia.Visibility = True
        '
        'BXtraTabPageNedostatky
        '
        Me.BXtraTabPageNedostatky.ImageOptions.Image = My.Resources.Resources.warning
        Me.BXtraTabPageNedostatky.Name = "BXtraTabPageNedostatky"
        Me.BXtraTabPageNedostatky.PageVisibleByUser = True
        Me.BXtraTabPageNedostatky.PageVisibleOnFirstStart = True
        Me.BXtraTabPageNedostatky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageNedostatky.Size = New System.Drawing.Size(772, 236)
        Me.BXtraTabPageNedostatky.Text = "Nedostatky"
        Me.BXtraTabPageNedostatky.Visibility = True
        '
        'BXtraTabPageObrazky
        '
        Me.BXtraTabPageObrazky.ImageOptions.Image = My.Resources.Resources.picture
        Me.BXtraTabPageObrazky.Name = "BXtraTabPageObrazky"
        Me.BXtraTabPageObrazky.PageVisibleByUser = True
        Me.BXtraTabPageObrazky.PageVisibleOnFirstStart = True
        Me.BXtraTabPageObrazky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageObrazky.Size = New System.Drawing.Size(772, 236)
        Me.BXtraTabPageObrazky.Text = "Obrazky"
        Me.BXtraTabPageObrazky.Visibility = True
        '
        'UPanelGridZariadenieDraha
        '
        Me.UPanelGridZariadenieDraha.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZariadenieDraha.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZariadenieDraha.ChangeColumnsDict = Nothing
        Me.UPanelGridZariadenieDraha.DataObjectType = Nothing
        Me.UPanelGridZariadenieDraha.DataSource = Nothing
        Me.UPanelGridZariadenieDraha.DataTypeCollection = Nothing
        Me.UPanelGridZariadenieDraha.DC_Postfix = ""
        Me.UPanelGridZariadenieDraha.ExportImport = False
        Me.UPanelGridZariadenieDraha.filteringUIContext = Nothing
        Me.UPanelGridZariadenieDraha.FormatColumnsDict = Nothing
        Me.UPanelGridZariadenieDraha.GridID = Nothing
        Me.UPanelGridZariadenieDraha.GridStatusBar = ObneDor.Fw.Win.GridStatusBarItems.Standard
        Me.UPanelGridZariadenieDraha.IsLinqDatasource = False
        Me.UPanelGridZariadenieDraha.jePrezeraciMod = False
        Me.UPanelGridZariadenieDraha.KontrolovatChybneSumare = False
        Me.UPanelGridZariadenieDraha.LinqIFSource = Nothing
        Me.UPanelGridZariadenieDraha.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridZariadenieDraha.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridZariadenieDraha.MaSumary = False
        Me.UPanelGridZariadenieDraha.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZariadenieDraha.Name = "UPanelGridZariadenieDraha"
        Me.UPanelGridZariadenieDraha.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZariadenieDraha.NechcemNacitavatPohlady = False
        Me.UPanelGridZariadenieDraha.NechcemSpravuFiltrov = False
        Me.UPanelGridZariadenieDraha.NedavatMesiacDoTextu = False
        Me.UPanelGridZariadenieDraha.NotSaveRestore = False
        Me.UPanelGridZariadenieDraha.oAplikaciaData = Nothing
        Me.UPanelGridZariadenieDraha.oAplikaciaWin = Nothing
        Me.UPanelGridZariadenieDraha.ObdobiePanelu = Nothing
        Me.UPanelGridZariadenieDraha.Oid = ""
        Me.UPanelGridZariadenieDraha.oStlpceHelper = Nothing
        Me.UPanelGridZariadenieDraha.ParentPanel = Nothing
        Me.UPanelGridZariadenieDraha.PivotForm = Nothing
        Me.UPanelGridZariadenieDraha.PomObjectType = Nothing
        Me.UPanelGridZariadenieDraha.PovolDragDropNaPaneli = False
        Me.UPanelGridZariadenieDraha.PriamaTlac = False
        Me.UPanelGridZariadenieDraha.QuickSearchEnabled = False
        Me.UPanelGridZariadenieDraha.RiadkovaEditacia = False
        Me.UPanelGridZariadenieDraha.RokVisible = False
        Me.UPanelGridZariadenieDraha.SchovavatTooBar = False
        Me.UPanelGridZariadenieDraha.SchovavatZalozku = True
        Me.UPanelGridZariadenieDraha.Size = New System.Drawing.Size(774, 267)
        Me.UPanelGridZariadenieDraha.SpravcaRozlozeni = Nothing
        Me.UPanelGridZariadenieDraha.StlpcePostFix = Nothing
        Me.UPanelGridZariadenieDraha.StlpcePostFixPivot = Nothing
        Me.UPanelGridZariadenieDraha.TabIndex = 4
        Me.UPanelGridZariadenieDraha.Uow = Nothing
        Me.UPanelGridZariadenieDraha.UseQuickSearch = True
        Me.UPanelGridZariadenieDraha.ZakazKopia = False
        Me.UPanelGridZariadenieDraha.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 561)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridZariadenieDraha
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(784, 277)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BXtraTabControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 287)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(784, 274)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Inverted = True
        Me.SplitterItem1.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 277)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(784, 10)
        '
        'GridDrahaVTZV3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridDrahaVTZV3"
        Me.Text = "Dráha VTZ"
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
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridZariadenieDraha As EcoSun.Win.Vtz.uPanelGridZariadenieDraha
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPagePrehliadky As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoruchy As Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPagePrilohy As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoznamky As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageHarmonogram As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageDokumentacia As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageObsluha As Fw.Win.bXtraTabPage
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents BXtraTabPageTechnickeParametre As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePripojeneZariadenia As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageNedostatky As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageObrazky As Fw.Win.bXtraTabPage
End Class
End Namespace
