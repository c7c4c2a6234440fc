Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Class EditDoklad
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDoklad))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarSubItemZlavy = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonIndZlavaNaDoklad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonObratZlava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonZakaznickaZlava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonZrusAllZlavy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarZablokovatZlavy = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarLargeButtonItem1 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarButtonItemAplikovatScanMnozstvo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSpravitVazbuNaObj = New DevExpress.XtraBars.BarButtonItem()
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
        Me.BarManagerEdit.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarSubItemZlavy, Me.BarButtonIndZlavaNaDoklad, Me.BarButtonObratZlava, Me.BarButtonZakaznickaZlava, Me.BarButtonZrusAllZlavy, Me.BarLargeButtonItem1, Me.BarZablokovatZlavy, Me.BarButtonItemAplikovatScanMnozstvo, Me.BarButtonItemSpravitVazbuNaObj})
        Me.BarManagerEdit.MaxItemId = 31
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
        Me.BarSubItemFnc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAplikovatScanMnozstvo), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSpravitVazbuNaObj)})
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
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Nothing
        '
        'BarSubItemZlavy
        '
        resources.ApplyResources(Me.BarSubItemZlavy, "BarSubItemZlavy")
        Me.BarSubItemZlavy.Id = 13
        Me.BarSubItemZlavy.ImageOptions.Image = My.Resources.Resources.zlavy
        Me.BarSubItemZlavy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonIndZlavaNaDoklad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonObratZlava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonZakaznickaZlava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonZrusAllZlavy, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarZablokovatZlavy)})
        Me.BarSubItemZlavy.Name = "BarSubItemZlavy"
        '
        'BarButtonIndZlavaNaDoklad
        '
        resources.ApplyResources(Me.BarButtonIndZlavaNaDoklad, "BarButtonIndZlavaNaDoklad")
        Me.BarButtonIndZlavaNaDoklad.Id = 14
        Me.BarButtonIndZlavaNaDoklad.Name = "BarButtonIndZlavaNaDoklad"
        '
        'BarButtonObratZlava
        '
        resources.ApplyResources(Me.BarButtonObratZlava, "BarButtonObratZlava")
        Me.BarButtonObratZlava.Id = 15
        Me.BarButtonObratZlava.Name = "BarButtonObratZlava"
        '
        'BarButtonZakaznickaZlava
        '
        resources.ApplyResources(Me.BarButtonZakaznickaZlava, "BarButtonZakaznickaZlava")
        Me.BarButtonZakaznickaZlava.Id = 16
        Me.BarButtonZakaznickaZlava.Name = "BarButtonZakaznickaZlava"
        '
        'BarButtonZrusAllZlavy
        '
        resources.ApplyResources(Me.BarButtonZrusAllZlavy, "BarButtonZrusAllZlavy")
        Me.BarButtonZrusAllZlavy.Id = 17
        Me.BarButtonZrusAllZlavy.Name = "BarButtonZrusAllZlavy"
        '
        'BarZablokovatZlavy
        '
        resources.ApplyResources(Me.BarZablokovatZlavy, "BarZablokovatZlavy")
        Me.BarZablokovatZlavy.Id = 28
        Me.BarZablokovatZlavy.Name = "BarZablokovatZlavy"
        '
        'Bar1
        '
        Me.Bar1.BarName = "Funkcie"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItemZlavy, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
        resources.ApplyResources(Me.Bar1, "Bar1")
        Me.Bar1.Visible = False
        '
        'BarLargeButtonItem1
        '
        resources.ApplyResources(Me.BarLargeButtonItem1, "BarLargeButtonItem1")
        Me.BarLargeButtonItem1.Id = 27
        Me.BarLargeButtonItem1.Name = "BarLargeButtonItem1"
        '
        'BarButtonItemAplikovatScanMnozstvo
        '
        resources.ApplyResources(Me.BarButtonItemAplikovatScanMnozstvo, "BarButtonItemAplikovatScanMnozstvo")
        Me.BarButtonItemAplikovatScanMnozstvo.Id = 29
        Me.BarButtonItemAplikovatScanMnozstvo.Name = "BarButtonItemAplikovatScanMnozstvo"
        '
        'BarButtonItemSpravitVazbuNaObj
        '
        resources.ApplyResources(Me.BarButtonItemSpravitVazbuNaObj, "BarButtonItemSpravitVazbuNaObj")
        Me.BarButtonItemSpravitVazbuNaObj.Id = 30
        Me.BarButtonItemSpravitVazbuNaObj.Name = "BarButtonItemSpravitVazbuNaObj"
        '
        'EditDoklad
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "EditDoklad"
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Protected WithEvents pSearchLookUpEditLinqZariadenie As bSearchLookUpEditLinq

    Protected WithEvents pBSearchLookUpEditPracovnik As bSearchLookUpEditLinq
    Protected WithEvents pBSearchLookUpEditOsoba As bSearchLookUpEditLinq

#Region "Deklarovanie Vlastnych Komponentov"
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarSubItemZlavy As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonIndZlavaNaDoklad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonObratZlava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonZakaznickaZlava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonZrusAllZlavy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarLargeButtonItem1 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarZablokovatZlavy As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarButtonItemAplikovatScanMnozstvo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSpravitVazbuNaObj As DevExpress.XtraBars.BarButtonItem

#End Region

    Public Overrides Property ModulLock As ObneDor.Fw.Base.eAplikaciaTyp

    Public WithEvents pBSearchLookUpEditVyrobnyPrikaz As bSearchLookUpEditLinq

    Public WithEvents pBTextEditClenskyStat As bTextEdit

    Public WithEvents pBTextEditCisloExternejObj As bTextEdit

    Public WithEvents pBSearchLookUpEditZakazka As bSearchLookUpEditLinqPripad

    Public WithEvents pBSearchLookUpEditOrganizacia As bSearchLookUpEditLinq

    Public WithEvents pBSearchLookUpEditPrevadzka As bSearchLookUpEditLinq

    Public WithEvents pBTextEditICO As bButtonEdit

    Public WithEvents pbSearchLookUpPartner As bSearchLookUpEditLinq

    Public WithEvents pBLookUpEditXpcHS As bLookUpEditXpc

    Public WithEvents pbLookUpEditVytvoril As bLookUpEditXpc

    Public WithEvents pbLookUpEditVytvorilFA As bLookUpEditXpc

    Public WithEvents pbLookUpEditZodpovedny As bLookUpEditXpc

    Public WithEvents pbLookUpTypDokladu As bLookUpEditXpc

    Public WithEvents pXtraTabControl As bXtraTabControl

    Public WithEvents pTabPagePolozky As bXtraTabPage

    Public WithEvents pBImageComboDphVypocet As bImageComboBoxEdit

    Public WithEvents pSplitterItemPolozky As DevExpress.XtraLayout.SplitterItem

    Public WithEvents pBLayoutControlItemMarza As DevExpress.XtraLayout.LayoutControlItem

    Public WithEvents pBLabelControlMarza As bLabelControl

End Class
End Namespace
