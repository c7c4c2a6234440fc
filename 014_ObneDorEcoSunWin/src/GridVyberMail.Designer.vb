<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVyberMail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridVyberMail))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.UPanelGridMail = New ObneDor.Fw.Win.uPanelGrid()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridMail)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(692, 250, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SplitterItem1, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(538, 401)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(538, 12)
        '
        'UPanelGridMail
        '
        Me.UPanelGridMail.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridMail.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridMail.ChangeColumnsDict = Nothing
        Me.UPanelGridMail.DataObjectType = Nothing
        Me.UPanelGridMail.DataSource = Nothing
        Me.UPanelGridMail.DataTypeCollection = Nothing
        Me.UPanelGridMail.DC_Postfix = ""
        Me.UPanelGridMail.filteringUIContext = Nothing
        Me.UPanelGridMail.FormatColumnsDict = Nothing
        Me.UPanelGridMail.GridID = Nothing
        Me.UPanelGridMail.GridStatusBar = CType(0, Byte)
        Me.UPanelGridMail.IsLinqDatasource = False
        Me.UPanelGridMail.jePrezeraciMod = False
        Me.UPanelGridMail.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridMail, "UPanelGridMail")
        Me.UPanelGridMail.MaSumary = False
        Me.UPanelGridMail.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridMail.Name = "UPanelGridMail"
        Me.UPanelGridMail.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridMail.NechcemNacitavatPohlady = False
        Me.UPanelGridMail.NechcemSpravuFiltrov = False
        Me.UPanelGridMail.NedavatMesiacDoTextu = False
        Me.UPanelGridMail.NotSaveRestore = False
        Me.UPanelGridMail.oAplikaciaData = Nothing
        Me.UPanelGridMail.oAplikaciaWin = Nothing
        Me.UPanelGridMail.ObdobiePanelu = Nothing
        Me.UPanelGridMail.Oid = ""
        Me.UPanelGridMail.oStlpceHelper = Nothing
        Me.UPanelGridMail.ParentPanel = Nothing
        Me.UPanelGridMail.PivotForm = Nothing
        Me.UPanelGridMail.PomObjectType = Nothing
        Me.UPanelGridMail.PovolDragDropNaPaneli = False
        Me.UPanelGridMail.PriamaTlac = False
        Me.UPanelGridMail.QuickSearchEnabled = False
        Me.UPanelGridMail.RiadkovaEditacia = False
        Me.UPanelGridMail.RokVisible = False
        Me.UPanelGridMail.SchovavatTooBar = False
        Me.UPanelGridMail.SchovavatZalozku = False
        Me.UPanelGridMail.SpravcaRozlozeni = Nothing
        Me.UPanelGridMail.StlpcePostFix = Nothing
        Me.UPanelGridMail.StlpcePostFixPivot = Nothing
        Me.UPanelGridMail.Uow = Nothing
        Me.UPanelGridMail.UseQuickSearch = True
        Me.UPanelGridMail.ZakazKopia = False
        Me.UPanelGridMail.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridMail
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 12)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(538, 389)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridVyberMail
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridVyberMail"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents UPanelGridMail As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
