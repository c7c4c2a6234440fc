Namespace SelneRix.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridUctZavVykaz
    Inherits bXtraFormSelneRix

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridUctZavVykaz))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.grpSuvaha = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.grpVysledovka = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        Me.UPanelGridSuvaha = New ObneDor.EcoSun.Win.Pu.uPanelGridUctZavRiadky()
        Me.UPanelGridVykaz = New ObneDor.EcoSun.Win.Pu.uPanelGridUctZav()
        Me.UPanelGridVysledovka = New ObneDor.EcoSun.Win.Pu.uPanelGridUctZavRiadky()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSuvaha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpVysledovka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSuvaha)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVykaz)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVysledovka)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(438, 117, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.LayoutControlItem1, Me.SplitterItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(767, 510)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 186)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.grpSuvaha
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(767, 324)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpSuvaha, Me.grpVysledovka})
        '
        'grpSuvaha
        '
        Me.grpSuvaha.CaptionImageOptions.Image = Global.ObneDor.My.Resources.Resources.Suvaha
        resources.ApplyResources(Me.grpSuvaha, "grpSuvaha")
        Me.grpSuvaha.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.grpSuvaha.Location = New System.Drawing.Point(0, 0)
        Me.grpSuvaha.Name = "grpSuvaha"
        Me.grpSuvaha.OptionsItemText.TextToControlDistance = 5
        Me.grpSuvaha.Size = New System.Drawing.Size(759, 291)
        '
        'grpVysledovka
        '
        Me.grpVysledovka.CaptionImageOptions.Image = Global.ObneDor.My.Resources.Resources.Vysledovka
        resources.ApplyResources(Me.grpVysledovka, "grpVysledovka")
        Me.grpVysledovka.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.grpVysledovka.Location = New System.Drawing.Point(0, 0)
        Me.grpVysledovka.Name = "grpVysledovka"
        Me.grpVysledovka.OptionsItemText.TextToControlDistance = 5
        Me.grpVysledovka.Size = New System.Drawing.Size(759, 291)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 181)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(767, 5)
        '
        'UPanelGridSuvaha
        '
        Me.UPanelGridSuvaha.AktivnyRowGriduOID = New Global.System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSuvaha.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridSuvaha.ChangeColumnsDict = Nothing
        Me.UPanelGridSuvaha.DataObjectType = Nothing
        Me.UPanelGridSuvaha.DataSource = Nothing
        Me.UPanelGridSuvaha.DataTypeCollection = Nothing
        Me.UPanelGridSuvaha.DC_Postfix = ""
        Me.UPanelGridSuvaha.filteringUIContext = Nothing
        Me.UPanelGridSuvaha.FormatColumnsDict = Nothing
        Me.UPanelGridSuvaha.GridID = Nothing
        Me.UPanelGridSuvaha.GridStatusBar = Nothing
        Me.UPanelGridSuvaha.IsLinqDatasource = False
        Me.UPanelGridSuvaha.jePrezeraciMod = False
        Me.UPanelGridSuvaha.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridSuvaha, "UPanelGridSuvaha")
        Me.UPanelGridSuvaha.MaSumary = False
        Me.UPanelGridSuvaha.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridSuvaha.Name = "UPanelGridSuvaha"
        Me.UPanelGridSuvaha.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSuvaha.NechcemNacitavatPohlady = False
        Me.UPanelGridSuvaha.NechcemSpravuFiltrov = False
        Me.UPanelGridSuvaha.NedavatMesiacDoTextu = False
        Me.UPanelGridSuvaha.NotSaveRestore = False
        Me.UPanelGridSuvaha.oAplikaciaData = Nothing
        Me.UPanelGridSuvaha.oAplikaciaWin = Nothing
        Me.UPanelGridSuvaha.ObdobiePanelu = Nothing
        Me.UPanelGridSuvaha.Oid = ""
        Me.UPanelGridSuvaha.oStlpceHelper = Nothing
        Me.UPanelGridSuvaha.ParentPanel = Nothing
        Me.UPanelGridSuvaha.PivotForm = Nothing
        Me.UPanelGridSuvaha.PomObjectType = Nothing
        Me.UPanelGridSuvaha.PovolDragDropNaPaneli = False
        Me.UPanelGridSuvaha.PriamaTlac = False
        Me.UPanelGridSuvaha.QuickSearchEnabled = False
        Me.UPanelGridSuvaha.RiadkovaEditacia = False
        Me.UPanelGridSuvaha.RokVisible = False
        Me.UPanelGridSuvaha.SchovavatTooBar = False
        Me.UPanelGridSuvaha.SchovavatZalozku = False
        Me.UPanelGridSuvaha.SpravcaRozlozeni = Nothing
        Me.UPanelGridSuvaha.StlpcePostFix = Nothing
        Me.UPanelGridSuvaha.StlpcePostFixPivot = Nothing
        Me.UPanelGridSuvaha.Uow = Nothing
        Me.UPanelGridSuvaha.UseQuickSearch = True
        Me.UPanelGridSuvaha.ZakazKopia = False
        Me.UPanelGridSuvaha.ZobrazitBarNadpis = True
        '
        'UPanelGridVykaz
        '
        Me.UPanelGridVykaz.AktivnyRowGriduOID = New Global.System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVykaz.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVykaz.ChangeColumnsDict = Nothing
        Me.UPanelGridVykaz.DataObjectType = Nothing
        Me.UPanelGridVykaz.DataSource = Nothing
        Me.UPanelGridVykaz.DataTypeCollection = Nothing
        Me.UPanelGridVykaz.DC_Postfix = ""
        Me.UPanelGridVykaz.filteringUIContext = Nothing
        Me.UPanelGridVykaz.FormatColumnsDict = Nothing
        Me.UPanelGridVykaz.GridID = Nothing
        Me.UPanelGridVykaz.GridStatusBar = Nothing
        Me.UPanelGridVykaz.IsLinqDatasource = False
        Me.UPanelGridVykaz.jePrezeraciMod = False
        Me.UPanelGridVykaz.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVykaz, "UPanelGridVykaz")
        Me.UPanelGridVykaz.MaSumary = False
        Me.UPanelGridVykaz.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVykaz.Name = "UPanelGridVykaz"
        Me.UPanelGridVykaz.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVykaz.NechcemNacitavatPohlady = False
        Me.UPanelGridVykaz.NechcemSpravuFiltrov = False
        Me.UPanelGridVykaz.NedavatMesiacDoTextu = False
        Me.UPanelGridVykaz.NotSaveRestore = False
        Me.UPanelGridVykaz.oAplikaciaData = Nothing
        Me.UPanelGridVykaz.oAplikaciaWin = Nothing
        Me.UPanelGridVykaz.ObdobiePanelu = Nothing
        Me.UPanelGridVykaz.Oid = ""
        Me.UPanelGridVykaz.oStlpceHelper = Nothing
        Me.UPanelGridVykaz.ParentPanel = Nothing
        Me.UPanelGridVykaz.PivotForm = Nothing
        Me.UPanelGridVykaz.PomObjectType = Nothing
        Me.UPanelGridVykaz.PovolDragDropNaPaneli = False
        Me.UPanelGridVykaz.PriamaTlac = False
        Me.UPanelGridVykaz.QuickSearchEnabled = False
        Me.UPanelGridVykaz.RiadkovaEditacia = False
        Me.UPanelGridVykaz.RokVisible = False
        Me.UPanelGridVykaz.SchovavatTooBar = False
        Me.UPanelGridVykaz.SchovavatZalozku = False
        Me.UPanelGridVykaz.SpravcaRozlozeni = Nothing
        Me.UPanelGridVykaz.StlpcePostFix = Nothing
        Me.UPanelGridVykaz.StlpcePostFixPivot = Nothing
        Me.UPanelGridVykaz.Uow = Nothing
        Me.UPanelGridVykaz.UseQuickSearch = True
        Me.UPanelGridVykaz.ZakazKopia = False
        Me.UPanelGridVykaz.ZobrazitBarNadpis = True
        '
        'UPanelGridVysledovka
        '
        Me.UPanelGridVysledovka.AktivnyRowGriduOID = New Global.System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVysledovka.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVysledovka.ChangeColumnsDict = Nothing
        Me.UPanelGridVysledovka.DataObjectType = Nothing
        Me.UPanelGridVysledovka.DataSource = Nothing
        Me.UPanelGridVysledovka.DataTypeCollection = Nothing
        Me.UPanelGridVysledovka.DC_Postfix = ""
        Me.UPanelGridVysledovka.filteringUIContext = Nothing
        Me.UPanelGridVysledovka.FormatColumnsDict = Nothing
        Me.UPanelGridVysledovka.GridID = Nothing
        Me.UPanelGridVysledovka.GridStatusBar = Nothing
        Me.UPanelGridVysledovka.IsLinqDatasource = False
        Me.UPanelGridVysledovka.jePrezeraciMod = False
        Me.UPanelGridVysledovka.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVysledovka, "UPanelGridVysledovka")
        Me.UPanelGridVysledovka.MaSumary = False
        Me.UPanelGridVysledovka.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVysledovka.Name = "UPanelGridVysledovka"
        Me.UPanelGridVysledovka.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVysledovka.NechcemNacitavatPohlady = False
        Me.UPanelGridVysledovka.NechcemSpravuFiltrov = False
        Me.UPanelGridVysledovka.NedavatMesiacDoTextu = False
        Me.UPanelGridVysledovka.NotSaveRestore = False
        Me.UPanelGridVysledovka.oAplikaciaData = Nothing
        Me.UPanelGridVysledovka.oAplikaciaWin = Nothing
        Me.UPanelGridVysledovka.ObdobiePanelu = Nothing
        Me.UPanelGridVysledovka.Oid = ""
        Me.UPanelGridVysledovka.oStlpceHelper = Nothing
        Me.UPanelGridVysledovka.ParentPanel = Nothing
        Me.UPanelGridVysledovka.PivotForm = Nothing
        Me.UPanelGridVysledovka.PomObjectType = Nothing
        Me.UPanelGridVysledovka.PovolDragDropNaPaneli = False
        Me.UPanelGridVysledovka.PriamaTlac = False
        Me.UPanelGridVysledovka.QuickSearchEnabled = False
        Me.UPanelGridVysledovka.RiadkovaEditacia = False
        Me.UPanelGridVysledovka.RokVisible = False
        Me.UPanelGridVysledovka.SchovavatTooBar = False
        Me.UPanelGridVysledovka.SchovavatZalozku = False
        Me.UPanelGridVysledovka.SpravcaRozlozeni = Nothing
        Me.UPanelGridVysledovka.StlpcePostFix = Nothing
        Me.UPanelGridVysledovka.StlpcePostFixPivot = Nothing
        Me.UPanelGridVysledovka.Uow = Nothing
        Me.UPanelGridVysledovka.UseQuickSearch = True
        Me.UPanelGridVysledovka.ZakazKopia = False
        Me.UPanelGridVysledovka.ZobrazitBarNadpis = True
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridSuvaha
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(759, 291)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridVysledovka
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(759, 291)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVykaz
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(767, 181)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridUctZavVykaz
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridUctZavVykaz"
        Me.RokVisible = True
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSuvaha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpVysledovka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridSuvaha As uPanelGridUctZavRiadky
    Friend WithEvents UPanelGridVykaz As uPanelGridUctZav
    Friend WithEvents UPanelGridVysledovka As uPanelGridUctZavRiadky
    Friend WithEvents grpVysledovka As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents grpSuvaha As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As ObneDor.Fw.Win.bSplitterItem

End Class
End Namespace
