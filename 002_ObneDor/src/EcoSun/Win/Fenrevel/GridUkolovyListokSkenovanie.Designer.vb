Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridUkolovyListokSkenovanie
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
        Me.UPanelGridUkolListSken = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridUkolovyListokSkenovanie()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridUkolListSken)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(931, 513)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridUkolListSken
        '
        Me.UPanelGridUkolListSken.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridUkolListSken.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridUkolListSken.ChangeColumnsDict = Nothing
        Me.UPanelGridUkolListSken.DataObjectType = Nothing
        Me.UPanelGridUkolListSken.DataSource = Nothing
        Me.UPanelGridUkolListSken.DataTypeCollection = Nothing
        Me.UPanelGridUkolListSken.DC_Postfix = ""
        Me.UPanelGridUkolListSken.filteringUIContext = Nothing
        Me.UPanelGridUkolListSken.FormatColumnsDict = Nothing
        Me.UPanelGridUkolListSken.GridID = Nothing
        Me.UPanelGridUkolListSken.GridStatusBar = CType(0, Byte)
        Me.UPanelGridUkolListSken.IsLinqDatasource = False
        Me.UPanelGridUkolListSken.jePrezeraciMod = False
        Me.UPanelGridUkolListSken.LinqIFSource = Nothing
        Me.UPanelGridUkolListSken.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridUkolListSken.MaSumary = False
        Me.UPanelGridUkolListSken.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridUkolListSken.Name = "UPanelGridUkolListSken"
        Me.UPanelGridUkolListSken.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridUkolListSken.NechcemNacitavatPohlady = False
        Me.UPanelGridUkolListSken.NechcemSpravuFiltrov = False
        Me.UPanelGridUkolListSken.NedavatMesiacDoTextu = False
        Me.UPanelGridUkolListSken.NotSaveRestore = False
        Me.UPanelGridUkolListSken.oAplikaciaData = Nothing
        Me.UPanelGridUkolListSken.oAplikaciaWin = Nothing
        Me.UPanelGridUkolListSken.ObdobiePanelu = Nothing
        Me.UPanelGridUkolListSken.Oid = ""
        Me.UPanelGridUkolListSken.oStlpceHelper = Nothing
        Me.UPanelGridUkolListSken.ParentPanel = Nothing
        Me.UPanelGridUkolListSken.PivotForm = Nothing
        Me.UPanelGridUkolListSken.PomObjectType = Nothing
        Me.UPanelGridUkolListSken.PovolDragDropNaPaneli = False
        Me.UPanelGridUkolListSken.PriamaTlac = False
        Me.UPanelGridUkolListSken.QuickSearchEnabled = False
        Me.UPanelGridUkolListSken.RiadkovaEditacia = False
        Me.UPanelGridUkolListSken.RokVisible = False
        Me.UPanelGridUkolListSken.SchovavatTooBar = False
        Me.UPanelGridUkolListSken.SchovavatZalozku = False
        Me.UPanelGridUkolListSken.Size = New System.Drawing.Size(921, 503)
        Me.UPanelGridUkolListSken.SpravcaRozlozeni = Nothing
        Me.UPanelGridUkolListSken.StlpcePostFix = Nothing
        Me.UPanelGridUkolListSken.StlpcePostFixPivot = Nothing
        Me.UPanelGridUkolListSken.TabIndex = 4
        Me.UPanelGridUkolListSken.Uow = Nothing
        Me.UPanelGridUkolListSken.UseQuickSearch = True
        Me.UPanelGridUkolListSken.ZakazKopia = False
        Me.UPanelGridUkolListSken.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(931, 513)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridUkolListSken
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(931, 513)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridUkolovyListokSkenovanie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(931, 513)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridUkolovyListokSkenovanie"
        Me.Text = "Mzdové lístky - skenované"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridUkolListSken As uPanelGridUkolovyListokSkenovanie
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
