Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoObjednavkaFaktura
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
        Me.UPanelGridFA4OBJPol = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridPolObj4Fa()
        Me.UPanelGridFA4OBJ = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridOBJ2FAPoali = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridPolObj4Fa()
        Me.UPanelGridOBJ2FA = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem3 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFA4OBJPol)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFA4OBJ)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOBJ2FAPoali)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOBJ2FA)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(670, 373, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(905, 576)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridFA4OBJPol
        '
        Me.UPanelGridFA4OBJPol.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFA4OBJPol.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFA4OBJPol.ChangeColumnsDict = Nothing
        Me.UPanelGridFA4OBJPol.DataObjectType = Nothing
        Me.UPanelGridFA4OBJPol.DataSource = Nothing
        Me.UPanelGridFA4OBJPol.DataTypeCollection = Nothing
        Me.UPanelGridFA4OBJPol.DC_Postfix = ""
        Me.UPanelGridFA4OBJPol.filteringUIContext = Nothing
        Me.UPanelGridFA4OBJPol.FormatColumnsDict = Nothing
        Me.UPanelGridFA4OBJPol.GridID = Nothing
        Me.UPanelGridFA4OBJPol.GridStatusBar = CType(0, Byte)
        Me.UPanelGridFA4OBJPol.IsLinqDatasource = False
        Me.UPanelGridFA4OBJPol.jePrezeraciMod = False
        Me.UPanelGridFA4OBJPol.LinqIFSource = Nothing
        Me.UPanelGridFA4OBJPol.Location = New System.Drawing.Point(463, 285)
        Me.UPanelGridFA4OBJPol.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridFA4OBJPol.MaSumary = False
        Me.UPanelGridFA4OBJPol.Name = "UPanelGridFA4OBJPol"
        Me.UPanelGridFA4OBJPol.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFA4OBJPol.NechcemNacitavatPohlady = False
        Me.UPanelGridFA4OBJPol.NechcemSpravuFiltrov = False
        Me.UPanelGridFA4OBJPol.NotSaveRestore = False
        Me.UPanelGridFA4OBJPol.oAplikaciaData = Nothing
        Me.UPanelGridFA4OBJPol.oAplikaciaWin = Nothing
        Me.UPanelGridFA4OBJPol.ObdobiePanelu = Nothing
        Me.UPanelGridFA4OBJPol.ParentPanel = Nothing
        Me.UPanelGridFA4OBJPol.PivotForm = Nothing
        Me.UPanelGridFA4OBJPol.PovolDragDropNaPaneli = False
        Me.UPanelGridFA4OBJPol.PriamaTlac = False
        Me.UPanelGridFA4OBJPol.QuickSearchEnabled = False
        Me.UPanelGridFA4OBJPol.RiadkovaEditacia = False
        Me.UPanelGridFA4OBJPol.RokVisible = False
        Me.UPanelGridFA4OBJPol.SchovavatTooBar = False
        Me.UPanelGridFA4OBJPol.SchovavatZalozku = False
        Me.UPanelGridFA4OBJPol.Size = New System.Drawing.Size(431, 280)
        Me.UPanelGridFA4OBJPol.SpravcaRozlozeni = Nothing
        Me.UPanelGridFA4OBJPol.StlpcePostFix = Nothing
        Me.UPanelGridFA4OBJPol.StlpcePostFixPivot = Nothing
        Me.UPanelGridFA4OBJPol.TabIndex = 7
        Me.UPanelGridFA4OBJPol.Uow = Nothing
        Me.UPanelGridFA4OBJPol.UseQuickSearch = True
        Me.UPanelGridFA4OBJPol.ZakazKopia = False
        Me.UPanelGridFA4OBJPol.ZobrazitBarNadpis = True
        '
        'UPanelGridFA4OBJ
        '
        Me.UPanelGridFA4OBJ.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFA4OBJ.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFA4OBJ.ChangeColumnsDict = Nothing
        Me.UPanelGridFA4OBJ.DataObjectType = Nothing
        Me.UPanelGridFA4OBJ.DataSource = Nothing
        Me.UPanelGridFA4OBJ.DataTypeCollection = Nothing
        Me.UPanelGridFA4OBJ.DC_Postfix = ""
        Me.UPanelGridFA4OBJ.filteringUIContext = Nothing
        Me.UPanelGridFA4OBJ.FormatColumnsDict = Nothing
        Me.UPanelGridFA4OBJ.GridID = Nothing
        Me.UPanelGridFA4OBJ.GridStatusBar = CType(0, Byte)
        Me.UPanelGridFA4OBJ.IsLinqDatasource = False
        Me.UPanelGridFA4OBJ.jePrezeraciMod = False
        Me.UPanelGridFA4OBJ.LinqIFSource = Nothing
        Me.UPanelGridFA4OBJ.Location = New System.Drawing.Point(460, 26)
        Me.UPanelGridFA4OBJ.MaSumary = False
        Me.UPanelGridFA4OBJ.Name = "UPanelGridFA4OBJ"
        Me.UPanelGridFA4OBJ.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFA4OBJ.NechcemNacitavatPohlady = False
        Me.UPanelGridFA4OBJ.NechcemSpravuFiltrov = False
        Me.UPanelGridFA4OBJ.NotSaveRestore = False
        Me.UPanelGridFA4OBJ.oAplikaciaData = Nothing
        Me.UPanelGridFA4OBJ.oAplikaciaWin = Nothing
        Me.UPanelGridFA4OBJ.ObdobiePanelu = Nothing
        Me.UPanelGridFA4OBJ.ParentPanel = Nothing
        Me.UPanelGridFA4OBJ.PivotForm = Nothing
        Me.UPanelGridFA4OBJ.PovolDragDropNaPaneli = False
        Me.UPanelGridFA4OBJ.PriamaTlac = False
        Me.UPanelGridFA4OBJ.QuickSearchEnabled = False
        Me.UPanelGridFA4OBJ.RiadkovaEditacia = False
        Me.UPanelGridFA4OBJ.RokVisible = False
        Me.UPanelGridFA4OBJ.SchovavatTooBar = False
        Me.UPanelGridFA4OBJ.SchovavatZalozku = False
        Me.UPanelGridFA4OBJ.Size = New System.Drawing.Size(437, 223)
        Me.UPanelGridFA4OBJ.SpravcaRozlozeni = Nothing
        Me.UPanelGridFA4OBJ.StlpcePostFix = Nothing
        Me.UPanelGridFA4OBJ.StlpcePostFixPivot = Nothing
        Me.UPanelGridFA4OBJ.TabIndex = 6
        Me.UPanelGridFA4OBJ.Uow = Nothing
        Me.UPanelGridFA4OBJ.UseQuickSearch = True
        Me.UPanelGridFA4OBJ.ZakazKopia = False
        Me.UPanelGridFA4OBJ.ZobrazitBarNadpis = True
        '
        'UPanelGridOBJ2FAPoali
        '
        Me.UPanelGridOBJ2FAPoali.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOBJ2FAPoali.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridOBJ2FAPoali.ChangeColumnsDict = Nothing
        Me.UPanelGridOBJ2FAPoali.DataObjectType = Nothing
        Me.UPanelGridOBJ2FAPoali.DataSource = Nothing
        Me.UPanelGridOBJ2FAPoali.DataTypeCollection = Nothing
        Me.UPanelGridOBJ2FAPoali.DC_Postfix = ""
        Me.UPanelGridOBJ2FAPoali.filteringUIContext = Nothing
        Me.UPanelGridOBJ2FAPoali.FormatColumnsDict = Nothing
        Me.UPanelGridOBJ2FAPoali.GridID = Nothing
        Me.UPanelGridOBJ2FAPoali.GridStatusBar = CType(0, Byte)
        Me.UPanelGridOBJ2FAPoali.IsLinqDatasource = False
        Me.UPanelGridOBJ2FAPoali.jePrezeraciMod = False
        Me.UPanelGridOBJ2FAPoali.LinqIFSource = Nothing
        Me.UPanelGridOBJ2FAPoali.Location = New System.Drawing.Point(11, 286)
        Me.UPanelGridOBJ2FAPoali.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridOBJ2FAPoali.MaSumary = False
        Me.UPanelGridOBJ2FAPoali.Name = "UPanelGridOBJ2FAPoali"
        Me.UPanelGridOBJ2FAPoali.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOBJ2FAPoali.NechcemNacitavatPohlady = False
        Me.UPanelGridOBJ2FAPoali.NechcemSpravuFiltrov = False
        Me.UPanelGridOBJ2FAPoali.NotSaveRestore = False
        Me.UPanelGridOBJ2FAPoali.oAplikaciaData = Nothing
        Me.UPanelGridOBJ2FAPoali.oAplikaciaWin = Nothing
        Me.UPanelGridOBJ2FAPoali.ObdobiePanelu = Nothing
        Me.UPanelGridOBJ2FAPoali.ParentPanel = Nothing
        Me.UPanelGridOBJ2FAPoali.PivotForm = Nothing
        Me.UPanelGridOBJ2FAPoali.PovolDragDropNaPaneli = False
        Me.UPanelGridOBJ2FAPoali.PriamaTlac = False
        Me.UPanelGridOBJ2FAPoali.QuickSearchEnabled = False
        Me.UPanelGridOBJ2FAPoali.RiadkovaEditacia = False
        Me.UPanelGridOBJ2FAPoali.RokVisible = False
        Me.UPanelGridOBJ2FAPoali.SchovavatTooBar = False
        Me.UPanelGridOBJ2FAPoali.SchovavatZalozku = False
        Me.UPanelGridOBJ2FAPoali.Size = New System.Drawing.Size(425, 279)
        Me.UPanelGridOBJ2FAPoali.SpravcaRozlozeni = Nothing
        Me.UPanelGridOBJ2FAPoali.StlpcePostFix = Nothing
        Me.UPanelGridOBJ2FAPoali.StlpcePostFixPivot = Nothing
        Me.UPanelGridOBJ2FAPoali.TabIndex = 5
        Me.UPanelGridOBJ2FAPoali.Uow = Nothing
        Me.UPanelGridOBJ2FAPoali.UseQuickSearch = True
        Me.UPanelGridOBJ2FAPoali.ZakazKopia = False
        Me.UPanelGridOBJ2FAPoali.ZobrazitBarNadpis = True
        '
        'UPanelGridOBJ2FA
        '
        Me.UPanelGridOBJ2FA.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOBJ2FA.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridOBJ2FA.ChangeColumnsDict = Nothing
        Me.UPanelGridOBJ2FA.DataObjectType = Nothing
        Me.UPanelGridOBJ2FA.DataSource = Nothing
        Me.UPanelGridOBJ2FA.DataTypeCollection = Nothing
        Me.UPanelGridOBJ2FA.DC_Postfix = ""
        Me.UPanelGridOBJ2FA.filteringUIContext = Nothing
        Me.UPanelGridOBJ2FA.FormatColumnsDict = Nothing
        Me.UPanelGridOBJ2FA.GridID = Nothing
        Me.UPanelGridOBJ2FA.GridStatusBar = CType(0, Byte)
        Me.UPanelGridOBJ2FA.IsLinqDatasource = False
        Me.UPanelGridOBJ2FA.jePrezeraciMod = False
        Me.UPanelGridOBJ2FA.LinqIFSource = Nothing
        Me.UPanelGridOBJ2FA.Location = New System.Drawing.Point(8, 26)
        Me.UPanelGridOBJ2FA.MaSumary = False
        Me.UPanelGridOBJ2FA.Name = "UPanelGridOBJ2FA"
        Me.UPanelGridOBJ2FA.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOBJ2FA.NechcemNacitavatPohlady = False
        Me.UPanelGridOBJ2FA.NechcemSpravuFiltrov = False
        Me.UPanelGridOBJ2FA.NotSaveRestore = False
        Me.UPanelGridOBJ2FA.oAplikaciaData = Nothing
        Me.UPanelGridOBJ2FA.oAplikaciaWin = Nothing
        Me.UPanelGridOBJ2FA.ObdobiePanelu = Nothing
        Me.UPanelGridOBJ2FA.ParentPanel = Nothing
        Me.UPanelGridOBJ2FA.PivotForm = Nothing
        Me.UPanelGridOBJ2FA.PovolDragDropNaPaneli = False
        Me.UPanelGridOBJ2FA.PriamaTlac = False
        Me.UPanelGridOBJ2FA.QuickSearchEnabled = False
        Me.UPanelGridOBJ2FA.RiadkovaEditacia = False
        Me.UPanelGridOBJ2FA.RokVisible = False
        Me.UPanelGridOBJ2FA.SchovavatTooBar = False
        Me.UPanelGridOBJ2FA.SchovavatZalozku = False
        Me.UPanelGridOBJ2FA.Size = New System.Drawing.Size(431, 224)
        Me.UPanelGridOBJ2FA.SpravcaRozlozeni = Nothing
        Me.UPanelGridOBJ2FA.StlpcePostFix = Nothing
        Me.UPanelGridOBJ2FA.StlpcePostFixPivot = Nothing
        Me.UPanelGridOBJ2FA.TabIndex = 4
        Me.UPanelGridOBJ2FA.Uow = Nothing
        Me.UPanelGridOBJ2FA.UseQuickSearch = True
        Me.UPanelGridOBJ2FA.ZakazKopia = False
        Me.UPanelGridOBJ2FA.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SplitterItem1, Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(905, 576)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(447, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 576)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem2, Me.LayoutControlGroup5})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(447, 576)
        Me.LayoutControlGroup2.Text = "Objednávka"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridOBJ2FA
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(441, 234)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 234)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(441, 5)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 239)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(441, 313)
        Me.LayoutControlGroup5.Text = "Položky objednávky"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridOBJ2FAPoali
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(435, 289)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.SplitterItem3, Me.LayoutControlGroup4})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(452, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(453, 576)
        Me.LayoutControlGroup3.Text = "Zoznam faktúr/dodacích listov"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridFA4OBJ
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(447, 233)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SplitterItem3
        '
        Me.SplitterItem3.AllowHotTrack = True
        Me.SplitterItem3.Location = New System.Drawing.Point(0, 233)
        Me.SplitterItem3.Name = "SplitterItem3"
        Me.SplitterItem3.Size = New System.Drawing.Size(447, 5)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 238)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(447, 314)
        Me.LayoutControlGroup4.Text = "Položky faktúry/dodacieho listu"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPanelGridFA4OBJPol
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(441, 290)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'InfoObjednavkaFaktura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(905, 576)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "InfoObjednavkaFaktura"
        Me.Text = "Info"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridFA4OBJPol As ObneDor.EcoSun.Win.Fenrevel.uPanelGridPolObj4Fa
    Friend WithEvents UPanelGridFA4OBJ As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents UPanelGridOBJ2FAPoali As ObneDor.EcoSun.Win.Fenrevel.uPanelGridPolObj4Fa
    Friend WithEvents UPanelGridOBJ2FA As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem3 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
End Class
End Namespace
