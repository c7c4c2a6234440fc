Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ViewSpatnyPrepocetOdvodov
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
        Me.UPanelGridOdvodySpatnyPrepocet1 = New ObneDor.EcoSun.Win.Pam.uPanelGridOdvodySpatnyPrepocet()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOdvodySpatnyPrepocet1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(672, 372)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(672, 372)
        Me.Root.TextVisible = False
        '
        'UPanelGridOdvodySpatnyPrepocet1
        '
        Me.UPanelGridOdvodySpatnyPrepocet1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOdvodySpatnyPrepocet1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridOdvodySpatnyPrepocet1.ChangeColumnsDict = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.DataObjectType = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.DataSource = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.DataTypeCollection = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.DC_Postfix = ""
        Me.UPanelGridOdvodySpatnyPrepocet1.ExportImport = False
        Me.UPanelGridOdvodySpatnyPrepocet1.filteringUIContext = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.FormatColumnsDict = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.GridID = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.GridStatusBar = False
        Me.UPanelGridOdvodySpatnyPrepocet1.IsLinqDatasource = False
        Me.UPanelGridOdvodySpatnyPrepocet1.jePrezeraciMod = False
        Me.UPanelGridOdvodySpatnyPrepocet1.KontrolovatChybneSumare = False
        Me.UPanelGridOdvodySpatnyPrepocet1.LinqIFSource = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridOdvodySpatnyPrepocet1.MaSumary = False
        Me.UPanelGridOdvodySpatnyPrepocet1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.Name = "UPanelGridOdvodySpatnyPrepocet1"
        Me.UPanelGridOdvodySpatnyPrepocet1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.NechcemNacitavatPohlady = False
        Me.UPanelGridOdvodySpatnyPrepocet1.NechcemSpravuFiltrov = False
        Me.UPanelGridOdvodySpatnyPrepocet1.NedavatMesiacDoTextu = False
        Me.UPanelGridOdvodySpatnyPrepocet1.NotSaveRestore = False
        Me.UPanelGridOdvodySpatnyPrepocet1.oAplikaciaData = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.oAplikaciaWin = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.ObdobiePanelu = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.Oid = ""
        Me.UPanelGridOdvodySpatnyPrepocet1.oStlpceHelper = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.ParentPanel = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.PivotForm = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.PomObjectType = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.PovolDragDropNaPaneli = False
        Me.UPanelGridOdvodySpatnyPrepocet1.PriamaTlac = False
        Me.UPanelGridOdvodySpatnyPrepocet1.QuickSearchEnabled = False
        Me.UPanelGridOdvodySpatnyPrepocet1.RiadkovaEditacia = False
        Me.UPanelGridOdvodySpatnyPrepocet1.RokVisible = False
        Me.UPanelGridOdvodySpatnyPrepocet1.SchovavatTooBar = False
        Me.UPanelGridOdvodySpatnyPrepocet1.SchovavatZalozku = False
        Me.UPanelGridOdvodySpatnyPrepocet1.Size = New System.Drawing.Size(648, 348)
        Me.UPanelGridOdvodySpatnyPrepocet1.SpravcaRozlozeni = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.StlpcePostFix = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.StlpcePostFixPivot = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.TabIndex = 4
        Me.UPanelGridOdvodySpatnyPrepocet1.Uow = Nothing
        Me.UPanelGridOdvodySpatnyPrepocet1.UseQuickSearch = True
        Me.UPanelGridOdvodySpatnyPrepocet1.ZakazKopia = False
        Me.UPanelGridOdvodySpatnyPrepocet1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridOdvodySpatnyPrepocet1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(652, 352)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'ViewSpatnyPrepocetOdvodov
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(672, 372)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "ViewSpatnyPrepocetOdvodov"
        Me.Text = "Spätný prepočet odvodov"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridOdvodySpatnyPrepocet1 As ObneDor.EcoSun.Win.Pam.uPanelGridOdvodySpatnyPrepocet
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
