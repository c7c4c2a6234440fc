Namespace EcoSun.Win.Fenrevel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrehladKomisPredaj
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
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridKomisPredaj1 = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridKomisPredaj()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKomisPredaj1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(1010, 590)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1010, 590)
        Me.Root.TextVisible = False
        '
        'UPanelGridKomisPredaj1
        '
        Me.UPanelGridKomisPredaj1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKomisPredaj1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridKomisPredaj1.ChangeColumnsDict = Nothing
        Me.UPanelGridKomisPredaj1.DataObjectType = Nothing
        Me.UPanelGridKomisPredaj1.DataSource = Nothing
        Me.UPanelGridKomisPredaj1.DataTypeCollection = Nothing
        Me.UPanelGridKomisPredaj1.DC_Postfix = ""
        Me.UPanelGridKomisPredaj1.filteringUIContext = Nothing
        Me.UPanelGridKomisPredaj1.FormatColumnsDict = Nothing
        Me.UPanelGridKomisPredaj1.GridID = Nothing
        Me.UPanelGridKomisPredaj1.GridStatusBar = 0
        Me.UPanelGridKomisPredaj1.IsLinqDatasource = False
        Me.UPanelGridKomisPredaj1.jePrezeraciMod = False
        Me.UPanelGridKomisPredaj1.LinqIFSource = Nothing
        Me.UPanelGridKomisPredaj1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridKomisPredaj1.MaSumary = False
        Me.UPanelGridKomisPredaj1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridKomisPredaj1.Name = "UPanelGridKomisPredaj1"
        Me.UPanelGridKomisPredaj1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKomisPredaj1.NechcemNacitavatPohlady = False
        Me.UPanelGridKomisPredaj1.NechcemSpravuFiltrov = False
        Me.UPanelGridKomisPredaj1.NedavatMesiacDoTextu = False
        Me.UPanelGridKomisPredaj1.NotSaveRestore = False
        Me.UPanelGridKomisPredaj1.oAplikaciaData = Nothing
        Me.UPanelGridKomisPredaj1.oAplikaciaWin = Nothing
        Me.UPanelGridKomisPredaj1.ObdobiePanelu = Nothing
        Me.UPanelGridKomisPredaj1.Oid = ""
        Me.UPanelGridKomisPredaj1.oStlpceHelper = Nothing
        Me.UPanelGridKomisPredaj1.ParentPanel = Nothing
        Me.UPanelGridKomisPredaj1.PivotForm = Nothing
        Me.UPanelGridKomisPredaj1.PomObjectType = Nothing
        Me.UPanelGridKomisPredaj1.PovolDragDropNaPaneli = False
        Me.UPanelGridKomisPredaj1.PriamaTlac = False
        Me.UPanelGridKomisPredaj1.QuickSearchEnabled = False
        Me.UPanelGridKomisPredaj1.RiadkovaEditacia = False
        Me.UPanelGridKomisPredaj1.RokVisible = False
        Me.UPanelGridKomisPredaj1.SchovavatTooBar = False
        Me.UPanelGridKomisPredaj1.SchovavatZalozku = False
        Me.UPanelGridKomisPredaj1.Size = New System.Drawing.Size(986, 566)
        Me.UPanelGridKomisPredaj1.SpravcaRozlozeni = Nothing
        Me.UPanelGridKomisPredaj1.StlpcePostFix = Nothing
        Me.UPanelGridKomisPredaj1.StlpcePostFixPivot = Nothing
        Me.UPanelGridKomisPredaj1.TabIndex = 4
        Me.UPanelGridKomisPredaj1.Uow = Nothing
        Me.UPanelGridKomisPredaj1.UseQuickSearch = True
        Me.UPanelGridKomisPredaj1.ZakazKopia = False
        Me.UPanelGridKomisPredaj1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridKomisPredaj1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(990, 570)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'FormPrehladKomisPredaj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 590)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "FormPrehladKomisPredaj"
        Me.Text = "Prehľad komisného predaja"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridKomisPredaj1 As uPanelGridKomisPredaj
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
