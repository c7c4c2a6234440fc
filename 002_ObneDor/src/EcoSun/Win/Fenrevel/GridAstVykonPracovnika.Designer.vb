Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridAstVykonPracovnika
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridAstVykonPracovnika))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridVykonPracovnika = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridAstVykonPracovnika()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVykonPracovnika)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(627, 297, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridVykonPracovnika
        '
        Me.UPanelGridVykonPracovnika.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVykonPracovnika.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVykonPracovnika.ChangeColumnsDict = Nothing
        Me.UPanelGridVykonPracovnika.DataObjectType = Nothing
        Me.UPanelGridVykonPracovnika.DataSource = Nothing
        Me.UPanelGridVykonPracovnika.DataTypeCollection = Nothing
        Me.UPanelGridVykonPracovnika.DC_Postfix = ""
        Me.UPanelGridVykonPracovnika.filteringUIContext = Nothing
        Me.UPanelGridVykonPracovnika.FormatColumnsDict = Nothing
        Me.UPanelGridVykonPracovnika.GridID = Nothing
        Me.UPanelGridVykonPracovnika.GridStatusBar = CType(0, Byte)
        Me.UPanelGridVykonPracovnika.IsLinqDatasource = False
        Me.UPanelGridVykonPracovnika.jePrezeraciMod = False
        Me.UPanelGridVykonPracovnika.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVykonPracovnika, "UPanelGridVykonPracovnika")
        Me.UPanelGridVykonPracovnika.MaSumary = False
        Me.UPanelGridVykonPracovnika.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVykonPracovnika.Name = "UPanelGridVykonPracovnika"
        Me.UPanelGridVykonPracovnika.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVykonPracovnika.NechcemNacitavatPohlady = False
        Me.UPanelGridVykonPracovnika.NechcemSpravuFiltrov = False
        Me.UPanelGridVykonPracovnika.NedavatMesiacDoTextu = False
        Me.UPanelGridVykonPracovnika.NotSaveRestore = False
        Me.UPanelGridVykonPracovnika.oAplikaciaData = Nothing
        Me.UPanelGridVykonPracovnika.oAplikaciaWin = Nothing
        Me.UPanelGridVykonPracovnika.ObdobiePanelu = Nothing
        Me.UPanelGridVykonPracovnika.Oid = ""
        Me.UPanelGridVykonPracovnika.oStlpceHelper = Nothing
        Me.UPanelGridVykonPracovnika.ParentPanel = Nothing
        Me.UPanelGridVykonPracovnika.PivotForm = Nothing
        Me.UPanelGridVykonPracovnika.PomObjectType = Nothing
        Me.UPanelGridVykonPracovnika.PovolDragDropNaPaneli = False
        Me.UPanelGridVykonPracovnika.PriamaTlac = False
        Me.UPanelGridVykonPracovnika.QuickSearchEnabled = False
        Me.UPanelGridVykonPracovnika.RiadkovaEditacia = False
        Me.UPanelGridVykonPracovnika.RokVisible = False
        Me.UPanelGridVykonPracovnika.SchovavatTooBar = False
        Me.UPanelGridVykonPracovnika.SchovavatZalozku = False
        Me.UPanelGridVykonPracovnika.SpravcaRozlozeni = Nothing
        Me.UPanelGridVykonPracovnika.StlpcePostFix = Nothing
        Me.UPanelGridVykonPracovnika.StlpcePostFixPivot = Nothing
        Me.UPanelGridVykonPracovnika.Uow = Nothing
        Me.UPanelGridVykonPracovnika.UseQuickSearch = True
        Me.UPanelGridVykonPracovnika.ZakazKopia = False
        Me.UPanelGridVykonPracovnika.ZobrazitBarNadpis = True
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
        Me.LayoutControlItem1.Control = Me.UPanelGridVykonPracovnika
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(531, 359)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridAstVykonPracovnika
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridAstVykonPracovnika"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridVykonPracovnika As uPanelGridAstVykonPracovnika
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
