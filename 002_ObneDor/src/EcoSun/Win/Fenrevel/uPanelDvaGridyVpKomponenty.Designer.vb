Namespace EcoSun.Win.Fenrevel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelDvaGridyVpKomponenty
    Inherits ObneDor.Fw.Win.bXtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.layGrid1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelGridVpPol = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridVpPol()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.layGrid2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelGridKomponenty = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridKartaKomponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layGrid1, Me.SplitterItem1, Me.layGrid2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(693, 330)
        Me.Root.TextVisible = False
        '
        'layGrid1
        '
        Me.layGrid1.Control = Me.UPanelGridVpPol
        Me.layGrid1.Location = New System.Drawing.Point(0, 0)
        Me.layGrid1.Name = "layGrid1"
        Me.layGrid1.Size = New System.Drawing.Size(340, 330)
        Me.layGrid1.TextVisible = False
        '
        'UPanelGridVpPol
        '
        Me.UPanelGridVpPol.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVpPol.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVpPol.ChangeColumnsDict = Nothing
        Me.UPanelGridVpPol.DataObjectType = Nothing
        Me.UPanelGridVpPol.DataSource = Nothing
        Me.UPanelGridVpPol.DataTypeCollection = Nothing
        Me.UPanelGridVpPol.DC_Postfix = ""
        Me.UPanelGridVpPol.ExportImport = False
        Me.UPanelGridVpPol.filteringUIContext = Nothing
        Me.UPanelGridVpPol.FormatColumnsDict = Nothing
        Me.UPanelGridVpPol.GridID = Nothing
        Me.UPanelGridVpPol.GridStatusBar = CType(0, Byte)
        Me.UPanelGridVpPol.IsLinqDatasource = False
        Me.UPanelGridVpPol.jePrezeraciMod = False
        Me.UPanelGridVpPol.KontrolovatChybneSumare = False
        Me.UPanelGridVpPol.LinqIFSource = Nothing
        Me.UPanelGridVpPol.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridVpPol.MaSumary = False
        Me.UPanelGridVpPol.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVpPol.Name = "UPanelGridVpPol"
        Me.UPanelGridVpPol.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVpPol.NechcemNacitavatPohlady = False
        Me.UPanelGridVpPol.NechcemSpravuFiltrov = False
        Me.UPanelGridVpPol.NedavatMesiacDoTextu = False
        Me.UPanelGridVpPol.NotSaveRestore = False
        Me.UPanelGridVpPol.oAplikaciaData = Nothing
        Me.UPanelGridVpPol.oAplikaciaWin = Nothing
        Me.UPanelGridVpPol.ObdobiePanelu = Nothing
        Me.UPanelGridVpPol.Oid = ""
        Me.UPanelGridVpPol.oStlpceHelper = Nothing
        Me.UPanelGridVpPol.ParentPanel = Nothing
        Me.UPanelGridVpPol.PivotForm = Nothing
        Me.UPanelGridVpPol.PomObjectType = Nothing
        Me.UPanelGridVpPol.PovolDragDropNaPaneli = False
        Me.UPanelGridVpPol.PriamaTlac = False
        Me.UPanelGridVpPol.QuickSearchEnabled = False
        Me.UPanelGridVpPol.RiadkovaEditacia = False
        Me.UPanelGridVpPol.RokVisible = False
        Me.UPanelGridVpPol.SchovavatTooBar = False
        Me.UPanelGridVpPol.SchovavatZalozku = False
        Me.UPanelGridVpPol.Size = New System.Drawing.Size(330, 320)
        Me.UPanelGridVpPol.SpravcaRozlozeni = Nothing
        Me.UPanelGridVpPol.StlpcePostFix = Nothing
        Me.UPanelGridVpPol.StlpcePostFixPivot = Nothing
        Me.UPanelGridVpPol.TabIndex = 4
        Me.UPanelGridVpPol.Uow = Nothing
        Me.UPanelGridVpPol.UseQuickSearch = True
        Me.UPanelGridVpPol.ZakazKopia = False
        Me.UPanelGridVpPol.ZobrazitBarNadpis = True
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Location = New System.Drawing.Point(340, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(10, 330)
        '
        'layGrid2
        '
        Me.layGrid2.Control = Me.UPanelGridKomponenty
        Me.layGrid2.Location = New System.Drawing.Point(350, 0)
        Me.layGrid2.Name = "layGrid2"
        Me.layGrid2.Size = New System.Drawing.Size(343, 330)
        Me.layGrid2.TextVisible = False
        '
        'UPanelGridKomponenty
        '
        Me.UPanelGridKomponenty.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKomponenty.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridKomponenty.ChangeColumnsDict = Nothing
        Me.UPanelGridKomponenty.DataObjectType = Nothing
        Me.UPanelGridKomponenty.DataSource = Nothing
        Me.UPanelGridKomponenty.DataTypeCollection = Nothing
        Me.UPanelGridKomponenty.DC_Postfix = ""
        Me.UPanelGridKomponenty.ExportImport = False
        Me.UPanelGridKomponenty.filteringUIContext = Nothing
        Me.UPanelGridKomponenty.FormatColumnsDict = Nothing
        Me.UPanelGridKomponenty.GridID = Nothing
        Me.UPanelGridKomponenty.GridStatusBar = CType(0, Byte)
        Me.UPanelGridKomponenty.IsLinqDatasource = False
        Me.UPanelGridKomponenty.jePrezeraciMod = False
        Me.UPanelGridKomponenty.KontrolovatChybneSumare = False
        Me.UPanelGridKomponenty.LinqIFSource = Nothing
        Me.UPanelGridKomponenty.Location = New System.Drawing.Point(355, 5)
        Me.UPanelGridKomponenty.MaSumary = False
        Me.UPanelGridKomponenty.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridKomponenty.Name = "UPanelGridKomponenty"
        Me.UPanelGridKomponenty.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKomponenty.NechcemNacitavatPohlady = False
        Me.UPanelGridKomponenty.NechcemSpravuFiltrov = False
        Me.UPanelGridKomponenty.NedavatMesiacDoTextu = False
        Me.UPanelGridKomponenty.NotSaveRestore = False
        Me.UPanelGridKomponenty.oAplikaciaData = Nothing
        Me.UPanelGridKomponenty.oAplikaciaWin = Nothing
        Me.UPanelGridKomponenty.ObdobiePanelu = Nothing
        Me.UPanelGridKomponenty.Oid = ""
        Me.UPanelGridKomponenty.oStlpceHelper = Nothing
        Me.UPanelGridKomponenty.ParentPanel = Nothing
        Me.UPanelGridKomponenty.PivotForm = Nothing
        Me.UPanelGridKomponenty.PomObjectType = Nothing
        Me.UPanelGridKomponenty.PovolDragDropNaPaneli = False
        Me.UPanelGridKomponenty.PriamaTlac = False
        Me.UPanelGridKomponenty.QuickSearchEnabled = False
        Me.UPanelGridKomponenty.RiadkovaEditacia = False
        Me.UPanelGridKomponenty.RokVisible = False
        Me.UPanelGridKomponenty.SchovavatTooBar = False
        Me.UPanelGridKomponenty.SchovavatZalozku = False
        Me.UPanelGridKomponenty.Size = New System.Drawing.Size(333, 320)
        Me.UPanelGridKomponenty.SpravcaRozlozeni = Nothing
        Me.UPanelGridKomponenty.StlpcePostFix = Nothing
        Me.UPanelGridKomponenty.StlpcePostFixPivot = Nothing
        Me.UPanelGridKomponenty.TabIndex = 5
        Me.UPanelGridKomponenty.Uow = Nothing
        Me.UPanelGridKomponenty.UseQuickSearch = True
        Me.UPanelGridKomponenty.ZakazKopia = False
        Me.UPanelGridKomponenty.ZobrazitBarNadpis = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKomponenty)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVpPol)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(740, 38, 650, 400)
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(693, 330)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'uPanelDvaGridyVpKomponenty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "uPanelDvaGridy"
        Me.Size = New System.Drawing.Size(693, 330)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Public WithEvents layGrid1 As ObneDor.Fw.Win.bLayoutControlItem
    Public WithEvents UPanelGridVpPol As uPanelGridVpPol
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Public WithEvents layGrid2 As ObneDor.Fw.Win.bLayoutControlItem
    Public WithEvents UPanelGridKomponenty As uPanelGridKartaKomponent
    Public WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
End Class
End Namespace
