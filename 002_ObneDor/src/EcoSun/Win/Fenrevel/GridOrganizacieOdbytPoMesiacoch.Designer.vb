Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridOrganizacieOdbytPoMesiacoch
    Inherits bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridOrganizacieOdbytPoMesiacoch))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridOdbytMesiac = New ObneDor.Fw.Win.uPanelGrid()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOdbytMesiac)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(627, 297, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridOdbytMesiac
        '
        Me.UPanelGridOdbytMesiac.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOdbytMesiac.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridOdbytMesiac.ChangeColumnsDict = Nothing
        Me.UPanelGridOdbytMesiac.DataObjectType = Nothing
        Me.UPanelGridOdbytMesiac.DataSource = Nothing
        Me.UPanelGridOdbytMesiac.DataTypeCollection = Nothing
        Me.UPanelGridOdbytMesiac.DC_Postfix = ""
        Me.UPanelGridOdbytMesiac.filteringUIContext = Nothing
        Me.UPanelGridOdbytMesiac.FormatColumnsDict = Nothing
        Me.UPanelGridOdbytMesiac.GridID = Nothing
        Me.UPanelGridOdbytMesiac.GridStatusBar = CType(0, Byte)
        Me.UPanelGridOdbytMesiac.IsLinqDatasource = False
        Me.UPanelGridOdbytMesiac.jePrezeraciMod = False
        Me.UPanelGridOdbytMesiac.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridOdbytMesiac, "UPanelGridOdbytMesiac")
        Me.UPanelGridOdbytMesiac.MaSumary = False
        Me.UPanelGridOdbytMesiac.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridOdbytMesiac.Name = "UPanelGridOdbytMesiac"
        Me.UPanelGridOdbytMesiac.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOdbytMesiac.NechcemNacitavatPohlady = False
        Me.UPanelGridOdbytMesiac.NechcemSpravuFiltrov = False
        Me.UPanelGridOdbytMesiac.NedavatMesiacDoTextu = False
        Me.UPanelGridOdbytMesiac.NotSaveRestore = False
        Me.UPanelGridOdbytMesiac.oAplikaciaData = Nothing
        Me.UPanelGridOdbytMesiac.oAplikaciaWin = Nothing
        Me.UPanelGridOdbytMesiac.ObdobiePanelu = Nothing
        Me.UPanelGridOdbytMesiac.Oid = ""
        Me.UPanelGridOdbytMesiac.oStlpceHelper = Nothing
        Me.UPanelGridOdbytMesiac.ParentPanel = Nothing
        Me.UPanelGridOdbytMesiac.PivotForm = Nothing
        Me.UPanelGridOdbytMesiac.PomObjectType = Nothing
        Me.UPanelGridOdbytMesiac.PovolDragDropNaPaneli = False
        Me.UPanelGridOdbytMesiac.PriamaTlac = False
        Me.UPanelGridOdbytMesiac.QuickSearchEnabled = False
        Me.UPanelGridOdbytMesiac.RiadkovaEditacia = False
        Me.UPanelGridOdbytMesiac.RokVisible = False
        Me.UPanelGridOdbytMesiac.SchovavatTooBar = False
        Me.UPanelGridOdbytMesiac.SchovavatZalozku = False
        Me.UPanelGridOdbytMesiac.SpravcaRozlozeni = Nothing
        Me.UPanelGridOdbytMesiac.StlpcePostFix = Nothing
        Me.UPanelGridOdbytMesiac.StlpcePostFixPivot = Nothing
        Me.UPanelGridOdbytMesiac.Uow = Nothing
        Me.UPanelGridOdbytMesiac.UseQuickSearch = True
        Me.UPanelGridOdbytMesiac.ZakazKopia = False
        Me.UPanelGridOdbytMesiac.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(531, 359)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridOdbytMesiac
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(531, 359)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridOrganizacieOdbytPoMesiacoch
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridOrganizacieOdbytPoMesiacoch"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridOdbytMesiac As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
