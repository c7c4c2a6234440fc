Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridJednostrannyZapocet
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
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.PanelGridDO = New ObneDor.Fw.Win.uPanelGrid()
        Me.PanelGridFA = New ObneDor.Fw.Win.uPanelGrid()
        Me.PanelGridJednostrannyZapocet = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridJednostrannyZapocet()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemHlavicka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItemHlavicka = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItemFV = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemFD = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHlavicka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItemHlavicka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.PanelGridDO)
        Me.BLayoutControlMain.Controls.Add(Me.PanelGridFA)
        Me.BLayoutControlMain.Controls.Add(Me.PanelGridJednostrannyZapocet)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(758, 334, 450, 400)
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(922, 550)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'PanelGridDO
        '
        Me.PanelGridDO.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.PanelGridDO.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.PanelGridDO.ChangeColumnsDict = Nothing
        Me.PanelGridDO.DataObjectType = Nothing
        Me.PanelGridDO.DataSource = Nothing
        Me.PanelGridDO.DataTypeCollection = Nothing
        Me.PanelGridDO.DC_Postfix = ""
        Me.PanelGridDO.filteringUIContext = Nothing
        Me.PanelGridDO.FormatColumnsDict = Nothing
        Me.PanelGridDO.GridID = Nothing
        Me.PanelGridDO.GridStatusBar = Nothing
        Me.PanelGridDO.IsLinqDatasource = False
        Me.PanelGridDO.jePrezeraciMod = False
        Me.PanelGridDO.LinqIFSource = Nothing
        Me.PanelGridDO.Location = New System.Drawing.Point(466, 332)
        Me.PanelGridDO.MaSumary = False
        Me.PanelGridDO.NahradnyTypPreTlacak = Nothing
        Me.PanelGridDO.Name = "PanelGridDO"
        Me.PanelGridDO.NazovPracovnehoPrvku = Nothing
        Me.PanelGridDO.NechcemNacitavatPohlady = False
        Me.PanelGridDO.NechcemSpravuFiltrov = False
        Me.PanelGridDO.NotSaveRestore = False
        Me.PanelGridDO.oAplikaciaData = Nothing
        Me.PanelGridDO.oAplikaciaWin = Nothing
        Me.PanelGridDO.ObdobiePanelu = Nothing
        Me.PanelGridDO.ParentPanel = Nothing
        Me.PanelGridDO.PivotForm = Nothing
        Me.PanelGridDO.PovolDragDropNaPaneli = False
        Me.PanelGridDO.PriamaTlac = False
        Me.PanelGridDO.QuickSearchEnabled = False
        Me.PanelGridDO.RiadkovaEditacia = False
        Me.PanelGridDO.RokVisible = False
        Me.PanelGridDO.SchovavatTooBar = False
        Me.PanelGridDO.SchovavatZalozku = False
        Me.PanelGridDO.Size = New System.Drawing.Size(451, 213)
        Me.PanelGridDO.SpravcaRozlozeni = Nothing
        Me.PanelGridDO.StlpcePostFix = Nothing
        Me.PanelGridDO.StlpcePostFixPivot = Nothing
        Me.PanelGridDO.TabIndex = 6
        Me.PanelGridDO.Uow = Nothing
        Me.PanelGridDO.UseQuickSearch = True
        Me.PanelGridDO.ZakazKopia = False
        Me.PanelGridDO.ZobrazitBarNadpis = True
        '
        'PanelGridFA
        '
        Me.PanelGridFA.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.PanelGridFA.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.PanelGridFA.ChangeColumnsDict = Nothing
        Me.PanelGridFA.DataObjectType = Nothing
        Me.PanelGridFA.DataSource = Nothing
        Me.PanelGridFA.DataTypeCollection = Nothing
        Me.PanelGridFA.DC_Postfix = ""
        Me.PanelGridFA.filteringUIContext = Nothing
        Me.PanelGridFA.FormatColumnsDict = Nothing
        Me.PanelGridFA.GridID = Nothing
        Me.PanelGridFA.GridStatusBar = Nothing
        Me.PanelGridFA.IsLinqDatasource = False
        Me.PanelGridFA.jePrezeraciMod = False
        Me.PanelGridFA.LinqIFSource = Nothing
        Me.PanelGridFA.Location = New System.Drawing.Point(5, 332)
        Me.PanelGridFA.MaSumary = False
        Me.PanelGridFA.NahradnyTypPreTlacak = Nothing
        Me.PanelGridFA.Name = "PanelGridFA"
        Me.PanelGridFA.NazovPracovnehoPrvku = Nothing
        Me.PanelGridFA.NechcemNacitavatPohlady = False
        Me.PanelGridFA.NechcemSpravuFiltrov = False
        Me.PanelGridFA.NotSaveRestore = False
        Me.PanelGridFA.oAplikaciaData = Nothing
        Me.PanelGridFA.oAplikaciaWin = Nothing
        Me.PanelGridFA.ObdobiePanelu = Nothing
        Me.PanelGridFA.ParentPanel = Nothing
        Me.PanelGridFA.PivotForm = Nothing
        Me.PanelGridFA.PovolDragDropNaPaneli = False
        Me.PanelGridFA.PriamaTlac = False
        Me.PanelGridFA.QuickSearchEnabled = False
        Me.PanelGridFA.RiadkovaEditacia = False
        Me.PanelGridFA.RokVisible = False
        Me.PanelGridFA.SchovavatTooBar = False
        Me.PanelGridFA.SchovavatZalozku = False
        Me.PanelGridFA.Size = New System.Drawing.Size(451, 213)
        Me.PanelGridFA.SpravcaRozlozeni = Nothing
        Me.PanelGridFA.StlpcePostFix = Nothing
        Me.PanelGridFA.StlpcePostFixPivot = Nothing
        Me.PanelGridFA.TabIndex = 5
        Me.PanelGridFA.Uow = Nothing
        Me.PanelGridFA.UseQuickSearch = True
        Me.PanelGridFA.ZakazKopia = False
        Me.PanelGridFA.ZobrazitBarNadpis = True
        '
        'PanelGridJednostrannyZapocet
        '
        Me.PanelGridJednostrannyZapocet.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.PanelGridJednostrannyZapocet.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.PanelGridJednostrannyZapocet.ChangeColumnsDict = Nothing
        Me.PanelGridJednostrannyZapocet.DataObjectType = Nothing
        Me.PanelGridJednostrannyZapocet.DataSource = Nothing
        Me.PanelGridJednostrannyZapocet.DataTypeCollection = Nothing
        Me.PanelGridJednostrannyZapocet.DC_Postfix = ""
        Me.PanelGridJednostrannyZapocet.filteringUIContext = Nothing
        Me.PanelGridJednostrannyZapocet.FormatColumnsDict = Nothing
        Me.PanelGridJednostrannyZapocet.GridID = Nothing
        Me.PanelGridJednostrannyZapocet.GridStatusBar = Nothing
        Me.PanelGridJednostrannyZapocet.IsLinqDatasource = False
        Me.PanelGridJednostrannyZapocet.jePrezeraciMod = False
        Me.PanelGridJednostrannyZapocet.LinqIFSource = Nothing
        Me.PanelGridJednostrannyZapocet.Location = New System.Drawing.Point(5, 5)
        Me.PanelGridJednostrannyZapocet.MaSumary = False
        Me.PanelGridJednostrannyZapocet.NahradnyTypPreTlacak = Nothing
        Me.PanelGridJednostrannyZapocet.Name = "PanelGridJednostrannyZapocet"
        Me.PanelGridJednostrannyZapocet.NazovPracovnehoPrvku = Nothing
        Me.PanelGridJednostrannyZapocet.NechcemNacitavatPohlady = False
        Me.PanelGridJednostrannyZapocet.NechcemSpravuFiltrov = False
        Me.PanelGridJednostrannyZapocet.NotSaveRestore = False
        Me.PanelGridJednostrannyZapocet.oAplikaciaData = Nothing
        Me.PanelGridJednostrannyZapocet.oAplikaciaWin = Nothing
        Me.PanelGridJednostrannyZapocet.ObdobiePanelu = Nothing
        Me.PanelGridJednostrannyZapocet.ParentPanel = Nothing
        Me.PanelGridJednostrannyZapocet.PivotForm = Nothing
        Me.PanelGridJednostrannyZapocet.PovolDragDropNaPaneli = False
        Me.PanelGridJednostrannyZapocet.PriamaTlac = False
        Me.PanelGridJednostrannyZapocet.QuickSearchEnabled = False
        Me.PanelGridJednostrannyZapocet.RiadkovaEditacia = False
        Me.PanelGridJednostrannyZapocet.RokVisible = False
        Me.PanelGridJednostrannyZapocet.SchovavatTooBar = False
        Me.PanelGridJednostrannyZapocet.SchovavatZalozku = False
        Me.PanelGridJednostrannyZapocet.Size = New System.Drawing.Size(912, 296)
        Me.PanelGridJednostrannyZapocet.SpravcaRozlozeni = Nothing
        Me.PanelGridJednostrannyZapocet.StlpcePostFix = Nothing
        Me.PanelGridJednostrannyZapocet.StlpcePostFixPivot = Nothing
        Me.PanelGridJednostrannyZapocet.TabIndex = 4
        Me.PanelGridJednostrannyZapocet.Uow = Nothing
        Me.PanelGridJednostrannyZapocet.UseQuickSearch = True
        Me.PanelGridJednostrannyZapocet.ZakazKopia = False
        Me.PanelGridJednostrannyZapocet.ZobrazitBarNadpis = True
        '
        'LayoutControlGroupRoot
        '
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemHlavicka, Me.SplitterItemHlavicka, Me.LayoutControlItemFV, Me.LayoutControlItemFD})
        Me.LayoutControlGroupRoot.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(922, 550)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'LayoutControlItemHlavicka
        '
        Me.LayoutControlItemHlavicka.Control = Me.PanelGridJednostrannyZapocet
        Me.LayoutControlItemHlavicka.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemHlavicka.Name = "LayoutControlItemHlavicka"
        Me.LayoutControlItemHlavicka.Size = New System.Drawing.Size(922, 306)
        Me.LayoutControlItemHlavicka.Text = "Hlavička"
        Me.LayoutControlItemHlavicka.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemHlavicka.TextVisible = False
        '
        'SplitterItemHlavicka
        '
        Me.SplitterItemHlavicka.AllowHotTrack = True
        Me.SplitterItemHlavicka.Location = New System.Drawing.Point(0, 306)
        Me.SplitterItemHlavicka.Name = "SplitterItemHlavicka"
        Me.SplitterItemHlavicka.Size = New System.Drawing.Size(922, 5)
        '
        'LayoutControlItemFV
        '
        Me.LayoutControlItemFV.Control = Me.PanelGridFA
        Me.LayoutControlItemFV.Location = New System.Drawing.Point(0, 311)
        Me.LayoutControlItemFV.Name = "LayoutControlItemFV"
        Me.LayoutControlItemFV.Size = New System.Drawing.Size(461, 239)
        Me.LayoutControlItemFV.Text = "Faktúry"
        Me.LayoutControlItemFV.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItemFV.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItemFD
        '
        Me.LayoutControlItemFD.Control = Me.PanelGridDO
        Me.LayoutControlItemFD.Location = New System.Drawing.Point(461, 311)
        Me.LayoutControlItemFD.Name = "LayoutControlItemFD"
        Me.LayoutControlItemFD.Size = New System.Drawing.Size(461, 239)
        Me.LayoutControlItemFD.Text = "Dobropisy"
        Me.LayoutControlItemFD.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItemFD.TextSize = New System.Drawing.Size(48, 13)
        '
        'GridJednostrannyZapocet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(922, 550)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GridJednostrannyZapocet"
        Me.Text = "Jednostranné zápočty"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHlavicka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItemHlavicka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As Fw.Win.bLayoutControlGroup
    Friend WithEvents PanelGridJednostrannyZapocet As uPanelGridJednostrannyZapocet
    Friend WithEvents LayoutControlItemHlavicka As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItemHlavicka As Fw.Win.bSplitterItem
    Friend WithEvents PanelGridDO As Fw.Win.uPanelGrid
    Friend WithEvents PanelGridFA As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItemFV As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemFD As Fw.Win.bLayoutControlItem
End Class
End Namespace
