<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPracovnyProstriedok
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPracovnyProstriedok))
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabPrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabVydaje = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridPracovnyProstriedok1 = New ObneDor.EcoSun.Win.uPanelGridPracovnyProstriedok()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPracovnyProstriedok1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(845, 307, 650, 400)
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(790, 568)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(12, 289)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.tabPrilohy
        Me.BXtraTabControl1.Size = New System.Drawing.Size(766, 267)
        Me.BXtraTabControl1.TabIndex = 5
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPrilohy, Me.tabVydaje})
        Me.BXtraTabControl1.TabStop = False
        '
        'tabPrilohy
        '
        Me.tabPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.tabPrilohy.Name = "tabPrilohy"
        Me.tabPrilohy.PageVisibleByUser = True
        Me.tabPrilohy.PageVisibleOnFirstStart = True
        Me.tabPrilohy.RefreshPanelDataOnDeactivate = False
        Me.tabPrilohy.Size = New System.Drawing.Size(760, 236)
        Me.tabPrilohy.Text = resources.GetString("tabPrilohy.Text")
        Me.tabPrilohy.Visibility = True
        '
        'tabVydaje
        '
        Me.tabVydaje.ImageOptions.Image = My.Resources.Resources.SkladTovar
        Me.tabVydaje.Name = "tabVydaje"
        Me.tabVydaje.PageVisibleByUser = True
        Me.tabVydaje.PageVisibleOnFirstStart = True
        Me.tabVydaje.RefreshPanelDataOnDeactivate = False
        Me.tabVydaje.Size = New System.Drawing.Size(760, 236)
        Me.tabVydaje.Text = resources.GetString("tabVydaje.Text")
        Me.tabVydaje.Visibility = True
        '
        'UPanelGridPracovnyProstriedok1
        '
        Me.UPanelGridPracovnyProstriedok1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPracovnyProstriedok1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPracovnyProstriedok1.ChangeColumnsDict = Nothing
        Me.UPanelGridPracovnyProstriedok1.DataObjectType = Nothing
        Me.UPanelGridPracovnyProstriedok1.DataSource = Nothing
        Me.UPanelGridPracovnyProstriedok1.DataTypeCollection = Nothing
        Me.UPanelGridPracovnyProstriedok1.DC_Postfix = ""
        Me.UPanelGridPracovnyProstriedok1.filteringUIContext = Nothing
        Me.UPanelGridPracovnyProstriedok1.FormatColumnsDict = Nothing
        Me.UPanelGridPracovnyProstriedok1.GridID = Nothing
        Me.UPanelGridPracovnyProstriedok1.GridStatusBar = CType(0, Global.ObneDor.Fw.Win.cRiadokStav)
        Me.UPanelGridPracovnyProstriedok1.IsLinqDatasource = False
        Me.UPanelGridPracovnyProstriedok1.jePrezeraciMod = False
        Me.UPanelGridPracovnyProstriedok1.LinqIFSource = Nothing
        Me.UPanelGridPracovnyProstriedok1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridPracovnyProstriedok1.MaSumary = False
        Me.UPanelGridPracovnyProstriedok1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPracovnyProstriedok1.Name = "UPanelGridPracovnyProstriedok1"
        Me.UPanelGridPracovnyProstriedok1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPracovnyProstriedok1.NechcemNacitavatPohlady = False
        Me.UPanelGridPracovnyProstriedok1.NechcemSpravuFiltrov = False
        Me.UPanelGridPracovnyProstriedok1.NedavatMesiacDoTextu = False
        Me.UPanelGridPracovnyProstriedok1.NotSaveRestore = False
        Me.UPanelGridPracovnyProstriedok1.oAplikaciaData = Nothing
        Me.UPanelGridPracovnyProstriedok1.oAplikaciaWin = Nothing
        Me.UPanelGridPracovnyProstriedok1.ObdobiePanelu = Nothing
        Me.UPanelGridPracovnyProstriedok1.Oid = ""
        Me.UPanelGridPracovnyProstriedok1.oStlpceHelper = Nothing
        Me.UPanelGridPracovnyProstriedok1.ParentPanel = Nothing
        Me.UPanelGridPracovnyProstriedok1.PivotForm = Nothing
        Me.UPanelGridPracovnyProstriedok1.PomObjectType = Nothing
        Me.UPanelGridPracovnyProstriedok1.PovolDragDropNaPaneli = False
        Me.UPanelGridPracovnyProstriedok1.PriamaTlac = False
        Me.UPanelGridPracovnyProstriedok1.QuickSearchEnabled = False
        Me.UPanelGridPracovnyProstriedok1.RiadkovaEditacia = False
        Me.UPanelGridPracovnyProstriedok1.RokVisible = False
        Me.UPanelGridPracovnyProstriedok1.SchovavatTooBar = False
        Me.UPanelGridPracovnyProstriedok1.SchovavatZalozku = False
        Me.UPanelGridPracovnyProstriedok1.Size = New System.Drawing.Size(766, 268)
        Me.UPanelGridPracovnyProstriedok1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPracovnyProstriedok1.StlpcePostFix = Nothing
        Me.UPanelGridPracovnyProstriedok1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPracovnyProstriedok1.TabIndex = 4
        Me.UPanelGridPracovnyProstriedok1.Uow = Nothing
        Me.UPanelGridPracovnyProstriedok1.UseQuickSearch = True
        Me.UPanelGridPracovnyProstriedok1.ZakazKopia = False
        Me.UPanelGridPracovnyProstriedok1.ZobrazitBarNadpis = True
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.SplitterItem1})
        Me.BLayoutControlGroup1.Name = "Root"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(790, 568)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridPracovnyProstriedok1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(770, 272)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BXtraTabControl1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 277)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(770, 271)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 272)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(770, 5)
        '
        'GridPracovnyProstriedok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(790, 568)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPracovnyProstriedok"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridPracovnyProstriedok1 As ObneDor.EcoSun.Win.uPanelGridPracovnyProstriedok
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents tabPrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabVydaje As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
End Class
