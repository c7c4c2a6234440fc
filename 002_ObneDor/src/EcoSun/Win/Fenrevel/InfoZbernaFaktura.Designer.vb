Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoZbernaFaktura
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
        Me.UPanelGridDLZbernejPol = New uPanelGridPol()
        Me.UPanelGridDLZbernej = New uPanelGridVe()
        Me.UPanelGridZberFAPolozky = New uPanelGridPolZberFA()
        Me.UPanelGridZberFA = New uPanelGridVe()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem3 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDLZbernejPol)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDLZbernej)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZberFAPolozky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZberFA)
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
        'UPanelGridDLZbernejPol
        '
        Me.UPanelGridDLZbernejPol.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDLZbernejPol.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDLZbernejPol.ChangeColumnsDict = Nothing
        Me.UPanelGridDLZbernejPol.DataObjectType = Nothing
        Me.UPanelGridDLZbernejPol.DataSource = Nothing
        Me.UPanelGridDLZbernejPol.DataTypeCollection = Nothing
        Me.UPanelGridDLZbernejPol.DC_Postfix = ""
        Me.UPanelGridDLZbernejPol.filteringUIContext = Nothing
        Me.UPanelGridDLZbernejPol.FormatColumnsDict = Nothing
        Me.UPanelGridDLZbernejPol.GridID = Nothing
        Me.UPanelGridDLZbernejPol.GridStatusBar = 0
        Me.UPanelGridDLZbernejPol.IsLinqDatasource = False
        Me.UPanelGridDLZbernejPol.jePrezeraciMod = False
        Me.UPanelGridDLZbernejPol.LinqIFSource = Nothing
        Me.UPanelGridDLZbernejPol.Location = New System.Drawing.Point(457, 253)
        Me.UPanelGridDLZbernejPol.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridDLZbernejPol.MaSumary = False
        Me.UPanelGridDLZbernejPol.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDLZbernejPol.Name = "UPanelGridDLZbernejPol"
        Me.UPanelGridDLZbernejPol.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDLZbernejPol.NechcemNacitavatPohlady = False
        Me.UPanelGridDLZbernejPol.NechcemSpravuFiltrov = False
        Me.UPanelGridDLZbernejPol.NotSaveRestore = False
        Me.UPanelGridDLZbernejPol.oAplikaciaData = Nothing
        Me.UPanelGridDLZbernejPol.oAplikaciaWin = Nothing
        Me.UPanelGridDLZbernejPol.ObdobiePanelu = Nothing
        Me.UPanelGridDLZbernejPol.Oid = ""
        Me.UPanelGridDLZbernejPol.ParentPanel = Nothing
        Me.UPanelGridDLZbernejPol.PivotForm = Nothing
        Me.UPanelGridDLZbernejPol.PovolDragDropNaPaneli = False
        Me.UPanelGridDLZbernejPol.PriamaTlac = False
        Me.UPanelGridDLZbernejPol.QuickSearchEnabled = False
        Me.UPanelGridDLZbernejPol.RiadkovaEditacia = False
        Me.UPanelGridDLZbernejPol.RokVisible = False
        Me.UPanelGridDLZbernejPol.SchovavatTooBar = False
        Me.UPanelGridDLZbernejPol.SchovavatZalozku = False
        Me.UPanelGridDLZbernejPol.Size = New System.Drawing.Size(443, 318)
        Me.UPanelGridDLZbernejPol.SpravcaRozlozeni = Nothing
        Me.UPanelGridDLZbernejPol.StlpcePostFix = Nothing
        Me.UPanelGridDLZbernejPol.StlpcePostFixPivot = Nothing
        Me.UPanelGridDLZbernejPol.TabIndex = 7
        Me.UPanelGridDLZbernejPol.Uow = Nothing
        Me.UPanelGridDLZbernejPol.UseQuickSearch = True
        Me.UPanelGridDLZbernejPol.ZakazKopia = False
        Me.UPanelGridDLZbernejPol.ZobrazitBarNadpis = True
        '
        'UPanelGridDLZbernej
        '
        Me.UPanelGridDLZbernej.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDLZbernej.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDLZbernej.ChangeColumnsDict = Nothing
        Me.UPanelGridDLZbernej.DataObjectType = Nothing
        Me.UPanelGridDLZbernej.DataSource = Nothing
        Me.UPanelGridDLZbernej.DataTypeCollection = Nothing
        Me.UPanelGridDLZbernej.DC_Postfix = ""
        Me.UPanelGridDLZbernej.filteringUIContext = Nothing
        Me.UPanelGridDLZbernej.FormatColumnsDict = Nothing
        Me.UPanelGridDLZbernej.GridID = Nothing
        Me.UPanelGridDLZbernej.GridStatusBar = 0
        Me.UPanelGridDLZbernej.IsLinqDatasource = False
        Me.UPanelGridDLZbernej.jePrezeraciMod = False
        Me.UPanelGridDLZbernej.LinqIFSource = Nothing
        Me.UPanelGridDLZbernej.Location = New System.Drawing.Point(457, 5)
        Me.UPanelGridDLZbernej.MaSumary = False
        Me.UPanelGridDLZbernej.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDLZbernej.Name = "UPanelGridDLZbernej"
        Me.UPanelGridDLZbernej.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDLZbernej.NechcemNacitavatPohlady = False
        Me.UPanelGridDLZbernej.NechcemSpravuFiltrov = False
        Me.UPanelGridDLZbernej.NotSaveRestore = False
        Me.UPanelGridDLZbernej.oAplikaciaData = Nothing
        Me.UPanelGridDLZbernej.oAplikaciaWin = Nothing
        Me.UPanelGridDLZbernej.ObdobiePanelu = Nothing
        Me.UPanelGridDLZbernej.Oid = ""
        Me.UPanelGridDLZbernej.ParentPanel = Nothing
        Me.UPanelGridDLZbernej.PivotForm = Nothing
        Me.UPanelGridDLZbernej.PovolDragDropNaPaneli = False
        Me.UPanelGridDLZbernej.PriamaTlac = False
        Me.UPanelGridDLZbernej.QuickSearchEnabled = False
        Me.UPanelGridDLZbernej.RiadkovaEditacia = False
        Me.UPanelGridDLZbernej.RokVisible = False
        Me.UPanelGridDLZbernej.SchovavatTooBar = False
        Me.UPanelGridDLZbernej.SchovavatZalozku = False
        Me.UPanelGridDLZbernej.Size = New System.Drawing.Size(443, 233)
        Me.UPanelGridDLZbernej.SpravcaRozlozeni = Nothing
        Me.UPanelGridDLZbernej.StlpcePostFix = Nothing
        Me.UPanelGridDLZbernej.StlpcePostFixPivot = Nothing
        Me.UPanelGridDLZbernej.TabIndex = 6
        Me.UPanelGridDLZbernej.Uow = Nothing
        Me.UPanelGridDLZbernej.UseQuickSearch = True
        Me.UPanelGridDLZbernej.ZakazKopia = False
        Me.UPanelGridDLZbernej.ZobrazitBarNadpis = True
        '
        'UPanelGridZberFAPolozky
        '
        Me.UPanelGridZberFAPolozky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZberFAPolozky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZberFAPolozky.ChangeColumnsDict = Nothing
        Me.UPanelGridZberFAPolozky.DataObjectType = Nothing
        Me.UPanelGridZberFAPolozky.DataSource = Nothing
        Me.UPanelGridZberFAPolozky.DataTypeCollection = Nothing
        Me.UPanelGridZberFAPolozky.DC_Postfix = ""
        Me.UPanelGridZberFAPolozky.filteringUIContext = Nothing
        Me.UPanelGridZberFAPolozky.FormatColumnsDict = Nothing
        Me.UPanelGridZberFAPolozky.GridID = Nothing
        Me.UPanelGridZberFAPolozky.GridStatusBar = 0
        Me.UPanelGridZberFAPolozky.IsLinqDatasource = False
        Me.UPanelGridZberFAPolozky.jePrezeraciMod = False
        Me.UPanelGridZberFAPolozky.LinqIFSource = Nothing
        Me.UPanelGridZberFAPolozky.Location = New System.Drawing.Point(5, 163)
        Me.UPanelGridZberFAPolozky.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridZberFAPolozky.MaSumary = False
        Me.UPanelGridZberFAPolozky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZberFAPolozky.Name = "UPanelGridZberFAPolozky"
        Me.UPanelGridZberFAPolozky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZberFAPolozky.NechcemNacitavatPohlady = False
        Me.UPanelGridZberFAPolozky.NechcemSpravuFiltrov = False
        Me.UPanelGridZberFAPolozky.NotSaveRestore = False
        Me.UPanelGridZberFAPolozky.oAplikaciaData = Nothing
        Me.UPanelGridZberFAPolozky.oAplikaciaWin = Nothing
        Me.UPanelGridZberFAPolozky.ObdobiePanelu = Nothing
        Me.UPanelGridZberFAPolozky.Oid = ""
        Me.UPanelGridZberFAPolozky.ParentPanel = Nothing
        Me.UPanelGridZberFAPolozky.PivotForm = Nothing
        Me.UPanelGridZberFAPolozky.PovolDragDropNaPaneli = False
        Me.UPanelGridZberFAPolozky.PriamaTlac = False
        Me.UPanelGridZberFAPolozky.QuickSearchEnabled = False
        Me.UPanelGridZberFAPolozky.RiadkovaEditacia = False
        Me.UPanelGridZberFAPolozky.RokVisible = False
        Me.UPanelGridZberFAPolozky.SchovavatTooBar = False
        Me.UPanelGridZberFAPolozky.SchovavatZalozku = False
        Me.UPanelGridZberFAPolozky.Size = New System.Drawing.Size(437, 408)
        Me.UPanelGridZberFAPolozky.SpravcaRozlozeni = Nothing
        Me.UPanelGridZberFAPolozky.StlpcePostFix = Nothing
        Me.UPanelGridZberFAPolozky.StlpcePostFixPivot = Nothing
        Me.UPanelGridZberFAPolozky.TabIndex = 5
        Me.UPanelGridZberFAPolozky.Uow = Nothing
        Me.UPanelGridZberFAPolozky.UseQuickSearch = True
        Me.UPanelGridZberFAPolozky.ZakazKopia = False
        Me.UPanelGridZberFAPolozky.ZobrazitBarNadpis = True
        '
        'UPanelGridZberFA
        '
        Me.UPanelGridZberFA.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZberFA.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZberFA.ChangeColumnsDict = Nothing
        Me.UPanelGridZberFA.DataObjectType = Nothing
        Me.UPanelGridZberFA.DataSource = Nothing
        Me.UPanelGridZberFA.DataTypeCollection = Nothing
        Me.UPanelGridZberFA.DC_Postfix = ""
        Me.UPanelGridZberFA.filteringUIContext = Nothing
        Me.UPanelGridZberFA.FormatColumnsDict = Nothing
        Me.UPanelGridZberFA.GridID = Nothing
        Me.UPanelGridZberFA.GridStatusBar = 0
        Me.UPanelGridZberFA.IsLinqDatasource = False
        Me.UPanelGridZberFA.jePrezeraciMod = False
        Me.UPanelGridZberFA.LinqIFSource = Nothing
        Me.UPanelGridZberFA.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridZberFA.MaSumary = False
        Me.UPanelGridZberFA.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZberFA.Name = "UPanelGridZberFA"
        Me.UPanelGridZberFA.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZberFA.NechcemNacitavatPohlady = False
        Me.UPanelGridZberFA.NechcemSpravuFiltrov = False
        Me.UPanelGridZberFA.NotSaveRestore = False
        Me.UPanelGridZberFA.oAplikaciaData = Nothing
        Me.UPanelGridZberFA.oAplikaciaWin = Nothing
        Me.UPanelGridZberFA.ObdobiePanelu = Nothing
        Me.UPanelGridZberFA.Oid = ""
        Me.UPanelGridZberFA.ParentPanel = Nothing
        Me.UPanelGridZberFA.PivotForm = Nothing
        Me.UPanelGridZberFA.PovolDragDropNaPaneli = False
        Me.UPanelGridZberFA.PriamaTlac = False
        Me.UPanelGridZberFA.QuickSearchEnabled = False
        Me.UPanelGridZberFA.RiadkovaEditacia = False
        Me.UPanelGridZberFA.RokVisible = False
        Me.UPanelGridZberFA.SchovavatTooBar = False
        Me.UPanelGridZberFA.SchovavatZalozku = False
        Me.UPanelGridZberFA.Size = New System.Drawing.Size(437, 143)
        Me.UPanelGridZberFA.SpravcaRozlozeni = Nothing
        Me.UPanelGridZberFA.StlpcePostFix = Nothing
        Me.UPanelGridZberFA.StlpcePostFixPivot = Nothing
        Me.UPanelGridZberFA.TabIndex = 4
        Me.UPanelGridZberFA.Uow = Nothing
        Me.UPanelGridZberFA.UseQuickSearch = True
        Me.UPanelGridZberFA.ZakazKopia = False
        Me.UPanelGridZberFA.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SplitterItem1, Me.LayoutControlItem1, Me.SplitterItem2, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.SplitterItem3, Me.LayoutControlItem4})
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
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridZberFA
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(447, 153)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 153)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(447, 5)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridZberFAPolozky
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 158)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(447, 418)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridDLZbernej
        Me.LayoutControlItem3.Location = New System.Drawing.Point(452, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(453, 243)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SplitterItem3
        '
        Me.SplitterItem3.AllowHotTrack = True
        Me.SplitterItem3.Location = New System.Drawing.Point(452, 243)
        Me.SplitterItem3.Name = "SplitterItem3"
        Me.SplitterItem3.Size = New System.Drawing.Size(453, 5)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPanelGridDLZbernejPol
        Me.LayoutControlItem4.Location = New System.Drawing.Point(452, 248)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(453, 328)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'InfoZbernaFaktura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(905, 576)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "InfoZbernaFaktura"
        Me.Text = "Info o zbernej faktúre"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridDLZbernejPol As uPanelGridPol
    Friend WithEvents UPanelGridDLZbernej As uPanelGridVe
    Friend WithEvents UPanelGridZberFAPolozky As uPanelGridPolZberFA
    Friend WithEvents UPanelGridZberFA As uPanelGridVe
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem3 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
