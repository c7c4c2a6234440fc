Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Esc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridOstNaklVozidla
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
        Me.UPanelGridOstNaklVozidla1 = New ObneDor.EcoSun.Win.Esc.uPanelGridOstNaklVozidla()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOstNaklVozidla1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(558, 284)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'UPanelGridOstNaklVozidla1
        '
        Me.UPanelGridOstNaklVozidla1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOstNaklVozidla1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridOstNaklVozidla1.ChangeColumnsDict = Nothing
        Me.UPanelGridOstNaklVozidla1.DataObjectType = Nothing
        Me.UPanelGridOstNaklVozidla1.DataSource = Nothing
        Me.UPanelGridOstNaklVozidla1.DataTypeCollection = Nothing
        Me.UPanelGridOstNaklVozidla1.DC_Postfix = ""
        Me.UPanelGridOstNaklVozidla1.ExportImport = False
        Me.UPanelGridOstNaklVozidla1.filteringUIContext = Nothing
        Me.UPanelGridOstNaklVozidla1.FormatColumnsDict = Nothing
        Me.UPanelGridOstNaklVozidla1.GridID = Nothing
        Me.UPanelGridOstNaklVozidla1.GridStatusBar = CType(0, Short)
        Me.UPanelGridOstNaklVozidla1.IsLinqDatasource = False
        Me.UPanelGridOstNaklVozidla1.jePrezeraciMod = False
        Me.UPanelGridOstNaklVozidla1.KontrolovatChybneSumare = False
        Me.UPanelGridOstNaklVozidla1.LinqIFSource = Nothing
        Me.UPanelGridOstNaklVozidla1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridOstNaklVozidla1.MaSumary = False
        Me.UPanelGridOstNaklVozidla1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridOstNaklVozidla1.Name = "UPanelGridOstNaklVozidla1"
        Me.UPanelGridOstNaklVozidla1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOstNaklVozidla1.NechcemNacitavatPohlady = False
        Me.UPanelGridOstNaklVozidla1.NechcemSpravuFiltrov = False
        Me.UPanelGridOstNaklVozidla1.NedavatMesiacDoTextu = False
        Me.UPanelGridOstNaklVozidla1.NotSaveRestore = False
        Me.UPanelGridOstNaklVozidla1.oAplikaciaData = Nothing
        Me.UPanelGridOstNaklVozidla1.oAplikaciaWin = Nothing
        Me.UPanelGridOstNaklVozidla1.ObdobiePanelu = Nothing
        Me.UPanelGridOstNaklVozidla1.Oid = ""
        Me.UPanelGridOstNaklVozidla1.oStlpceHelper = Nothing
        Me.UPanelGridOstNaklVozidla1.ParentPanel = Nothing
        Me.UPanelGridOstNaklVozidla1.PivotForm = Nothing
        Me.UPanelGridOstNaklVozidla1.PomObjectType = Nothing
        Me.UPanelGridOstNaklVozidla1.PovolDragDropNaPaneli = False
        Me.UPanelGridOstNaklVozidla1.PriamaTlac = False
        Me.UPanelGridOstNaklVozidla1.QuickSearchEnabled = False
        Me.UPanelGridOstNaklVozidla1.RiadkovaEditacia = False
        Me.UPanelGridOstNaklVozidla1.RokVisible = False
        Me.UPanelGridOstNaklVozidla1.SchovavatTooBar = False
        Me.UPanelGridOstNaklVozidla1.SchovavatZalozku = False
        Me.UPanelGridOstNaklVozidla1.Size = New System.Drawing.Size(534, 260)
        Me.UPanelGridOstNaklVozidla1.SpravcaRozlozeni = Nothing
        Me.UPanelGridOstNaklVozidla1.StlpcePostFix = Nothing
        Me.UPanelGridOstNaklVozidla1.StlpcePostFixPivot = Nothing
        Me.UPanelGridOstNaklVozidla1.TabIndex = 4
        Me.UPanelGridOstNaklVozidla1.Uow = Nothing
        Me.UPanelGridOstNaklVozidla1.UseQuickSearch = True
        Me.UPanelGridOstNaklVozidla1.ZakazKopia = False
        Me.UPanelGridOstNaklVozidla1.ZobrazitBarNadpis = True
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(558, 284)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridOstNaklVozidla1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(538, 264)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridOstNaklVozidla
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(558, 284)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridOstNaklVozidla"
        Me.Text = "Ostatné náklady vozidla"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents UPanelGridOstNaklVozidla1 As uPanelGridOstNaklVozidla
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
End Class
End Namespace
