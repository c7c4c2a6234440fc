Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridKontoPracCasDohody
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
        Me.UPanelGridKontoPC1 = New ObneDor.EcoSun.Win.Pam.uPanelGridKontoPC()
        Me.UPanelGridKontoPracCasuDohody1 = New ObneDor.EcoSun.Win.Pam.uPanelGridKontoPracCasuDohody()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKontoPC1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKontoPracCasuDohody1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(644, 329)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridKontoPC1
        '
        Me.UPanelGridKontoPC1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKontoPC1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridKontoPC1.ChangeColumnsDict = Nothing
        Me.UPanelGridKontoPC1.DataObjectType = Nothing
        Me.UPanelGridKontoPC1.DataSource = Nothing
        Me.UPanelGridKontoPC1.DataTypeCollection = Nothing
        Me.UPanelGridKontoPC1.DC_Postfix = ""
        Me.UPanelGridKontoPC1.filteringUIContext = Nothing
        Me.UPanelGridKontoPC1.FormatColumnsDict = Nothing
        Me.UPanelGridKontoPC1.GridID = Nothing
        Me.UPanelGridKontoPC1.GridStatusBar = 0
        Me.UPanelGridKontoPC1.IsLinqDatasource = False
        Me.UPanelGridKontoPC1.jePrezeraciMod = False
        Me.UPanelGridKontoPC1.LinqIFSource = Nothing
        Me.UPanelGridKontoPC1.Location = New System.Drawing.Point(7, 29)
        Me.UPanelGridKontoPC1.MaSumary = False
        Me.UPanelGridKontoPC1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridKontoPC1.Name = "UPanelGridKontoPC1"
        Me.UPanelGridKontoPC1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKontoPC1.NechcemNacitavatPohlady = False
        Me.UPanelGridKontoPC1.NechcemSpravuFiltrov = False
        Me.UPanelGridKontoPC1.NotSaveRestore = False
        Me.UPanelGridKontoPC1.oAplikaciaData = Nothing
        Me.UPanelGridKontoPC1.oAplikaciaWin = Nothing
        Me.UPanelGridKontoPC1.ObdobiePanelu = Nothing
        Me.UPanelGridKontoPC1.ParentPanel = Nothing
        Me.UPanelGridKontoPC1.PivotForm = Nothing
        Me.UPanelGridKontoPC1.PovolDragDropNaPaneli = False
        Me.UPanelGridKontoPC1.PriamaTlac = False
        Me.UPanelGridKontoPC1.QuickSearchEnabled = False
        Me.UPanelGridKontoPC1.RiadkovaEditacia = False
        Me.UPanelGridKontoPC1.RokVisible = False
        Me.UPanelGridKontoPC1.SchovavatTooBar = False
        Me.UPanelGridKontoPC1.SchovavatZalozku = False
        Me.UPanelGridKontoPC1.Size = New System.Drawing.Size(626, 289)
        Me.UPanelGridKontoPC1.SpravcaRozlozeni = Nothing
        Me.UPanelGridKontoPC1.StlpcePostFix = Nothing
        Me.UPanelGridKontoPC1.StlpcePostFixPivot = Nothing
        Me.UPanelGridKontoPC1.TabIndex = 5
        Me.UPanelGridKontoPC1.Uow = Nothing
        Me.UPanelGridKontoPC1.UseQuickSearch = True
        Me.UPanelGridKontoPC1.ZakazKopia = False
        Me.UPanelGridKontoPC1.ZobrazitBarNadpis = True
        '
        'UPanelGridKontoPracCasuDohody1
        '
        Me.UPanelGridKontoPracCasuDohody1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKontoPracCasuDohody1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridKontoPracCasuDohody1.ChangeColumnsDict = Nothing
        Me.UPanelGridKontoPracCasuDohody1.DataObjectType = Nothing
        Me.UPanelGridKontoPracCasuDohody1.DataSource = Nothing
        Me.UPanelGridKontoPracCasuDohody1.DataTypeCollection = Nothing
        Me.UPanelGridKontoPracCasuDohody1.DC_Postfix = ""
        Me.UPanelGridKontoPracCasuDohody1.filteringUIContext = Nothing
        Me.UPanelGridKontoPracCasuDohody1.FormatColumnsDict = Nothing
        Me.UPanelGridKontoPracCasuDohody1.GridID = Nothing
        Me.UPanelGridKontoPracCasuDohody1.GridStatusBar = 0
        Me.UPanelGridKontoPracCasuDohody1.IsLinqDatasource = False
        Me.UPanelGridKontoPracCasuDohody1.jePrezeraciMod = False
        Me.UPanelGridKontoPracCasuDohody1.LinqIFSource = Nothing
        Me.UPanelGridKontoPracCasuDohody1.Location = New System.Drawing.Point(7, 29)
        Me.UPanelGridKontoPracCasuDohody1.MaSumary = False
        Me.UPanelGridKontoPracCasuDohody1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridKontoPracCasuDohody1.Name = "UPanelGridKontoPracCasuDohody1"
        Me.UPanelGridKontoPracCasuDohody1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKontoPracCasuDohody1.NechcemNacitavatPohlady = False
        Me.UPanelGridKontoPracCasuDohody1.NechcemSpravuFiltrov = False
        Me.UPanelGridKontoPracCasuDohody1.NotSaveRestore = False
        Me.UPanelGridKontoPracCasuDohody1.oAplikaciaData = Nothing
        Me.UPanelGridKontoPracCasuDohody1.oAplikaciaWin = Nothing
        Me.UPanelGridKontoPracCasuDohody1.ObdobiePanelu = Nothing
        Me.UPanelGridKontoPracCasuDohody1.ParentPanel = Nothing
        Me.UPanelGridKontoPracCasuDohody1.PivotForm = Nothing
        Me.UPanelGridKontoPracCasuDohody1.PovolDragDropNaPaneli = False
        Me.UPanelGridKontoPracCasuDohody1.PriamaTlac = False
        Me.UPanelGridKontoPracCasuDohody1.QuickSearchEnabled = False
        Me.UPanelGridKontoPracCasuDohody1.RiadkovaEditacia = False
        Me.UPanelGridKontoPracCasuDohody1.RokVisible = False
        Me.UPanelGridKontoPracCasuDohody1.SchovavatTooBar = False
        Me.UPanelGridKontoPracCasuDohody1.SchovavatZalozku = False
        Me.UPanelGridKontoPracCasuDohody1.Size = New System.Drawing.Size(626, 289)
        Me.UPanelGridKontoPracCasuDohody1.SpravcaRozlozeni = Nothing
        Me.UPanelGridKontoPracCasuDohody1.StlpcePostFix = Nothing
        Me.UPanelGridKontoPracCasuDohody1.StlpcePostFixPivot = Nothing
        Me.UPanelGridKontoPracCasuDohody1.TabIndex = 4
        Me.UPanelGridKontoPracCasuDohody1.Uow = Nothing
        Me.UPanelGridKontoPracCasuDohody1.UseQuickSearch = True
        Me.UPanelGridKontoPracCasuDohody1.ZakazKopia = False
        Me.UPanelGridKontoPracCasuDohody1.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(644, 329)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(644, 329)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(636, 299)
        Me.LayoutControlGroup2.Text = "Dohody"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridKontoPracCasuDohody1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(636, 299)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(636, 299)
        Me.LayoutControlGroup3.Text = "Tvorba / čerpanie"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridKontoPC1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(636, 299)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'GridKontoPracCasDohody
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(644, 329)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridKontoPracCasDohody"
        Me.RokVisible = True
        Me.Text = "Konto pracovného času"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridKontoPracCasuDohody1 As uPanelGridKontoPracCasuDohody
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridKontoPC1 As uPanelGridKontoPC
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
