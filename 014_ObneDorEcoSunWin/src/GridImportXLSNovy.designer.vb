<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridImportXLSNovy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridImportXLSNovy))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridImportXls = New UPanelGridImportXls()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridImportXls)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(515, 123, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridImportXls
        '
        Me.UPanelGridImportXls.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridImportXls.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridImportXls.ChangeColumnsDict = Nothing
        Me.UPanelGridImportXls.DataObjectType = Nothing
        Me.UPanelGridImportXls.DataSource = Nothing
        Me.UPanelGridImportXls.DataTypeCollection = Nothing
        Me.UPanelGridImportXls.DC_Postfix = ""
        Me.UPanelGridImportXls.filteringUIContext = Nothing
        Me.UPanelGridImportXls.FormatColumnsDict = Nothing
        Me.UPanelGridImportXls.GridID = Nothing
        Me.UPanelGridImportXls.GridStatusBar = ObneDor.Fw.Win.Moznosti.Skryt
        Me.UPanelGridImportXls.IsLinqDatasource = False
        Me.UPanelGridImportXls.jePrezeraciMod = False
        Me.UPanelGridImportXls.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridImportXls, "UPanelGridImportXls")
        Me.UPanelGridImportXls.MaSumary = False
        Me.UPanelGridImportXls.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridImportXls.Name = "UPanelGridImportXls"
        Me.UPanelGridImportXls.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridImportXls.NechcemNacitavatPohlady = False
        Me.UPanelGridImportXls.NechcemSpravuFiltrov = False
        Me.UPanelGridImportXls.NedavatMesiacDoTextu = False
        Me.UPanelGridImportXls.NotSaveRestore = False
        Me.UPanelGridImportXls.oAplikaciaData = Nothing
        Me.UPanelGridImportXls.oAplikaciaWin = Nothing
        Me.UPanelGridImportXls.ObdobiePanelu = Nothing
        Me.UPanelGridImportXls.Oid = ""
        Me.UPanelGridImportXls.oStlpceHelper = Nothing
        Me.UPanelGridImportXls.ParentPanel = Nothing
        Me.UPanelGridImportXls.PivotForm = Nothing
        Me.UPanelGridImportXls.PomObjectType = Nothing
        Me.UPanelGridImportXls.PovolDragDropNaPaneli = False
        Me.UPanelGridImportXls.PriamaTlac = False
        Me.UPanelGridImportXls.QuickSearchEnabled = False
        Me.UPanelGridImportXls.RiadkovaEditacia = False
        Me.UPanelGridImportXls.RokVisible = False
        Me.UPanelGridImportXls.SchovavatTooBar = False
        Me.UPanelGridImportXls.SchovavatZalozku = False
        Me.UPanelGridImportXls.SpravcaRozlozeni = Nothing
        Me.UPanelGridImportXls.StlpcePostFix = Nothing
        Me.UPanelGridImportXls.StlpcePostFixPivot = Nothing
        Me.UPanelGridImportXls.Uow = Nothing
        Me.UPanelGridImportXls.UseQuickSearch = True
        Me.UPanelGridImportXls.ZakazKopia = False
        Me.UPanelGridImportXls.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(705, 321)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridImportXls
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(705, 321)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridImportXLSNovy
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridImportXLSNovy"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridImportXls As UPanelGridImportXls
End Class
