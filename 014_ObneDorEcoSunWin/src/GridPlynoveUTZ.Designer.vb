<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPlynoveUTZ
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPagePrehliadky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoruchy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageHarmonogram = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageBezpecnostnePrislusenstvo = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageObsluha = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridZariadenieUTZ = New ObneDor.EcoSun.Win.uPanelGridZariadenieUTZ()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZariadenieUTZ)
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
        Me.BXtraTabControl1.Location = New System.Drawing.Point(5, 288)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPagePrehliadky
        Me.BXtraTabControl1.Size = New System.Drawing.Size(774, 268)
        Me.BXtraTabControl1.TabIndex = 5
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPagePrehliadky, Me.BXtraTabPagePoruchy, Me.BXtraTabPagePrilohy, Me.BXtraTabPagePoznamky, Me.BXtraTabPageHarmonogram, Me.BXtraTabPageBezpecnostnePrislusenstvo, Me.BXtraTabPageObsluha})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPagePrehliadky
        '
        Me.BXtraTabPagePrehliadky.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.calendar_execute
        Me.BXtraTabPagePrehliadky.Name = "BXtraTabPagePrehliadky"
        Me.BXtraTabPagePrehliadky.PageVisibleByUser = True
        Me.BXtraTabPagePrehliadky.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrehliadky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrehliadky.Size = New System.Drawing.Size(768, 237)
        Me.BXtraTabPagePrehliadky.Text = "Prehliadky"
        Me.BXtraTabPagePrehliadky.Visibility = True
        '
        'BXtraTabPagePoruchy
        '
        Me.BXtraTabPagePoruchy.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Activity_Split1
        Me.BXtraTabPagePoruchy.Name = "BXtraTabPagePoruchy"
        Me.BXtraTabPagePoruchy.PageVisibleByUser = True
        Me.BXtraTabPagePoruchy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoruchy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoruchy.Size = New System.Drawing.Size(768, 240)
        Me.BXtraTabPagePoruchy.Text = "Poruchy"
        Me.BXtraTabPagePoruchy.Visibility = True
        '
        'BXtraTabPagePrilohy
        '
        Me.BXtraTabPagePrilohy.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Paper_Clip
        Me.BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        Me.BXtraTabPagePrilohy.PageVisibleByUser = True
        Me.BXtraTabPagePrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrilohy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrilohy.Size = New System.Drawing.Size(768, 240)
        Me.BXtraTabPagePrilohy.Text = "Prílohy"
        Me.BXtraTabPagePrilohy.Visibility = True
        '
        'BXtraTabPagePoznamky
        '
        Me.BXtraTabPagePoznamky.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Note
        Me.BXtraTabPagePoznamky.Name = "BXtraTabPagePoznamky"
        Me.BXtraTabPagePoznamky.PageVisibleByUser = True
        Me.BXtraTabPagePoznamky.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoznamky.Size = New System.Drawing.Size(768, 240)
        Me.BXtraTabPagePoznamky.Text = "Poznámky"
        Me.BXtraTabPagePoznamky.Visibility = True
        '
        'BXtraTabPageHarmonogram
        '
        Me.BXtraTabPageHarmonogram.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Schedule
        Me.BXtraTabPageHarmonogram.Name = "BXtraTabPageHarmonogram"
        Me.BXtraTabPageHarmonogram.PageVisibleByUser = True
        Me.BXtraTabPageHarmonogram.PageVisibleOnFirstStart = True
        Me.BXtraTabPageHarmonogram.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageHarmonogram.Size = New System.Drawing.Size(768, 240)
        Me.BXtraTabPageHarmonogram.Text = "Harmonogram prehliadok"
        Me.BXtraTabPageHarmonogram.Visibility = True
        '
        'BXtraTabPageBezpecnostnePrislusenstvo
        '
        Me.BXtraTabPageBezpecnostnePrislusenstvo.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.document_text_ok
        Me.BXtraTabPageBezpecnostnePrislusenstvo.Name = "BXtraTabPageBezpecnostnePrislusenstvo"
        Me.BXtraTabPageBezpecnostnePrislusenstvo.PageVisibleByUser = True
        Me.BXtraTabPageBezpecnostnePrislusenstvo.PageVisibleOnFirstStart = True
        Me.BXtraTabPageBezpecnostnePrislusenstvo.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageBezpecnostnePrislusenstvo.Size = New System.Drawing.Size(768, 240)
        Me.BXtraTabPageBezpecnostnePrislusenstvo.Text = "Bezpečnostné príslušenstvo"
        Me.BXtraTabPageBezpecnostnePrislusenstvo.Visibility = True
        '
        'BXtraTabPageObsluha
        '
        Me.BXtraTabPageObsluha.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Members
        Me.BXtraTabPageObsluha.Name = "BXtraTabPageObsluha"
        Me.BXtraTabPageObsluha.PageVisibleByUser = True
        Me.BXtraTabPageObsluha.PageVisibleOnFirstStart = True
        Me.BXtraTabPageObsluha.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageObsluha.Size = New System.Drawing.Size(768, 240)
        Me.BXtraTabPageObsluha.Text = "Obsluha zariadenia"
        Me.BXtraTabPageObsluha.Visibility = True
        '
        'UPanelGridZariadenieUTZ
        '
        Me.UPanelGridZariadenieUTZ.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZariadenieUTZ.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZariadenieUTZ.ChangeColumnsDict = Nothing
        Me.UPanelGridZariadenieUTZ.DataObjectType = Nothing
        Me.UPanelGridZariadenieUTZ.DataSource = Nothing
        Me.UPanelGridZariadenieUTZ.DataTypeCollection = Nothing
        Me.UPanelGridZariadenieUTZ.DC_Postfix = ""
        Me.UPanelGridZariadenieUTZ.filteringUIContext = Nothing
        Me.UPanelGridZariadenieUTZ.FormatColumnsDict = Nothing
        Me.UPanelGridZariadenieUTZ.GridID = Nothing
        Me.UPanelGridZariadenieUTZ.GridStatusBar = ObneDor.Fw.Win.Moznosti.Predvolene
        Me.UPanelGridZariadenieUTZ.IsLinqDatasource = False
        Me.UPanelGridZariadenieUTZ.jePrezeraciMod = False
        Me.UPanelGridZariadenieUTZ.LinqIFSource = Nothing
        Me.UPanelGridZariadenieUTZ.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridZariadenieUTZ.MaSumary = False
        Me.UPanelGridZariadenieUTZ.Name = "UPanelGridZariadenieUTZ"
        Me.UPanelGridZariadenieUTZ.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZariadenieUTZ.NechcemNacitavatPohlady = False
        Me.UPanelGridZariadenieUTZ.NechcemSpravuFiltrov = False
        Me.UPanelGridZariadenieUTZ.NotSaveRestore = False
        Me.UPanelGridZariadenieUTZ.oAplikaciaData = Nothing
        Me.UPanelGridZariadenieUTZ.oAplikaciaWin = Nothing
        Me.UPanelGridZariadenieUTZ.ObdobiePanelu = Nothing
        Me.UPanelGridZariadenieUTZ.ParentPanel = Nothing
        Me.UPanelGridZariadenieUTZ.PivotForm = Nothing
        Me.UPanelGridZariadenieUTZ.PovolDragDropNaPaneli = False
        Me.UPanelGridZariadenieUTZ.PriamaTlac = False
        Me.UPanelGridZariadenieUTZ.QuickSearchEnabled = False
        Me.UPanelGridZariadenieUTZ.RiadkovaEditacia = False
        Me.UPanelGridZariadenieUTZ.RokVisible = False
        Me.UPanelGridZariadenieUTZ.SchovavatTooBar = False
        Me.UPanelGridZariadenieUTZ.SchovavatZalozku = False
        Me.UPanelGridZariadenieUTZ.Size = New System.Drawing.Size(774, 268)
        Me.UPanelGridZariadenieUTZ.SpravcaRozlozeni = Nothing
        Me.UPanelGridZariadenieUTZ.StlpcePostFix = Nothing
        Me.UPanelGridZariadenieUTZ.StlpcePostFixPivot = Nothing
        Me.UPanelGridZariadenieUTZ.TabIndex = 4
        Me.UPanelGridZariadenieUTZ.Uow = Nothing
        Me.UPanelGridZariadenieUTZ.UseQuickSearch = True
        Me.UPanelGridZariadenieUTZ.ZakazKopia = False
        Me.UPanelGridZariadenieUTZ.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SplitterItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 561)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridZariadenieUTZ
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(784, 278)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BXtraTabControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 283)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(784, 278)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Inverted = True
        Me.SplitterItem1.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 278)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(784, 5)
        '
        'GridPlynoveUTZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPlynoveUTZ"
        Me.Text = "Plynové UTZ"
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
    Friend WithEvents UPanelGridZariadenieUTZ As ObneDor.EcoSun.Win.uPanelGridZariadenieUTZ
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
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
End Class
