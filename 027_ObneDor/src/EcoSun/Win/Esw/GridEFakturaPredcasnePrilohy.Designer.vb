Namespace EcoSun.Win.Esw
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridEFakturaPredcasnePrilohy
    Inherits bXtraFormEcoSun

    'Form esty Dispose na vy ma components.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridEFakturaPredcasnePrilohy))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGrid = New ObneDor.Fw.Win.uPanelGridFile()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGrid)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(515, 123, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'UPanelGrid
        '
        Me.UPanelGrid.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGrid.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGrid.ChangeColumnsDict = Nothing
        Me.UPanelGrid.DataObjectType = Nothing
        Me.UPanelGrid.DataSource = Nothing
        Me.UPanelGrid.DataTypeCollection = Nothing
        Me.UPanelGrid.DC_Postfix = ""
        Me.UPanelGrid.ExportImport = False
        Me.UPanelGrid.filteringUIContext = Nothing
        Me.UPanelGrid.FormatColumnsDict = Nothing
        Me.UPanelGrid.GridID = Nothing
        Me.UPanelGrid.GridStatusBar = 0
        Me.UPanelGrid.IsLinqDatasource = False
        Me.UPanelGrid.jePrezeraciMod = False
        Me.UPanelGrid.KontrolovatChybneSumare = False
        Me.UPanelGrid.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGrid, "UPanelGrid")
        Me.UPanelGrid.MaSumary = False
        Me.UPanelGrid.NahradnyTypPreTlacak = Nothing
        Me.UPanelGrid.Name = "UPanelGrid"
        Me.UPanelGrid.NazovPracovnehoPrvku = Nothing
        Me.UPanelGrid.NechcemNacitavatPohlady = False
        Me.UPanelGrid.NechcemSpravuFiltrov = False
        Me.UPanelGrid.NedavatMesiacDoTextu = False
        Me.UPanelGrid.NotSaveRestore = False
        Me.UPanelGrid.oAplikaciaData = Nothing
        Me.UPanelGrid.oAplikaciaWin = Nothing
        Me.UPanelGrid.ObdobiePanelu = Nothing
        Me.UPanelGrid.Oid = ""
        Me.UPanelGrid.oStlpceHelper = Nothing
        Me.UPanelGrid.ParentPanel = Nothing
        Me.UPanelGrid.PivotForm = Nothing
        Me.UPanelGrid.PomObjectType = Nothing
        Me.UPanelGrid.PovolDragDropNaPaneli = False
        Me.UPanelGrid.PriamaTlac = False
        Me.UPanelGrid.QuickSearchEnabled = False
        Me.UPanelGrid.RiadkovaEditacia = False
        Me.UPanelGrid.RokVisible = False
        Me.UPanelGrid.SchovavatTooBar = False
        Me.UPanelGrid.SchovavatZalozku = False
        Me.UPanelGrid.SpravcaRozlozeni = Nothing
        Me.UPanelGrid.StlpcePostFix = Nothing
        Me.UPanelGrid.StlpcePostFixPivot = Nothing
        Me.UPanelGrid.Uow = Nothing
        Me.UPanelGrid.UseQuickSearch = True
        Me.UPanelGrid.ZakazKopia = False
        Me.UPanelGrid.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(461, 321)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGrid
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(461, 321)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridEFakturaPredcasnePrilohy
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Image = Global.ObneDor.My.Resources.Resources.Peppol_Logo_16x16
        Me.Name = "GridEFakturaPredcasnePrilohy"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGrid As ObneDor.Fw.Win.uPanelGridFile
End Class
End Namespace
