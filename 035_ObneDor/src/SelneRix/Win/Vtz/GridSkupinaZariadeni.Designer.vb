Namespace SelneRix.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridSkupinaZariadeni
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
        Me.UPanelGridSkupinyZariadeni = New ObneDor.Fw.Win.uPanelGrid()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.UPanelGridHromadneZariadenia1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridHromadneZariadenia()
        Me.UPanelGridHromadnePrehliadky1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridHromadnePrehliadky()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridHromadneZariadenia1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridHromadnePrehliadky1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSkupinyZariadeni)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(589, 333, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(784, 562)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridSkupinyZariadeni
        '
        Me.UPanelGridSkupinyZariadeni.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSkupinyZariadeni.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridSkupinyZariadeni.ChangeColumnsDict = Nothing
        Me.UPanelGridSkupinyZariadeni.DataObjectType = Nothing
        Me.UPanelGridSkupinyZariadeni.DataSource = Nothing
        Me.UPanelGridSkupinyZariadeni.DataTypeCollection = Nothing
        Me.UPanelGridSkupinyZariadeni.DC_Postfix = ""
        Me.UPanelGridSkupinyZariadeni.filteringUIContext = Nothing
        Me.UPanelGridSkupinyZariadeni.FormatColumnsDict = Nothing
        Me.UPanelGridSkupinyZariadeni.GridID = Nothing
        Me.UPanelGridSkupinyZariadeni.GridStatusBar = 0
        Me.UPanelGridSkupinyZariadeni.IsLinqDatasource = False
        Me.UPanelGridSkupinyZariadeni.jePrezeraciMod = False
        Me.UPanelGridSkupinyZariadeni.LinqIFSource = Nothing
        Me.UPanelGridSkupinyZariadeni.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridSkupinyZariadeni.MaSumary = False
        Me.UPanelGridSkupinyZariadeni.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridSkupinyZariadeni.Name = "UPanelGridSkupinyZariadeni"
        Me.UPanelGridSkupinyZariadeni.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSkupinyZariadeni.NechcemNacitavatPohlady = False
        Me.UPanelGridSkupinyZariadeni.NechcemSpravuFiltrov = False
        Me.UPanelGridSkupinyZariadeni.NedavatMesiacDoTextu = False
        Me.UPanelGridSkupinyZariadeni.NotSaveRestore = False
        Me.UPanelGridSkupinyZariadeni.oAplikaciaData = Nothing
        Me.UPanelGridSkupinyZariadeni.oAplikaciaWin = Nothing
        Me.UPanelGridSkupinyZariadeni.ObdobiePanelu = Nothing
        Me.UPanelGridSkupinyZariadeni.Oid = ""
        Me.UPanelGridSkupinyZariadeni.oStlpceHelper = Nothing
        Me.UPanelGridSkupinyZariadeni.ParentPanel = Nothing
        Me.UPanelGridSkupinyZariadeni.PivotForm = Nothing
        Me.UPanelGridSkupinyZariadeni.PomObjectType = Nothing
        Me.UPanelGridSkupinyZariadeni.PovolDragDropNaPaneli = False
        Me.UPanelGridSkupinyZariadeni.PriamaTlac = False
        Me.UPanelGridSkupinyZariadeni.QuickSearchEnabled = False
        Me.UPanelGridSkupinyZariadeni.RiadkovaEditacia = False
        Me.UPanelGridSkupinyZariadeni.RokVisible = False
        Me.UPanelGridSkupinyZariadeni.SchovavatTooBar = False
        Me.UPanelGridSkupinyZariadeni.SchovavatZalozku = False
        Me.UPanelGridSkupinyZariadeni.Size = New System.Drawing.Size(774, 302)
        Me.UPanelGridSkupinyZariadeni.SpravcaRozlozeni = Nothing
        Me.UPanelGridSkupinyZariadeni.StlpcePostFix = Nothing
        Me.UPanelGridSkupinyZariadeni.StlpcePostFixPivot = Nothing
        Me.UPanelGridSkupinyZariadeni.TabIndex = 4
        Me.UPanelGridSkupinyZariadeni.Uow = Nothing
        Me.UPanelGridSkupinyZariadeni.UseQuickSearch = True
        Me.UPanelGridSkupinyZariadeni.ZakazKopia = False
        Me.UPanelGridSkupinyZariadeni.ZobrazitBarNadpis = True
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.TabbedControlGroup1, Me.SplitterItem1})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(784, 562)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridSkupinyZariadeni
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(784, 312)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 317)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(784, 245)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlGroup2})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImageOptions.Image = My.Resources.Resources.calendar_execute
        Me.LayoutControlGroup2.CustomizationFormText = "Prehliadky"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(776, 212)
        Me.LayoutControlGroup2.Text = "Hromadné prehliadky"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CaptionImageOptions.Image = My.Resources.Resources.BO_Product
        Me.LayoutControlGroup1.CustomizationFormText = "Zariadenia"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(776, 212)
        Me.LayoutControlGroup1.Text = "Zariadenia"
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 312)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(784, 5)
        '
        'UPanelGridHromadneZariadenia1
        '
        Me.UPanelGridHromadneZariadenia1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridHromadneZariadenia1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridHromadneZariadenia1.ChangeColumnsDict = Nothing
        Me.UPanelGridHromadneZariadenia1.DataObjectType = Nothing
        Me.UPanelGridHromadneZariadenia1.DataSource = Nothing
        Me.UPanelGridHromadneZariadenia1.DataTypeCollection = Nothing
        Me.UPanelGridHromadneZariadenia1.DC_Postfix = ""
        Me.UPanelGridHromadneZariadenia1.filteringUIContext = Nothing
        Me.UPanelGridHromadneZariadenia1.FormatColumnsDict = Nothing
        Me.UPanelGridHromadneZariadenia1.GridID = Nothing
        Me.UPanelGridHromadneZariadenia1.GridStatusBar = 0
        Me.UPanelGridHromadneZariadenia1.IsLinqDatasource = False
        Me.UPanelGridHromadneZariadenia1.jePrezeraciMod = False
        Me.UPanelGridHromadneZariadenia1.LinqIFSource = Nothing
        Me.UPanelGridHromadneZariadenia1.Location = New System.Drawing.Point(7, 349)
        Me.UPanelGridHromadneZariadenia1.MaSumary = False
        Me.UPanelGridHromadneZariadenia1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridHromadneZariadenia1.Name = "UPanelGridHromadneZariadenia1"
        Me.UPanelGridHromadneZariadenia1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridHromadneZariadenia1.NechcemNacitavatPohlady = False
        Me.UPanelGridHromadneZariadenia1.NechcemSpravuFiltrov = False
        Me.UPanelGridHromadneZariadenia1.NedavatMesiacDoTextu = False
        Me.UPanelGridHromadneZariadenia1.NotSaveRestore = False
        Me.UPanelGridHromadneZariadenia1.oAplikaciaData = Nothing
        Me.UPanelGridHromadneZariadenia1.oAplikaciaWin = Nothing
        Me.UPanelGridHromadneZariadenia1.ObdobiePanelu = Nothing
        Me.UPanelGridHromadneZariadenia1.Oid = ""
        Me.UPanelGridHromadneZariadenia1.oStlpceHelper = Nothing
        Me.UPanelGridHromadneZariadenia1.ParentPanel = Nothing
        Me.UPanelGridHromadneZariadenia1.PivotForm = Nothing
        Me.UPanelGridHromadneZariadenia1.PomObjectType = Nothing
        Me.UPanelGridHromadneZariadenia1.PovolDragDropNaPaneli = False
        Me.UPanelGridHromadneZariadenia1.PriamaTlac = False
        Me.UPanelGridHromadneZariadenia1.QuickSearchEnabled = False
        Me.UPanelGridHromadneZariadenia1.RiadkovaEditacia = False
        Me.UPanelGridHromadneZariadenia1.RokVisible = False
        Me.UPanelGridHromadneZariadenia1.SchovavatTooBar = False
        Me.UPanelGridHromadneZariadenia1.SchovavatZalozku = False
        Me.UPanelGridHromadneZariadenia1.Size = New System.Drawing.Size(766, 202)
        Me.UPanelGridHromadneZariadenia1.SpravcaRozlozeni = Nothing
        Me.UPanelGridHromadneZariadenia1.StlpcePostFix = Nothing
        Me.UPanelGridHromadneZariadenia1.StlpcePostFixPivot = Nothing
        Me.UPanelGridHromadneZariadenia1.TabIndex = 6
        Me.UPanelGridHromadneZariadenia1.Uow = Nothing
        Me.UPanelGridHromadneZariadenia1.UseQuickSearch = True
        Me.UPanelGridHromadneZariadenia1.ZakazKopia = False
        Me.UPanelGridHromadneZariadenia1.ZobrazitBarNadpis = True
        '
        'UPanelGridHromadnePrehliadky1
        '
        Me.UPanelGridHromadnePrehliadky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridHromadnePrehliadky1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridHromadnePrehliadky1.ChangeColumnsDict = Nothing
        Me.UPanelGridHromadnePrehliadky1.DataObjectType = Nothing
        Me.UPanelGridHromadnePrehliadky1.DataSource = Nothing
        Me.UPanelGridHromadnePrehliadky1.DataTypeCollection = Nothing
        Me.UPanelGridHromadnePrehliadky1.DC_Postfix = ""
        Me.UPanelGridHromadnePrehliadky1.filteringUIContext = Nothing
        Me.UPanelGridHromadnePrehliadky1.FormatColumnsDict = Nothing
        Me.UPanelGridHromadnePrehliadky1.GridID = Nothing
        Me.UPanelGridHromadnePrehliadky1.GridStatusBar = 0
        Me.UPanelGridHromadnePrehliadky1.IsLinqDatasource = False
        Me.UPanelGridHromadnePrehliadky1.jePrezeraciMod = False
        Me.UPanelGridHromadnePrehliadky1.LinqIFSource = Nothing
        Me.UPanelGridHromadnePrehliadky1.Location = New System.Drawing.Point(7, 349)
        Me.UPanelGridHromadnePrehliadky1.MaSumary = False
        Me.UPanelGridHromadnePrehliadky1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridHromadnePrehliadky1.Name = "UPanelGridHromadnePrehliadky1"
        Me.UPanelGridHromadnePrehliadky1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridHromadnePrehliadky1.NechcemNacitavatPohlady = False
        Me.UPanelGridHromadnePrehliadky1.NechcemSpravuFiltrov = False
        Me.UPanelGridHromadnePrehliadky1.NedavatMesiacDoTextu = False
        Me.UPanelGridHromadnePrehliadky1.NotSaveRestore = False
        Me.UPanelGridHromadnePrehliadky1.oAplikaciaData = Nothing
        Me.UPanelGridHromadnePrehliadky1.oAplikaciaWin = Nothing
        Me.UPanelGridHromadnePrehliadky1.ObdobiePanelu = Nothing
        Me.UPanelGridHromadnePrehliadky1.Oid = ""
        Me.UPanelGridHromadnePrehliadky1.oStlpceHelper = Nothing
        Me.UPanelGridHromadnePrehliadky1.ParentPanel = Nothing
        Me.UPanelGridHromadnePrehliadky1.PivotForm = Nothing
        Me.UPanelGridHromadnePrehliadky1.PomObjectType = Nothing
        Me.UPanelGridHromadnePrehliadky1.PovolDragDropNaPaneli = False
        Me.UPanelGridHromadnePrehliadky1.PriamaTlac = False
        Me.UPanelGridHromadnePrehliadky1.QuickSearchEnabled = False
        Me.UPanelGridHromadnePrehliadky1.RiadkovaEditacia = False
        Me.UPanelGridHromadnePrehliadky1.RokVisible = False
        Me.UPanelGridHromadnePrehliadky1.SchovavatTooBar = False
        Me.UPanelGridHromadnePrehliadky1.SchovavatZalozku = False
        Me.UPanelGridHromadnePrehliadky1.Size = New System.Drawing.Size(766, 202)
        Me.UPanelGridHromadnePrehliadky1.SpravcaRozlozeni = Nothing
        Me.UPanelGridHromadnePrehliadky1.StlpcePostFix = Nothing
        Me.UPanelGridHromadnePrehliadky1.StlpcePostFixPivot = Nothing
        Me.UPanelGridHromadnePrehliadky1.TabIndex = 5
        Me.UPanelGridHromadnePrehliadky1.Uow = Nothing
        Me.UPanelGridHromadnePrehliadky1.UseQuickSearch = True
        Me.UPanelGridHromadnePrehliadky1.ZakazKopia = False
        Me.UPanelGridHromadnePrehliadky1.ZobrazitBarNadpis = True
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridHromadnePrehliadky1
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(776, 212)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridHromadneZariadenia1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(776, 212)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridSkupinaZariadeni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1176, 843)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridSkupinaZariadeni"
        Me.Text = "Skupiny zariadení"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridSkupinyZariadeni As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents UPanelGridHromadnePrehliadky1 As ObneDor.EcoSun.Win.Vtz.uPanelGridHromadnePrehliadky
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridHromadneZariadenia1 As ObneDor.EcoSun.Win.Vtz.uPanelGridHromadneZariadenia
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
