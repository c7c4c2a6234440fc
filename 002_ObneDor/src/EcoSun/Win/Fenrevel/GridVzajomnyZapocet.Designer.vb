Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridVzajomnyZapocet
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
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.PanelGridVzajomnyZapocet = New uPanelGridVzajomnyZapocet()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemHlavicka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItemHlavicka = New ObneDor.Fw.Win.bSplitterItem()
        Me.PanelGridFV = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlItemFV = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.PanelGridFD = New ObneDor.Fw.Win.uPanelGrid()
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
        Me.BLayoutControlMain.Controls.Add(Me.PanelGridFD)
        Me.BLayoutControlMain.Controls.Add(Me.PanelGridFV)
        Me.BLayoutControlMain.Controls.Add(Me.PanelGridVzajomnyZapocet)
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
        'PanelGridVzajomnyZapocet
        '
        Me.PanelGridVzajomnyZapocet.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.PanelGridVzajomnyZapocet.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.PanelGridVzajomnyZapocet.ChangeColumnsDict = Nothing
        Me.PanelGridVzajomnyZapocet.DataObjectType = Nothing
        Me.PanelGridVzajomnyZapocet.DataSource = Nothing
        Me.PanelGridVzajomnyZapocet.DataTypeCollection = Nothing
        Me.PanelGridVzajomnyZapocet.DC_Postfix = ""
        Me.PanelGridVzajomnyZapocet.filteringUIContext = Nothing
        Me.PanelGridVzajomnyZapocet.FormatColumnsDict = Nothing
        Me.PanelGridVzajomnyZapocet.GridID = Nothing
        Me.PanelGridVzajomnyZapocet.GridStatusBar = ObneDor.Fw.Win.bStatusBar.eGridStavovyRiadok.PocetradkovGridu
        Me.PanelGridVzajomnyZapocet.IsLinqDatasource = False
        Me.PanelGridVzajomnyZapocet.jePrezeraciMod = False
        Me.PanelGridVzajomnyZapocet.LinqIFSource = Nothing
        Me.PanelGridVzajomnyZapocet.Location = New System.Drawing.Point(5, 5)
        Me.PanelGridVzajomnyZapocet.MaSumary = False
        Me.PanelGridVzajomnyZapocet.Name = "PanelGridVzajomnyZapocet"
        Me.PanelGridVzajomnyZapocet.NazovPracovnehoPrvku = Nothing
        Me.PanelGridVzajomnyZapocet.NechcemNacitavatPohlady = False
        Me.PanelGridVzajomnyZapocet.NechcemSpravuFiltrov = False
        Me.PanelGridVzajomnyZapocet.NotSaveRestore = False
        Me.PanelGridVzajomnyZapocet.oAplikaciaData = Nothing
        Me.PanelGridVzajomnyZapocet.oAplikaciaWin = Nothing
        Me.PanelGridVzajomnyZapocet.ObdobiePanelu = Nothing
        Me.PanelGridVzajomnyZapocet.ParentPanel = Nothing
        Me.PanelGridVzajomnyZapocet.PivotForm = Nothing
        Me.PanelGridVzajomnyZapocet.PovolDragDropNaPaneli = False
        Me.PanelGridVzajomnyZapocet.PriamaTlac = False
        Me.PanelGridVzajomnyZapocet.QuickSearchEnabled = False
        Me.PanelGridVzajomnyZapocet.RiadkovaEditacia = False
        Me.PanelGridVzajomnyZapocet.RokVisible = False
        Me.PanelGridVzajomnyZapocet.SchovavatTooBar = False
        Me.PanelGridVzajomnyZapocet.SchovavatZalozku = False
        Me.PanelGridVzajomnyZapocet.Size = New System.Drawing.Size(912, 296)
        Me.PanelGridVzajomnyZapocet.TabIndex = 4
        Me.PanelGridVzajomnyZapocet.Uow = Nothing
        Me.PanelGridVzajomnyZapocet.UseQuickSearch = True
        Me.PanelGridVzajomnyZapocet.ZakazKopia = False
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
        Me.LayoutControlItemHlavicka.Control = Me.PanelGridVzajomnyZapocet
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
        'PanelGridFV
        '
        Me.PanelGridFV.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.PanelGridFV.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.PanelGridFV.ChangeColumnsDict = Nothing
        Me.PanelGridFV.DataObjectType = Nothing
        Me.PanelGridFV.DataSource = Nothing
        Me.PanelGridFV.DataTypeCollection = Nothing
        Me.PanelGridFV.DC_Postfix = ""
        Me.PanelGridFV.filteringUIContext = Nothing
        Me.PanelGridFV.FormatColumnsDict = Nothing
        Me.PanelGridFV.GridID = Nothing
        Me.PanelGridFV.GridStatusBar = ObneDor.Fw.Win.bStatusBar.eGridStavovyRiadok.PocetradkovGridu
        Me.PanelGridFV.IsLinqDatasource = False
        Me.PanelGridFV.jePrezeraciMod = False
        Me.PanelGridFV.LinqIFSource = Nothing
        Me.PanelGridFV.Location = New System.Drawing.Point(5, 332)
        Me.PanelGridFV.MaSumary = False
        Me.PanelGridFV.Name = "PanelGridFV"
        Me.PanelGridFV.NazovPracovnehoPrvku = Nothing
        Me.PanelGridFV.NechcemNacitavatPohlady = False
        Me.PanelGridFV.NechcemSpravuFiltrov = False
        Me.PanelGridFV.NotSaveRestore = False
        Me.PanelGridFV.oAplikaciaData = Nothing
        Me.PanelGridFV.oAplikaciaWin = Nothing
        Me.PanelGridFV.ObdobiePanelu = Nothing
        Me.PanelGridFV.ParentPanel = Nothing
        Me.PanelGridFV.PivotForm = Nothing
        Me.PanelGridFV.PovolDragDropNaPaneli = False
        Me.PanelGridFV.PriamaTlac = False
        Me.PanelGridFV.QuickSearchEnabled = False
        Me.PanelGridFV.RiadkovaEditacia = False
        Me.PanelGridFV.RokVisible = False
        Me.PanelGridFV.SchovavatTooBar = False
        Me.PanelGridFV.SchovavatZalozku = False
        Me.PanelGridFV.Size = New System.Drawing.Size(451, 213)
        Me.PanelGridFV.TabIndex = 5
        Me.PanelGridFV.Uow = Nothing
        Me.PanelGridFV.UseQuickSearch = True
        Me.PanelGridFV.ZakazKopia = False
        '
        'LayoutControlItemFV
        '
        Me.LayoutControlItemFV.Control = Me.PanelGridFV
        Me.LayoutControlItemFV.Location = New System.Drawing.Point(0, 311)
        Me.LayoutControlItemFV.Name = "LayoutControlItemFV"
        Me.LayoutControlItemFV.Size = New System.Drawing.Size(461, 239)
        Me.LayoutControlItemFV.Text = "Faktúry vystavené"
        Me.LayoutControlItemFV.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItemFV.TextSize = New System.Drawing.Size(91, 13)
        '
        'PanelGridFD
        '
        Me.PanelGridFD.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.PanelGridFD.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.PanelGridFD.ChangeColumnsDict = Nothing
        Me.PanelGridFD.DataObjectType = Nothing
        Me.PanelGridFD.DataSource = Nothing
        Me.PanelGridFD.DataTypeCollection = Nothing
        Me.PanelGridFD.DC_Postfix = ""
        Me.PanelGridFD.filteringUIContext = Nothing
        Me.PanelGridFD.FormatColumnsDict = Nothing
        Me.PanelGridFD.GridID = Nothing
        Me.PanelGridFD.GridStatusBar = ObneDor.Fw.Win.bStatusBar.eGridStavovyRiadok.PocetradkovGridu
        Me.PanelGridFD.IsLinqDatasource = False
        Me.PanelGridFD.jePrezeraciMod = False
        Me.PanelGridFD.LinqIFSource = Nothing
        Me.PanelGridFD.Location = New System.Drawing.Point(466, 332)
        Me.PanelGridFD.MaSumary = False
        Me.PanelGridFD.Name = "PanelGridFD"
        Me.PanelGridFD.NazovPracovnehoPrvku = Nothing
        Me.PanelGridFD.NechcemNacitavatPohlady = False
        Me.PanelGridFD.NechcemSpravuFiltrov = False
        Me.PanelGridFD.NotSaveRestore = False
        Me.PanelGridFD.oAplikaciaData = Nothing
        Me.PanelGridFD.oAplikaciaWin = Nothing
        Me.PanelGridFD.ObdobiePanelu = Nothing
        Me.PanelGridFD.ParentPanel = Nothing
        Me.PanelGridFD.PivotForm = Nothing
        Me.PanelGridFD.PovolDragDropNaPaneli = False
        Me.PanelGridFD.PriamaTlac = False
        Me.PanelGridFD.QuickSearchEnabled = False
        Me.PanelGridFD.RiadkovaEditacia = False
        Me.PanelGridFD.RokVisible = False
        Me.PanelGridFD.SchovavatTooBar = False
        Me.PanelGridFD.SchovavatZalozku = False
        Me.PanelGridFD.Size = New System.Drawing.Size(451, 213)
        Me.PanelGridFD.TabIndex = 6
        Me.PanelGridFD.Uow = Nothing
        Me.PanelGridFD.UseQuickSearch = True
        Me.PanelGridFD.ZakazKopia = False
        '
        'LayoutControlItemFD
        '
        Me.LayoutControlItemFD.Control = Me.PanelGridFD
        Me.LayoutControlItemFD.Location = New System.Drawing.Point(461, 311)
        Me.LayoutControlItemFD.Name = "LayoutControlItemFD"
        Me.LayoutControlItemFD.Size = New System.Drawing.Size(461, 239)
        Me.LayoutControlItemFD.Text = "Faktúry došlé"
        Me.LayoutControlItemFD.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItemFD.TextSize = New System.Drawing.Size(91, 13)
        '
        'GridVzajomnyZapocet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(922, 550)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GridVzajomnyZapocet"
        Me.Text = "Vzájomné zápočty"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHlavicka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItemHlavicka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents PanelGridVzajomnyZapocet As uPanelGridVzajomnyZapocet
    Friend WithEvents LayoutControlItemHlavicka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItemHlavicka As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents PanelGridFD As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents PanelGridFV As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItemFV As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemFD As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
