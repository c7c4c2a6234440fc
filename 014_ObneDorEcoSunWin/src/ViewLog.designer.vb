<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ViewLog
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
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridViewLog1 = New ObneDor.EcoSun.Win.uPanelGridViewLog()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridViewLog1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(746, 448)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(746, 448)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'UPanelGridViewLog1
        '
        Me.UPanelGridViewLog1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridViewLog1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridViewLog1.ChangeColumnsDict = Nothing
        Me.UPanelGridViewLog1.DataObjectType = Nothing
        Me.UPanelGridViewLog1.DataSource = Nothing
        Me.UPanelGridViewLog1.DataTypeCollection = Nothing
        Me.UPanelGridViewLog1.DC_Postfix = ""
        Me.UPanelGridViewLog1.ExportImport = False
        Me.UPanelGridViewLog1.filteringUIContext = Nothing
        Me.UPanelGridViewLog1.FormatColumnsDict = Nothing
        Me.UPanelGridViewLog1.GridID = Nothing
        Me.UPanelGridViewLog1.GridStatusBar = 0
        Me.UPanelGridViewLog1.IsLinqDatasource = False
        Me.UPanelGridViewLog1.jePrezeraciMod = False
        Me.UPanelGridViewLog1.LinqIFSource = Nothing
        Me.UPanelGridViewLog1.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridViewLog1.MaSumary = False
        Me.UPanelGridViewLog1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridViewLog1.Name = "UPanelGridViewLog1"
        Me.UPanelGridViewLog1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridViewLog1.NechcemNacitavatPohlady = False
        Me.UPanelGridViewLog1.NechcemSpravuFiltrov = False
        Me.UPanelGridViewLog1.NedavatMesiacDoTextu = False
        Me.UPanelGridViewLog1.NotSaveRestore = False
        Me.UPanelGridViewLog1.oAplikaciaData = Nothing
        Me.UPanelGridViewLog1.oAplikaciaWin = Nothing
        Me.UPanelGridViewLog1.ObdobiePanelu = Nothing
        Me.UPanelGridViewLog1.Oid = ""
        Me.UPanelGridViewLog1.oStlpceHelper = Nothing
        Me.UPanelGridViewLog1.ParentPanel = Nothing
        Me.UPanelGridViewLog1.PivotForm = Nothing
        Me.UPanelGridViewLog1.PomObjectType = Nothing
        Me.UPanelGridViewLog1.PovolDragDropNaPaneli = False
        Me.UPanelGridViewLog1.PriamaTlac = False
        Me.UPanelGridViewLog1.QuickSearchEnabled = False
        Me.UPanelGridViewLog1.RiadkovaEditacia = False
        Me.UPanelGridViewLog1.RokVisible = False
        Me.UPanelGridViewLog1.SchovavatTooBar = False
        Me.UPanelGridViewLog1.SchovavatZalozku = False
        Me.UPanelGridViewLog1.Size = New System.Drawing.Size(736, 438)
        Me.UPanelGridViewLog1.SpravcaRozlozeni = Nothing
        Me.UPanelGridViewLog1.StlpcePostFix = Nothing
        Me.UPanelGridViewLog1.StlpcePostFixPivot = Nothing
        Me.UPanelGridViewLog1.TabIndex = 6
        Me.UPanelGridViewLog1.Uow = Nothing
        Me.UPanelGridViewLog1.UseQuickSearch = True
        Me.UPanelGridViewLog1.ZakazKopia = False
        Me.UPanelGridViewLog1.ZobrazitBarNadpis = True
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridViewLog1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(746, 448)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'ViewLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(746, 448)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "ViewLog"
        Me.Text = "Zoznam chýb z výpočtu miezd"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridViewLog1 As uPanelGridViewLog
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
