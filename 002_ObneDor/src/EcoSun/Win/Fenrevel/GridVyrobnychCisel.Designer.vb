Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridVyrobnychCisel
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
        Me.components = New ComponentModel.Container
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl
        Me.TabControllVyrobCisla = New ObneDor.Fw.Win.bXtraTabControl
        Me.TabPohyby = New ObneDor.Fw.Win.bXtraTabPage
        Me.TabPrilohy = New ObneDor.Fw.Win.bXtraTabPage
        Me.UPanelGridVyrobneCisla = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridVyrobneCislaSumar
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutZalozky = New ObneDor.Fw.Win.bLayoutControlItem
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.TabControllVyrobCisla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControllVyrobCisla.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZalozky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.TabControllVyrobCisla)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVyrobneCisla)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(516, 358, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(715, 535)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'TabControllVyrobCisla
        '
        Me.TabControllVyrobCisla.AllowDrop = True
        Me.TabControllVyrobCisla.Location = New System.Drawing.Point(5, 316)
        Me.TabControllVyrobCisla.Name = "TabControllVyrobCisla"
        Me.TabControllVyrobCisla.NoRestoreFromStorage = False
        Me.TabControllVyrobCisla.SelectedTabPage = Me.TabPohyby
        Me.TabControllVyrobCisla.Size = New System.Drawing.Size(705, 214)
        Me.TabControllVyrobCisla.TabIndex = 7
        Me.TabControllVyrobCisla.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPohyby, Me.TabPrilohy})
        Me.TabControllVyrobCisla.TabStop = False
        '
        'TabPohyby
        '
        Me.TabPohyby.ImageOptions.Image = My.Resources.Resources.pol
        Me.TabPohyby.Name = "TabPohyby"
        Me.TabPohyby.PageVisibleByUser = True
        Me.TabPohyby.PageVisibleOnFirstStart = True
        Me.TabPohyby.RefreshPanelDataOnDeactivate = False
        Me.TabPohyby.Size = New System.Drawing.Size(703, 186)
        Me.TabPohyby.Text = "Pohyby"
        Me.TabPohyby.Visibility = True
        '
        'TabPrilohy
        '
        Me.TabPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.TabPrilohy.Name = "TabPrilohy"
        Me.TabPrilohy.PageVisibleByUser = True
        Me.TabPrilohy.PageVisibleOnFirstStart = True
        Me.TabPrilohy.RefreshPanelDataOnDeactivate = False
        Me.TabPrilohy.Size = New System.Drawing.Size(703, 186)
        Me.TabPrilohy.Text = "Prílohy"
        Me.TabPrilohy.Visibility = True
        '
        'UPanelGridVyrobneCisla
        '
        Me.UPanelGridVyrobneCisla.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVyrobneCisla.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVyrobneCisla.ChangeColumnsDict = Nothing
        Me.UPanelGridVyrobneCisla.DataObjectType = Nothing
        Me.UPanelGridVyrobneCisla.DataSource = Nothing
        Me.UPanelGridVyrobneCisla.DataTypeCollection = Nothing
        Me.UPanelGridVyrobneCisla.DC_Postfix = ""
        Me.UPanelGridVyrobneCisla.filteringUIContext = Nothing
        Me.UPanelGridVyrobneCisla.FormatColumnsDict = Nothing
        Me.UPanelGridVyrobneCisla.GridID = Nothing
        Me.UPanelGridVyrobneCisla.GridStatusBar = Nothing
        Me.UPanelGridVyrobneCisla.IsLinqDatasource = False
        Me.UPanelGridVyrobneCisla.jePrezeraciMod = False
        Me.UPanelGridVyrobneCisla.LinqIFSource = Nothing
        Me.UPanelGridVyrobneCisla.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridVyrobneCisla.MaSumary = False
        Me.UPanelGridVyrobneCisla.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVyrobneCisla.Name = "UPanelGridVyrobneCisla"
        Me.UPanelGridVyrobneCisla.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVyrobneCisla.NechcemNacitavatPohlady = False
        Me.UPanelGridVyrobneCisla.NechcemSpravuFiltrov = False
        Me.UPanelGridVyrobneCisla.NedavatMesiacDoTextu = False
        Me.UPanelGridVyrobneCisla.NotSaveRestore = False
        Me.UPanelGridVyrobneCisla.oAplikaciaData = Nothing
        Me.UPanelGridVyrobneCisla.oAplikaciaWin = Nothing
        Me.UPanelGridVyrobneCisla.ObdobiePanelu = Nothing
        Me.UPanelGridVyrobneCisla.Oid = ""
        Me.UPanelGridVyrobneCisla.oStlpceHelper = Nothing
        Me.UPanelGridVyrobneCisla.ParentPanel = Nothing
        Me.UPanelGridVyrobneCisla.PivotForm = Nothing
        Me.UPanelGridVyrobneCisla.PomObjectType = Nothing
        Me.UPanelGridVyrobneCisla.PovolDragDropNaPaneli = False
        Me.UPanelGridVyrobneCisla.PriamaTlac = False
        Me.UPanelGridVyrobneCisla.QuickSearchEnabled = False
        Me.UPanelGridVyrobneCisla.RezimGriduVyrCis = ObneDor.EcoSun.Win.Fenrevel.uPanelGridVyrobneCislaSumar.eRezimGriduVyrCis.Nedefinovany
        Me.UPanelGridVyrobneCisla.RiadkovaEditacia = False
        Me.UPanelGridVyrobneCisla.RokVisible = False
        Me.UPanelGridVyrobneCisla.SchovavatTooBar = False
        Me.UPanelGridVyrobneCisla.SchovavatZalozku = False
        Me.UPanelGridVyrobneCisla.Size = New System.Drawing.Size(705, 291)
        Me.UPanelGridVyrobneCisla.SpravcaRozlozeni = Nothing
        Me.UPanelGridVyrobneCisla.StlpcePostFix = Nothing
        Me.UPanelGridVyrobneCisla.StlpcePostFixPivot = Nothing
        Me.UPanelGridVyrobneCisla.TabIndex = 6
        Me.UPanelGridVyrobneCisla.Uow = Nothing
        Me.UPanelGridVyrobneCisla.UseQuickSearch = True
        Me.UPanelGridVyrobneCisla.ZakazKopia = False
        Me.UPanelGridVyrobneCisla.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SplitterItem1, Me.BLayoutControlItem1, Me.LayoutZalozky})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(715, 535)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 301)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(715, 10)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridVyrobneCisla
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(715, 301)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LayoutZalozky
        '
        Me.LayoutZalozky.Control = Me.TabControllVyrobCisla
        Me.LayoutZalozky.Location = New System.Drawing.Point(0, 311)
        Me.LayoutZalozky.Name = "LayoutZalozky"
        Me.LayoutZalozky.Size = New System.Drawing.Size(715, 224)
        Me.LayoutZalozky.Text = "Záložky"
        Me.LayoutZalozky.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutZalozky.TextVisible = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Výrobné číslo"
        Me.GridColumn1.FieldName = "Kod"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Stav"
        Me.GridColumn2.FieldName = "sVolne"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Príjem"
        Me.GridColumn3.FieldName = "sPrijem"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Výdaj"
        Me.GridColumn4.FieldName = "sVydaj"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'GridVyrobnychCisel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(715, 535)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridVyrobnychCisel"
        Me.Text = "Výrobné čísla"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.TabControllVyrobCisla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControllVyrobCisla.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZalozky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents MyLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UPanelGridVyrobneCisla As uPanelGridVyrobneCislaSumar
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents TabControllVyrobCisla As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents TabPohyby As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutZalozky As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
