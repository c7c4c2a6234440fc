Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVyberSarzeRozrabka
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
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridSarza = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridSarza()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridSarza)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(875, 532)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.LayoutControlGroupMain.Name = "LayoutControlGroupMain"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(875, 532)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'UPanelGridSarza
        '
        Me.UPanelGridSarza.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSarza.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridSarza.ChangeColumnsDict = Nothing
        Me.UPanelGridSarza.DataObjectType = Nothing
        Me.UPanelGridSarza.DataSource = Nothing
        Me.UPanelGridSarza.DataTypeCollection = Nothing
        Me.UPanelGridSarza.DC_Postfix = ""
        Me.UPanelGridSarza.ExportImport = False
        Me.UPanelGridSarza.filteringUIContext = Nothing
        Me.UPanelGridSarza.FormatColumnsDict = Nothing
        Me.UPanelGridSarza.GridID = Nothing
        Me.UPanelGridSarza.GridStatusBar = 0
        Me.UPanelGridSarza.IsLinqDatasource = False
        Me.UPanelGridSarza.jePrezeraciMod = False
        Me.UPanelGridSarza.KontrolovatChybneSumare = False
        Me.UPanelGridSarza.LinqIFSource = Nothing
        Me.UPanelGridSarza.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridSarza.MaSumary = False
        Me.UPanelGridSarza.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridSarza.Name = "UPanelGridSarza"
        Me.UPanelGridSarza.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSarza.NechcemNacitavatPohlady = False
        Me.UPanelGridSarza.NechcemSpravuFiltrov = False
        Me.UPanelGridSarza.NedavatMesiacDoTextu = False
        Me.UPanelGridSarza.NotSaveRestore = False
        Me.UPanelGridSarza.oAplikaciaData = Nothing
        Me.UPanelGridSarza.oAplikaciaWin = Nothing
        Me.UPanelGridSarza.ObdobiePanelu = Nothing
        Me.UPanelGridSarza.Oid = ""
        Me.UPanelGridSarza.oStlpceHelper = Nothing
        Me.UPanelGridSarza.ParentPanel = Nothing
        Me.UPanelGridSarza.PivotForm = Nothing
        Me.UPanelGridSarza.PomObjectType = Nothing
        Me.UPanelGridSarza.PovolDragDropNaPaneli = False
        Me.UPanelGridSarza.PriamaTlac = False
        Me.UPanelGridSarza.QuickSearchEnabled = False
        Me.UPanelGridSarza.RiadkovaEditacia = False
        Me.UPanelGridSarza.RokVisible = False
        Me.UPanelGridSarza.SchovavatTooBar = False
        Me.UPanelGridSarza.SchovavatZalozku = False
        Me.UPanelGridSarza.Size = New System.Drawing.Size(865, 522)
        Me.UPanelGridSarza.SpravcaRozlozeni = Nothing
        Me.UPanelGridSarza.StlpcePostFix = Nothing
        Me.UPanelGridSarza.StlpcePostFixPivot = Nothing
        Me.UPanelGridSarza.TabIndex = 5
        Me.UPanelGridSarza.Uow = Nothing
        Me.UPanelGridSarza.UseQuickSearch = True
        Me.UPanelGridSarza.ZakazKopia = False
        Me.UPanelGridSarza.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridSarza
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(875, 532)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridVyberSarzeRozrabka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(875, 532)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GridVyberSarzeRozrabka"
        Me.Text = "Výber šarže"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridSarza As uPanelGridSarza
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
