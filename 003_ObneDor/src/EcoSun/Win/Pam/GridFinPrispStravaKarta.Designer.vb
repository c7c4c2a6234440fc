Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridFinPrispStravaKarta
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
        Me.UPanelGridFinPrispStravaKarta1 = New ObneDor.EcoSun.Win.Pam.uPanelGridFinPrispStrava()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFinPrispStravaKarta1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(650, 365)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridFinPrispStravaKarta1
        '
        Me.UPanelGridFinPrispStravaKarta1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFinPrispStravaKarta1.BarBackgroundColor = System.Drawing.Color.Empty
        Me.UPanelGridFinPrispStravaKarta1.ChangeColumnsDict = Nothing
        Me.UPanelGridFinPrispStravaKarta1.DataObjectType = Nothing
        Me.UPanelGridFinPrispStravaKarta1.DataSource = Nothing
        Me.UPanelGridFinPrispStravaKarta1.DataTypeCollection = Nothing
        Me.UPanelGridFinPrispStravaKarta1.DC_Postfix = ""
        Me.UPanelGridFinPrispStravaKarta1.filteringUIContext = Nothing
        Me.UPanelGridFinPrispStravaKarta1.FormatColumnsDict = Nothing
        Me.UPanelGridFinPrispStravaKarta1.GridID = Nothing
        Me.UPanelGridFinPrispStravaKarta1.GridStatusBar = 0
        Me.UPanelGridFinPrispStravaKarta1.IsLinqDatasource = False
        Me.UPanelGridFinPrispStravaKarta1.jePrezeraciMod = False
        Me.UPanelGridFinPrispStravaKarta1.LinqIFSource = Nothing
        Me.UPanelGridFinPrispStravaKarta1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridFinPrispStravaKarta1.MaSumary = False
        Me.UPanelGridFinPrispStravaKarta1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridFinPrispStravaKarta1.Name = "UPanelGridFinPrispStravaKarta1"
        Me.UPanelGridFinPrispStravaKarta1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFinPrispStravaKarta1.NechcemNacitavatPohlady = False
        Me.UPanelGridFinPrispStravaKarta1.NechcemSpravuFiltrov = False
        Me.UPanelGridFinPrispStravaKarta1.NedavatMesiacDoTextu = False
        Me.UPanelGridFinPrispStravaKarta1.NotSaveRestore = False
        Me.UPanelGridFinPrispStravaKarta1.oAplikaciaData = Nothing
        Me.UPanelGridFinPrispStravaKarta1.oAplikaciaWin = Nothing
        Me.UPanelGridFinPrispStravaKarta1.ObdobiePanelu = Nothing
        Me.UPanelGridFinPrispStravaKarta1.Oid = ""
        Me.UPanelGridFinPrispStravaKarta1.oStlpceHelper = Nothing
        Me.UPanelGridFinPrispStravaKarta1.ParentPanel = Nothing
        Me.UPanelGridFinPrispStravaKarta1.PivotForm = Nothing
        Me.UPanelGridFinPrispStravaKarta1.PomObjectType = Nothing
        Me.UPanelGridFinPrispStravaKarta1.PovolDragDropNaPaneli = False
        Me.UPanelGridFinPrispStravaKarta1.PriamaTlac = False
        Me.UPanelGridFinPrispStravaKarta1.QuickSearchEnabled = False
        Me.UPanelGridFinPrispStravaKarta1.RiadkovaEditacia = False
        Me.UPanelGridFinPrispStravaKarta1.RokVisible = True
        Me.UPanelGridFinPrispStravaKarta1.SchovavatTooBar = False
        Me.UPanelGridFinPrispStravaKarta1.SchovavatZalozku = False
        Me.UPanelGridFinPrispStravaKarta1.Size = New System.Drawing.Size(626, 341)
        Me.UPanelGridFinPrispStravaKarta1.SpravcaRozlozeni = Nothing
        Me.UPanelGridFinPrispStravaKarta1.StlpcePostFix = Nothing
        Me.UPanelGridFinPrispStravaKarta1.StlpcePostFixPivot = Nothing
        Me.UPanelGridFinPrispStravaKarta1.TabIndex = 4
        Me.UPanelGridFinPrispStravaKarta1.Uow = Nothing
        Me.UPanelGridFinPrispStravaKarta1.UseQuickSearch = True
        Me.UPanelGridFinPrispStravaKarta1.ZakazKopia = False
        Me.UPanelGridFinPrispStravaKarta1.ZobrazitBarNadpis = True
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(650, 365)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridFinPrispStravaKarta1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(630, 345)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridFinPrispStravaKarta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(650, 365)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridFinPrispStravaKarta"
        Me.Text = "Finančný príspevok na stravu"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridFinPrispStravaKarta1 As uPanelGridFinPrispStrava
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
