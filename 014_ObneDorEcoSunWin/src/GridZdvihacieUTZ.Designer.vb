<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridZdvihacieUTZ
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
        BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        BXtraTabPagePrehliadky = New ObneDor.Fw.Win.bXtraTabPage()
        BXtraTabPagePoruchy = New ObneDor.Fw.Win.bXtraTabPage()
        BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        BXtraTabPagePoznamky = New ObneDor.Fw.Win.bXtraTabPage()
        BXtraTabPageHarmonogram = New ObneDor.Fw.Win.bXtraTabPage()
        BXtraTabPageBezpecnostnePrislusenstvo = New ObneDor.Fw.Win.bXtraTabPage()
        BXtraTabPageObsluha = New ObneDor.Fw.Win.bXtraTabPage()
        UPanelGridZariadenieUTZ = New ObneDor.EcoSun.Win.uPanelGridZariadenieUTZ()
        LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(BXtraTabControl1, ComponentModel.ISupportInitialize).BeginInit()
        BXtraTabControl1.SuspendLayout()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(SplitterItem1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(BXtraTabControl1)
        BLayoutControl1.Controls.Add(UPanelGridZariadenieUTZ)
        BLayoutControl1.Dock = DockStyle.Fill
        BLayoutControl1.Location = New Point(0, 0)
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(839, 337, 450, 400)
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.OptionsView.UseSkinIndents = False
        BLayoutControl1.Root = LayoutControlGroup1
        BLayoutControl1.Size = New Size(784, 561)
        BLayoutControl1.TabIndex = 0
        BLayoutControl1.Text = "BLayoutControl1"
        ' 
        ' BXtraTabControl1
        ' 
        BXtraTabControl1.AllowDrop = True
        BXtraTabControl1.Location = New Point(5, 287)
        BXtraTabControl1.Name = "BXtraTabControl1"
        BXtraTabControl1.NoRestoreFromStorage = False
        BXtraTabControl1.SelectedTabPage = BXtraTabPagePrehliadky
        BXtraTabControl1.Size = New Size(774, 269)
        BXtraTabControl1.TabIndex = 5
        BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {BXtraTabPagePrehliadky, BXtraTabPagePoruchy, BXtraTabPagePrilohy, BXtraTabPagePoznamky, BXtraTabPageHarmonogram, BXtraTabPageBezpecnostnePrislusenstvo, BXtraTabPageObsluha})
        BXtraTabControl1.TabStop = False
        ' 
        ' BXtraTabPagePrehliadky
        ' 
        BXtraTabPagePrehliadky.Image = My.Resources.Resources.calendar_execute
        BXtraTabPagePrehliadky.Name = "BXtraTabPagePrehliadky"
        BXtraTabPagePrehliadky.PageVisibleByUser = True
        BXtraTabPagePrehliadky.PageVisibleOnFirstStart = True
        BXtraTabPagePrehliadky.RefreshPanelDataOnDeactivate = False
        BXtraTabPagePrehliadky.Size = New Size(768, 238)
        BXtraTabPagePrehliadky.Text = "Prehliadky"
        BXtraTabPagePrehliadky.Visibility = True
        ' 
        ' BXtraTabPagePoruchy
        ' 
        BXtraTabPagePoruchy.Image = My.Resources.Resources.Activity_Split1
        BXtraTabPagePoruchy.Name = "BXtraTabPagePoruchy"
        BXtraTabPagePoruchy.PageVisibleByUser = True
        BXtraTabPagePoruchy.PageVisibleOnFirstStart = True
        BXtraTabPagePoruchy.RefreshPanelDataOnDeactivate = False
        BXtraTabPagePoruchy.Size = New Size(768, 240)
        BXtraTabPagePoruchy.Text = "Poruchy"
        BXtraTabPagePoruchy.Visibility = True
        ' 
        ' BXtraTabPagePrilohy
        ' 
        BXtraTabPagePrilohy.Image = My.Resources.Resources.Paper_Clip
        BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        BXtraTabPagePrilohy.PageVisibleByUser = True
        BXtraTabPagePrilohy.PageVisibleOnFirstStart = True
        BXtraTabPagePrilohy.RefreshPanelDataOnDeactivate = False
        BXtraTabPagePrilohy.Size = New Size(768, 240)
        BXtraTabPagePrilohy.Text = "Prílohy"
        BXtraTabPagePrilohy.Visibility = True
        ' 
        ' BXtraTabPagePoznamky
        ' 
        BXtraTabPagePoznamky.Image = My.Resources.Resources.BO_Note
        BXtraTabPagePoznamky.Name = "BXtraTabPagePoznamky"
        BXtraTabPagePoznamky.PageVisibleByUser = True
        BXtraTabPagePoznamky.PageVisibleOnFirstStart = True
        BXtraTabPagePoznamky.RefreshPanelDataOnDeactivate = False
        BXtraTabPagePoznamky.Size = New Size(768, 240)
        BXtraTabPagePoznamky.Text = "Poznámky"
        BXtraTabPagePoznamky.Visibility = True
        ' 
        ' BXtraTabPageHarmonogram
        ' 
        BXtraTabPageHarmonogram.Image = My.Resources.Resources.Schedule
        BXtraTabPageHarmonogram.Name = "BXtraTabPageHarmonogram"
        BXtraTabPageHarmonogram.PageVisibleByUser = True
        BXtraTabPageHarmonogram.PageVisibleOnFirstStart = True
        BXtraTabPageHarmonogram.RefreshPanelDataOnDeactivate = False
        BXtraTabPageHarmonogram.Size = New Size(768, 240)
        BXtraTabPageHarmonogram.Text = "Harmonogram prehliadok"
        BXtraTabPageHarmonogram.Visibility = True
        ' 
        ' BXtraTabPageBezpecnostnePrislusenstvo
        ' 
        BXtraTabPageBezpecnostnePrislusenstvo.Image = My.Resources.Resources.document_text_ok
        BXtraTabPageBezpecnostnePrislusenstvo.Name = "BXtraTabPageBezpecnostnePrislusenstvo"
        BXtraTabPageBezpecnostnePrislusenstvo.PageVisibleByUser = True
        BXtraTabPageBezpecnostnePrislusenstvo.PageVisibleOnFirstStart = True
        BXtraTabPageBezpecnostnePrislusenstvo.RefreshPanelDataOnDeactivate = False
        BXtraTabPageBezpecnostnePrislusenstvo.Size = New Size(768, 240)
        BXtraTabPageBezpecnostnePrislusenstvo.Text = "Bezpečnostné príslušenstvo"
        BXtraTabPageBezpecnostnePrislusenstvo.Visibility = True
        ' 
        ' BXtraTabPageObsluha
        ' 
        BXtraTabPageObsluha.Image = My.Resources.Resources.Members
        BXtraTabPageObsluha.Name = "BXtraTabPageObsluha"
        BXtraTabPageObsluha.PageVisibleByUser = True
        BXtraTabPageObsluha.PageVisibleOnFirstStart = True
        BXtraTabPageObsluha.RefreshPanelDataOnDeactivate = False
        BXtraTabPageObsluha.Size = New Size(768, 240)
        BXtraTabPageObsluha.Text = "Obsluha zariadenia"
        BXtraTabPageObsluha.Visibility = True
        ' 
        ' UPanelGridZariadenieUTZ
        ' 
        UPanelGridZariadenieUTZ.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridZariadenieUTZ.BarBackgroundColor = Color.Transparent
        UPanelGridZariadenieUTZ.ChangeColumnsDict = Nothing
        UPanelGridZariadenieUTZ.DataObjectType = Nothing
        UPanelGridZariadenieUTZ.DataSource = Nothing
        UPanelGridZariadenieUTZ.DataTypeCollection = Nothing
        UPanelGridZariadenieUTZ.DC_Postfix = ""
        UPanelGridZariadenieUTZ.filteringUIContext = Nothing
        UPanelGridZariadenieUTZ.FormatColumnsDict = Nothing
        UPanelGridZariadenieUTZ.GridID = Nothing
        UPanelGridZariadenieUTZ.GridStatusBar = 0
        UPanelGridZariadenieUTZ.IsLinqDatasource = False
        UPanelGridZariadenieUTZ.jePrezeraciMod = False
        UPanelGridZariadenieUTZ.LinqIFSource = Nothing
        UPanelGridZariadenieUTZ.Location = New Point(5, 5)
        UPanelGridZariadenieUTZ.MaSumary = False
        UPanelGridZariadenieUTZ.Name = "UPanelGridZariadenieUTZ"
        UPanelGridZariadenieUTZ.NazovPracovnehoPrvku = Nothing
        UPanelGridZariadenieUTZ.NechcemNacitavatPohlady = False
        UPanelGridZariadenieUTZ.NechcemSpravuFiltrov = False
        UPanelGridZariadenieUTZ.NotSaveRestore = False
        UPanelGridZariadenieUTZ.oAplikaciaData = Nothing
        UPanelGridZariadenieUTZ.oAplikaciaWin = Nothing
        UPanelGridZariadenieUTZ.ObdobiePanelu = Nothing
        UPanelGridZariadenieUTZ.ParentPanel = Nothing
        UPanelGridZariadenieUTZ.PivotForm = Nothing
        UPanelGridZariadenieUTZ.PovolDragDropNaPaneli = False
        UPanelGridZariadenieUTZ.PriamaTlac = False
        UPanelGridZariadenieUTZ.QuickSearchEnabled = False
        UPanelGridZariadenieUTZ.RiadkovaEditacia = False
        UPanelGridZariadenieUTZ.RokVisible = False
        UPanelGridZariadenieUTZ.SchovavatTooBar = False
        UPanelGridZariadenieUTZ.SchovavatZalozku = False
        UPanelGridZariadenieUTZ.Size = New Size(774, 267)
        UPanelGridZariadenieUTZ.SpravcaRozlozeni = Nothing
        UPanelGridZariadenieUTZ.StlpcePostFix = Nothing
        UPanelGridZariadenieUTZ.StlpcePostFixPivot = Nothing
        UPanelGridZariadenieUTZ.TabIndex = 4
        UPanelGridZariadenieUTZ.Uow = Nothing
        UPanelGridZariadenieUTZ.UseQuickSearch = True
        UPanelGridZariadenieUTZ.ZakazKopia = False
        UPanelGridZariadenieUTZ.ZobrazitBarNadpis = True
        ' 
        ' LayoutControlGroup1
        ' 
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1, LayoutControlItem2, SplitterItem1})
        LayoutControlGroup1.Location = New Point(0, 0)
        LayoutControlGroup1.Name = "Root"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New Size(784, 561)
        LayoutControlGroup1.TextVisible = False
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = UPanelGridZariadenieUTZ
        LayoutControlItem1.Location = New Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(784, 277)
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextVisible = False
        ' 
        ' LayoutControlItem2
        ' 
        LayoutControlItem2.Control = BXtraTabControl1
        LayoutControlItem2.Location = New Point(0, 282)
        LayoutControlItem2.Name = "LayoutControlItem2"
        LayoutControlItem2.Size = New Size(784, 279)
        LayoutControlItem2.TextSize = New Size(0, 0)
        LayoutControlItem2.TextVisible = False
        ' 
        ' SplitterItem1
        ' 
        SplitterItem1.AllowHotTrack = True
        SplitterItem1.Inverted = True
        SplitterItem1.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        SplitterItem1.Location = New Point(0, 277)
        SplitterItem1.Name = "SplitterItem1"
        SplitterItem1.Size = New Size(784, 5)
        ' 
        ' GridZdvihacieUTZ
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        ClientSize = New Size(784, 561)
        Controls.Add(BLayoutControl1)
        Name = "GridZdvihacieUTZ"
        Text = "Zdvíhacie UTZ"
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(BXtraTabControl1, ComponentModel.ISupportInitialize).EndInit()
        BXtraTabControl1.ResumeLayout(False)
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(SplitterItem1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridZariadenieUTZ As uPanelGridZariadenieUTZ
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPagePrehliadky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoruchy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoznamky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageHarmonogram As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageObsluha As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageBezpecnostnePrislusenstvo As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
End Class
