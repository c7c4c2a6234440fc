<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormVyberZaznamov
    Inherits BXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormVyberZaznamov))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridVyber = New ObneDor.Fw.Win.uPanelGrid()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVyber)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(692, 82, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridVyber
        '
        Me.UPanelGridVyber.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVyber.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVyber.ChangeColumnsDict = Nothing
        Me.UPanelGridVyber.DataObjectType = Nothing
        Me.UPanelGridVyber.DataSource = Nothing
        Me.UPanelGridVyber.DataTypeCollection = Nothing
        Me.UPanelGridVyber.DC_Postfix = ""
        Me.UPanelGridVyber.ExportImport = False
        Me.UPanelGridVyber.filteringUIContext = Nothing
        Me.UPanelGridVyber.FormatColumnsDict = Nothing
        Me.UPanelGridVyber.GridID = Nothing
        Me.UPanelGridVyber.GridStatusBar = 0
        Me.UPanelGridVyber.IsLinqDatasource = False
        Me.UPanelGridVyber.jePrezeraciMod = False
        Me.UPanelGridVyber.KontrolovatChybneSumare = False
        Me.UPanelGridVyber.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVyber, "UPanelGridVyber")
        Me.UPanelGridVyber.MaSumary = False
        Me.UPanelGridVyber.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVyber.Name = "UPanelGridVyber"
        Me.UPanelGridVyber.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVyber.NechcemNacitavatPohlady = False
        Me.UPanelGridVyber.NechcemSpravuFiltrov = False
        Me.UPanelGridVyber.NedavatMesiacDoTextu = False
        Me.UPanelGridVyber.NotSaveRestore = False
        Me.UPanelGridVyber.oAplikaciaData = Nothing
        Me.UPanelGridVyber.oAplikaciaWin = Nothing
        Me.UPanelGridVyber.ObdobiePanelu = Nothing
        Me.UPanelGridVyber.Oid = ""
        Me.UPanelGridVyber.oStlpceHelper = Nothing
        Me.UPanelGridVyber.ParentPanel = Nothing
        Me.UPanelGridVyber.PivotForm = Nothing
        Me.UPanelGridVyber.PomObjectType = Nothing
        Me.UPanelGridVyber.PovolDragDropNaPaneli = False
        Me.UPanelGridVyber.PriamaTlac = False
        Me.UPanelGridVyber.QuickSearchEnabled = False
        Me.UPanelGridVyber.RiadkovaEditacia = False
        Me.UPanelGridVyber.RokVisible = False
        Me.UPanelGridVyber.SchovavatTooBar = False
        Me.UPanelGridVyber.SchovavatZalozku = False
        Me.UPanelGridVyber.SpravcaRozlozeni = Nothing
        Me.UPanelGridVyber.StlpcePostFix = Nothing
        Me.UPanelGridVyber.StlpcePostFixPivot = Nothing
        Me.UPanelGridVyber.Uow = Nothing
        Me.UPanelGridVyber.UseQuickSearch = True
        Me.UPanelGridVyber.ZakazKopia = False
        Me.UPanelGridVyber.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(951, 339)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVyber
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(951, 339)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'FormVyberZaznamov
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "FormVyberZaznamov"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Public WithEvents UPanelGridVyber As uPanelGrid
End Class
