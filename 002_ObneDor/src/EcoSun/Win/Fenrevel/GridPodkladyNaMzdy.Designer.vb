Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPodkladyNaMzdy
    Inherits bXtraForm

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
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.UPanelGridPodkladyNaMzdy = New Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPodkladyNaMzdy)
        Me.BLayoutControl1.Dock = DockStyle.Fill
        Me.BLayoutControl1.Location = New Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New Size(900, 542)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridPodkladyNaMzdy
        '
        Me.UPanelGridPodkladyNaMzdy.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPodkladyNaMzdy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPodkladyNaMzdy.ChangeColumnsDict = Nothing
        Me.UPanelGridPodkladyNaMzdy.DataObjectType = Nothing
        Me.UPanelGridPodkladyNaMzdy.DataSource = Nothing
        Me.UPanelGridPodkladyNaMzdy.DataTypeCollection = Nothing
        Me.UPanelGridPodkladyNaMzdy.DC_Postfix = ""
        Me.UPanelGridPodkladyNaMzdy.filteringUIContext = Nothing
        Me.UPanelGridPodkladyNaMzdy.FormatColumnsDict = Nothing
        Me.UPanelGridPodkladyNaMzdy.GridID = Nothing
        Me.UPanelGridPodkladyNaMzdy.GridStatusBar = 0
        Me.UPanelGridPodkladyNaMzdy.IsLinqDatasource = False
        Me.UPanelGridPodkladyNaMzdy.jePrezeraciMod = False
        Me.UPanelGridPodkladyNaMzdy.LinqIFSource = Nothing
        Me.UPanelGridPodkladyNaMzdy.Location = New Point(5, 5)
        Me.UPanelGridPodkladyNaMzdy.MaSumary = False
        Me.UPanelGridPodkladyNaMzdy.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPodkladyNaMzdy.Name = "UPanelGridPodkladyNaMzdy"
        Me.UPanelGridPodkladyNaMzdy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPodkladyNaMzdy.NechcemNacitavatPohlady = False
        Me.UPanelGridPodkladyNaMzdy.NechcemSpravuFiltrov = False
        Me.UPanelGridPodkladyNaMzdy.NedavatMesiacDoTextu = False
        Me.UPanelGridPodkladyNaMzdy.NotSaveRestore = False
        Me.UPanelGridPodkladyNaMzdy.oAplikaciaData = Nothing
        Me.UPanelGridPodkladyNaMzdy.oAplikaciaWin = Nothing
        Me.UPanelGridPodkladyNaMzdy.ObdobiePanelu = Nothing
        Me.UPanelGridPodkladyNaMzdy.Oid = ""
        Me.UPanelGridPodkladyNaMzdy.oStlpceHelper = Nothing
        Me.UPanelGridPodkladyNaMzdy.ParentPanel = Nothing
        Me.UPanelGridPodkladyNaMzdy.PivotForm = Nothing
        Me.UPanelGridPodkladyNaMzdy.PomObjectType = Nothing
        Me.UPanelGridPodkladyNaMzdy.PovolDragDropNaPaneli = False
        Me.UPanelGridPodkladyNaMzdy.PriamaTlac = False
        Me.UPanelGridPodkladyNaMzdy.QuickSearchEnabled = False
        Me.UPanelGridPodkladyNaMzdy.RiadkovaEditacia = False
        Me.UPanelGridPodkladyNaMzdy.RokVisible = False
        Me.UPanelGridPodkladyNaMzdy.SchovavatTooBar = False
        Me.UPanelGridPodkladyNaMzdy.SchovavatZalozku = False
        Me.UPanelGridPodkladyNaMzdy.Size = New Size(890, 532)
        Me.UPanelGridPodkladyNaMzdy.SpravcaRozlozeni = Nothing
        Me.UPanelGridPodkladyNaMzdy.StlpcePostFix = Nothing
        Me.UPanelGridPodkladyNaMzdy.StlpcePostFixPivot = Nothing
        Me.UPanelGridPodkladyNaMzdy.TabIndex = 4
        Me.UPanelGridPodkladyNaMzdy.Uow = Nothing
        Me.UPanelGridPodkladyNaMzdy.UseQuickSearch = True
        Me.UPanelGridPodkladyNaMzdy.ZakazKopia = False
        Me.UPanelGridPodkladyNaMzdy.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New Size(900, 542)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPodkladyNaMzdy
        Me.LayoutControlItem1.Location = New Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New Size(900, 542)
        Me.LayoutControlItem1.TextSize = New Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridPodkladyNaMzdy
        '
        Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(900, 542)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPodkladyNaMzdy"
        Me.Text = "Podklady na mzdy"
        CType(Me.BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents UPanelGridPodkladyNaMzdy As uPanelGrid
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
End Class
End Namespace
