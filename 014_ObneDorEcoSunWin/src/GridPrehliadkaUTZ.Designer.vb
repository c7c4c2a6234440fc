<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPrehliadkaUTZ
    Inherits Fw.Win.bXtraForm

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
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New Fw.Win.bXtraTabControl()
        Me.BXtraTabPageNedostatky = New Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePrilohy = New Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamky = New Fw.Win.bXtraTabPage()
        Me.UPanelGridPrehliadkyUTZ = New ObneDor.EcoSun.Win.uPanelGridPrehliadkyUTZ()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New Fw.Win.bSplitterItem()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrehliadkyUTZ)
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
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPageNedostatky
        Me.BXtraTabControl1.Size = New System.Drawing.Size(774, 268)
        Me.BXtraTabControl1.TabIndex = 5
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageNedostatky, Me.BXtraTabPagePrilohy, Me.BXtraTabPagePoznamky})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPageNedostatky
        '
        Me.BXtraTabPageNedostatky.Image = My.Resources.Resources.warning
        Me.BXtraTabPageNedostatky.Name = "BXtraTabPageNedostatky"
        Me.BXtraTabPageNedostatky.PageVisibleByUser = True
        Me.BXtraTabPageNedostatky.PageVisibleOnFirstStart = True
        Me.BXtraTabPageNedostatky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageNedostatky.Size = New System.Drawing.Size(768, 237)
        Me.BXtraTabPageNedostatky.Text = "Nedostatky"
        Me.BXtraTabPageNedostatky.Visibility = True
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
        'UPanelGridPrehliadkyUTZ
        '
        Me.UPanelGridPrehliadkyUTZ.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrehliadkyUTZ.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPrehliadkyUTZ.ChangeColumnsDict = Nothing
        Me.UPanelGridPrehliadkyUTZ.DataObjectType = Nothing
        Me.UPanelGridPrehliadkyUTZ.DataSource = Nothing
        Me.UPanelGridPrehliadkyUTZ.DataTypeCollection = Nothing
        Me.UPanelGridPrehliadkyUTZ.DC_Postfix = ""
        Me.UPanelGridPrehliadkyUTZ.filteringUIContext = Nothing
        Me.UPanelGridPrehliadkyUTZ.FormatColumnsDict = Nothing
        Me.UPanelGridPrehliadkyUTZ.GridID = Nothing
        Me.UPanelGridPrehliadkyUTZ.GridStatusBar = 0
        Me.UPanelGridPrehliadkyUTZ.IsLinqDatasource = False
        Me.UPanelGridPrehliadkyUTZ.jePrezeraciMod = False
        Me.UPanelGridPrehliadkyUTZ.LinqIFSource = Nothing
        Me.UPanelGridPrehliadkyUTZ.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridPrehliadkyUTZ.MaSumary = False
        Me.UPanelGridPrehliadkyUTZ.Name = "UPanelGridPrehliadkyUTZ"
        Me.UPanelGridPrehliadkyUTZ.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrehliadkyUTZ.NechcemNacitavatPohlady = False
        Me.UPanelGridPrehliadkyUTZ.NechcemSpravuFiltrov = False
        Me.UPanelGridPrehliadkyUTZ.NotSaveRestore = False
        Me.UPanelGridPrehliadkyUTZ.oAplikaciaData = Nothing
        Me.UPanelGridPrehliadkyUTZ.oAplikaciaWin = Nothing
        Me.UPanelGridPrehliadkyUTZ.ObdobiePanelu = Nothing
        Me.UPanelGridPrehliadkyUTZ.ParentPanel = Nothing
        Me.UPanelGridPrehliadkyUTZ.PivotForm = Nothing
        Me.UPanelGridPrehliadkyUTZ.PovolDragDropNaPaneli = False
        Me.UPanelGridPrehliadkyUTZ.PriamaTlac = False
        Me.UPanelGridPrehliadkyUTZ.QuickSearchEnabled = False
        Me.UPanelGridPrehliadkyUTZ.RiadkovaEditacia = False
        Me.UPanelGridPrehliadkyUTZ.RokVisible = False
        Me.UPanelGridPrehliadkyUTZ.SchovavatTooBar = False
        Me.UPanelGridPrehliadkyUTZ.SchovavatZalozku = False
        Me.UPanelGridPrehliadkyUTZ.Size = New System.Drawing.Size(774, 268)
        Me.UPanelGridPrehliadkyUTZ.SpravcaRozlozeni = Nothing
        Me.UPanelGridPrehliadkyUTZ.StlpcePostFix = Nothing
        Me.UPanelGridPrehliadkyUTZ.StlpcePostFixPivot = Nothing
        Me.UPanelGridPrehliadkyUTZ.TabIndex = 4
        Me.UPanelGridPrehliadkyUTZ.Uow = Nothing
        Me.UPanelGridPrehliadkyUTZ.UseQuickSearch = True
        Me.UPanelGridPrehliadkyUTZ.ZakazKopia = False
        Me.UPanelGridPrehliadkyUTZ.ZobrazitBarNadpis = True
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
        Me.LayoutControlItem1.Control = Me.UPanelGridPrehliadkyUTZ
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
        'GridPrehliadkaUTZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPrehliadkaUTZ"
        Me.Text = "Prehliadky UTZ"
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
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPageNedostatky As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePrilohy As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoznamky As Fw.Win.bXtraTabPage
    Friend WithEvents UPanelGridPrehliadkyUTZ As uPanelGridPrehliadkyUTZ
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
End Class
