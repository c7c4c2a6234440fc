Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridPamDochadzka
    Inherits bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.UPanelGridPamDoch1 = New ObneDor.EcoSun.Win.Pam.uPanelGridPamDoch()
        Me.UPanelGridPamDochSum1 = New ObneDor.EcoSun.Win.Pam.uPanelGridPamDochSum()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPamDoch1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPamDochSum1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1084, 230, 450, 400)
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(1254, 666)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SimpleSeparator1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1254, 666)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 363)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(1224, 3)
        '
        'UPanelGridPamDoch1
        '
        Me.UPanelGridPamDoch1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPamDoch1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPamDoch1.ChangeColumnsDict = Nothing
        Me.UPanelGridPamDoch1.DataObjectType = Nothing
        Me.UPanelGridPamDoch1.DataSource = Nothing
        Me.UPanelGridPamDoch1.DataTypeCollection = Nothing
        Me.UPanelGridPamDoch1.DC_Postfix = ""
        Me.UPanelGridPamDoch1.filteringUIContext = Nothing
        Me.UPanelGridPamDoch1.FormatColumnsDict = Nothing
        Me.UPanelGridPamDoch1.GridID = Nothing
        Me.UPanelGridPamDoch1.GridStatusBar = Nothing
        Me.UPanelGridPamDoch1.IsLinqDatasource = False
        Me.UPanelGridPamDoch1.jePrezeraciMod = False
        Me.UPanelGridPamDoch1.LinqIFSource = Nothing
        Me.UPanelGridPamDoch1.Location = New System.Drawing.Point(18, 384)
        Me.UPanelGridPamDoch1.Margin = New System.Windows.Forms.Padding(6)
        Me.UPanelGridPamDoch1.MaSumary = False
        Me.UPanelGridPamDoch1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPamDoch1.Name = "UPanelGridPamDoch1"
        Me.UPanelGridPamDoch1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPamDoch1.NechcemNacitavatPohlady = False
        Me.UPanelGridPamDoch1.NechcemSpravuFiltrov = False
        Me.UPanelGridPamDoch1.NedavatMesiacDoTextu = False
        Me.UPanelGridPamDoch1.NotSaveRestore = False
        Me.UPanelGridPamDoch1.oAplikaciaData = Nothing
        Me.UPanelGridPamDoch1.oAplikaciaWin = Nothing
        Me.UPanelGridPamDoch1.ObdobiePanelu = Nothing
        Me.UPanelGridPamDoch1.Oid = ""
        Me.UPanelGridPamDoch1.oStlpceHelper = Nothing
        Me.UPanelGridPamDoch1.ParentPanel = Nothing
        Me.UPanelGridPamDoch1.PivotForm = Nothing
        Me.UPanelGridPamDoch1.PomObjectType = Nothing
        Me.UPanelGridPamDoch1.PovolDragDropNaPaneli = False
        Me.UPanelGridPamDoch1.PriamaTlac = False
        Me.UPanelGridPamDoch1.QuickSearchEnabled = False
        Me.UPanelGridPamDoch1.RiadkovaEditacia = False
        Me.UPanelGridPamDoch1.RokVisible = False
        Me.UPanelGridPamDoch1.SchovavatTooBar = False
        Me.UPanelGridPamDoch1.SchovavatZalozku = False
        Me.UPanelGridPamDoch1.Size = New System.Drawing.Size(1218, 264)
        Me.UPanelGridPamDoch1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPamDoch1.StlpcePostFix = Nothing
        Me.UPanelGridPamDoch1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPamDoch1.TabIndex = 5
        Me.UPanelGridPamDoch1.Uow = Nothing
        Me.UPanelGridPamDoch1.UseQuickSearch = True
        Me.UPanelGridPamDoch1.ZakazKopia = False
        Me.UPanelGridPamDoch1.ZobrazitBarNadpis = True
        '
        'UPanelGridPamDochSum1
        '
        Me.UPanelGridPamDochSum1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPamDochSum1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPamDochSum1.ChangeColumnsDict = Nothing
        Me.UPanelGridPamDochSum1.DataObjectType = Nothing
        Me.UPanelGridPamDochSum1.DataSource = Nothing
        Me.UPanelGridPamDochSum1.DataTypeCollection = Nothing
        Me.UPanelGridPamDochSum1.DC_Postfix = ""
        Me.UPanelGridPamDochSum1.filteringUIContext = Nothing
        Me.UPanelGridPamDochSum1.FormatColumnsDict = Nothing
        Me.UPanelGridPamDochSum1.GridID = Nothing
        Me.UPanelGridPamDochSum1.GridStatusBar = Nothing
        Me.UPanelGridPamDochSum1.IsLinqDatasource = False
        Me.UPanelGridPamDochSum1.jePrezeraciMod = False
        Me.UPanelGridPamDochSum1.LinqIFSource = Nothing
        Me.UPanelGridPamDochSum1.Location = New System.Drawing.Point(18, 18)
        Me.UPanelGridPamDochSum1.Margin = New System.Windows.Forms.Padding(6)
        Me.UPanelGridPamDochSum1.MaSumary = False
        Me.UPanelGridPamDochSum1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPamDochSum1.Name = "UPanelGridPamDochSum1"
        Me.UPanelGridPamDochSum1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPamDochSum1.NechcemNacitavatPohlady = False
        Me.UPanelGridPamDochSum1.NechcemSpravuFiltrov = False
        Me.UPanelGridPamDochSum1.NedavatMesiacDoTextu = False
        Me.UPanelGridPamDochSum1.NotSaveRestore = False
        Me.UPanelGridPamDochSum1.oAplikaciaData = Nothing
        Me.UPanelGridPamDochSum1.oAplikaciaWin = Nothing
        Me.UPanelGridPamDochSum1.ObdobiePanelu = Nothing
        Me.UPanelGridPamDochSum1.Oid = ""
        Me.UPanelGridPamDochSum1.oStlpceHelper = Nothing
        Me.UPanelGridPamDochSum1.ParentPanel = Nothing
        Me.UPanelGridPamDochSum1.PivotForm = Nothing
        Me.UPanelGridPamDochSum1.PomObjectType = Nothing
        Me.UPanelGridPamDochSum1.PovolDragDropNaPaneli = False
        Me.UPanelGridPamDochSum1.PriamaTlac = False
        Me.UPanelGridPamDochSum1.QuickSearchEnabled = False
        Me.UPanelGridPamDochSum1.RiadkovaEditacia = False
        Me.UPanelGridPamDochSum1.RokVisible = False
        Me.UPanelGridPamDochSum1.SchovavatTooBar = False
        Me.UPanelGridPamDochSum1.SchovavatZalozku = False
        Me.UPanelGridPamDochSum1.Size = New System.Drawing.Size(1218, 357)
        Me.UPanelGridPamDochSum1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPamDochSum1.StlpcePostFix = Nothing
        Me.UPanelGridPamDochSum1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPamDochSum1.TabIndex = 4
        Me.UPanelGridPamDochSum1.Uow = Nothing
        Me.UPanelGridPamDochSum1.UseQuickSearch = True
        Me.UPanelGridPamDochSum1.ZakazKopia = False
        Me.UPanelGridPamDochSum1.ZobrazitBarNadpis = True
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPamDochSum1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1224, 363)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridPamDoch1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 366)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1224, 270)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'GridPamDochadzka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.ClientSize = New System.Drawing.Size(1254, 666)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Name = "GridPamDochadzka"
        Me.RokVisible = True
        Me.Text = "Evidencia dochádzky"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents UPanelGridPamDoch1 As uPanelGridPamDoch
    Friend WithEvents UPanelGridPamDochSum1 As uPanelGridPamDochSum
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
End Class
End Namespace
