Namespace EcoSun.Win.Fenrevel
Partial Class EditPol
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPol))
        Me.BarButtonTovarOdberZlava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonZrusAllZlavyPolozky = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemPlus = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVratenieObalov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPrepocetNafty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSkladovePozicie = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BarManagerEdit
        '
        CType(Me.BarManagerEdit, DevExpress.XtraBars.BarManager).Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        CType(Me.BarManagerEdit, DevExpress.XtraBars.BarManager).Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonTovarOdberZlava, Me.BarButtonZrusAllZlavyPolozky, Me.BarButtonItemPlus, Me.BarButtonVratenieObalov, Me.BarButtonPrepocetNafty, Me.BarButtonItemSkladovePozicie})
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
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
        Me.BarSubItemFnc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonTovarOdberZlava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonZrusAllZlavyPolozky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonVratenieObalov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPrepocetNafty)})
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonTovarOdberZlava
        '
        resources.ApplyResources(Me.BarButtonTovarOdberZlava, "BarButtonTovarOdberZlava")
        Me.BarButtonTovarOdberZlava.Id = 13
        Me.BarButtonTovarOdberZlava.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.T))
        Me.BarButtonTovarOdberZlava.Name = "BarButtonTovarOdberZlava"
        '
        'BarButtonZrusAllZlavyPolozky
        '
        resources.ApplyResources(Me.BarButtonZrusAllZlavyPolozky, "BarButtonZrusAllZlavyPolozky")
        Me.BarButtonZrusAllZlavyPolozky.Id = 14
        Me.BarButtonZrusAllZlavyPolozky.Name = "BarButtonZrusAllZlavyPolozky"
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 3"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Left
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemPlus, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSkladovePozicie)})
        resources.ApplyResources(Me.Bar1, "Bar1")
        Me.Bar1.Visible = False
        '
        'BarButtonItemPlus
        '
        resources.ApplyResources(Me.BarButtonItemPlus, "BarButtonItemPlus")
        Me.BarButtonItemPlus.Id = 15
        Me.BarButtonItemPlus.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPlus.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPlus.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPlus.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemPlus.Name = "BarButtonItemPlus"
        '
        'BarButtonVratenieObalov
        '
        resources.ApplyResources(Me.BarButtonVratenieObalov, "BarButtonVratenieObalov")
        Me.BarButtonVratenieObalov.Id = 16
        Me.BarButtonVratenieObalov.Name = "BarButtonVratenieObalov"
        '
        'BarButtonPrepocetNafty
        '
        resources.ApplyResources(Me.BarButtonPrepocetNafty, "BarButtonPrepocetNafty")
        Me.BarButtonPrepocetNafty.Id = 17
        Me.BarButtonPrepocetNafty.Name = "BarButtonPrepocetNafty"
        Me.BarButtonPrepocetNafty.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemSkladovePozicie
        '
        resources.ApplyResources(Me.BarButtonItemSkladovePozicie, "BarButtonItemSkladovePozicie")
        Me.BarButtonItemSkladovePozicie.Id = 18
        Me.BarButtonItemSkladovePozicie.Name = "BarButtonItemSkladovePozicie"
        '
        'EditPol
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "EditPol"
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarButtonTovarOdberZlava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonZrusAllZlavyPolozky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemPlus As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVratenieObalov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonPrepocetNafty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSkladovePozicie As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents pbSearchLookUpEditKarta As bSearchLookUpEditKarta
    Protected WithEvents pBSearchLookUpEditLinqKatalog As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Public WithEvents pbLookUpEditXpcSklad As ObneDor.Fw.Win.bLookUpEditXpc
    Public WithEvents pbLookUpEditXpcHS As ObneDor.Fw.Win.bLookUpEditXpc
    Public WithEvents pbLookUpEditPohybClenenie As ObneDor.Fw.Win.bLookUpEditXpc
    Protected WithEvents pbCalcEditKusy As ObneDor.Fw.Win.bCalcEdit
    Protected WithEvents pbCalcEditKusyMJ As ObneDor.Fw.Win.bCalcEdit
    Protected WithEvents pbCalcEditCena As bCalcEditPC
    Protected WithEvents pbCalcEditCenaZah As bCalcEditPC
    Protected WithEvents pbCalcEditCenaDPH As bCalcEditPC
    Protected WithEvents pbCalcEditCenaDPHZah As bCalcEditPC
    Protected WithEvents pbCalcEditSumaBez As ObneDor.Fw.Win.bCalcEdit
    Protected WithEvents pbCalcEditSumaBezZah As ObneDor.Fw.Win.bCalcEdit
    Protected WithEvents pbCalcEditSumaDPH As ObneDor.Fw.Win.bCalcEdit
    Protected WithEvents pbCalcEditSumaDPHZah As ObneDor.Fw.Win.bCalcEdit
    Protected WithEvents pbCalcEditSumaDoklBez As ObneDor.Fw.Win.bCalcEditBold
    Protected WithEvents pbCalcEditSumaDoklBezZah As ObneDor.Fw.Win.bCalcEditBold
    Protected WithEvents pbCalcEditSumaDoklDPH As ObneDor.Fw.Win.bCalcEditBold
    Protected WithEvents pbCalcEditSumaDoklDPHZah As ObneDor.Fw.Win.bCalcEditBold
    Protected WithEvents pbCalcEditVyska As ObneDor.Fw.Win.bCalcEdit
End Class
End Namespace
