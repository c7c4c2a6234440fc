<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditNarokovaSkupina
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditNarokovaSkupina))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelGridKarty = New ObneDor.Fw.Win.uPanelGrid()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlINazov = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlINazov, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 432)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(663, 44)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKarty)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(663, 401)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(45, 12)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(606, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 6
        '
        'UPanelGridKarty
        '
        Me.UPanelGridKarty.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKarty.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridKarty.ChangeColumnsDict = Nothing
        Me.UPanelGridKarty.DataObjectType = Nothing
        Me.UPanelGridKarty.DataSource = Nothing
        Me.UPanelGridKarty.DataTypeCollection = Nothing
        Me.UPanelGridKarty.DC_Postfix = ""
        Me.UPanelGridKarty.filteringUIContext = Nothing
        Me.UPanelGridKarty.FormatColumnsDict = Nothing
        Me.UPanelGridKarty.GridID = Nothing
        Me.UPanelGridKarty.GridStatusBar = ObneDor.Fw.Win.Moznosti.Predvolene
        Me.UPanelGridKarty.IsLinqDatasource = False
        Me.UPanelGridKarty.jePrezeraciMod = False
        Me.UPanelGridKarty.LinqIFSource = Nothing
        Me.UPanelGridKarty.Location = New System.Drawing.Point(12, 36)
        Me.UPanelGridKarty.MaSumary = False
        Me.UPanelGridKarty.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridKarty.Name = "UPanelGridKarty"
        Me.UPanelGridKarty.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKarty.NechcemNacitavatPohlady = False
        Me.UPanelGridKarty.NechcemSpravuFiltrov = False
        Me.UPanelGridKarty.NedavatMesiacDoTextu = False
        Me.UPanelGridKarty.NotSaveRestore = False
        Me.UPanelGridKarty.oAplikaciaData = Nothing
        Me.UPanelGridKarty.oAplikaciaWin = Nothing
        Me.UPanelGridKarty.ObdobiePanelu = Nothing
        Me.UPanelGridKarty.Oid = ""
        Me.UPanelGridKarty.oStlpceHelper = Nothing
        Me.UPanelGridKarty.ParentPanel = Nothing
        Me.UPanelGridKarty.PivotForm = Nothing
        Me.UPanelGridKarty.PomObjectType = Nothing
        Me.UPanelGridKarty.PovolDragDropNaPaneli = False
        Me.UPanelGridKarty.PriamaTlac = False
        Me.UPanelGridKarty.QuickSearchEnabled = False
        Me.UPanelGridKarty.RiadkovaEditacia = False
        Me.UPanelGridKarty.RokVisible = False
        Me.UPanelGridKarty.SchovavatTooBar = False
        Me.UPanelGridKarty.SchovavatZalozku = False
        Me.UPanelGridKarty.Size = New System.Drawing.Size(639, 353)
        Me.UPanelGridKarty.SpravcaRozlozeni = Nothing
        Me.UPanelGridKarty.StlpcePostFix = Nothing
        Me.UPanelGridKarty.StlpcePostFixPivot = Nothing
        Me.UPanelGridKarty.TabIndex = 5
        Me.UPanelGridKarty.Uow = Nothing
        Me.UPanelGridKarty.UseQuickSearch = True
        Me.UPanelGridKarty.ZakazKopia = False
        Me.UPanelGridKarty.ZobrazitBarNadpis = True
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.BLayoutControlINazov})
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(663, 401)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.UPanelGridKarty
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(643, 357)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlINazov
        '
        Me.BLayoutControlINazov.Control = Me.BTextEditNazov
        Me.BLayoutControlINazov.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlINazov.Name = "BLayoutControlINazov"
        Me.BLayoutControlINazov.Size = New System.Drawing.Size(643, 24)
        Me.BLayoutControlINazov.Text = resources.GetString("BLayoutControlINazov.Text")
        Me.BLayoutControlINazov.TextSize = New System.Drawing.Size(30, 13)
        '
        'EditNarokovaSkupina
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(663, 476)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditNarokovaSkupina"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlINazov, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridKarty As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlINazov As ObneDor.Fw.Win.bLayoutControlItem
End Class
