Namespace SelneRix.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridBankovyDoklad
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridBankovyDoklad))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridBankovyDoklad = New ObneDor.EcoSun.Win.Pu.uPanelGridBankovyDoklad()
        Me.UPanelGridBanPol = New uPanelGridBankovyDokladPol()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridBankovyDoklad)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridBanPol)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(588, 363, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridBankovyDoklad
        '
        Me.UPanelGridBankovyDoklad.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridBankovyDoklad.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridBankovyDoklad.ChangeColumnsDict = Nothing
        Me.UPanelGridBankovyDoklad.DataObjectType = Nothing
        Me.UPanelGridBankovyDoklad.DataSource = Nothing
        Me.UPanelGridBankovyDoklad.DataTypeCollection = Nothing
        Me.UPanelGridBankovyDoklad.DC_Postfix = ""
        Me.UPanelGridBankovyDoklad.filteringUIContext = Nothing
        Me.UPanelGridBankovyDoklad.FormatColumnsDict = Nothing
        Me.UPanelGridBankovyDoklad.GridID = Nothing
        Me.UPanelGridBankovyDoklad.GridStatusBar = 0
        Me.UPanelGridBankovyDoklad.IsLinqDatasource = False
        Me.UPanelGridBankovyDoklad.jePrezeraciMod = False
        Me.UPanelGridBankovyDoklad.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridBankovyDoklad, "UPanelGridBankovyDoklad")
        Me.UPanelGridBankovyDoklad.MaSumary = False
        Me.UPanelGridBankovyDoklad.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridBankovyDoklad.Name = "UPanelGridBankovyDoklad"
        Me.UPanelGridBankovyDoklad.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridBankovyDoklad.NechcemNacitavatPohlady = False
        Me.UPanelGridBankovyDoklad.NechcemSpravuFiltrov = False
        Me.UPanelGridBankovyDoklad.NedavatMesiacDoTextu = False
        Me.UPanelGridBankovyDoklad.NotSaveRestore = False
        Me.UPanelGridBankovyDoklad.oAplikaciaData = Nothing
        Me.UPanelGridBankovyDoklad.oAplikaciaWin = Nothing
        Me.UPanelGridBankovyDoklad.ObdobiePanelu = Nothing
        Me.UPanelGridBankovyDoklad.Oid = ""
        Me.UPanelGridBankovyDoklad.ParentPanel = Nothing
        Me.UPanelGridBankovyDoklad.PivotForm = Nothing
        Me.UPanelGridBankovyDoklad.PomObjectType = Nothing
        Me.UPanelGridBankovyDoklad.PovolDragDropNaPaneli = False
        Me.UPanelGridBankovyDoklad.PriamaTlac = False
        Me.UPanelGridBankovyDoklad.QuickSearchEnabled = False
        Me.UPanelGridBankovyDoklad.RiadkovaEditacia = False
        Me.UPanelGridBankovyDoklad.RokVisible = False
        Me.UPanelGridBankovyDoklad.SchovavatTooBar = False
        Me.UPanelGridBankovyDoklad.SchovavatZalozku = False
        Me.UPanelGridBankovyDoklad.SpravcaRozlozeni = Nothing
        Me.UPanelGridBankovyDoklad.StlpcePostFix = Nothing
        Me.UPanelGridBankovyDoklad.StlpcePostFixPivot = Nothing
        Me.UPanelGridBankovyDoklad.Uow = Nothing
        Me.UPanelGridBankovyDoklad.UseQuickSearch = True
        Me.UPanelGridBankovyDoklad.ZakazKopia = False
        Me.UPanelGridBankovyDoklad.ZobrazitBarNadpis = True
        '
        'UPanelGridBanPol
        '
        Me.UPanelGridBanPol.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridBanPol.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridBanPol.btnUhradaDel = Nothing
        Me.UPanelGridBanPol.btnUhradaPridaj = Nothing
        Me.UPanelGridBanPol.ChangeColumnsDict = Nothing
        Me.UPanelGridBanPol.DataObjectType = Nothing
        Me.UPanelGridBanPol.DataSource = Nothing
        Me.UPanelGridBanPol.DataTypeCollection = Nothing
        Me.UPanelGridBanPol.DC_Postfix = ""
        Me.UPanelGridBanPol.filteringUIContext = Nothing
        Me.UPanelGridBanPol.FormatColumnsDict = Nothing
        Me.UPanelGridBanPol.grid = Nothing
        Me.UPanelGridBanPol.GridID = Nothing
        Me.UPanelGridBanPol.GridStatusBar = 0
        Me.UPanelGridBanPol.gv = Nothing
        Me.UPanelGridBanPol.IsLinqDatasource = False
        Me.UPanelGridBanPol.jePrezeraciMod = False
        Me.UPanelGridBanPol.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridBanPol, "UPanelGridBanPol")
        Me.UPanelGridBanPol.MaSumary = False
        Me.UPanelGridBanPol.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridBanPol.Name = "UPanelGridBanPol"
        Me.UPanelGridBanPol.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridBanPol.NechcemNacitavatPohlady = False
        Me.UPanelGridBanPol.NechcemSpravuFiltrov = False
        Me.UPanelGridBanPol.NedavatMesiacDoTextu = False
        Me.UPanelGridBanPol.NotSaveRestore = False
        Me.UPanelGridBanPol.oAplikaciaData = Nothing
        Me.UPanelGridBanPol.oAplikaciaWin = Nothing
        Me.UPanelGridBanPol.ObdobiePanelu = Nothing
        Me.UPanelGridBanPol.Oid = ""
        Me.UPanelGridBanPol.ParentPanel = Nothing
        Me.UPanelGridBanPol.PivotForm = Nothing
        Me.UPanelGridBanPol.PomObjectType = Nothing
        Me.UPanelGridBanPol.PovolDragDropNaPaneli = False
        Me.UPanelGridBanPol.PriamaTlac = False
        Me.UPanelGridBanPol.QuickSearchEnabled = False
        Me.UPanelGridBanPol.RiadkovaEditacia = False
        Me.UPanelGridBanPol.RokVisible = False
        Me.UPanelGridBanPol.SchovavatTooBar = False
        Me.UPanelGridBanPol.SchovavatZalozku = False
        Me.UPanelGridBanPol.SpravcaRozlozeni = Nothing
        Me.UPanelGridBanPol.StlpcePostFix = Nothing
        Me.UPanelGridBanPol.StlpcePostFixPivot = Nothing
        Me.UPanelGridBanPol.Uow = Nothing
        Me.UPanelGridBanPol.UseQuickSearch = True
        Me.UPanelGridBanPol.ZakazKopia = False
        Me.UPanelGridBanPol.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 561)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridBanPol
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 298)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(784, 263)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridBankovyDoklad
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(784, 293)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 293)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(784, 5)
        '
        'GridBankovyDoklad
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridBankovyDoklad"
        Me.RokVisible = True
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridBanPol As uPanelGridBankovyDokladPol
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridBankovyDoklad As ObneDor.EcoSun.Win.Pu.uPanelGridBankovyDoklad
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
End Class
End Namespace
