Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridFinPrispStrava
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
        Me.UPanelGridFinPrispStrava1 = New ObneDor.EcoSun.Win.Pam.uPanelGridFinPrispStrava()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFinPrispStrava1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(650, 365)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(650, 365)
        Me.Root.TextVisible = False
        '
        'UPanelGridFinPrispStrava1
        '
        Me.UPanelGridFinPrispStrava1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFinPrispStrava1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFinPrispStrava1.ChangeColumnsDict = Nothing
        Me.UPanelGridFinPrispStrava1.DataObjectType = Nothing
        Me.UPanelGridFinPrispStrava1.DataSource = Nothing
        Me.UPanelGridFinPrispStrava1.DataTypeCollection = Nothing
        Me.UPanelGridFinPrispStrava1.DC_Postfix = ""
        Me.UPanelGridFinPrispStrava1.filteringUIContext = Nothing
        Me.UPanelGridFinPrispStrava1.FormatColumnsDict = Nothing
        Me.UPanelGridFinPrispStrava1.GridID = Nothing
        Me.UPanelGridFinPrispStrava1.GridStatusBar = 0
        Me.UPanelGridFinPrispStrava1.IsLinqDatasource = False
        Me.UPanelGridFinPrispStrava1.jePrezeraciMod = False
        Me.UPanelGridFinPrispStrava1.LinqIFSource = Nothing
        Me.UPanelGridFinPrispStrava1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridFinPrispStrava1.MaSumary = False
        Me.UPanelGridFinPrispStrava1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridFinPrispStrava1.Name = "UPanelGridFinPrispStrava1"
        Me.UPanelGridFinPrispStrava1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFinPrispStrava1.NechcemNacitavatPohlady = False
        Me.UPanelGridFinPrispStrava1.NechcemSpravuFiltrov = False
        Me.UPanelGridFinPrispStrava1.NedavatMesiacDoTextu = False
        Me.UPanelGridFinPrispStrava1.NotSaveRestore = False
        Me.UPanelGridFinPrispStrava1.oAplikaciaData = Nothing
        Me.UPanelGridFinPrispStrava1.oAplikaciaWin = Nothing
        Me.UPanelGridFinPrispStrava1.ObdobiePanelu = Nothing
        Me.UPanelGridFinPrispStrava1.Oid = ""
        Me.UPanelGridFinPrispStrava1.oStlpceHelper = Nothing
        Me.UPanelGridFinPrispStrava1.ParentPanel = Nothing
        Me.UPanelGridFinPrispStrava1.PivotForm = Nothing
        Me.UPanelGridFinPrispStrava1.PomObjectType = Nothing
        Me.UPanelGridFinPrispStrava1.PovolDragDropNaPaneli = False
        Me.UPanelGridFinPrispStrava1.PriamaTlac = False
        Me.UPanelGridFinPrispStrava1.QuickSearchEnabled = False
        Me.UPanelGridFinPrispStrava1.RiadkovaEditacia = False
        Me.UPanelGridFinPrispStrava1.RokVisible = True
        Me.UPanelGridFinPrispStrava1.SchovavatTooBar = False
        Me.UPanelGridFinPrispStrava1.SchovavatZalozku = False
        Me.UPanelGridFinPrispStrava1.Size = New System.Drawing.Size(626, 341)
        Me.UPanelGridFinPrispStrava1.SpravcaRozlozeni = Nothing
        Me.UPanelGridFinPrispStrava1.StlpcePostFix = Nothing
        Me.UPanelGridFinPrispStrava1.StlpcePostFixPivot = Nothing
        Me.UPanelGridFinPrispStrava1.TabIndex = 4
        Me.UPanelGridFinPrispStrava1.Uow = Nothing
        Me.UPanelGridFinPrispStrava1.UseQuickSearch = True
        Me.UPanelGridFinPrispStrava1.ZakazKopia = False
        Me.UPanelGridFinPrispStrava1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridFinPrispStrava1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(630, 345)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridFinPrispStrava
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(650, 365)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridFinPrispStrava"
        Me.Text = "Finančný príspevok na stravu"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridFinPrispStrava1 As uPanelGridFinPrispStrava
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
