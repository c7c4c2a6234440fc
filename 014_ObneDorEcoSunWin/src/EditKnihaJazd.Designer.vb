<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditKnihaJazd
    Inherits Fw.Win._frmEditDetail

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKnihaJazd))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditAktualnyStavNadrze = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditVodicPrikaz = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpEditXnoVodicVozidla = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPageTankovanie = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageNaklady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BButtonEditMiestoPrichodu = New ObneDor.Fw.Win.bButtonEditGooglePlaces()
        Me.BButtonEditMiestoOdchodu = New ObneDor.Fw.Win.bButtonEditGooglePlaces()
        Me.BCalcEditSkutocSpotreba = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPriemSpotreba = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKm = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditPrichodCas = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditPrichodTachometer = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXnoPrichodStat = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCalcEditOdchodTachometer = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXnoUcel = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BDateEditOdchodCas = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXnoOdchodStat = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoMotVozidlo = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoSPZ = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciVodicPrikaz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciVodicKnihaJazd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditAktualnyStavNadrze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVodicPrikaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoVodicVozidla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BButtonEditMiestoPrichodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditMiestoOdchodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSkutocSpotreba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPriemSpotreba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPrichodCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPrichodCas.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrichodTachometer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPrichodStat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOdchodTachometer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUcel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOdchodCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOdchodCas.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoOdchodStat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoMotVozidlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSPZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVodicPrikaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVodicKnihaJazd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditAktualnyStavNadrze)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVodicPrikaz)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoVodicVozidla)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditMiestoPrichodu)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditMiestoOdchodu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSkutocSpotreba)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPriemSpotreba)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKm)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPrichodCas)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrichodTachometer)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPrichodStat)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOdchodTachometer)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUcel)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOdchodCas)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoOdchodStat)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoMotVozidlo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSPZ)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1257, 237, 455, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditAktualnyStavNadrze
        '
        Me.BCalcEditAktualnyStavNadrze.EnterIndex = 0
        Me.BCalcEditAktualnyStavNadrze.EnterStop = False
        Me.BCalcEditAktualnyStavNadrze.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditAktualnyStavNadrze, "BCalcEditAktualnyStavNadrze")
        Me.BCalcEditAktualnyStavNadrze.MenuManager = Me.BarManagerEdit
        Me.BCalcEditAktualnyStavNadrze.Name = "BCalcEditAktualnyStavNadrze"
        Me.BCalcEditAktualnyStavNadrze.NemenitDisabledColor = False
        Me.BCalcEditAktualnyStavNadrze.NezobrazovatKalkulacku = True
        Me.BCalcEditAktualnyStavNadrze.NezobrazovatNulu = False
        Me.BCalcEditAktualnyStavNadrze.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditAktualnyStavNadrze.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditAktualnyStavNadrze.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEditAktualnyStavNadrze.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditAktualnyStavNadrze.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEditAktualnyStavNadrze.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditAktualnyStavNadrze.Properties.MaskSettings.Set("mask", "n")
        Me.BCalcEditAktualnyStavNadrze.Properties.Precision = 2
        Me.BCalcEditAktualnyStavNadrze.StyleController = Me.BLayoutControl1
        Me.BCalcEditAktualnyStavNadrze.ZobrazovatNulyZaDesCiarkou = True
        '
        'BTextEditVodicPrikaz
        '
        Me.BTextEditVodicPrikaz.EnterIndex = 0
        Me.BTextEditVodicPrikaz.EnterStop = False
        Me.BTextEditVodicPrikaz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVodicPrikaz, "BTextEditVodicPrikaz")
        Me.BTextEditVodicPrikaz.MenuManager = Me.BarManagerEdit
        Me.BTextEditVodicPrikaz.Name = "BTextEditVodicPrikaz"
        Me.BTextEditVodicPrikaz.NoUpAndDown = True
        Me.BTextEditVodicPrikaz.Properties.ReadOnly = True
        Me.BTextEditVodicPrikaz.ReadOnlyKeepNormalColors = True
        Me.BTextEditVodicPrikaz.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditXnoVodicVozidla
        '
        Me.BSearchLookUpEditXnoVodicVozidla.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoVodicVozidla.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoVodicVozidla.DetailMember = Nothing
        Me.BSearchLookUpEditXnoVodicVozidla.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoVodicVozidla.EnterIndex = 0
        Me.BSearchLookUpEditXnoVodicVozidla.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoVodicVozidla.EnterStop = False
        Me.BSearchLookUpEditXnoVodicVozidla.Funkcie = Nothing
        Me.BSearchLookUpEditXnoVodicVozidla.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditXnoVodicVozidla, "BSearchLookUpEditXnoVodicVozidla")
        Me.BSearchLookUpEditXnoVodicVozidla.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoVodicVozidla.Name = "BSearchLookUpEditXnoVodicVozidla"
        Me.BSearchLookUpEditXnoVodicVozidla.NoUpAndDown = True
        Me.BSearchLookUpEditXnoVodicVozidla.OknoZVonka = False
        Me.BSearchLookUpEditXnoVodicVozidla.ParentObject = Nothing
        Me.BSearchLookUpEditXnoVodicVozidla.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoVodicVozidla.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoVodicVozidla.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoVodicVozidla.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoVodicVozidla.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoVodicVozidla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoVodicVozidla.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditXnoVodicVozidla.Properties.NullText = resources.GetString("BSearchLookUpEditXnoVodicVozidla.Properties.NullText")
        Me.BSearchLookUpEditXnoVodicVozidla.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoVodicVozidla.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoVodicVozidla.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoVodicVozidla.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoVodicVozidla.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPageTankovanie
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageNaklady, Me.BXtraTabPageTankovanie})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPageTankovanie
        '
        Me.BXtraTabPageTankovanie.Name = "BXtraTabPageTankovanie"
        Me.BXtraTabPageTankovanie.PageVisibleByUser = True
        Me.BXtraTabPageTankovanie.PageVisibleOnFirstStart = True
        Me.BXtraTabPageTankovanie.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageTankovanie, "BXtraTabPageTankovanie")
        Me.BXtraTabPageTankovanie.Visibility = True
        '
        'BXtraTabPageNaklady
        '
        Me.BXtraTabPageNaklady.Name = "BXtraTabPageNaklady"
        Me.BXtraTabPageNaklady.PageVisibleByUser = True
        Me.BXtraTabPageNaklady.PageVisibleOnFirstStart = True
        Me.BXtraTabPageNaklady.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageNaklady, "BXtraTabPageNaklady")
        Me.BXtraTabPageNaklady.Visibility = True
        '
        'BButtonEditMiestoPrichodu
        '
        Me.BButtonEditMiestoPrichodu.ApiKey = "YOUR_GOOGLE_PLACES_API_KEY"
        Me.BButtonEditMiestoPrichodu.EnterIndex = 0
        Me.BButtonEditMiestoPrichodu.EnterStop = False
        Me.BButtonEditMiestoPrichodu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditMiestoPrichodu, "BButtonEditMiestoPrichodu")
        Me.BButtonEditMiestoPrichodu.MenuManager = Me.BarManagerEdit
        Me.BButtonEditMiestoPrichodu.Name = "BButtonEditMiestoPrichodu"
        Me.BButtonEditMiestoPrichodu.NoUpAndDown = True
        Me.BButtonEditMiestoPrichodu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditMiestoPrichodu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BButtonEditMiestoPrichodu.SelectedPlaceId = Nothing
        Me.BButtonEditMiestoPrichodu.StyleController = Me.BLayoutControl1
        '
        'BButtonEditMiestoOdchodu
        '
        Me.BButtonEditMiestoOdchodu.ApiKey = "YOUR_GOOGLE_PLACES_API_KEY"
        Me.BButtonEditMiestoOdchodu.EnterIndex = 0
        Me.BButtonEditMiestoOdchodu.EnterStop = False
        Me.BButtonEditMiestoOdchodu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditMiestoOdchodu, "BButtonEditMiestoOdchodu")
        Me.BButtonEditMiestoOdchodu.MenuManager = Me.BarManagerEdit
        Me.BButtonEditMiestoOdchodu.Name = "BButtonEditMiestoOdchodu"
        Me.BButtonEditMiestoOdchodu.NoUpAndDown = True
        Me.BButtonEditMiestoOdchodu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditMiestoOdchodu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BButtonEditMiestoOdchodu.SelectedPlaceId = Nothing
        Me.BButtonEditMiestoOdchodu.StyleController = Me.BLayoutControl1
        '
        'BCalcEditSkutocSpotreba
        '
        Me.BCalcEditSkutocSpotreba.EnterIndex = 0
        Me.BCalcEditSkutocSpotreba.EnterStop = False
        Me.BCalcEditSkutocSpotreba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSkutocSpotreba, "BCalcEditSkutocSpotreba")
        Me.BCalcEditSkutocSpotreba.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSkutocSpotreba.Name = "BCalcEditSkutocSpotreba"
        Me.BCalcEditSkutocSpotreba.NemenitDisabledColor = False
        Me.BCalcEditSkutocSpotreba.NezobrazovatKalkulacku = True
        Me.BCalcEditSkutocSpotreba.NezobrazovatNulu = False
        Me.BCalcEditSkutocSpotreba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSkutocSpotreba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSkutocSpotreba.StyleController = Me.BLayoutControl1
        Me.BCalcEditSkutocSpotreba.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPriemSpotreba
        '
        Me.BCalcEditPriemSpotreba.EnterIndex = 0
        Me.BCalcEditPriemSpotreba.EnterStop = False
        Me.BCalcEditPriemSpotreba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPriemSpotreba, "BCalcEditPriemSpotreba")
        Me.BCalcEditPriemSpotreba.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPriemSpotreba.Name = "BCalcEditPriemSpotreba"
        Me.BCalcEditPriemSpotreba.NemenitDisabledColor = False
        Me.BCalcEditPriemSpotreba.NezobrazovatKalkulacku = True
        Me.BCalcEditPriemSpotreba.NezobrazovatNulu = False
        Me.BCalcEditPriemSpotreba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPriemSpotreba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPriemSpotreba.StyleController = Me.BLayoutControl1
        Me.BCalcEditPriemSpotreba.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKm
        '
        Me.BCalcEditKm.EnterIndex = 0
        Me.BCalcEditKm.EnterStop = False
        Me.BCalcEditKm.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKm, "BCalcEditKm")
        Me.BCalcEditKm.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKm.Name = "BCalcEditKm"
        Me.BCalcEditKm.NemenitDisabledColor = False
        Me.BCalcEditKm.NezobrazovatKalkulacku = True
        Me.BCalcEditKm.NezobrazovatNulu = False
        Me.BCalcEditKm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKm.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditKm.StyleController = Me.BLayoutControl1
        Me.BCalcEditKm.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditPrichodCas
        '
        resources.ApplyResources(Me.BDateEditPrichodCas, "BDateEditPrichodCas")
        Me.BDateEditPrichodCas.EnterIndex = 0
        Me.BDateEditPrichodCas.EnterStop = False
        Me.BDateEditPrichodCas.HodnotaAutomatickyPamatat = False
        Me.BDateEditPrichodCas.MenuManager = Me.BarManagerEdit
        Me.BDateEditPrichodCas.Name = "BDateEditPrichodCas"
        Me.BDateEditPrichodCas.NoUpAndDown = True
        Me.BDateEditPrichodCas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPrichodCas.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPrichodCas.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPrichodCas.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPrichodCas.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPrichodCas.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPrichodCas.Properties.MaskSettings.Set("mask", "dd.MM.yyyy HH:mm")
        Me.BDateEditPrichodCas.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BDateEditPrichodCas.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BDateEditPrichodCas.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPrichodCas.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPrichodTachometer
        '
        Me.BCalcEditPrichodTachometer.EnterIndex = 0
        Me.BCalcEditPrichodTachometer.EnterStop = False
        Me.BCalcEditPrichodTachometer.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrichodTachometer, "BCalcEditPrichodTachometer")
        Me.BCalcEditPrichodTachometer.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrichodTachometer.Name = "BCalcEditPrichodTachometer"
        Me.BCalcEditPrichodTachometer.NemenitDisabledColor = False
        Me.BCalcEditPrichodTachometer.NezobrazovatKalkulacku = True
        Me.BCalcEditPrichodTachometer.NezobrazovatNulu = False
        Me.BCalcEditPrichodTachometer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrichodTachometer.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPrichodTachometer.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrichodTachometer.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXnoPrichodStat
        '
        Me.BLookUpEditXnoPrichodStat.DajLenPrezeranie = False
        Me.BLookUpEditXnoPrichodStat.DetailMember = Nothing
        Me.BLookUpEditXnoPrichodStat.EditValueObject = Nothing
        Me.BLookUpEditXnoPrichodStat.EnterIndex = 0
        Me.BLookUpEditXnoPrichodStat.EnterStop = False
        Me.BLookUpEditXnoPrichodStat.Funkcie = Nothing
        Me.BLookUpEditXnoPrichodStat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoPrichodStat, "BLookUpEditXnoPrichodStat")
        Me.BLookUpEditXnoPrichodStat.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPrichodStat.Name = "BLookUpEditXnoPrichodStat"
        Me.BLookUpEditXnoPrichodStat.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPrichodStat.NoUpAndDown = True
        Me.BLookUpEditXnoPrichodStat.ParentObject = Nothing
        Me.BLookUpEditXnoPrichodStat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPrichodStat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoPrichodStat.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPrichodStat.VypniEditTlacitka = False
        Me.BLookUpEditXnoPrichodStat.VypniGridTlacitko = False
        Me.BLookUpEditXnoPrichodStat.VypniNovy = False
        Me.BLookUpEditXnoPrichodStat.VypniTriBodkyTlacitka = False
        '
        'BCalcEditOdchodTachometer
        '
        Me.BCalcEditOdchodTachometer.EnterIndex = 0
        Me.BCalcEditOdchodTachometer.EnterStop = False
        Me.BCalcEditOdchodTachometer.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditOdchodTachometer, "BCalcEditOdchodTachometer")
        Me.BCalcEditOdchodTachometer.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOdchodTachometer.Name = "BCalcEditOdchodTachometer"
        Me.BCalcEditOdchodTachometer.NemenitDisabledColor = False
        Me.BCalcEditOdchodTachometer.NezobrazovatKalkulacku = True
        Me.BCalcEditOdchodTachometer.NezobrazovatNulu = False
        Me.BCalcEditOdchodTachometer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdchodTachometer.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOdchodTachometer.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdchodTachometer.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXnoUcel
        '
        Me.BLookUpEditXnoUcel.DajLenPrezeranie = False
        Me.BLookUpEditXnoUcel.DetailMember = Nothing
        Me.BLookUpEditXnoUcel.EditValueObject = Nothing
        Me.BLookUpEditXnoUcel.EnterIndex = 0
        Me.BLookUpEditXnoUcel.EnterStop = False
        Me.BLookUpEditXnoUcel.Funkcie = Nothing
        Me.BLookUpEditXnoUcel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoUcel, "BLookUpEditXnoUcel")
        Me.BLookUpEditXnoUcel.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoUcel.Name = "BLookUpEditXnoUcel"
        Me.BLookUpEditXnoUcel.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoUcel.NoUpAndDown = True
        Me.BLookUpEditXnoUcel.ParentObject = Nothing
        Me.BLookUpEditXnoUcel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUcel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUcel.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUcel.VypniEditTlacitka = False
        Me.BLookUpEditXnoUcel.VypniGridTlacitko = False
        Me.BLookUpEditXnoUcel.VypniNovy = False
        Me.BLookUpEditXnoUcel.VypniTriBodkyTlacitka = False
        '
        'BDateEditOdchodCas
        '
        resources.ApplyResources(Me.BDateEditOdchodCas, "BDateEditOdchodCas")
        Me.BDateEditOdchodCas.EnterIndex = 0
        Me.BDateEditOdchodCas.EnterStop = False
        Me.BDateEditOdchodCas.HodnotaAutomatickyPamatat = False
        Me.BDateEditOdchodCas.MenuManager = Me.BarManagerEdit
        Me.BDateEditOdchodCas.Name = "BDateEditOdchodCas"
        Me.BDateEditOdchodCas.NoUpAndDown = True
        Me.BDateEditOdchodCas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOdchodCas.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOdchodCas.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditOdchodCas.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOdchodCas.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOdchodCas.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOdchodCas.Properties.MaskSettings.Set("mask", "dd.MM.yyyy HH:mm")
        Me.BDateEditOdchodCas.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BDateEditOdchodCas.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BDateEditOdchodCas.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOdchodCas.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoOdchodStat
        '
        Me.BLookUpEditXnoOdchodStat.DajLenPrezeranie = False
        Me.BLookUpEditXnoOdchodStat.DetailMember = Nothing
        Me.BLookUpEditXnoOdchodStat.EditValueObject = Nothing
        Me.BLookUpEditXnoOdchodStat.EnterIndex = 0
        Me.BLookUpEditXnoOdchodStat.EnterStop = False
        Me.BLookUpEditXnoOdchodStat.Funkcie = Nothing
        Me.BLookUpEditXnoOdchodStat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoOdchodStat, "BLookUpEditXnoOdchodStat")
        Me.BLookUpEditXnoOdchodStat.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoOdchodStat.Name = "BLookUpEditXnoOdchodStat"
        Me.BLookUpEditXnoOdchodStat.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoOdchodStat.NoUpAndDown = True
        Me.BLookUpEditXnoOdchodStat.ParentObject = Nothing
        Me.BLookUpEditXnoOdchodStat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoOdchodStat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoOdchodStat.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoOdchodStat.VypniEditTlacitka = False
        Me.BLookUpEditXnoOdchodStat.VypniGridTlacitko = False
        Me.BLookUpEditXnoOdchodStat.VypniNovy = False
        Me.BLookUpEditXnoOdchodStat.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoMotVozidlo
        '
        Me.BLookUpEditXnoMotVozidlo.DajLenPrezeranie = False
        Me.BLookUpEditXnoMotVozidlo.DetailMember = Nothing
        Me.BLookUpEditXnoMotVozidlo.EditValueObject = Nothing
        Me.BLookUpEditXnoMotVozidlo.EnterIndex = 0
        Me.BLookUpEditXnoMotVozidlo.EnterStop = False
        Me.BLookUpEditXnoMotVozidlo.Funkcie = Nothing
        Me.BLookUpEditXnoMotVozidlo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoMotVozidlo, "BLookUpEditXnoMotVozidlo")
        Me.BLookUpEditXnoMotVozidlo.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMotVozidlo.Name = "BLookUpEditXnoMotVozidlo"
        Me.BLookUpEditXnoMotVozidlo.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoMotVozidlo.NoUpAndDown = True
        Me.BLookUpEditXnoMotVozidlo.ParentObject = Nothing
        Me.BLookUpEditXnoMotVozidlo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMotVozidlo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoMotVozidlo.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoMotVozidlo.VypniEditTlacitka = False
        Me.BLookUpEditXnoMotVozidlo.VypniGridTlacitko = False
        Me.BLookUpEditXnoMotVozidlo.VypniNovy = False
        Me.BLookUpEditXnoMotVozidlo.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoSPZ
        '
        Me.BLookUpEditXnoSPZ.DajLenPrezeranie = False
        Me.BLookUpEditXnoSPZ.DetailMember = Nothing
        Me.BLookUpEditXnoSPZ.EditValueObject = Nothing
        Me.BLookUpEditXnoSPZ.EnterIndex = 0
        Me.BLookUpEditXnoSPZ.EnterStop = False
        Me.BLookUpEditXnoSPZ.Funkcie = Nothing
        Me.BLookUpEditXnoSPZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoSPZ, "BLookUpEditXnoSPZ")
        Me.BLookUpEditXnoSPZ.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoSPZ.Name = "BLookUpEditXnoSPZ"
        Me.BLookUpEditXnoSPZ.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoSPZ.NoUpAndDown = True
        Me.BLookUpEditXnoSPZ.ParentObject = Nothing
        Me.BLookUpEditXnoSPZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoSPZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoSPZ.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSPZ.VypniEditTlacitka = False
        Me.BLookUpEditXnoSPZ.VypniGridTlacitko = False
        Me.BLookUpEditXnoSPZ.VypniNovy = False
        Me.BLookUpEditXnoSPZ.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatum
        '
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BTabbedGroup1, Me.BLayoutControlItem14, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(830, 598)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(810, 355)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1})
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItem1, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BEmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BEmptySpaceItem2, Me.BLayoutControlItem8, Me.BLayoutControlItem11, Me.BLayoutControlItem19, Me.BLayoutControlItem20, Me.BLayoutControlItem12, Me.BLayoutControlItem13, Me.lciVodicPrikaz, Me.lciVodicKnihaJazd, Me.BLayoutControlItem16, Me.EmptySpaceItem2, Me.EmptySpaceItem4, Me.EmptySpaceItem3, Me.EmptySpaceItem5})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(786, 308)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(395, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(391, 24)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BDateEditDatum
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(385, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(128, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BLookUpEditXnoSPZ
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(385, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(128, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BLookUpEditXnoMotVozidlo
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(385, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(128, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BLookUpEditXnoOdchodStat
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(385, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(128, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BDateEditOdchodCas
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 130)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(385, 24)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(128, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BLookUpEditXnoUcel
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 178)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(385, 24)
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(128, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(395, 178)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 24)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(391, 24)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditXnoPrichodStat
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(395, 106)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(391, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(128, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCalcEditPrichodTachometer
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(395, 154)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(391, 24)
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(128, 13)
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BDateEditPrichodCas
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(395, 130)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(391, 24)
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(128, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(395, 298)
        Me.BEmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(391, 10)
        Me.BEmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCalcEditOdchodTachometer
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 154)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(385, 24)
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(128, 13)
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCalcEditKm
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(395, 202)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(391, 24)
        resources.ApplyResources(Me.BLayoutControlItem11, "BLayoutControlItem11")
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(128, 13)
        '
        'BLayoutControlItem19
        '
        Me.BLayoutControlItem19.Control = Me.BCalcEditPriemSpotreba
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(395, 226)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(391, 24)
        resources.ApplyResources(Me.BLayoutControlItem19, "BLayoutControlItem19")
        Me.BLayoutControlItem19.TextSize = New System.Drawing.Size(128, 13)
        '
        'BLayoutControlItem20
        '
        Me.BLayoutControlItem20.Control = Me.BCalcEditSkutocSpotreba
        Me.BLayoutControlItem20.Location = New System.Drawing.Point(395, 250)
        Me.BLayoutControlItem20.Name = "BLayoutControlItem20"
        Me.BLayoutControlItem20.Size = New System.Drawing.Size(391, 24)
        resources.ApplyResources(Me.BLayoutControlItem20, "BLayoutControlItem20")
        Me.BLayoutControlItem20.TextSize = New System.Drawing.Size(128, 13)
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BButtonEditMiestoOdchodu
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 82)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(385, 24)
        resources.ApplyResources(Me.BLayoutControlItem12, "BLayoutControlItem12")
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(128, 13)
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BButtonEditMiestoPrichodu
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(395, 82)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(391, 24)
        resources.ApplyResources(Me.BLayoutControlItem13, "BLayoutControlItem13")
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciVodicPrikaz
        '
        Me.lciVodicPrikaz.Control = Me.BTextEditVodicPrikaz
        Me.lciVodicPrikaz.Location = New System.Drawing.Point(395, 24)
        Me.lciVodicPrikaz.Name = "lciVodicPrikaz"
        Me.lciVodicPrikaz.Size = New System.Drawing.Size(391, 24)
        resources.ApplyResources(Me.lciVodicPrikaz, "lciVodicPrikaz")
        Me.lciVodicPrikaz.TextSize = New System.Drawing.Size(128, 13)
        '
        'lciVodicKnihaJazd
        '
        Me.lciVodicKnihaJazd.Control = Me.BSearchLookUpEditXnoVodicVozidla
        Me.lciVodicKnihaJazd.Location = New System.Drawing.Point(395, 0)
        Me.lciVodicKnihaJazd.Name = "lciVodicKnihaJazd"
        Me.lciVodicKnihaJazd.Size = New System.Drawing.Size(391, 24)
        resources.ApplyResources(Me.lciVodicKnihaJazd, "lciVodicKnihaJazd")
        Me.lciVodicKnihaJazd.TextSize = New System.Drawing.Size(128, 13)
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BCalcEditAktualnyStavNadrze
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(395, 274)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(391, 24)
        resources.ApplyResources(Me.BLayoutControlItem16, "BLayoutControlItem16")
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(128, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 202)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(385, 106)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(786, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(385, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(385, 82)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 226)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BXtraTabControl1
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 365)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(810, 213)
        Me.BLayoutControlItem14.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 355)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(810, 10)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(366, 0)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(308, 10)
        '
        'EditKnihaJazd
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditKnihaJazd"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditAktualnyStavNadrze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVodicPrikaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoVodicVozidla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.BButtonEditMiestoPrichodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditMiestoOdchodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSkutocSpotreba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPriemSpotreba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPrichodCas.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPrichodCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrichodTachometer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPrichodStat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdchodTachometer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUcel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOdchodCas.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOdchodCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoOdchodStat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoMotVozidlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSPZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVodicPrikaz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVodicKnihaJazd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTabbedGroup1 As Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BDateEditDatum As Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoUcel As Fw.Win.bLookUpEditXno
    Friend WithEvents BDateEditOdchodCas As Fw.Win.bDateEdit
    Friend WithEvents BLookUpEditXnoOdchodStat As Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoMotVozidlo As Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoSPZ As Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPrichodTachometer As Fw.Win.bCalcEdit
    Friend WithEvents BLookUpEditXnoPrichodStat As Fw.Win.bLookUpEditXno
    Friend WithEvents BCalcEditOdchodTachometer As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKm As Fw.Win.bCalcEdit
    Friend WithEvents BDateEditPrichodCas As Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditSkutocSpotreba As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPriemSpotreba As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem20 As Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditMiestoOdchodu As Fw.Win.bButtonEditGooglePlaces
    Friend WithEvents BLayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditMiestoPrichodu As Fw.Win.bButtonEditGooglePlaces
    Friend WithEvents BLayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPageNaklady As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageTankovanie As Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditXnoVodicVozidla As Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciVodicKnihaJazd As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditVodicPrikaz As Fw.Win.bTextEdit
    Friend WithEvents lciVodicPrikaz As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents BCalcEditAktualnyStavNadrze As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
End Class
