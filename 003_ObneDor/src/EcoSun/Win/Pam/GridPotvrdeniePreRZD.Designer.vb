Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPotvrdeniePreRZD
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
        Me.UPanelGridPotvrdeniePreRZD1 = New ObneDor.EcoSun.Win.Pam.uPanelGridPotvrdeniePreRZD()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelGridDetiNaPotvrdeni1 = New ObneDor.EcoSun.Win.Pam.uPanelGridDetiNaPotvrdeni()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDetiNaPotvrdeni1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPotvrdeniePreRZD1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1430, 187, 975, 600)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(1011, 575)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.SplitterItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1011, 575)
        Me.Root.TextVisible = False
        '
        'UPanelGridPotvrdeniePreRZD1
        '
        Me.UPanelGridPotvrdeniePreRZD1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPotvrdeniePreRZD1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPotvrdeniePreRZD1.ChangeColumnsDict = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.DataObjectType = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.DataSource = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.DataTypeCollection = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.DC_Postfix = ""
        Me.UPanelGridPotvrdeniePreRZD1.filteringUIContext = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.FormatColumnsDict = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.GridID = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.GridStatusBar = ObneDor.Fw.Win.uPanelGrid.GridStatusBarEnum.ComboRiadkov_PocetZaznamov
        Me.UPanelGridPotvrdeniePreRZD1.IsLinqDatasource = False
        Me.UPanelGridPotvrdeniePreRZD1.jePrezeraciMod = False
        Me.UPanelGridPotvrdeniePreRZD1.LinqIFSource = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridPotvrdeniePreRZD1.Margin = New System.Windows.Forms.Padding(4)
        Me.UPanelGridPotvrdeniePreRZD1.MaSumary = False
        Me.UPanelGridPotvrdeniePreRZD1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.Name = "UPanelGridPotvrdeniePreRZD1"
        Me.UPanelGridPotvrdeniePreRZD1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.NechcemNacitavatPohlady = False
        Me.UPanelGridPotvrdeniePreRZD1.NechcemSpravuFiltrov = False
        Me.UPanelGridPotvrdeniePreRZD1.NedavatMesiacDoTextu = False
        Me.UPanelGridPotvrdeniePreRZD1.NotSaveRestore = False
        Me.UPanelGridPotvrdeniePreRZD1.oAplikaciaData = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.oAplikaciaWin = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.ObdobiePanelu = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.Oid = ""
        Me.UPanelGridPotvrdeniePreRZD1.oStlpceHelper = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.ParentPanel = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.PivotForm = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.PomObjectType = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.PovolDragDropNaPaneli = False
        Me.UPanelGridPotvrdeniePreRZD1.PriamaTlac = False
        Me.UPanelGridPotvrdeniePreRZD1.QuickSearchEnabled = False
        Me.UPanelGridPotvrdeniePreRZD1.RiadkovaEditacia = False
        Me.UPanelGridPotvrdeniePreRZD1.RokVisible = False
        Me.UPanelGridPotvrdeniePreRZD1.SchovavatTooBar = False
        Me.UPanelGridPotvrdeniePreRZD1.SchovavatZalozku = False
        Me.UPanelGridPotvrdeniePreRZD1.Size = New System.Drawing.Size(987, 311)
        Me.UPanelGridPotvrdeniePreRZD1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.StlpcePostFix = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.TabIndex = 4
        Me.UPanelGridPotvrdeniePreRZD1.Uow = Nothing
        Me.UPanelGridPotvrdeniePreRZD1.UseQuickSearch = True
        Me.UPanelGridPotvrdeniePreRZD1.ZakazKopia = False
        Me.UPanelGridPotvrdeniePreRZD1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridPotvrdeniePreRZD1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(991, 315)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'UPanelGridDetiNaPotvrdeni1
        '
        Me.UPanelGridDetiNaPotvrdeni1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDetiNaPotvrdeni1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDetiNaPotvrdeni1.ChangeColumnsDict = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.DataObjectType = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.DataSource = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.DataTypeCollection = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.DC_Postfix = ""
        Me.UPanelGridDetiNaPotvrdeni1.filteringUIContext = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.FormatColumnsDict = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.GridID = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.GridStatusBar = ObneDor.Fw.Win.uPanelGrid.GridStatusBarEnum.ComboRiadkov_PocetZaznamov
        Me.UPanelGridDetiNaPotvrdeni1.IsLinqDatasource = False
        Me.UPanelGridDetiNaPotvrdeni1.jePrezeraciMod = False
        Me.UPanelGridDetiNaPotvrdeni1.LinqIFSource = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.Location = New System.Drawing.Point(12, 334)
        Me.UPanelGridDetiNaPotvrdeni1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.UPanelGridDetiNaPotvrdeni1.MaSumary = False
        Me.UPanelGridDetiNaPotvrdeni1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.Name = "UPanelGridDetiNaPotvrdeni1"
        Me.UPanelGridDetiNaPotvrdeni1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.NechcemNacitavatPohlady = False
        Me.UPanelGridDetiNaPotvrdeni1.NechcemSpravuFiltrov = False
        Me.UPanelGridDetiNaPotvrdeni1.NedavatMesiacDoTextu = False
        Me.UPanelGridDetiNaPotvrdeni1.NotSaveRestore = False
        Me.UPanelGridDetiNaPotvrdeni1.oAplikaciaData = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.oAplikaciaWin = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.ObdobiePanelu = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.Oid = ""
        Me.UPanelGridDetiNaPotvrdeni1.oStlpceHelper = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.ParentPanel = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.PivotForm = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.PomObjectType = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.PovolDragDropNaPaneli = False
        Me.UPanelGridDetiNaPotvrdeni1.PriamaTlac = False
        Me.UPanelGridDetiNaPotvrdeni1.QuickSearchEnabled = False
        Me.UPanelGridDetiNaPotvrdeni1.RiadkovaEditacia = False
        Me.UPanelGridDetiNaPotvrdeni1.RokVisible = False
        Me.UPanelGridDetiNaPotvrdeni1.SchovavatTooBar = False
        Me.UPanelGridDetiNaPotvrdeni1.SchovavatZalozku = False
        Me.UPanelGridDetiNaPotvrdeni1.Size = New System.Drawing.Size(987, 229)
        Me.UPanelGridDetiNaPotvrdeni1.SpravcaRozlozeni = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.StlpcePostFix = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.StlpcePostFixPivot = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.TabIndex = 5
        Me.UPanelGridDetiNaPotvrdeni1.Uow = Nothing
        Me.UPanelGridDetiNaPotvrdeni1.UseQuickSearch = True
        Me.UPanelGridDetiNaPotvrdeni1.ZakazKopia = False
        Me.UPanelGridDetiNaPotvrdeni1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.UPanelGridDetiNaPotvrdeni1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 322)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(991, 233)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 315)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(991, 7)
        '
        'GridPotvrdeniePreRZD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1011, 575)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPotvrdeniePreRZD"
        Me.RokVisible = True
        Me.Text = "Potvrdenie pre RZD"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridPotvrdeniePreRZD1 As uPanelGridPotvrdeniePreRZD
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridDetiNaPotvrdeni1 As uPanelGridDetiNaPotvrdeni
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
End Class
End Namespace
