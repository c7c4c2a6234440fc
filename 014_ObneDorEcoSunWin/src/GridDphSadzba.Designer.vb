' Designer part of GridDphSadzba (one grid panel in a layout), same form as GridDmvSadzba.Designer.vb.
Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridDphSadzba
    Inherits bXtraFormEcoSun

    'XtraForm overrides dispose to clean up the component list.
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridDphSadzba))
    Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
    Me.UPanelGridDph = New ObneDor.Fw.Win.uPanelGrid()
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
    Me.BLayoutControl1.Controls.Add(Me.UPanelGridDph)
    resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
    Me.BLayoutControl1.Name = "BLayoutControl1"
    Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(515, 123, 250, 350)
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl1.OptionsView.UseSkinIndents = False
    Me.BLayoutControl1.Root = Me.LayoutControlGroup1
    '
    'UPanelGridDph
    '
    Me.UPanelGridDph.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
    Me.UPanelGridDph.BarBackgroundColor = System.Drawing.Color.Transparent
    Me.UPanelGridDph.ChangeColumnsDict = Nothing
    Me.UPanelGridDph.DataObjectType = Nothing
    Me.UPanelGridDph.DataSource = Nothing
    Me.UPanelGridDph.DataTypeCollection = Nothing
    Me.UPanelGridDph.DC_Postfix = ""
    Me.UPanelGridDph.ExportImport = False
    Me.UPanelGridDph.filteringUIContext = Nothing
    Me.UPanelGridDph.FormatColumnsDict = Nothing
    Me.UPanelGridDph.GridID = Nothing
    Me.UPanelGridDph.GridStatusBar = 0
    Me.UPanelGridDph.IsLinqDatasource = False
    Me.UPanelGridDph.jePrezeraciMod = False
    Me.UPanelGridDph.KontrolovatChybneSumare = False
    Me.UPanelGridDph.LinqIFSource = Nothing
    resources.ApplyResources(Me.UPanelGridDph, "UPanelGridDph")
    Me.UPanelGridDph.MaSumary = False
    Me.UPanelGridDph.NahradnyTypPreTlacak = Nothing
    Me.UPanelGridDph.Name = "UPanelGridDph"
    Me.UPanelGridDph.NazovPracovnehoPrvku = Nothing
    Me.UPanelGridDph.NechcemNacitavatPohlady = False
    Me.UPanelGridDph.NechcemSpravuFiltrov = False
    Me.UPanelGridDph.NedavatMesiacDoTextu = False
    Me.UPanelGridDph.NotSaveRestore = False
    Me.UPanelGridDph.oAplikaciaData = Nothing
    Me.UPanelGridDph.oAplikaciaWin = Nothing
    Me.UPanelGridDph.ObdobiePanelu = Nothing
    Me.UPanelGridDph.Oid = ""
    Me.UPanelGridDph.oStlpceHelper = Nothing
    Me.UPanelGridDph.ParentPanel = Nothing
    Me.UPanelGridDph.PivotForm = Nothing
    Me.UPanelGridDph.PomObjectType = Nothing
    Me.UPanelGridDph.PovolDragDropNaPaneli = False
    Me.UPanelGridDph.PriamaTlac = False
    Me.UPanelGridDph.QuickSearchEnabled = False
    Me.UPanelGridDph.RiadkovaEditacia = False
    Me.UPanelGridDph.RokVisible = False
    Me.UPanelGridDph.SchovavatTooBar = False
    Me.UPanelGridDph.SchovavatZalozku = False
    Me.UPanelGridDph.SpravcaRozlozeni = Nothing
    Me.UPanelGridDph.StlpcePostFix = Nothing
    Me.UPanelGridDph.StlpcePostFixPivot = Nothing
    Me.UPanelGridDph.Uow = Nothing
    Me.UPanelGridDph.UseQuickSearch = True
    Me.UPanelGridDph.ZakazKopia = False
    Me.UPanelGridDph.ZobrazitBarNadpis = True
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
    Me.LayoutControlItem1.Control = Me.UPanelGridDph
    resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(461, 321)
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem1.TextVisible = False
    '
    'GridDphSadzba
    '
    resources.ApplyResources(Me, "$this")
    Me.Controls.Add(Me.BLayoutControl1)
    Me.Name = "GridDphSadzba"
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents BLayoutControl1 As bLayoutControl
  Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
  Friend WithEvents LayoutControlItem1 As bLayoutControlItem
  Friend WithEvents UPanelGridDph As uPanelGrid
End Class
