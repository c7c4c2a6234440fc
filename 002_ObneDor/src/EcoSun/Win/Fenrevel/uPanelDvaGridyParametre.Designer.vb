Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelDvaGridyParametre
    Inherits ObneDor.Fw.Win.bXtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.layGrid1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelGrid1 = New ObneDor.Fw.Win.uPanelGrid()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.layGrid2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelGrid2 = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridParameterPolozka()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layGrid1, Me.SplitterItem1, Me.layGrid2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(693, 330)
        Me.Root.TextVisible = False
        '
        'layGrid1
        '
        Me.layGrid1.Control = Me.UPanelGrid1
        Me.layGrid1.Location = New System.Drawing.Point(0, 0)
        Me.layGrid1.Name = "layGrid1"
        Me.layGrid1.Size = New System.Drawing.Size(340, 330)
        Me.layGrid1.TextSize = New System.Drawing.Size(0, 0)
        Me.layGrid1.TextVisible = False
        '
        'UPanelGrid1
        '
        Me.UPanelGrid1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGrid1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGrid1.ChangeColumnsDict = Nothing
        Me.UPanelGrid1.DataObjectType = Nothing
        Me.UPanelGrid1.DataSource = Nothing
        Me.UPanelGrid1.DataTypeCollection = Nothing
        Me.UPanelGrid1.DC_Postfix = ""
        Me.UPanelGrid1.filteringUIContext = Nothing
        Me.UPanelGrid1.FormatColumnsDict = Nothing
        Me.UPanelGrid1.GridID = Nothing
        Me.UPanelGrid1.GridStatusBar = ObneDor.Fw.Win.GridStatusBar.No
        Me.UPanelGrid1.IsLinqDatasource = False
        Me.UPanelGrid1.jePrezeraciMod = False
        Me.UPanelGrid1.LinqIFSource = Nothing
        Me.UPanelGrid1.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGrid1.MaSumary = False
        Me.UPanelGrid1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGrid1.Name = "UPanelGrid1"
        Me.UPanelGrid1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGrid1.NechcemNacitavatPohlady = False
        Me.UPanelGrid1.NechcemSpravuFiltrov = False
        Me.UPanelGrid1.NedavatMesiacDoTextu = False
        Me.UPanelGrid1.NotSaveRestore = False
        Me.UPanelGrid1.oAplikaciaData = Nothing
        Me.UPanelGrid1.oAplikaciaWin = Nothing
        Me.UPanelGrid1.ObdobiePanelu = Nothing
        Me.UPanelGrid1.Oid = ""
        Me.UPanelGrid1.oStlpceHelper = Nothing
        Me.UPanelGrid1.ParentPanel = Nothing
        Me.UPanelGrid1.PivotForm = Nothing
        Me.UPanelGrid1.PomObjectType = Nothing
        Me.UPanelGrid1.PovolDragDropNaPaneli = False
        Me.UPanelGrid1.PriamaTlac = False
        Me.UPanelGrid1.QuickSearchEnabled = False
        Me.UPanelGrid1.RiadkovaEditacia = False
        Me.UPanelGrid1.RokVisible = False
        Me.UPanelGrid1.SchovavatTooBar = False
        Me.UPanelGrid1.SchovavatZalozku = False
        Me.UPanelGrid1.Size = New System.Drawing.Size(330, 320)
        Me.UPanelGrid1.SpravcaRozlozeni = Nothing
        Me.UPanelGrid1.StlpcePostFix = Nothing
        Me.UPanelGrid1.StlpcePostFixPivot = Nothing
        Me.UPanelGrid1.TabIndex = 4
        Me.UPanelGrid1.Uow = Nothing
        Me.UPanelGrid1.UseQuickSearch = True
        Me.UPanelGrid1.ZakazKopia = False
        Me.UPanelGrid1.ZobrazitBarNadpis = True
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(340, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(10, 330)
        '
        'layGrid2
        '
        Me.layGrid2.Control = Me.UPanelGrid2
        Me.layGrid2.Location = New System.Drawing.Point(350, 0)
        Me.layGrid2.Name = "layGrid2"
        Me.layGrid2.Size = New System.Drawing.Size(343, 330)
        Me.layGrid2.TextSize = New System.Drawing.Size(0, 0)
        Me.layGrid2.TextVisible = False
        '
        'UPanelGrid2
        '
        Me.UPanelGrid2.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGrid2.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGrid2.ChangeColumnsDict = Nothing
        Me.UPanelGrid2.DataObjectType = Nothing
        Me.UPanelGrid2.DataSource = Nothing
        Me.UPanelGrid2.DataTypeCollection = Nothing
        Me.UPanelGrid2.DC_Postfix = ""
        Me.UPanelGrid2.filteringUIContext = Nothing
        Me.UPanelGrid2.FormatColumnsDict = Nothing
        Me.UPanelGrid2.GridID = Nothing
        Me.UPanelGrid2.GridStatusBar = ObneDor.Fw.Win.GridStatusBar.No
        Me.UPanelGrid2.IsLinqDatasource = False
        Me.UPanelGrid2.jePrezeraciMod = False
        Me.UPanelGrid2.LinqIFSource = Nothing
        Me.UPanelGrid2.Location = New System.Drawing.Point(355, 5)
        Me.UPanelGrid2.MaSumary = False
        Me.UPanelGrid2.NahradnyTypPreTlacak = Nothing
        Me.UPanelGrid2.Name = "UPanelGrid2"
        Me.UPanelGrid2.NazovPracovnehoPrvku = Nothing
        Me.UPanelGrid2.NechcemNacitavatPohlady = False
        Me.UPanelGrid2.NechcemSpravuFiltrov = False
        Me.UPanelGrid2.NedavatMesiacDoTextu = False
        Me.UPanelGrid2.NotSaveRestore = False
        Me.UPanelGrid2.oAplikaciaData = Nothing
        Me.UPanelGrid2.oAplikaciaWin = Nothing
        Me.UPanelGrid2.ObdobiePanelu = Nothing
        Me.UPanelGrid2.Oid = ""
        Me.UPanelGrid2.oStlpceHelper = Nothing
        Me.UPanelGrid2.ParentPanel = Nothing
        Me.UPanelGrid2.PivotForm = Nothing
        Me.UPanelGrid2.PomObjectType = Nothing
        Me.UPanelGrid2.PovolDragDropNaPaneli = False
        Me.UPanelGrid2.PriamaTlac = False
        Me.UPanelGrid2.QuickSearchEnabled = False
        Me.UPanelGrid2.RiadkovaEditacia = False
        Me.UPanelGrid2.RokVisible = False
        Me.UPanelGrid2.SchovavatTooBar = False
        Me.UPanelGrid2.SchovavatZalozku = False
        Me.UPanelGrid2.Size = New System.Drawing.Size(333, 320)
        Me.UPanelGrid2.SpravcaRozlozeni = Nothing
        Me.UPanelGrid2.StlpcePostFix = Nothing
        Me.UPanelGrid2.StlpcePostFixPivot = Nothing
        Me.UPanelGrid2.TabIndex = 5
        Me.UPanelGrid2.Uow = Nothing
        Me.UPanelGrid2.UseQuickSearch = True
        Me.UPanelGrid2.ZakazKopia = False
        Me.UPanelGrid2.ZobrazitBarNadpis = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGrid2)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGrid1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(740, 38, 650, 400)
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(693, 330)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'uPanelDvaGridyParametre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "uPanelDvaGridyParametre"
        Me.Size = New System.Drawing.Size(693, 330)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Public WithEvents layGrid1 As ObneDor.Fw.Win.bLayoutControlItem
    Public WithEvents UPanelGrid1 As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Public WithEvents layGrid2 As ObneDor.Fw.Win.bLayoutControlItem
    Public WithEvents UPanelGrid2 As ObneDor.Fw.Win.uPanelGrid
    Public WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl

End Class
End Namespace
