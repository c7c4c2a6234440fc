Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridInfoKartaObcan3Krajin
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridInfoKartaObcanEU1 = New ObneDor.EcoSun.Win.Pam.uPanelGridInfoKartaObcanEU()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridInfoKartaObcanEU1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(721, 374)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(721, 374)
        Me.Root.TextVisible = False
        '
        'UPanelGridInfoKartaObcanEU1
        '
        Me.UPanelGridInfoKartaObcanEU1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridInfoKartaObcanEU1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridInfoKartaObcanEU1.ChangeColumnsDict = Nothing
        Me.UPanelGridInfoKartaObcanEU1.DataObjectType = Nothing
        Me.UPanelGridInfoKartaObcanEU1.DataSource = Nothing
        Me.UPanelGridInfoKartaObcanEU1.DataTypeCollection = Nothing
        Me.UPanelGridInfoKartaObcanEU1.DC_Postfix = ""
        Me.UPanelGridInfoKartaObcanEU1.ExportImport = False
        Me.UPanelGridInfoKartaObcanEU1.filteringUIContext = Nothing
        Me.UPanelGridInfoKartaObcanEU1.FormatColumnsDict = Nothing
        Me.UPanelGridInfoKartaObcanEU1.GridID = Nothing
        Me.UPanelGridInfoKartaObcanEU1.GridStatusBar = 0
        Me.UPanelGridInfoKartaObcanEU1.IsLinqDatasource = False
        Me.UPanelGridInfoKartaObcanEU1.jePrezeraciMod = False
        Me.UPanelGridInfoKartaObcanEU1.LinqIFSource = Nothing
        Me.UPanelGridInfoKartaObcanEU1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridInfoKartaObcanEU1.MaSumary = False
        Me.UPanelGridInfoKartaObcanEU1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridInfoKartaObcanEU1.Name = "UPanelGridInfoKartaObcanEU1"
        Me.UPanelGridInfoKartaObcanEU1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridInfoKartaObcanEU1.NechcemNacitavatPohlady = False
        Me.UPanelGridInfoKartaObcanEU1.NechcemSpravuFiltrov = False
        Me.UPanelGridInfoKartaObcanEU1.NedavatMesiacDoTextu = False
        Me.UPanelGridInfoKartaObcanEU1.NotSaveRestore = False
        Me.UPanelGridInfoKartaObcanEU1.oAplikaciaData = Nothing
        Me.UPanelGridInfoKartaObcanEU1.oAplikaciaWin = Nothing
        Me.UPanelGridInfoKartaObcanEU1.ObdobiePanelu = Nothing
        Me.UPanelGridInfoKartaObcanEU1.Oid = ""
        Me.UPanelGridInfoKartaObcanEU1.oStlpceHelper = Nothing
        Me.UPanelGridInfoKartaObcanEU1.ParentPanel = Nothing
        Me.UPanelGridInfoKartaObcanEU1.PivotForm = Nothing
        Me.UPanelGridInfoKartaObcanEU1.PomObjectType = Nothing
        Me.UPanelGridInfoKartaObcanEU1.PovolDragDropNaPaneli = False
        Me.UPanelGridInfoKartaObcanEU1.PriamaTlac = False
        Me.UPanelGridInfoKartaObcanEU1.QuickSearchEnabled = False
        Me.UPanelGridInfoKartaObcanEU1.RiadkovaEditacia = False
        Me.UPanelGridInfoKartaObcanEU1.RokVisible = False
        Me.UPanelGridInfoKartaObcanEU1.SchovavatTooBar = False
        Me.UPanelGridInfoKartaObcanEU1.SchovavatZalozku = False
        Me.UPanelGridInfoKartaObcanEU1.Size = New System.Drawing.Size(697, 350)
        Me.UPanelGridInfoKartaObcanEU1.SpravcaRozlozeni = Nothing
        Me.UPanelGridInfoKartaObcanEU1.StlpcePostFix = Nothing
        Me.UPanelGridInfoKartaObcanEU1.StlpcePostFixPivot = Nothing
        Me.UPanelGridInfoKartaObcanEU1.TabIndex = 4
        Me.UPanelGridInfoKartaObcanEU1.Uow = Nothing
        Me.UPanelGridInfoKartaObcanEU1.UseQuickSearch = True
        Me.UPanelGridInfoKartaObcanEU1.ZakazKopia = False
        Me.UPanelGridInfoKartaObcanEU1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridInfoKartaObcanEU1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(701, 354)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridInfoKartaObcanEU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(721, 374)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridInfoKartaObcanEU"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents UPanelGridInfoKartaObcanEU1 As uPanelGridInfoKartaObcanEU
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
End Class
End Namespace
