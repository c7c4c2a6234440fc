Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridSkladovePoziciePohyby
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
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridPohyby = New ObneDor.Fw.Win.uPanelGrid()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridPohyby)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(670, 65, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(640, 326)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'UPanelGridPohyby
        '
        Me.UPanelGridPohyby.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPohyby.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPohyby.ChangeColumnsDict = Nothing
        Me.UPanelGridPohyby.DataObjectType = Nothing
        Me.UPanelGridPohyby.DataSource = Nothing
        Me.UPanelGridPohyby.DataTypeCollection = Nothing
        Me.UPanelGridPohyby.DC_Postfix = ""
        Me.UPanelGridPohyby.filteringUIContext = Nothing
        Me.UPanelGridPohyby.FormatColumnsDict = Nothing
        Me.UPanelGridPohyby.GridID = Nothing
        Me.UPanelGridPohyby.GridStatusBar = 0
        Me.UPanelGridPohyby.IsLinqDatasource = False
        Me.UPanelGridPohyby.jePrezeraciMod = False
        Me.UPanelGridPohyby.LinqIFSource = Nothing
        Me.UPanelGridPohyby.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridPohyby.MaSumary = False
        Me.UPanelGridPohyby.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPohyby.Name = "UPanelGridPohyby"
        Me.UPanelGridPohyby.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPohyby.NechcemNacitavatPohlady = False
        Me.UPanelGridPohyby.NechcemSpravuFiltrov = False
        Me.UPanelGridPohyby.NedavatMesiacDoTextu = False
        Me.UPanelGridPohyby.NotSaveRestore = False
        Me.UPanelGridPohyby.oAplikaciaData = Nothing
        Me.UPanelGridPohyby.oAplikaciaWin = Nothing
        Me.UPanelGridPohyby.ObdobiePanelu = Nothing
        Me.UPanelGridPohyby.Oid = ""
        Me.UPanelGridPohyby.oStlpceHelper = Nothing
        Me.UPanelGridPohyby.ParentPanel = Nothing
        Me.UPanelGridPohyby.PivotForm = Nothing
        Me.UPanelGridPohyby.PomObjectType = Nothing
        Me.UPanelGridPohyby.PovolDragDropNaPaneli = False
        Me.UPanelGridPohyby.PriamaTlac = False
        Me.UPanelGridPohyby.QuickSearchEnabled = False
        Me.UPanelGridPohyby.RiadkovaEditacia = False
        Me.UPanelGridPohyby.RokVisible = False
        Me.UPanelGridPohyby.SchovavatTooBar = False
        Me.UPanelGridPohyby.SchovavatZalozku = False
        Me.UPanelGridPohyby.Size = New System.Drawing.Size(616, 302)
        Me.UPanelGridPohyby.SpravcaRozlozeni = Nothing
        Me.UPanelGridPohyby.StlpcePostFix = Nothing
        Me.UPanelGridPohyby.StlpcePostFixPivot = Nothing
        Me.UPanelGridPohyby.TabIndex = 4
        Me.UPanelGridPohyby.Uow = Nothing
        Me.UPanelGridPohyby.UseQuickSearch = True
        Me.UPanelGridPohyby.ZakazKopia = False
        Me.UPanelGridPohyby.ZobrazitBarNadpis = True
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(640, 326)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridPohyby
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(620, 306)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridSkladovePoziciePohyby
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 326)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GridSkladovePoziciePohyby"
        Me.Text = "Pohyby na skladovej pozícii"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridPohyby As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
