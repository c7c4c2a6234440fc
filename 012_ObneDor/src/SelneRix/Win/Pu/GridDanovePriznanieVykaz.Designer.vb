Namespace SelneRix.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridDanovePriznanieVykaz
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridDanovePriznanieVykaz))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridVykaz = New uPanelGridDanovePriznanieVykaz()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVykaz)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(438, 117, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridVykaz
        '
        Me.UPanelGridVykaz.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVykaz.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVykaz.ChangeColumnsDict = Nothing
        Me.UPanelGridVykaz.DataObjectType = Nothing
        Me.UPanelGridVykaz.DataSource = Nothing
        Me.UPanelGridVykaz.DataTypeCollection = Nothing
        Me.UPanelGridVykaz.DC_Postfix = ""
        Me.UPanelGridVykaz.filteringUIContext = Nothing
        Me.UPanelGridVykaz.FormatColumnsDict = Nothing
        Me.UPanelGridVykaz.GridID = Nothing
        Me.UPanelGridVykaz.GridStatusBar = CType(0, Short)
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
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(767, 510)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVykaz
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(767, 510)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridDanovePriznanieVykaz
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridDanovePriznanieVykaz"
        Me.RokVisible = True
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridVykaz As uPanelGridDanovePriznanieVykaz
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
