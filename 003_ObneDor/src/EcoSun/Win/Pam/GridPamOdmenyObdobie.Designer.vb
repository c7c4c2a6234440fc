Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPamOdmenyObdobie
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
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.UPanelGridPamOdmenyPolozky1 = New ObneDor.EcoSun.Win.Pam.uPanelGridPamOdmenyPolozky()
        Me.UPanelGridPamOdmenyObdobie1 = New ObneDor.EcoSun.Win.Pam.uPanelGridPamOdmenyObdobie()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPamOdmenyPolozky1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPamOdmenyObdobie1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1131, 165, 650, 400)
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(730, 392)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.SplitterItem1})
        Me.BLayoutControlGroup1.Name = "Root"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(730, 392)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 225)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(710, 5)
        '
        'UPanelGridPamOdmenyPolozky1
        '
        Me.UPanelGridPamOdmenyPolozky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPamOdmenyPolozky1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPamOdmenyPolozky1.ChangeColumnsDict = Nothing
        Me.UPanelGridPamOdmenyPolozky1.DataObjectType = Nothing
        Me.UPanelGridPamOdmenyPolozky1.DataSource = Nothing
        Me.UPanelGridPamOdmenyPolozky1.DataTypeCollection = Nothing
        Me.UPanelGridPamOdmenyPolozky1.DC_Postfix = ""
        Me.UPanelGridPamOdmenyPolozky1.filteringUIContext = Nothing
        Me.UPanelGridPamOdmenyPolozky1.FormatColumnsDict = Nothing
        Me.UPanelGridPamOdmenyPolozky1.GridID = Nothing
        Me.UPanelGridPamOdmenyPolozky1.GridStatusBar = 0
        Me.UPanelGridPamOdmenyPolozky1.IsLinqDatasource = False
        Me.UPanelGridPamOdmenyPolozky1.jePrezeraciMod = False
        Me.UPanelGridPamOdmenyPolozky1.LinqIFSource = Nothing
        Me.UPanelGridPamOdmenyPolozky1.Location = New System.Drawing.Point(12, 242)
        Me.UPanelGridPamOdmenyPolozky1.MaSumary = False
        Me.UPanelGridPamOdmenyPolozky1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPamOdmenyPolozky1.Name = "UPanelGridPamOdmenyPolozky1"
        Me.UPanelGridPamOdmenyPolozky1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPamOdmenyPolozky1.NechcemNacitavatPohlady = False
        Me.UPanelGridPamOdmenyPolozky1.NechcemSpravuFiltrov = False
        Me.UPanelGridPamOdmenyPolozky1.NedavatMesiacDoTextu = False
        Me.UPanelGridPamOdmenyPolozky1.NotSaveRestore = False
        Me.UPanelGridPamOdmenyPolozky1.oAplikaciaData = Nothing
        Me.UPanelGridPamOdmenyPolozky1.oAplikaciaWin = Nothing
        Me.UPanelGridPamOdmenyPolozky1.ObdobiePanelu = Nothing
        Me.UPanelGridPamOdmenyPolozky1.Oid = ""
        Me.UPanelGridPamOdmenyPolozky1.oStlpceHelper = Nothing
        Me.UPanelGridPamOdmenyPolozky1.ParentPanel = Nothing
        Me.UPanelGridPamOdmenyPolozky1.PivotForm = Nothing
        Me.UPanelGridPamOdmenyPolozky1.PomObjectType = Nothing
        Me.UPanelGridPamOdmenyPolozky1.PovolDragDropNaPaneli = False
        Me.UPanelGridPamOdmenyPolozky1.PriamaTlac = False
        Me.UPanelGridPamOdmenyPolozky1.QuickSearchEnabled = False
        Me.UPanelGridPamOdmenyPolozky1.RiadkovaEditacia = False
        Me.UPanelGridPamOdmenyPolozky1.RokVisible = False
        Me.UPanelGridPamOdmenyPolozky1.SchovavatTooBar = False
        Me.UPanelGridPamOdmenyPolozky1.SchovavatZalozku = False
        Me.UPanelGridPamOdmenyPolozky1.Size = New System.Drawing.Size(706, 138)
        Me.UPanelGridPamOdmenyPolozky1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPamOdmenyPolozky1.StlpcePostFix = Nothing
        Me.UPanelGridPamOdmenyPolozky1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPamOdmenyPolozky1.TabIndex = 5
        Me.UPanelGridPamOdmenyPolozky1.Uow = Nothing
        Me.UPanelGridPamOdmenyPolozky1.UseQuickSearch = True
        Me.UPanelGridPamOdmenyPolozky1.ZakazKopia = False
        Me.UPanelGridPamOdmenyPolozky1.ZobrazitBarNadpis = True
        '
        'UPanelGridPamOdmenyObdobie1
        '
        Me.UPanelGridPamOdmenyObdobie1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPamOdmenyObdobie1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPamOdmenyObdobie1.ChangeColumnsDict = Nothing
        Me.UPanelGridPamOdmenyObdobie1.DataObjectType = Nothing
        Me.UPanelGridPamOdmenyObdobie1.DataSource = Nothing
        Me.UPanelGridPamOdmenyObdobie1.DataTypeCollection = Nothing
        Me.UPanelGridPamOdmenyObdobie1.DC_Postfix = ""
        Me.UPanelGridPamOdmenyObdobie1.filteringUIContext = Nothing
        Me.UPanelGridPamOdmenyObdobie1.FormatColumnsDict = Nothing
        Me.UPanelGridPamOdmenyObdobie1.GridID = Nothing
        Me.UPanelGridPamOdmenyObdobie1.GridStatusBar = 0
        Me.UPanelGridPamOdmenyObdobie1.IsLinqDatasource = False
        Me.UPanelGridPamOdmenyObdobie1.jePrezeraciMod = False
        Me.UPanelGridPamOdmenyObdobie1.LinqIFSource = Nothing
        Me.UPanelGridPamOdmenyObdobie1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridPamOdmenyObdobie1.MaSumary = False
        Me.UPanelGridPamOdmenyObdobie1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPamOdmenyObdobie1.Name = "UPanelGridPamOdmenyObdobie1"
        Me.UPanelGridPamOdmenyObdobie1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPamOdmenyObdobie1.NechcemNacitavatPohlady = False
        Me.UPanelGridPamOdmenyObdobie1.NechcemSpravuFiltrov = False
        Me.UPanelGridPamOdmenyObdobie1.NedavatMesiacDoTextu = False
        Me.UPanelGridPamOdmenyObdobie1.NotSaveRestore = False
        Me.UPanelGridPamOdmenyObdobie1.oAplikaciaData = Nothing
        Me.UPanelGridPamOdmenyObdobie1.oAplikaciaWin = Nothing
        Me.UPanelGridPamOdmenyObdobie1.ObdobiePanelu = Nothing
        Me.UPanelGridPamOdmenyObdobie1.Oid = ""
        Me.UPanelGridPamOdmenyObdobie1.oStlpceHelper = Nothing
        Me.UPanelGridPamOdmenyObdobie1.ParentPanel = Nothing
        Me.UPanelGridPamOdmenyObdobie1.PivotForm = Nothing
        Me.UPanelGridPamOdmenyObdobie1.PomObjectType = Nothing
        Me.UPanelGridPamOdmenyObdobie1.PovolDragDropNaPaneli = False
        Me.UPanelGridPamOdmenyObdobie1.PriamaTlac = False
        Me.UPanelGridPamOdmenyObdobie1.QuickSearchEnabled = False
        Me.UPanelGridPamOdmenyObdobie1.RiadkovaEditacia = False
        Me.UPanelGridPamOdmenyObdobie1.RokVisible = False
        Me.UPanelGridPamOdmenyObdobie1.SchovavatTooBar = False
        Me.UPanelGridPamOdmenyObdobie1.SchovavatZalozku = False
        Me.UPanelGridPamOdmenyObdobie1.Size = New System.Drawing.Size(706, 221)
        Me.UPanelGridPamOdmenyObdobie1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPamOdmenyObdobie1.StlpcePostFix = Nothing
        Me.UPanelGridPamOdmenyObdobie1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPamOdmenyObdobie1.TabIndex = 4
        Me.UPanelGridPamOdmenyObdobie1.Uow = Nothing
        Me.UPanelGridPamOdmenyObdobie1.UseQuickSearch = True
        Me.UPanelGridPamOdmenyObdobie1.ZakazKopia = False
        Me.UPanelGridPamOdmenyObdobie1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridPamOdmenyObdobie1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(710, 225)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.UPanelGridPamOdmenyPolozky1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 230)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(710, 142)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'GridPamOdmenyObdobie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(730, 392)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPamOdmenyObdobie"
        Me.Text = "Generovanie odchýlok za obdobie"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridPamOdmenyPolozky1 As uPanelGridPamOdmenyPolozky
    Friend WithEvents UPanelGridPamOdmenyObdobie1 As uPanelGridPamOdmenyObdobie
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
End Class
End Namespace
