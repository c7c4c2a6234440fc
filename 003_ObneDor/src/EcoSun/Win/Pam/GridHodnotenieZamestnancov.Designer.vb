Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridHodnotenieZamestnancov
    Inherits ObneDor.Fw.win.bXtraForm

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
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem()
        Me.UPanelGridHodnotenieFaktory1 = New ObneDor.EcoSun.Win.Pam.uPanelGridHodnotenieFaktory()
        Me.UPanelGridHodnotenie1 = New ObneDor.EcoSun.Win.Pam.uPanelGridHodnotenie()
        Me.UPanelGridPracovnyPomer1 = New ObneDor.EcoSun.Win.Pam.uPanelGridPracovnyPomer()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridHodnotenieFaktory1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridHodnotenie1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPracovnyPomer1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1032, 190, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(556, 413)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.SplitterItem1, Me.SplitterItem2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(556, 413)
        Me.Root.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 167)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(536, 10)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.Location = New System.Drawing.Point(331, 0)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(10, 167)
        '
        'UPanelGridHodnotenieFaktory1
        '
        Me.UPanelGridHodnotenieFaktory1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridHodnotenieFaktory1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridHodnotenieFaktory1.ChangeColumnsDict = Nothing
        Me.UPanelGridHodnotenieFaktory1.DataObjectType = Nothing
        Me.UPanelGridHodnotenieFaktory1.DataSource = Nothing
        Me.UPanelGridHodnotenieFaktory1.DataTypeCollection = Nothing
        Me.UPanelGridHodnotenieFaktory1.DC_Postfix = ""
        Me.UPanelGridHodnotenieFaktory1.ExportImport = False
        Me.UPanelGridHodnotenieFaktory1.filteringUIContext = Nothing
        Me.UPanelGridHodnotenieFaktory1.FormatColumnsDict = Nothing
        Me.UPanelGridHodnotenieFaktory1.GridID = Nothing
        Me.UPanelGridHodnotenieFaktory1.GridStatusBar = CType(0, Byte)
        Me.UPanelGridHodnotenieFaktory1.IsLinqDatasource = False
        Me.UPanelGridHodnotenieFaktory1.jePrezeraciMod = False
        Me.UPanelGridHodnotenieFaktory1.KontrolovatChybneSumare = False
        Me.UPanelGridHodnotenieFaktory1.LinqIFSource = Nothing
        Me.UPanelGridHodnotenieFaktory1.Location = New System.Drawing.Point(12, 189)
        Me.UPanelGridHodnotenieFaktory1.MaSumary = False
        Me.UPanelGridHodnotenieFaktory1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridHodnotenieFaktory1.Name = "UPanelGridHodnotenieFaktory1"
        Me.UPanelGridHodnotenieFaktory1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridHodnotenieFaktory1.NechcemNacitavatPohlady = False
        Me.UPanelGridHodnotenieFaktory1.NechcemSpravuFiltrov = False
        Me.UPanelGridHodnotenieFaktory1.NedavatMesiacDoTextu = False
        Me.UPanelGridHodnotenieFaktory1.NotSaveRestore = False
        Me.UPanelGridHodnotenieFaktory1.oAplikaciaData = Nothing
        Me.UPanelGridHodnotenieFaktory1.oAplikaciaWin = Nothing
        Me.UPanelGridHodnotenieFaktory1.ObdobiePanelu = Nothing
        Me.UPanelGridHodnotenieFaktory1.Oid = ""
        Me.UPanelGridHodnotenieFaktory1.oStlpceHelper = Nothing
        Me.UPanelGridHodnotenieFaktory1.ParentPanel = Nothing
        Me.UPanelGridHodnotenieFaktory1.PivotForm = Nothing
        Me.UPanelGridHodnotenieFaktory1.PomObjectType = Nothing
        Me.UPanelGridHodnotenieFaktory1.PovolDragDropNaPaneli = False
        Me.UPanelGridHodnotenieFaktory1.PriamaTlac = False
        Me.UPanelGridHodnotenieFaktory1.QuickSearchEnabled = False
        Me.UPanelGridHodnotenieFaktory1.RiadkovaEditacia = False
        Me.UPanelGridHodnotenieFaktory1.RokVisible = False
        Me.UPanelGridHodnotenieFaktory1.SchovavatTooBar = False
        Me.UPanelGridHodnotenieFaktory1.SchovavatZalozku = False
        Me.UPanelGridHodnotenieFaktory1.Size = New System.Drawing.Size(532, 212)
        Me.UPanelGridHodnotenieFaktory1.SpravcaRozlozeni = Nothing
        Me.UPanelGridHodnotenieFaktory1.StlpcePostFix = Nothing
        Me.UPanelGridHodnotenieFaktory1.StlpcePostFixPivot = Nothing
        Me.UPanelGridHodnotenieFaktory1.TabIndex = 6
        Me.UPanelGridHodnotenieFaktory1.Uow = Nothing
        Me.UPanelGridHodnotenieFaktory1.UseQuickSearch = True
        Me.UPanelGridHodnotenieFaktory1.ZakazKopia = False
        Me.UPanelGridHodnotenieFaktory1.ZobrazitBarNadpis = True
        '
        'UPanelGridHodnotenie1
        '
        Me.UPanelGridHodnotenie1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridHodnotenie1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridHodnotenie1.ChangeColumnsDict = Nothing
        Me.UPanelGridHodnotenie1.DataObjectType = Nothing
        Me.UPanelGridHodnotenie1.DataSource = Nothing
        Me.UPanelGridHodnotenie1.DataTypeCollection = Nothing
        Me.UPanelGridHodnotenie1.DC_Postfix = ""
        Me.UPanelGridHodnotenie1.ExportImport = False
        Me.UPanelGridHodnotenie1.filteringUIContext = Nothing
        Me.UPanelGridHodnotenie1.FormatColumnsDict = Nothing
        Me.UPanelGridHodnotenie1.GridID = Nothing
        Me.UPanelGridHodnotenie1.GridStatusBar = CType(0, Byte)
        Me.UPanelGridHodnotenie1.IsLinqDatasource = False
        Me.UPanelGridHodnotenie1.jePrezeraciMod = False
        Me.UPanelGridHodnotenie1.KontrolovatChybneSumare = False
        Me.UPanelGridHodnotenie1.LinqIFSource = Nothing
        Me.UPanelGridHodnotenie1.Location = New System.Drawing.Point(353, 12)
        Me.UPanelGridHodnotenie1.MaSumary = False
        Me.UPanelGridHodnotenie1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridHodnotenie1.Name = "UPanelGridHodnotenie1"
        Me.UPanelGridHodnotenie1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridHodnotenie1.NechcemNacitavatPohlady = False
        Me.UPanelGridHodnotenie1.NechcemSpravuFiltrov = False
        Me.UPanelGridHodnotenie1.NedavatMesiacDoTextu = False
        Me.UPanelGridHodnotenie1.NotSaveRestore = False
        Me.UPanelGridHodnotenie1.oAplikaciaData = Nothing
        Me.UPanelGridHodnotenie1.oAplikaciaWin = Nothing
        Me.UPanelGridHodnotenie1.ObdobiePanelu = Nothing
        Me.UPanelGridHodnotenie1.Oid = ""
        Me.UPanelGridHodnotenie1.oStlpceHelper = Nothing
        Me.UPanelGridHodnotenie1.ParentPanel = Nothing
        Me.UPanelGridHodnotenie1.PivotForm = Nothing
        Me.UPanelGridHodnotenie1.PomObjectType = Nothing
        Me.UPanelGridHodnotenie1.PovolDragDropNaPaneli = False
        Me.UPanelGridHodnotenie1.PriamaTlac = False
        Me.UPanelGridHodnotenie1.QuickSearchEnabled = False
        Me.UPanelGridHodnotenie1.RiadkovaEditacia = False
        Me.UPanelGridHodnotenie1.RokVisible = False
        Me.UPanelGridHodnotenie1.SchovavatTooBar = False
        Me.UPanelGridHodnotenie1.SchovavatZalozku = False
        Me.UPanelGridHodnotenie1.Size = New System.Drawing.Size(191, 163)
        Me.UPanelGridHodnotenie1.SpravcaRozlozeni = Nothing
        Me.UPanelGridHodnotenie1.StlpcePostFix = Nothing
        Me.UPanelGridHodnotenie1.StlpcePostFixPivot = Nothing
        Me.UPanelGridHodnotenie1.TabIndex = 5
        Me.UPanelGridHodnotenie1.Uow = Nothing
        Me.UPanelGridHodnotenie1.UseQuickSearch = True
        Me.UPanelGridHodnotenie1.ZakazKopia = False
        Me.UPanelGridHodnotenie1.ZobrazitBarNadpis = True
        '
        'UPanelGridPracovnyPomer1
        '
        Me.UPanelGridPracovnyPomer1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPracovnyPomer1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPracovnyPomer1.ChangeColumnsDict = Nothing
        Me.UPanelGridPracovnyPomer1.DataObjectType = Nothing
        Me.UPanelGridPracovnyPomer1.DataSource = Nothing
        Me.UPanelGridPracovnyPomer1.DataTypeCollection = Nothing
        Me.UPanelGridPracovnyPomer1.DC_Postfix = "Odmenovanie"
        Me.UPanelGridPracovnyPomer1.ExportImport = False
        Me.UPanelGridPracovnyPomer1.filteringUIContext = Nothing
        Me.UPanelGridPracovnyPomer1.FormatColumnsDict = Nothing
        Me.UPanelGridPracovnyPomer1.GridID = Nothing
        Me.UPanelGridPracovnyPomer1.GridStatusBar = CType(0, Byte)
        Me.UPanelGridPracovnyPomer1.IsLinqDatasource = False
        Me.UPanelGridPracovnyPomer1.jePrezeraciMod = False
        Me.UPanelGridPracovnyPomer1.KontrolovatChybneSumare = False
        Me.UPanelGridPracovnyPomer1.LinqIFSource = Nothing
        Me.UPanelGridPracovnyPomer1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridPracovnyPomer1.MaSumary = False
        Me.UPanelGridPracovnyPomer1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPracovnyPomer1.Name = "UPanelGridPracovnyPomer1"
        Me.UPanelGridPracovnyPomer1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPracovnyPomer1.NechcemNacitavatPohlady = False
        Me.UPanelGridPracovnyPomer1.NechcemSpravuFiltrov = False
        Me.UPanelGridPracovnyPomer1.NedavatMesiacDoTextu = False
        Me.UPanelGridPracovnyPomer1.NotSaveRestore = False
        Me.UPanelGridPracovnyPomer1.oAplikaciaData = Nothing
        Me.UPanelGridPracovnyPomer1.oAplikaciaWin = Nothing
        Me.UPanelGridPracovnyPomer1.ObdobiePanelu = Nothing
        Me.UPanelGridPracovnyPomer1.Oid = ""
        Me.UPanelGridPracovnyPomer1.oStlpceHelper = Nothing
        Me.UPanelGridPracovnyPomer1.ParentPanel = Nothing
        Me.UPanelGridPracovnyPomer1.PivotForm = Nothing
        Me.UPanelGridPracovnyPomer1.PomObjectType = Nothing
        Me.UPanelGridPracovnyPomer1.PovolDragDropNaPaneli = False
        Me.UPanelGridPracovnyPomer1.PriamaTlac = False
        Me.UPanelGridPracovnyPomer1.QuickSearchEnabled = False
        Me.UPanelGridPracovnyPomer1.RiadkovaEditacia = False
        Me.UPanelGridPracovnyPomer1.RokVisible = True
        Me.UPanelGridPracovnyPomer1.SchovavatTooBar = False
        Me.UPanelGridPracovnyPomer1.SchovavatZalozku = False
        Me.UPanelGridPracovnyPomer1.Size = New System.Drawing.Size(327, 163)
        Me.UPanelGridPracovnyPomer1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPracovnyPomer1.StlpcePostFix = Nothing
        Me.UPanelGridPracovnyPomer1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPracovnyPomer1.TabIndex = 4
        Me.UPanelGridPracovnyPomer1.Uow = Nothing
        Me.UPanelGridPracovnyPomer1.UseQuickSearch = True
        Me.UPanelGridPracovnyPomer1.ZakazKopia = False
        Me.UPanelGridPracovnyPomer1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridPracovnyPomer1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(331, 167)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.UPanelGridHodnotenie1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(341, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(195, 167)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.UPanelGridHodnotenieFaktory1
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 177)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(536, 216)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'GridHodnotenieZamestnancov
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(556, 413)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridHodnotenieZamestnancov"
        Me.Text = "Hodnotenie zamestnancov"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.win.bLayoutControlGroup
    Friend WithEvents UPanelGridPracovnyPomer1 As uPanelGridPracovnyPomer
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.win.bLayoutControlItem
    Friend WithEvents UPanelGridHodnotenieFaktory1 As uPanelGridHodnotenieFaktory
    Friend WithEvents UPanelGridHodnotenie1 As uPanelGridHodnotenie
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents SplitterItem2 As DevExpress.XtraLayout.SplitterItem
End Class
End Namespace
