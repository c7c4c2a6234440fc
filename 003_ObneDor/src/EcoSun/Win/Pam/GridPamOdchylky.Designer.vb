Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class GridPamOdchylky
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
        Me.XpCollectionSun1 = New ObneDor.Fw.Data.XPCollectionSun()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridPamOdchylky1 = New ObneDor.EcoSun.Win.Pam.uPanelGridPamOdchylky()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollectionSun1
        '
        Me.XpCollectionSun1.FilterCriteria = Nothing
        Me.XpCollectionSun1.FixCriteria = Nothing
        Me.XpCollectionSun1.iCriteria = Nothing
        Me.XpCollectionSun1.iPrehladFixCriteria = Nothing
        Me.XpCollectionSun1.iTypZobrazenejAgendy = ""
        Me.XpCollectionSun1.NazovKolekcie = ""
        Me.XpCollectionSun1.NoSecurity = False
        Me.XpCollectionSun1.OldFilter = Nothing
        Me.XpCollectionSun1.PrehladFixCriteria = Nothing
        Me.XpCollectionSun1.Recyklovane = Nothing
        Me.XpCollectionSun1.SecurityOn = False
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPamOdchylky1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(510, 310)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'UPanelGridPamOdchylky1
        '
        Me.UPanelGridPamOdchylky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPamOdchylky1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPamOdchylky1.ChangeColumnsDict = Nothing
        Me.UPanelGridPamOdchylky1.DataObjectType = Nothing
        Me.UPanelGridPamOdchylky1.DataSource = Nothing
        Me.UPanelGridPamOdchylky1.DataTypeCollection = Nothing
        Me.UPanelGridPamOdchylky1.DC_Postfix = "Odchylky"
        Me.UPanelGridPamOdchylky1.filteringUIContext = Nothing
        Me.UPanelGridPamOdchylky1.FormatColumnsDict = Nothing
        Me.UPanelGridPamOdchylky1.GridID = Nothing
        Me.UPanelGridPamOdchylky1.GridStatusBar = 0
        Me.UPanelGridPamOdchylky1.IsLinqDatasource = False
        Me.UPanelGridPamOdchylky1.jePrezeraciMod = False
        Me.UPanelGridPamOdchylky1.LinqIFSource = Nothing
        Me.UPanelGridPamOdchylky1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridPamOdchylky1.MaSumary = False
        Me.UPanelGridPamOdchylky1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPamOdchylky1.Name = "UPanelGridPamOdchylky1"
        Me.UPanelGridPamOdchylky1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPamOdchylky1.NechcemNacitavatPohlady = False
        Me.UPanelGridPamOdchylky1.NechcemSpravuFiltrov = False
        Me.UPanelGridPamOdchylky1.NedavatMesiacDoTextu = False
        Me.UPanelGridPamOdchylky1.NotSaveRestore = False
        Me.UPanelGridPamOdchylky1.oAplikaciaData = Nothing
        Me.UPanelGridPamOdchylky1.oAplikaciaWin = Nothing
        Me.UPanelGridPamOdchylky1.ObdobiePanelu = Nothing
        Me.UPanelGridPamOdchylky1.Oid = ""
        Me.UPanelGridPamOdchylky1.oStlpceHelper = Nothing
        Me.UPanelGridPamOdchylky1.ParentPanel = Nothing
        Me.UPanelGridPamOdchylky1.PivotForm = Nothing
        Me.UPanelGridPamOdchylky1.PomObjectType = Nothing
        Me.UPanelGridPamOdchylky1.PovolDragDropNaPaneli = False
        Me.UPanelGridPamOdchylky1.PriamaTlac = False
        Me.UPanelGridPamOdchylky1.QuickSearchEnabled = False
        Me.UPanelGridPamOdchylky1.RiadkovaEditacia = False
        Me.UPanelGridPamOdchylky1.RokVisible = False
        Me.UPanelGridPamOdchylky1.SchovavatTooBar = False
        Me.UPanelGridPamOdchylky1.SchovavatZalozku = False
        Me.UPanelGridPamOdchylky1.Size = New System.Drawing.Size(486, 286)
        Me.UPanelGridPamOdchylky1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPamOdchylky1.StlpcePostFix = Nothing
        Me.UPanelGridPamOdchylky1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPamOdchylky1.TabIndex = 4
        Me.UPanelGridPamOdchylky1.Uow = Nothing
        Me.UPanelGridPamOdchylky1.UseQuickSearch = True
        Me.UPanelGridPamOdchylky1.ZakazKopia = False
        Me.UPanelGridPamOdchylky1.ZobrazitBarNadpis = True
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(510, 310)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridPamOdchylky1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(490, 290)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridPamOdchylky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(510, 310)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPamOdchylky"
        Me.Text = "Číselník odchýlok"
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XpCollectionSun1 As ObneDor.Fw.Data.XPCollectionSun
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridPamOdchylky1 As ObneDor.EcoSun.Win.Pam.uPanelGridPamOdchylky
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
