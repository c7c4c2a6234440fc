Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPodkladyNaMzdyPelvino
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        UPanelGridPodkladyNaMzdy = New ObneDor.Fw.Win.uPanelGrid()
        LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(UPanelGridPodkladyNaMzdy)
        BLayoutControl1.Dock = DockStyle.Fill
        BLayoutControl1.Location = New Point(0, 0)
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.OptionsView.UseSkinIndents = False
        BLayoutControl1.Root = LayoutControlGroup1
        BLayoutControl1.Size = New Size(900, 542)
        BLayoutControl1.TabIndex = 0
        BLayoutControl1.Text = "BLayoutControl1"
        ' 
        ' UPanelGridPodkladyNaMzdy
        ' 
        UPanelGridPodkladyNaMzdy.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridPodkladyNaMzdy.BarBackgroundColor = Color.Transparent
        UPanelGridPodkladyNaMzdy.ChangeColumnsDict = Nothing
        UPanelGridPodkladyNaMzdy.DataObjectType = Nothing
        UPanelGridPodkladyNaMzdy.DataSource = Nothing
        UPanelGridPodkladyNaMzdy.DataTypeCollection = Nothing
        UPanelGridPodkladyNaMzdy.DC_Postfix = ""
        UPanelGridPodkladyNaMzdy.filteringUIContext = Nothing
        UPanelGridPodkladyNaMzdy.FormatColumnsDict = Nothing
        UPanelGridPodkladyNaMzdy.GridID = Nothing
        UPanelGridPodkladyNaMzdy.GridStatusBar = 0
        UPanelGridPodkladyNaMzdy.IsLinqDatasource = False
        UPanelGridPodkladyNaMzdy.jePrezeraciMod = False
        UPanelGridPodkladyNaMzdy.LinqIFSource = Nothing
        UPanelGridPodkladyNaMzdy.Location = New Point(5, 5)
        UPanelGridPodkladyNaMzdy.MaSumary = False
        UPanelGridPodkladyNaMzdy.NahradnyTypPreTlacak = Nothing
        UPanelGridPodkladyNaMzdy.Name = "UPanelGridPodkladyNaMzdy"
        UPanelGridPodkladyNaMzdy.NazovPracovnehoPrvku = Nothing
        UPanelGridPodkladyNaMzdy.NechcemNacitavatPohlady = False
        UPanelGridPodkladyNaMzdy.NechcemSpravuFiltrov = False
        UPanelGridPodkladyNaMzdy.NedavatMesiacDoTextu = False
        UPanelGridPodkladyNaMzdy.NotSaveRestore = False
        UPanelGridPodkladyNaMzdy.oAplikaciaData = Nothing
        UPanelGridPodkladyNaMzdy.oAplikaciaWin = Nothing
        UPanelGridPodkladyNaMzdy.ObdobiePanelu = Nothing
        UPanelGridPodkladyNaMzdy.Oid = ""
        UPanelGridPodkladyNaMzdy.oStlpceHelper = Nothing
        UPanelGridPodkladyNaMzdy.ParentPanel = Nothing
        UPanelGridPodkladyNaMzdy.PivotForm = Nothing
        UPanelGridPodkladyNaMzdy.PomObjectType = Nothing
        UPanelGridPodkladyNaMzdy.PovolDragDropNaPaneli = False
        UPanelGridPodkladyNaMzdy.PriamaTlac = False
        UPanelGridPodkladyNaMzdy.QuickSearchEnabled = False
        UPanelGridPodkladyNaMzdy.RiadkovaEditacia = False
        UPanelGridPodkladyNaMzdy.RokVisible = False
        UPanelGridPodkladyNaMzdy.SchovavatTooBar = False
        UPanelGridPodkladyNaMzdy.SchovavatZalozku = False
        UPanelGridPodkladyNaMzdy.Size = New Size(890, 532)
        UPanelGridPodkladyNaMzdy.SpravcaRozlozeni = Nothing
        UPanelGridPodkladyNaMzdy.StlpcePostFix = Nothing
        UPanelGridPodkladyNaMzdy.StlpcePostFixPivot = Nothing
        UPanelGridPodkladyNaMzdy.TabIndex = 4
        UPanelGridPodkladyNaMzdy.Uow = Nothing
        UPanelGridPodkladyNaMzdy.UseQuickSearch = True
        UPanelGridPodkladyNaMzdy.ZakazKopia = False
        UPanelGridPodkladyNaMzdy.ZobrazitBarNadpis = True
        ' 
        ' LayoutControlGroup1
        ' 
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1})
        LayoutControlGroup1.Name = "LayoutControlGroup1"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New Size(900, 542)
        LayoutControlGroup1.TextVisible = False
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = UPanelGridPodkladyNaMzdy
        LayoutControlItem1.Location = New Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(900, 542)
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextVisible = False
        ' 
        ' GridPodkladyNaMzdy
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(900, 542)
        Controls.Add(BLayoutControl1)
        Name = "GridPodkladyNaMzdy"
        Text = "Podklady na mzdy"
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridPodkladyNaMzdy As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
