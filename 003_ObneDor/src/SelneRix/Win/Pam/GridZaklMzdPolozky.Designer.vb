Namespace SelneRix.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridZaklMzdPolozky
    Inherits Fw.Win.bXtraForm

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
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.Root = New Fw.Win.bLayoutControlGroup()
        Me.UPanelGridZaklMzdPolozky1 = New ObneDor.EcoSun.Win.Pam.uPanelGridZaklMzdPolozky()
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZaklMzdPolozky1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(565, 303)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(565, 303)
        Me.Root.TextVisible = False
        '
        'UPanelGridZaklMzdPolozky1
        '
        Me.UPanelGridZaklMzdPolozky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZaklMzdPolozky1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZaklMzdPolozky1.ChangeColumnsDict = Nothing
        Me.UPanelGridZaklMzdPolozky1.DataObjectType = Nothing
        Me.UPanelGridZaklMzdPolozky1.DataSource = Nothing
        Me.UPanelGridZaklMzdPolozky1.DataTypeCollection = Nothing
        Me.UPanelGridZaklMzdPolozky1.DC_Postfix = ""
        Me.UPanelGridZaklMzdPolozky1.filteringUIContext = Nothing
        Me.UPanelGridZaklMzdPolozky1.FormatColumnsDict = Nothing
        Me.UPanelGridZaklMzdPolozky1.GridID = Nothing
        Me.UPanelGridZaklMzdPolozky1.GridStatusBar = CType(0, Fw.Data.EnumGridStatusBarPozicia)
        Me.UPanelGridZaklMzdPolozky1.IsLinqDatasource = False
        Me.UPanelGridZaklMzdPolozky1.jePrezeraciMod = False
        Me.UPanelGridZaklMzdPolozky1.LinqIFSource = Nothing
        Me.UPanelGridZaklMzdPolozky1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridZaklMzdPolozky1.MaSumary = False
        Me.UPanelGridZaklMzdPolozky1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZaklMzdPolozky1.Name = "UPanelGridZaklMzdPolozky1"
        Me.UPanelGridZaklMzdPolozky1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZaklMzdPolozky1.NechcemNacitavatPohlady = False
        Me.UPanelGridZaklMzdPolozky1.NechcemSpravuFiltrov = False
        Me.UPanelGridZaklMzdPolozky1.NedavatMesiacDoTextu = False
        Me.UPanelGridZaklMzdPolozky1.NotSaveRestore = False
        Me.UPanelGridZaklMzdPolozky1.oAplikaciaData = Nothing
        Me.UPanelGridZaklMzdPolozky1.oAplikaciaWin = Nothing
        Me.UPanelGridZaklMzdPolozky1.ObdobiePanelu = Nothing
        Me.UPanelGridZaklMzdPolozky1.Oid = ""
        Me.UPanelGridZaklMzdPolozky1.oStlpceHelper = Nothing
        Me.UPanelGridZaklMzdPolozky1.ParentPanel = Nothing
        Me.UPanelGridZaklMzdPolozky1.PivotForm = Nothing
        Me.UPanelGridZaklMzdPolozky1.PomObjectType = Nothing
        Me.UPanelGridZaklMzdPolozky1.PovolDragDropNaPaneli = False
        Me.UPanelGridZaklMzdPolozky1.PriamaTlac = False
        Me.UPanelGridZaklMzdPolozky1.QuickSearchEnabled = False
        Me.UPanelGridZaklMzdPolozky1.RiadkovaEditacia = False
        Me.UPanelGridZaklMzdPolozky1.RokVisible = False
        Me.UPanelGridZaklMzdPolozky1.SchovavatTooBar = False
        Me.UPanelGridZaklMzdPolozky1.SchovavatZalozku = False
        Me.UPanelGridZaklMzdPolozky1.Size = New System.Drawing.Size(541, 279)
        Me.UPanelGridZaklMzdPolozky1.SpravcaRozlozeni = Nothing
        Me.UPanelGridZaklMzdPolozky1.StlpcePostFix = Nothing
        Me.UPanelGridZaklMzdPolozky1.StlpcePostFixPivot = Nothing
        Me.UPanelGridZaklMzdPolozky1.TabIndex = 4
        Me.UPanelGridZaklMzdPolozky1.Uow = Nothing
        Me.UPanelGridZaklMzdPolozky1.UseQuickSearch = True
        Me.UPanelGridZaklMzdPolozky1.ZakazKopia = False
        Me.UPanelGridZaklMzdPolozky1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridZaklMzdPolozky1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(545, 283)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridZaklMzdPolozky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(565, 303)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridZaklMzdPolozky"
        Me.Text = "Základné mzdové položky"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridZaklMzdPolozky1 As uPanelGridZaklMzdPolozky
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
