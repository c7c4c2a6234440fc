Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPamVlastneStravovacieZariadenie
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
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.UPanelGridFaktury1 = New ObneDor.EcoSun.Win.Pam.uPanelGridStravanieFaktury()
        Me.UPanelGridPolozky1 = New ObneDor.EcoSun.Win.Pam.uPanelGridStravovaniePolozky()
        Me.LayoutFaktury = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutPolozky = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutFaktury, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFaktury1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPolozky1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(1200, 760)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutFaktury, Me.SplitterItem1, Me.LayoutPolozky})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1200, 760)
        Me.Root.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 355)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(1180, 10)
        '
        'UPanelGridFaktury1
        '
        Me.UPanelGridFaktury1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFaktury1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFaktury1.ChangeColumnsDict = Nothing
        Me.UPanelGridFaktury1.DataObjectType = Nothing
        Me.UPanelGridFaktury1.DataSource = Nothing
        Me.UPanelGridFaktury1.DataTypeCollection = Nothing
        Me.UPanelGridFaktury1.DC_Postfix = ""
        Me.UPanelGridFaktury1.ExportImport = False
        Me.UPanelGridFaktury1.filteringUIContext = Nothing
        Me.UPanelGridFaktury1.FormatColumnsDict = Nothing
        Me.UPanelGridFaktury1.GridID = Nothing
        Me.UPanelGridFaktury1.GridStatusBar = CType(0, Byte)
        Me.UPanelGridFaktury1.IsLinqDatasource = False
        Me.UPanelGridFaktury1.jePrezeraciMod = False
        Me.UPanelGridFaktury1.KontrolovatChybneSumare = False
        Me.UPanelGridFaktury1.LinqIFSource = Nothing
        Me.UPanelGridFaktury1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridFaktury1.MaSumary = False
        Me.UPanelGridFaktury1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridFaktury1.Name = "UPanelGridFaktury1"
        Me.UPanelGridFaktury1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFaktury1.NechcemNacitavatPohlady = False
        Me.UPanelGridFaktury1.NechcemSpravuFiltrov = False
        Me.UPanelGridFaktury1.NedavatMesiacDoTextu = False
        Me.UPanelGridFaktury1.NotSaveRestore = False
        Me.UPanelGridFaktury1.oAplikaciaData = Nothing
        Me.UPanelGridFaktury1.oAplikaciaWin = Nothing
        Me.UPanelGridFaktury1.ObdobiePanelu = Nothing
        Me.UPanelGridFaktury1.Oid = ""
        Me.UPanelGridFaktury1.oStlpceHelper = Nothing
        Me.UPanelGridFaktury1.ParentPanel = Nothing
        Me.UPanelGridFaktury1.PivotForm = Nothing
        Me.UPanelGridFaktury1.PomObjectType = Nothing
        Me.UPanelGridFaktury1.PovolDragDropNaPaneli = False
        Me.UPanelGridFaktury1.PriamaTlac = False
        Me.UPanelGridFaktury1.QuickSearchEnabled = False
        Me.UPanelGridFaktury1.RiadkovaEditacia = False
        Me.UPanelGridFaktury1.RokVisible = False
        Me.UPanelGridFaktury1.SchovavatTooBar = False
        Me.UPanelGridFaktury1.SchovavatZalozku = False
        Me.UPanelGridFaktury1.Size = New System.Drawing.Size(1176, 351)
        Me.UPanelGridFaktury1.SpravcaRozlozeni = Nothing
        Me.UPanelGridFaktury1.StlpcePostFix = Nothing
        Me.UPanelGridFaktury1.StlpcePostFixPivot = Nothing
        Me.UPanelGridFaktury1.TabIndex = 0
        Me.UPanelGridFaktury1.Uow = Nothing
        Me.UPanelGridFaktury1.UseQuickSearch = True
        Me.UPanelGridFaktury1.ZakazKopia = False
        Me.UPanelGridFaktury1.ZobrazitBarNadpis = True
        '
        'UPanelGridPolozky1
        '
        Me.UPanelGridPolozky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPolozky1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPolozky1.ChangeColumnsDict = Nothing
        Me.UPanelGridPolozky1.DataObjectType = Nothing
        Me.UPanelGridPolozky1.DataSource = Nothing
        Me.UPanelGridPolozky1.DataTypeCollection = Nothing
        Me.UPanelGridPolozky1.DC_Postfix = ""
        Me.UPanelGridPolozky1.ExportImport = False
        Me.UPanelGridPolozky1.filteringUIContext = Nothing
        Me.UPanelGridPolozky1.FormatColumnsDict = Nothing
        Me.UPanelGridPolozky1.GridID = Nothing
        Me.UPanelGridPolozky1.GridStatusBar = CType(0, Byte)
        Me.UPanelGridPolozky1.IsLinqDatasource = False
        Me.UPanelGridPolozky1.jePrezeraciMod = False
        Me.UPanelGridPolozky1.KontrolovatChybneSumare = False
        Me.UPanelGridPolozky1.LinqIFSource = Nothing
        Me.UPanelGridPolozky1.Location = New System.Drawing.Point(12, 377)
        Me.UPanelGridPolozky1.MaSumary = False
        Me.UPanelGridPolozky1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPolozky1.Name = "UPanelGridPolozky1"
        Me.UPanelGridPolozky1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPolozky1.NechcemNacitavatPohlady = False
        Me.UPanelGridPolozky1.NechcemSpravuFiltrov = False
        Me.UPanelGridPolozky1.NedavatMesiacDoTextu = False
        Me.UPanelGridPolozky1.NotSaveRestore = False
        Me.UPanelGridPolozky1.oAplikaciaData = Nothing
        Me.UPanelGridPolozky1.oAplikaciaWin = Nothing
        Me.UPanelGridPolozky1.ObdobiePanelu = Nothing
        Me.UPanelGridPolozky1.Oid = ""
        Me.UPanelGridPolozky1.oStlpceHelper = Nothing
        Me.UPanelGridPolozky1.ParentPanel = Nothing
        Me.UPanelGridPolozky1.PivotForm = Nothing
        Me.UPanelGridPolozky1.PomObjectType = Nothing
        Me.UPanelGridPolozky1.PovolDragDropNaPaneli = False
        Me.UPanelGridPolozky1.PriamaTlac = False
        Me.UPanelGridPolozky1.QuickSearchEnabled = False
        Me.UPanelGridPolozky1.RiadkovaEditacia = False
        Me.UPanelGridPolozky1.RokVisible = False
        Me.UPanelGridPolozky1.SchovavatTooBar = False
        Me.UPanelGridPolozky1.SchovavatZalozku = False
        Me.UPanelGridPolozky1.Size = New System.Drawing.Size(1176, 371)
        Me.UPanelGridPolozky1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPolozky1.StlpcePostFix = Nothing
        Me.UPanelGridPolozky1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPolozky1.TabIndex = 5
        Me.UPanelGridPolozky1.Uow = Nothing
        Me.UPanelGridPolozky1.UseQuickSearch = True
        Me.UPanelGridPolozky1.ZakazKopia = False
        Me.UPanelGridPolozky1.ZobrazitBarNadpis = True
        '
        'LayoutFaktury
        '
        Me.LayoutFaktury.Control = Me.UPanelGridFaktury1
        Me.LayoutFaktury.Location = New System.Drawing.Point(0, 0)
        Me.LayoutFaktury.Name = "LayoutFaktury"
        Me.LayoutFaktury.Size = New System.Drawing.Size(1180, 355)
        Me.LayoutFaktury.TextVisible = False
        '
        'LayoutPolozky
        '
        Me.LayoutPolozky.Control = Me.UPanelGridPolozky1
        Me.LayoutPolozky.Location = New System.Drawing.Point(0, 365)
        Me.LayoutPolozky.Name = "LayoutPolozky"
        Me.LayoutPolozky.Size = New System.Drawing.Size(1180, 375)
        Me.LayoutPolozky.TextVisible = False
        '
        'GridPamVlastneStravovacieZariadenie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1200, 760)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPamVlastneStravovacieZariadenie"
        Me.Text = "Vlastné stravovacie zariadenie"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutFaktury, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridFaktury1 As uPanelGridStravanieFaktury
    Friend WithEvents UPanelGridPolozky1 As uPanelGridStravovaniePolozky
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutFaktury As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents LayoutPolozky As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
