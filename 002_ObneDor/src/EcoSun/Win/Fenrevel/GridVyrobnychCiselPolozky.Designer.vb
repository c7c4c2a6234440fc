Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVyrobnychCiselPolozky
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
        Me.UPanelGridVyrobneCislaPolozky = New ObneDor.Fw.Win.uPanelGrid()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemPanel = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridVyrobneCislaPolozky)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(516, 358, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(715, 535)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'UPanelGridVyrobneCislaPolozky
        '
        Me.UPanelGridVyrobneCislaPolozky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVyrobneCislaPolozky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVyrobneCislaPolozky.ChangeColumnsDict = Nothing
        Me.UPanelGridVyrobneCislaPolozky.DataObjectType = Nothing
        Me.UPanelGridVyrobneCislaPolozky.DataSource = Nothing
        Me.UPanelGridVyrobneCislaPolozky.DataTypeCollection = Nothing
        Me.UPanelGridVyrobneCislaPolozky.DC_Postfix = ""
        Me.UPanelGridVyrobneCislaPolozky.filteringUIContext = Nothing
        Me.UPanelGridVyrobneCislaPolozky.FormatColumnsDict = Nothing
        Me.UPanelGridVyrobneCislaPolozky.GridID = Nothing
        Me.UPanelGridVyrobneCislaPolozky.GridStatusBar = 0
        Me.UPanelGridVyrobneCislaPolozky.IsLinqDatasource = False
        Me.UPanelGridVyrobneCislaPolozky.jePrezeraciMod = False
        Me.UPanelGridVyrobneCislaPolozky.LinqIFSource = Nothing
        Me.UPanelGridVyrobneCislaPolozky.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridVyrobneCislaPolozky.MaSumary = False
        Me.UPanelGridVyrobneCislaPolozky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVyrobneCislaPolozky.Name = "UPanelGridVyrobneCislaPolozky"
        Me.UPanelGridVyrobneCislaPolozky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVyrobneCislaPolozky.NechcemNacitavatPohlady = False
        Me.UPanelGridVyrobneCislaPolozky.NechcemSpravuFiltrov = False
        Me.UPanelGridVyrobneCislaPolozky.NedavatMesiacDoTextu = False
        Me.UPanelGridVyrobneCislaPolozky.NotSaveRestore = False
        Me.UPanelGridVyrobneCislaPolozky.oAplikaciaData = Nothing
        Me.UPanelGridVyrobneCislaPolozky.oAplikaciaWin = Nothing
        Me.UPanelGridVyrobneCislaPolozky.ObdobiePanelu = Nothing
        Me.UPanelGridVyrobneCislaPolozky.Oid = ""
        Me.UPanelGridVyrobneCislaPolozky.oStlpceHelper = Nothing
        Me.UPanelGridVyrobneCislaPolozky.ParentPanel = Nothing
        Me.UPanelGridVyrobneCislaPolozky.PivotForm = Nothing
        Me.UPanelGridVyrobneCislaPolozky.PomObjectType = Nothing
        Me.UPanelGridVyrobneCislaPolozky.PovolDragDropNaPaneli = False
        Me.UPanelGridVyrobneCislaPolozky.PriamaTlac = False
        Me.UPanelGridVyrobneCislaPolozky.QuickSearchEnabled = False
        Me.UPanelGridVyrobneCislaPolozky.RiadkovaEditacia = False
        Me.UPanelGridVyrobneCislaPolozky.RokVisible = False
        Me.UPanelGridVyrobneCislaPolozky.SchovavatTooBar = False
        Me.UPanelGridVyrobneCislaPolozky.SchovavatZalozku = False
        Me.UPanelGridVyrobneCislaPolozky.Size = New System.Drawing.Size(705, 525)
        Me.UPanelGridVyrobneCislaPolozky.SpravcaRozlozeni = Nothing
        Me.UPanelGridVyrobneCislaPolozky.StlpcePostFix = Nothing
        Me.UPanelGridVyrobneCislaPolozky.StlpcePostFixPivot = Nothing
        Me.UPanelGridVyrobneCislaPolozky.TabIndex = 6
        Me.UPanelGridVyrobneCislaPolozky.Uow = Nothing
        Me.UPanelGridVyrobneCislaPolozky.UseQuickSearch = True
        Me.UPanelGridVyrobneCislaPolozky.ZakazKopia = False
        Me.UPanelGridVyrobneCislaPolozky.ZobrazitBarNadpis = True
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemPanel})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(715, 535)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemPanel
        '
        Me.BLayoutControlItemPanel.Control = Me.UPanelGridVyrobneCislaPolozky
        Me.BLayoutControlItemPanel.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemPanel.Name = "BLayoutControlItemPanel"
        Me.BLayoutControlItemPanel.Size = New System.Drawing.Size(715, 535)
        Me.BLayoutControlItemPanel.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPanel.TextVisible = False
        '
        'GridVyrobnychCiselPolozky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(715, 535)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GridVyrobnychCiselPolozky"
        Me.Text = "Výrobné čisla položkovite"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents MyLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridVyrobneCislaPolozky As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents BLayoutControlItemPanel As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
