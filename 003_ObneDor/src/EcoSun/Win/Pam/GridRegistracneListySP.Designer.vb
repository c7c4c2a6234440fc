Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridRegistracneListySP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridRegistracneListySP))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridRegistracnyListFO1 = New ObneDor.EcoSun.Win.Pam.uPanelGridRegistracnyListFO()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridRegistracnyListFO1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 562)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'UPanelGridRegistracnyListFO1
        '
        Me.UPanelGridRegistracnyListFO1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridRegistracnyListFO1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridRegistracnyListFO1.ChangeColumnsDict = Nothing
        Me.UPanelGridRegistracnyListFO1.DataObjectType = Nothing
        Me.UPanelGridRegistracnyListFO1.DataSource = Nothing
        Me.UPanelGridRegistracnyListFO1.DataTypeCollection = Nothing
        Me.UPanelGridRegistracnyListFO1.DC_Postfix = ""
        Me.UPanelGridRegistracnyListFO1.ExportImport = False
        Me.UPanelGridRegistracnyListFO1.filteringUIContext = Nothing
        Me.UPanelGridRegistracnyListFO1.FormatColumnsDict = Nothing
        Me.UPanelGridRegistracnyListFO1.GridID = Nothing
        Me.UPanelGridRegistracnyListFO1.GridStatusBar = ObneDor.Fw.Win.ShowGridStatusBar.NoIndication
        Me.UPanelGridRegistracnyListFO1.IsLinqDatasource = False
        Me.UPanelGridRegistracnyListFO1.jePrezeraciMod = False
        Me.UPanelGridRegistracnyListFO1.KontrolovatChybneSumare = False
        Me.UPanelGridRegistracnyListFO1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridRegistracnyListFO1, "UPanelGridRegistracnyListFO1")
        Me.UPanelGridRegistracnyListFO1.MaSumary = False
        Me.UPanelGridRegistracnyListFO1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridRegistracnyListFO1.Name = "UPanelGridRegistracnyListFO1"
        Me.UPanelGridRegistracnyListFO1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridRegistracnyListFO1.NechcemNacitavatPohlady = False
        Me.UPanelGridRegistracnyListFO1.NechcemSpravuFiltrov = False
        Me.UPanelGridRegistracnyListFO1.NedavatMesiacDoTextu = False
        Me.UPanelGridRegistracnyListFO1.NotSaveRestore = False
        Me.UPanelGridRegistracnyListFO1.oAplikaciaData = Nothing
        Me.UPanelGridRegistracnyListFO1.oAplikaciaWin = Nothing
        Me.UPanelGridRegistracnyListFO1.ObdobiePanelu = Nothing
        Me.UPanelGridRegistracnyListFO1.Oid = ""
        Me.UPanelGridRegistracnyListFO1.oStlpceHelper = Nothing
        Me.UPanelGridRegistracnyListFO1.ParentPanel = Nothing
        Me.UPanelGridRegistracnyListFO1.PivotForm = Nothing
        Me.UPanelGridRegistracnyListFO1.PomObjectType = Nothing
        Me.UPanelGridRegistracnyListFO1.PovolDragDropNaPaneli = False
        Me.UPanelGridRegistracnyListFO1.PriamaTlac = False
        Me.UPanelGridRegistracnyListFO1.QuickSearchEnabled = False
        Me.UPanelGridRegistracnyListFO1.RiadkovaEditacia = False
        Me.UPanelGridRegistracnyListFO1.RokVisible = False
        Me.UPanelGridRegistracnyListFO1.SchovavatTooBar = False
        Me.UPanelGridRegistracnyListFO1.SchovavatZalozku = False
        Me.UPanelGridRegistracnyListFO1.SpravcaRozlozeni = Nothing
        Me.UPanelGridRegistracnyListFO1.StlpcePostFix = Nothing
        Me.UPanelGridRegistracnyListFO1.StlpcePostFixPivot = Nothing
        Me.UPanelGridRegistracnyListFO1.Uow = Nothing
        Me.UPanelGridRegistracnyListFO1.UseQuickSearch = True
        Me.UPanelGridRegistracnyListFO1.ZakazKopia = False
        Me.UPanelGridRegistracnyListFO1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridRegistracnyListFO1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(784, 562)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridRegistracneListySP
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("GridRegistracneListySP.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "GridRegistracneListySP"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridRegistracnyListFO1 As ObneDor.EcoSun.Win.Pam.uPanelGridRegistracnyListFO
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
