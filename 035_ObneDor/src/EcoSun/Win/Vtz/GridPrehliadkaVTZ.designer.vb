Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPrehliadkaVTZ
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
        Me.BXtraTabPageVykazPrac = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageNedostatky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageMerania = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageMeraniaRozvadzac = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageKontroly = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridPrehliadkyVTZ = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadkyVsetky()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrehliadkyVTZ)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(839, 337, 450, 400)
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
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPageVykazPrac
        Me.BXtraTabControl1.Size = New System.Drawing.Size(774, 268)
        Me.BXtraTabControl1.TabIndex = 5
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageVykazPrac, Me.BXtraTabPageNedostatky, Me.BXtraTabPageMerania, Me.BXtraTabPageMeraniaRozvadzac, Me.BXtraTabPageKontroly, Me.BXtraTabPagePrilohy, Me.BXtraTabPagePoznamky})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPageVykazPrac
        '
        Me.BXtraTabPageVykazPrac.Image = My.Resources.Resources.VykazPrace
        Me.BXtraTabPageVykazPrac.Name = "BXtraTabPageVykazPrac"
        Me.BXtraTabPageVykazPrac.PageVisibleByUser = True
        Me.BXtraTabPageVykazPrac.PageVisibleOnFirstStart = True
        Me.BXtraTabPageVykazPrac.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageVykazPrac.Size = New System.Drawing.Size(768, 237)
        Me.BXtraTabPageVykazPrac.Text = "Výkaz prác"
        Me.BXtraTabPageVykazPrac.Visibility = True
        '
        'BXtraTabPageNedostatky
        '
        Me.BXtraTabPageNedostatky.Image = My.Resources.Resources.warning
        Me.BXtraTabPageNedostatky.Name = "BXtraTabPageNedostatky"
        Me.BXtraTabPageNedostatky.PageVisibleByUser = True
        Me.BXtraTabPageNedostatky.PageVisibleOnFirstStart = True
        Me.BXtraTabPageNedostatky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageNedostatky.Size = New System.Drawing.Size(768, 240)
        Me.BXtraTabPageNedostatky.Text = "Nedostatky"
        Me.BXtraTabPageNedostatky.Visibility = True
        '
        'BXtraTabPageMerania
        '
        Me.BXtraTabPageMerania.Image = My.Resources.Resources.tool_ruler2
        Me.BXtraTabPageMerania.Name = "BXtraTabPageMerania"
        Me.BXtraTabPageMerania.PageVisibleByUser = True
        Me.BXtraTabPageMerania.PageVisibleOnFirstStart = True
        Me.BXtraTabPageMerania.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageMerania.Size = New System.Drawing.Size(768, 240)
        Me.BXtraTabPageMerania.Text = "Merania"
        Me.BXtraTabPageMerania.Visibility = True
        '
        'BXtraTabPageMeraniaRozvadzac
        '
        Me.BXtraTabPageMeraniaRozvadzac.Image = My.Resources.Resources.tool_ruler2
        Me.BXtraTabPageMeraniaRozvadzac.Name = "BXtraTabPageMeraniaRozvadzac"
        Me.BXtraTabPageMeraniaRozvadzac.PageVisibleByUser = True
        Me.BXtraTabPageMeraniaRozvadzac.PageVisibleOnFirstStart = True
        Me.BXtraTabPageMeraniaRozvadzac.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageMeraniaRozvadzac.Size = New System.Drawing.Size(768, 240)
        Me.BXtraTabPageMeraniaRozvadzac.Text = "Merania na položkách rozvádzača"
        Me.BXtraTabPageMeraniaRozvadzac.Visibility = True
        '
        'BXtraTabPageKontroly
        '
        Me.BXtraTabPageKontroly.Image = My.Resources.Resources.Task_Mark_Completed
        Me.BXtraTabPageKontroly.Name = "BXtraTabPageKontroly"
        Me.BXtraTabPageKontroly.PageVisibleByUser = True
        Me.BXtraTabPageKontroly.PageVisibleOnFirstStart = True
        Me.BXtraTabPageKontroly.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageKontroly.Size = New System.Drawing.Size(768, 240)
        Me.BXtraTabPageKontroly.Text = "Kontroly"
        Me.BXtraTabPageKontroly.Visibility = True
        '
        'BXtraTabPagePrilohy
        '
        Me.BXtraTabPagePrilohy.Image = My.Resources.Resources.Paper_Clip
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
        Me.BXtraTabPagePoznamky.Image = My.Resources.Resources.BO_Note
        Me.BXtraTabPagePoznamky.Name = "BXtraTabPagePoznamky"
        Me.BXtraTabPagePoznamky.PageVisibleByUser = True
        Me.BXtraTabPagePoznamky.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoznamky.Size = New System.Drawing.Size(768, 240)
        Me.BXtraTabPagePoznamky.Text = "Poznámky"
        Me.BXtraTabPagePoznamky.Visibility = True
        '
        'UPanelGridPrehliadkyVTZ
        '
        Me.UPanelGridPrehliadkyVTZ.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrehliadkyVTZ.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPrehliadkyVTZ.ChangeColumnsDict = Nothing
        Me.UPanelGridPrehliadkyVTZ.DataObjectType = Nothing
        Me.UPanelGridPrehliadkyVTZ.DataSource = Nothing
        Me.UPanelGridPrehliadkyVTZ.DataTypeCollection = Nothing
        Me.UPanelGridPrehliadkyVTZ.DC_Postfix = ""
        Me.UPanelGridPrehliadkyVTZ.filteringUIContext = Nothing
        Me.UPanelGridPrehliadkyVTZ.FormatColumnsDict = Nothing
        Me.UPanelGridPrehliadkyVTZ.GridID = Nothing
        Me.UPanelGridPrehliadkyVTZ.GridStatusBar = CType(0, Byte)
        Me.UPanelGridPrehliadkyVTZ.IsLinqDatasource = False
        Me.UPanelGridPrehliadkyVTZ.jePrezeraciMod = False
        Me.UPanelGridPrehliadkyVTZ.LinqIFSource = Nothing
        Me.UPanelGridPrehliadkyVTZ.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridPrehliadkyVTZ.MaSumary = False
        Me.UPanelGridPrehliadkyVTZ.Name = "UPanelGridPrehliadkyVTZ"
        Me.UPanelGridPrehliadkyVTZ.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrehliadkyVTZ.NechcemNacitavatPohlady = False
        Me.UPanelGridPrehliadkyVTZ.NechcemSpravuFiltrov = False
        Me.UPanelGridPrehliadkyVTZ.NotSaveRestore = False
        Me.UPanelGridPrehliadkyVTZ.oAplikaciaData = Nothing
        Me.UPanelGridPrehliadkyVTZ.oAplikaciaWin = Nothing
        Me.UPanelGridPrehliadkyVTZ.ObdobiePanelu = Nothing
        CType(Me.UPanelGridPrehliadkyVTZ, ObneDor.Fw.Win.bPanelData).ParentPanel = Nothing
        Me.UPanelGridPrehliadkyVTZ.PivotForm = Nothing
        Me.UPanelGridPrehliadkyVTZ.PovolDragDropNaPaneli = False
        Me.UPanelGridPrehliadkyVTZ.PriamaTlac = False
        Me.UPanelGridPrehliadkyVTZ.QuickSearchEnabled = False
        Me.UPanelGridPrehliadkyVTZ.RiadkovaEditacia = False
        Me.UPanelGridPrehliadkyVTZ.RokVisible = False
        Me.UPanelGridPrehliadkyVTZ.SchovavatTooBar = False
        Me.UPanelGridPrehliadkyVTZ.SchovavatZalozku = True
        Me.UPanelGridPrehliadkyVTZ.Size = New System.Drawing.Size(774, 268)
        Me.UPanelGridPrehliadkyVTZ.SpravcaRozlozeni = Nothing
        Me.UPanelGridPrehliadkyVTZ.StlpcePostFix = Nothing
        Me.UPanelGridPrehliadkyVTZ.StlpcePostFixPivot = Nothing
        Me.UPanelGridPrehliadkyVTZ.TabIndex = 4
        Me.UPanelGridPrehliadkyVTZ.Uow = Nothing
        Me.UPanelGridPrehliadkyVTZ.UseQuickSearch = True
        Me.UPanelGridPrehliadkyVTZ.ZakazKopia = False
        Me.UPanelGridPrehliadkyVTZ.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SplitterItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 561)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPrehliadkyVTZ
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
        'GridPrehliadkaVTZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPrehliadkaVTZ"
        Me.Text = "Prehliadky VTZ"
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
    Friend WithEvents UPanelGridPrehliadkyVTZ As ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadkyVsetky
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPageVykazPrac As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageNedostatky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPageMerania As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageMeraniaRozvadzac As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageKontroly As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoznamky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
End Class
End Namespace
