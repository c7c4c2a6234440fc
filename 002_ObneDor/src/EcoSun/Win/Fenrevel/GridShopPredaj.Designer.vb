Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridShopPredaj
    Inherits bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridShopPredaj))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.uPanelGridShopPredajPol = New Fenrevel.uPanelGridShopPredajPol()
        Me.uPanelGridShopPredaj = New Fenrevel.uPanelGridShopPredaj()
        Me.Root = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New Fw.Win.bSplitterItem()
        Me.LayoutControlGroup2 = New Fw.Win.bLayoutControlGroup()
        Me.uPanelGridPlatby = New Fw.Win.uPanelGrid()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridPlatby)
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridShopPredajPol)
        Me.BLayoutControl1.Controls.Add(Me.uPanelGridShopPredaj)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(939, 290, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.BackColor = CType(resources.GetObject("BLayoutControl1.OptionsPrint.AppearanceGroupCaption.BackColor"), System.Drawing.Color)
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Font = CType(resources.GetObject("BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Font"), System.Drawing.Font)
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseBackColor = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        '
        'uPanelGridShopPredajPol
        '
        Me.uPanelGridShopPredajPol.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridShopPredajPol.DataSource = Nothing
        Me.uPanelGridShopPredajPol.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridShopPredajPol, "uPanelGridShopPredajPol")
        Me.uPanelGridShopPredajPol.Name = "uPanelGridShopPredajPol"
        Me.uPanelGridShopPredajPol.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridShopPredajPol.NechcemNacitavatPohlady = False
        Me.uPanelGridShopPredajPol.NechcemSpravuFiltrov = False
        Me.uPanelGridShopPredajPol.NotSaveRestore = False
        Me.uPanelGridShopPredajPol.oAplikaciaData = Nothing
        Me.uPanelGridShopPredajPol.oAplikaciaWin = Nothing
        Me.uPanelGridShopPredajPol.PivotForm = Nothing
        Me.uPanelGridShopPredajPol.PovolDragDropNaPaneli = False
        Me.uPanelGridShopPredajPol.PriamaTlac = False
        Me.uPanelGridShopPredajPol.RiadkovaEditacia = False
        Me.uPanelGridShopPredajPol.RokVisible = False
        Me.uPanelGridShopPredajPol.SchovavatTooBar = False
        Me.uPanelGridShopPredajPol.SchovavatZalozku = False
        Me.uPanelGridShopPredajPol.Uow = Nothing
        '
        'uPanelGridShopPredaj
        '
        Me.uPanelGridShopPredaj.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridShopPredaj.DataSource = Nothing
        Me.uPanelGridShopPredaj.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridShopPredaj, "uPanelGridShopPredaj")
        Me.uPanelGridShopPredaj.Name = "uPanelGridShopPredaj"
        Me.uPanelGridShopPredaj.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridShopPredaj.NechcemNacitavatPohlady = False
        Me.uPanelGridShopPredaj.NechcemSpravuFiltrov = False
        Me.uPanelGridShopPredaj.NotSaveRestore = False
        Me.uPanelGridShopPredaj.oAplikaciaData = Nothing
        Me.uPanelGridShopPredaj.oAplikaciaWin = Nothing
        Me.uPanelGridShopPredaj.PivotForm = Nothing
        Me.uPanelGridShopPredaj.PovolDragDropNaPaneli = False
        Me.uPanelGridShopPredaj.PriamaTlac = False
        Me.uPanelGridShopPredaj.RiadkovaEditacia = False
        Me.uPanelGridShopPredaj.RokVisible = False
        Me.uPanelGridShopPredaj.SchovavatTooBar = False
        Me.uPanelGridShopPredaj.SchovavatZalozku = False
        Me.uPanelGridShopPredaj.Uow = Nothing
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.TabbedControlGroup1, Me.SplitterItem1})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(741, 472)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.uPanelGridShopPredaj
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(741, 264)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 269)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(741, 203)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlGroup2})
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(733, 173)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.uPanelGridShopPredajPol
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(733, 173)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 264)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(741, 5)
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(733, 173)
        '
        'uPanelGridPlatby
        '
        Me.uPanelGridPlatby.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.uPanelGridPlatby.DataSource = Nothing
        Me.uPanelGridPlatby.LinqIFSource = Nothing
        resources.ApplyResources(Me.uPanelGridPlatby, "uPanelGridPlatby")
        Me.uPanelGridPlatby.Name = "uPanelGridPlatby"
        Me.uPanelGridPlatby.NazovPracovnehoPrvku = Nothing
        Me.uPanelGridPlatby.NechcemNacitavatPohlady = False
        Me.uPanelGridPlatby.NechcemSpravuFiltrov = False
        Me.uPanelGridPlatby.NotSaveRestore = False
        Me.uPanelGridPlatby.oAplikaciaData = Nothing
        Me.uPanelGridPlatby.oAplikaciaWin = Nothing
        Me.uPanelGridPlatby.PivotForm = Nothing
        Me.uPanelGridPlatby.PovolDragDropNaPaneli = False
        Me.uPanelGridPlatby.PriamaTlac = False
        Me.uPanelGridPlatby.RiadkovaEditacia = False
        Me.uPanelGridPlatby.RokVisible = False
        Me.uPanelGridPlatby.SchovavatTooBar = False
        Me.uPanelGridPlatby.SchovavatZalozku = False
        Me.uPanelGridPlatby.Uow = Nothing
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.uPanelGridPlatby
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(733, 173)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'GridShopPredaj
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridShopPredaj"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents uPanelGridShopPredaj As Fenrevel.uPanelGridShopPredaj
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents uPanelGridShopPredajPol As ObneDor.EcoSun.Win.Fenrevel.uPanelGridShopPredajPol
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents uPanelGridPlatby As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
End Class
End Namespace
