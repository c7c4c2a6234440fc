Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPrevadzkaVtz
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPrevadzkaVtz))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPageDraha = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageElektricke = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePHP = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePlynove = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageTlakove = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageZdvihacie = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageUzavery = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageHydranty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageNezaradene = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridPrevadzka = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BXtraTabPageNadrze = New ObneDor.Fw.Win.bXtraTabPage()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrevadzka)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(784, 561)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(5, 285)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPageDraha
        Me.BXtraTabControl1.Size = New System.Drawing.Size(774, 271)
        Me.BXtraTabControl1.TabIndex = 5
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageDraha, Me.BXtraTabPageElektricke, Me.BXtraTabPagePHP, Me.BXtraTabPagePlynove, Me.BXtraTabPageTlakove, Me.BXtraTabPageZdvihacie, Me.BXtraTabPageUzavery, Me.BXtraTabPageHydranty, Me.BXtraTabPageNezaradene, Me.BXtraTabPageNadrze})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPageDraha
        '
        Me.BXtraTabPageDraha.ImageOptions.Image = My.Resources.Resources.VTZ_Draha1
        Me.BXtraTabPageDraha.Name = "BXtraTabPageDraha"
        Me.BXtraTabPageDraha.PageVisibleByUser = True
        Me.BXtraTabPageDraha.PageVisibleOnFirstStart = True
        Me.BXtraTabPageDraha.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageDraha.Size = New System.Drawing.Size(772, 243)
        Me.BXtraTabPageDraha.Text = "Dráha"
        Me.BXtraTabPageDraha.Visibility = True
        '
        'BXtraTabPageElektricke
        '
        Me.BXtraTabPageElektricke.ImageOptions.Image = My.Resources.Resources.VTZ_Elektricke1
        Me.BXtraTabPageElektricke.Name = "BXtraTabPageElektricke"
        Me.BXtraTabPageElektricke.PageVisibleByUser = True
        Me.BXtraTabPageElektricke.PageVisibleOnFirstStart = True
        Me.BXtraTabPageElektricke.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageElektricke.Size = New System.Drawing.Size(772, 243)
        Me.BXtraTabPageElektricke.Text = "Elektrické"
        Me.BXtraTabPageElektricke.Visibility = True
        '
        'BXtraTabPagePHP
        '
        Me.BXtraTabPagePHP.ImageOptions.Image = My.Resources.Resources.VTZ_PHP1
        Me.BXtraTabPagePHP.Name = "BXtraTabPagePHP"
        Me.BXtraTabPagePHP.PageVisibleByUser = True
        Me.BXtraTabPagePHP.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePHP.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePHP.Size = New System.Drawing.Size(772, 243)
        Me.BXtraTabPagePHP.Text = "PHP"
        Me.BXtraTabPagePHP.Visibility = True
        '
        'BXtraTabPagePlynove
        '
        Me.BXtraTabPagePlynove.ImageOptions.Image = My.Resources.Resources.VTZ_Plynove1
        Me.BXtraTabPagePlynove.Name = "BXtraTabPagePlynove"
        Me.BXtraTabPagePlynove.PageVisibleByUser = True
        Me.BXtraTabPagePlynove.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePlynove.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePlynove.Size = New System.Drawing.Size(772, 243)
        Me.BXtraTabPagePlynove.Text = "Plynové"
        Me.BXtraTabPagePlynove.Visibility = True
        '
        'BXtraTabPageTlakove
        '
        Me.BXtraTabPageTlakove.ImageOptions.Image = My.Resources.Resources.VTZ_Tlakove1
        Me.BXtraTabPageTlakove.Name = "BXtraTabPageTlakove"
        Me.BXtraTabPageTlakove.PageVisibleByUser = True
        Me.BXtraTabPageTlakove.PageVisibleOnFirstStart = True
        Me.BXtraTabPageTlakove.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageTlakove.Size = New System.Drawing.Size(772, 243)
        Me.BXtraTabPageTlakove.Text = "Tlakové"
        Me.BXtraTabPageTlakove.Visibility = True
        '
        'BXtraTabPageZdvihacie
        '
        Me.BXtraTabPageZdvihacie.ImageOptions.Image = My.Resources.Resources.VTZ_Zdvihacie1
        Me.BXtraTabPageZdvihacie.Name = "BXtraTabPageZdvihacie"
        Me.BXtraTabPageZdvihacie.PageVisibleByUser = True
        Me.BXtraTabPageZdvihacie.PageVisibleOnFirstStart = True
        Me.BXtraTabPageZdvihacie.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageZdvihacie.Size = New System.Drawing.Size(772, 243)
        Me.BXtraTabPageZdvihacie.Text = "Zdvíhacie"
        Me.BXtraTabPageZdvihacie.Visibility = True
        '
        'BXtraTabPageUzavery
        '
        Me.BXtraTabPageUzavery.ImageOptions.Image = My.Resources.Resources.VTZ_Uzavery1
        Me.BXtraTabPageUzavery.Name = "BXtraTabPageUzavery"
        Me.BXtraTabPageUzavery.PageVisibleByUser = True
        Me.BXtraTabPageUzavery.PageVisibleOnFirstStart = True
        Me.BXtraTabPageUzavery.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageUzavery.Size = New System.Drawing.Size(772, 243)
        Me.BXtraTabPageUzavery.Text = "Požiarne uzávery"
        Me.BXtraTabPageUzavery.Visibility = True
        '
        'BXtraTabPageHydranty
        '
        Me.BXtraTabPageHydranty.ImageOptions.Image = My.Resources.Resources.VTZ_Hydranty1
        Me.BXtraTabPageHydranty.Name = "BXtraTabPageHydranty"
        Me.BXtraTabPageHydranty.PageVisibleByUser = True
        Me.BXtraTabPageHydranty.PageVisibleOnFirstStart = True
        Me.BXtraTabPageHydranty.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageHydranty.Size = New System.Drawing.Size(772, 243)
        Me.BXtraTabPageHydranty.Text = "Nástenné hydrantové systémy"
        Me.BXtraTabPageHydranty.Visibility = True
        '
        'BXtraTabPageNezaradene
        '
        Me.BXtraTabPageNezaradene.ImageOptions.Image = My.Resources.Resources.VTZ_Nezaradene1
        Me.BXtraTabPageNezaradene.Name = "BXtraTabPageNezaradene"
        Me.BXtraTabPageNezaradene.PageVisibleByUser = True
        Me.BXtraTabPageNezaradene.PageVisibleOnFirstStart = True
        Me.BXtraTabPageNezaradene.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageNezaradene.Size = New System.Drawing.Size(772, 243)
        Me.BXtraTabPageNezaradene.Text = "Nezaradené"
        Me.BXtraTabPageNezaradene.Visibility = True
        '
        'UPanelGridPrevadzka
        '
        Me.UPanelGridPrevadzka.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrevadzka.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPrevadzka.ChangeColumnsDict = Nothing
        Me.UPanelGridPrevadzka.DataObjectType = Nothing
        Me.UPanelGridPrevadzka.DataSource = Nothing
        Me.UPanelGridPrevadzka.DataTypeCollection = Nothing
        Me.UPanelGridPrevadzka.DC_Postfix = ""
        Me.UPanelGridPrevadzka.ExportImport = False
        Me.UPanelGridPrevadzka.filteringUIContext = Nothing
        Me.UPanelGridPrevadzka.FormatColumnsDict = Nothing
        Me.UPanelGridPrevadzka.GridID = Nothing
        Me.UPanelGridPrevadzka.GridStatusBar = Nothing
        Me.UPanelGridPrevadzka.IsLinqDatasource = False
        Me.UPanelGridPrevadzka.jePrezeraciMod = False
        Me.UPanelGridPrevadzka.KontrolovatChybneSumare = False
        Me.UPanelGridPrevadzka.LinqIFSource = Nothing
        Me.UPanelGridPrevadzka.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridPrevadzka.MaSumary = False
        Me.UPanelGridPrevadzka.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPrevadzka.Name = "UPanelGridPrevadzka"
        Me.UPanelGridPrevadzka.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrevadzka.NechcemNacitavatPohlady = False
        Me.UPanelGridPrevadzka.NechcemSpravuFiltrov = False
        Me.UPanelGridPrevadzka.NedavatMesiacDoTextu = False
        Me.UPanelGridPrevadzka.NotSaveRestore = False
        Me.UPanelGridPrevadzka.oAplikaciaData = Nothing
        Me.UPanelGridPrevadzka.oAplikaciaWin = Nothing
        Me.UPanelGridPrevadzka.ObdobiePanelu = Nothing
        Me.UPanelGridPrevadzka.Oid = ""
        Me.UPanelGridPrevadzka.oStlpceHelper = Nothing
        Me.UPanelGridPrevadzka.ParentPanel = Nothing
        Me.UPanelGridPrevadzka.PivotForm = Nothing
        Me.UPanelGridPrevadzka.PomObjectType = Nothing
        Me.UPanelGridPrevadzka.PovolDragDropNaPaneli = False
        Me.UPanelGridPrevadzka.PriamaTlac = False
        Me.UPanelGridPrevadzka.QuickSearchEnabled = False
        Me.UPanelGridPrevadzka.RiadkovaEditacia = False
        Me.UPanelGridPrevadzka.RokVisible = False
        Me.UPanelGridPrevadzka.SchovavatTooBar = False
        Me.UPanelGridPrevadzka.SchovavatZalozku = False
        Me.UPanelGridPrevadzka.Size = New System.Drawing.Size(774, 270)
        Me.UPanelGridPrevadzka.SpravcaRozlozeni = Nothing
        Me.UPanelGridPrevadzka.StlpcePostFix = Nothing
        Me.UPanelGridPrevadzka.StlpcePostFixPivot = Nothing
        Me.UPanelGridPrevadzka.TabIndex = 4
        Me.UPanelGridPrevadzka.Uow = Nothing
        Me.UPanelGridPrevadzka.UseQuickSearch = True
        Me.UPanelGridPrevadzka.ZakazKopia = False
        Me.UPanelGridPrevadzka.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 561)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPrevadzka
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(784, 280)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BXtraTabControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 280)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(784, 281)
        Me.LayoutControlItem2.TextVisible = False
        '
        'BXtraTabPageNadrze
        '
        Me.BXtraTabPageNadrze.Name = "BXtraTabPageNadrze"
        Me.BXtraTabPageNadrze.PageVisibleByUser = True
        Me.BXtraTabPageNadrze.PageVisibleOnFirstStart = True
        Me.BXtraTabPageNadrze.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageNadrze.Size = New System.Drawing.Size(0, 0)
        Me.BXtraTabPageNadrze.Text = "BXtraTabPageNadrze"
        Me.BXtraTabPageNadrze.Visibility = True
        '
        'GridPrevadzkaVtz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("GridPrevadzkaVtz.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "GridPrevadzkaVtz"
        Me.Text = "Prevádzky"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridPrevadzka As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPageDraha As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageElektricke As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPagePHP As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePlynove As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageTlakove As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageZdvihacie As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageUzavery As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageHydranty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageNezaradene As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageNadrze As ObneDor.Fw.Win.bXtraTabPage
End Class
End Namespace
