Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridMaterialovaPotreba
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabVP = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridVP = New ObneDor.SelneRix.Win.Fenrevel.uPanelGridMaterialovaPotreba()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.tabObj = New ObneDor.Fw.Win.bXtraTabPage()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVP)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(687, 266, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(931, 513)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(5, 257)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.tabVP
        Me.BXtraTabControl1.Size = New System.Drawing.Size(921, 251)
        Me.BXtraTabControl1.TabIndex = 6
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabVP, Me.tabObj})
        Me.BXtraTabControl1.TabStop = False
        '
        'tabVP
        '
        Me.tabVP.ImageOptions.Image = My.Resources.Resources.showoutlineformpivottable_16x16
        Me.tabVP.Name = "tabVP"
        Me.tabVP.PageVisibleByUser = True
        Me.tabVP.PageVisibleOnFirstStart = True
        Me.tabVP.RefreshPanelDataOnDeactivate = False
        Me.tabVP.Size = New System.Drawing.Size(919, 223)
        Me.tabVP.Text = "Výrobné príkazy"
        Me.tabVP.Visibility = True
        '
        'UPanelGridVP
        '
        Me.UPanelGridVP.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVP.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVP.ChangeColumnsDict = Nothing
        Me.UPanelGridVP.DataObjectType = Nothing
        Me.UPanelGridVP.DataSource = Nothing
        Me.UPanelGridVP.DataTypeCollection = Nothing
        Me.UPanelGridVP.DC_Postfix = ""
        Me.UPanelGridVP.ExportImport = False
        Me.UPanelGridVP.filteringUIContext = Nothing
        Me.UPanelGridVP.FormatColumnsDict = Nothing
        Me.UPanelGridVP.GridID = Nothing
        Me.UPanelGridVP.GridStatusBar = Nothing
        Me.UPanelGridVP.IsLinqDatasource = False
        Me.UPanelGridVP.jePrezeraciMod = False
        Me.UPanelGridVP.LinqIFSource = Nothing
        Me.UPanelGridVP.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridVP.MaSumary = False
        Me.UPanelGridVP.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVP.Name = "UPanelGridVP"
        Me.UPanelGridVP.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVP.NechcemNacitavatPohlady = False
        Me.UPanelGridVP.NechcemSpravuFiltrov = False
        Me.UPanelGridVP.NedavatMesiacDoTextu = False
        Me.UPanelGridVP.NotSaveRestore = False
        Me.UPanelGridVP.oAplikaciaData = Nothing
        Me.UPanelGridVP.oAplikaciaWin = Nothing
        Me.UPanelGridVP.ObdobiePanelu = Nothing
        Me.UPanelGridVP.Oid = ""
        Me.UPanelGridVP.oStlpceHelper = Nothing
        Me.UPanelGridVP.ParentPanel = Nothing
        Me.UPanelGridVP.PivotForm = Nothing
        Me.UPanelGridVP.PomObjectType = Nothing
        Me.UPanelGridVP.PovolDragDropNaPaneli = False
        Me.UPanelGridVP.PriamaTlac = False
        Me.UPanelGridVP.QuickSearchEnabled = False
        Me.UPanelGridVP.RiadkovaEditacia = False
        Me.UPanelGridVP.RokVisible = False
        Me.UPanelGridVP.SchovavatTooBar = False
        Me.UPanelGridVP.SchovavatZalozku = False
        Me.UPanelGridVP.Size = New System.Drawing.Size(921, 232)
        Me.UPanelGridVP.SpravcaRozlozeni = Nothing
        Me.UPanelGridVP.StlpcePostFix = Nothing
        Me.UPanelGridVP.StlpcePostFixPivot = Nothing
        Me.UPanelGridVP.TabIndex = 4
        Me.UPanelGridVP.Uow = Nothing
        Me.UPanelGridVP.UseQuickSearch = True
        Me.UPanelGridVP.ZakazKopia = False
        Me.UPanelGridVP.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(931, 513)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVP
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(931, 242)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 242)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(931, 10)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BXtraTabControl1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 252)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(931, 261)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'tabObj
        '
        Me.tabObj.Name = "tabObj"
        Me.tabObj.PageVisibleByUser = True
        Me.tabObj.PageVisibleOnFirstStart = True
        Me.tabObj.RefreshPanelDataOnDeactivate = False
        Me.tabObj.Size = New System.Drawing.Size(0, 0)
        Me.tabObj.Text = "Objednávky"
        Me.tabObj.Visibility = True
        '
        'GridMaterialovaPotreba
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(931, 513)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridMaterialovaPotreba"
        Me.Text = "Materiálová potreba"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridVP As ObneDor.SelneRix.Win.Fenrevel.uPanelGridMaterialovaPotreba
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents tabVP As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents tabObj As ObneDor.Fw.Win.bXtraTabPage

End Class
End Namespace
