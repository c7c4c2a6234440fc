Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridZlavaTovarovoOdberatel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridZlavaTovarovoOdberatel))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridPredaj = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridZlavaTovarovoOdberatel()
        Me.LayoutControlGroup1 = New bLayoutControlGroup()
        Me.LayoutControlItem1 = New bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(UPanelGridPredaj)
        resources.ApplyResources(BLayoutControl1, "BLayoutControl1")
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(498, 324, 250, 350)
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.OptionsView.UseSkinIndents = False
        BLayoutControl1.Root = LayoutControlGroup1
        ' 
        ' UPanelGridPredaj
        ' 
        UPanelGridPredaj.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridPredaj.BarBackgroundColor = Color.Transparent
        UPanelGridPredaj.ChangeColumnsDict = Nothing
        UPanelGridPredaj.DataObjectType = Nothing
        UPanelGridPredaj.DataSource = Nothing
        UPanelGridPredaj.DataTypeCollection = Nothing
        UPanelGridPredaj.DC_Postfix = ""
        UPanelGridPredaj.filteringUIContext = Nothing
        UPanelGridPredaj.FormatColumnsDict = Nothing
        UPanelGridPredaj.GridID = Nothing
        UPanelGridPredaj.GridStatusBar = 0
        UPanelGridPredaj.IsLinqDatasource = False
        UPanelGridPredaj.jePrezeraciMod = False
        UPanelGridPredaj.LinqIFSource = Nothing
        resources.ApplyResources(UPanelGridPredaj, "UPanelGridPredaj")
        UPanelGridPredaj.MaSumary = False
        UPanelGridPredaj.Name = "UPanelGridPredaj"
        UPanelGridPredaj.NazovPracovnehoPrvku = Nothing
        UPanelGridPredaj.NechcemNacitavatPohlady = False
        UPanelGridPredaj.NechcemSpravuFiltrov = False
        UPanelGridPredaj.NotSaveRestore = False
        UPanelGridPredaj.oAplikaciaData = Nothing
        UPanelGridPredaj.oAplikaciaWin = Nothing
        UPanelGridPredaj.ObdobiePanelu = Nothing
        UPanelGridPredaj.ParentPanel = Nothing
        UPanelGridPredaj.PivotForm = Nothing
        UPanelGridPredaj.PovolDragDropNaPaneli = False
        UPanelGridPredaj.PriamaTlac = False
        UPanelGridPredaj.QuickSearchEnabled = False
        UPanelGridPredaj.RiadkovaEditacia = False
        UPanelGridPredaj.RokVisible = False
        UPanelGridPredaj.SchovavatTooBar = False
        UPanelGridPredaj.SchovavatZalozku = False
        UPanelGridPredaj.StlpcePostFix = Nothing
        UPanelGridPredaj.StlpcePostFixPivot = Nothing
        UPanelGridPredaj.Uow = Nothing
        UPanelGridPredaj.UseQuickSearch = True
        UPanelGridPredaj.ZakazKopia = False
        UPanelGridPredaj.ZobrazitBarNadpis = True
        ' 
        ' LayoutControlGroup1
        ' 
        resources.ApplyResources(LayoutControlGroup1, "LayoutControlGroup1")
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1})
        LayoutControlGroup1.Location = New Point(0, 0)
        LayoutControlGroup1.Name = "Root"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New Size(517, 505)
        LayoutControlGroup1.TextVisible = False
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = UPanelGridPredaj
        resources.ApplyResources(LayoutControlItem1, "LayoutControlItem1")
        LayoutControlItem1.Location = New Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(517, 505)
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextVisible = False
        ' 
        ' GridZlavaTovarovoOdberatel
        ' 
        resources.ApplyResources(Me, "$this")
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Controls.Add(BLayoutControl1)
        Name = "GridZlavaTovarovoOdberatel"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents UPanelGridPredaj As uPanelGridZlavaTovarovoOdberatel
End Class
End Namespace
