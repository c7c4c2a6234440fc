Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridUkolovyListokSkenovanieArchiv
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
        Me.UPanelGridUkolListSkenArchiv = New ObneDor.SelneRix.Win.Fenrevel.uPanelGridUkolovyListokSkenovanieArchiv()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridUkolListSkenArchiv)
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
        'UPanelGridUkolListSkenArchiv
        '
        Me.UPanelGridUkolListSkenArchiv.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridUkolListSkenArchiv.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridUkolListSkenArchiv.ChangeColumnsDict = Nothing
        Me.UPanelGridUkolListSkenArchiv.DataObjectType = Nothing
        Me.UPanelGridUkolListSkenArchiv.DataSource = Nothing
        Me.UPanelGridUkolListSkenArchiv.DataTypeCollection = Nothing
        Me.UPanelGridUkolListSkenArchiv.DC_Postfix = ""
        Me.UPanelGridUkolListSkenArchiv.filteringUIContext = Nothing
        Me.UPanelGridUkolListSkenArchiv.FormatColumnsDict = Nothing
        Me.UPanelGridUkolListSkenArchiv.GridID = Nothing
        Me.UPanelGridUkolListSkenArchiv.GridStatusBar = CType(0, Byte)
        Me.UPanelGridUkolListSkenArchiv.IsLinqDatasource = False
        Me.UPanelGridUkolListSkenArchiv.jePrezeraciMod = False
        Me.UPanelGridUkolListSkenArchiv.LinqIFSource = Nothing
        Me.UPanelGridUkolListSkenArchiv.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridUkolListSkenArchiv.MaSumary = False
        Me.UPanelGridUkolListSkenArchiv.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridUkolListSkenArchiv.Name = "UPanelGridUkolListSkenArchiv"
        Me.UPanelGridUkolListSkenArchiv.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridUkolListSkenArchiv.NechcemNacitavatPohlady = False
        Me.UPanelGridUkolListSkenArchiv.NechcemSpravuFiltrov = False
        Me.UPanelGridUkolListSkenArchiv.NedavatMesiacDoTextu = False
        Me.UPanelGridUkolListSkenArchiv.NotSaveRestore = False
        Me.UPanelGridUkolListSkenArchiv.oAplikaciaData = Nothing
        Me.UPanelGridUkolListSkenArchiv.oAplikaciaWin = Nothing
        Me.UPanelGridUkolListSkenArchiv.ObdobiePanelu = Nothing
        Me.UPanelGridUkolListSkenArchiv.Oid = ""
        Me.UPanelGridUkolListSkenArchiv.oStlpceHelper = Nothing
        Me.UPanelGridUkolListSkenArchiv.ParentPanel = Nothing
        Me.UPanelGridUkolListSkenArchiv.PivotForm = Nothing
        Me.UPanelGridUkolListSkenArchiv.PomObjectType = Nothing
        Me.UPanelGridUkolListSkenArchiv.PovolDragDropNaPaneli = False
        Me.UPanelGridUkolListSkenArchiv.PriamaTlac = False
        Me.UPanelGridUkolListSkenArchiv.QuickSearchEnabled = False
        Me.UPanelGridUkolListSkenArchiv.RiadkovaEditacia = False
        Me.UPanelGridUkolListSkenArchiv.RokVisible = False
        Me.UPanelGridUkolListSkenArchiv.SchovavatTooBar = False
        Me.UPanelGridUkolListSkenArchiv.SchovavatZalozku = False
        Me.UPanelGridUkolListSkenArchiv.Size = New System.Drawing.Size(921, 503)
        Me.UPanelGridUkolListSkenArchiv.SpravcaRozlozeni = Nothing
        Me.UPanelGridUkolListSkenArchiv.StlpcePostFix = Nothing
        Me.UPanelGridUkolListSkenArchiv.StlpcePostFixPivot = Nothing
        Me.UPanelGridUkolListSkenArchiv.TabIndex = 4
        Me.UPanelGridUkolListSkenArchiv.Uow = Nothing
        Me.UPanelGridUkolListSkenArchiv.UseQuickSearch = True
        Me.UPanelGridUkolListSkenArchiv.ZakazKopia = False
        Me.UPanelGridUkolListSkenArchiv.ZobrazitBarNadpis = True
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
        Me.LayoutControlItem1.Control = Me.UPanelGridUkolListSkenArchiv
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(931, 513)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridUkolovyListokSkenovanieArchiv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(931, 513)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridUkolovyListokSkenovanieArchiv"
        Me.Text = "Mzdové lístky - skenované"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridUkolListSkenArchiv As uPanelGridUkolovyListokSkenovanieArchiv
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
