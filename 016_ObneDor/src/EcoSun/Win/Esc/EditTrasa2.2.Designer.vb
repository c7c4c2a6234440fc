Namespace EcoSun.Win.Esc
Partial Class EditTrasa2
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: nasledujúca procedúra je vyžadovaná návrhárom formulárov systému Windows
    'Môže sa modifikovať pomocou návrhára formulárov systému Windows.  
    'Neupravujte ju v editore zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTrasa2))
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie5 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie4 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie3 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie6 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie7 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoUcel = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BButtonEditAdresaPrichodJZ = New ObneDor.Fw.Win.bButtonEditGooglePlaces()
        Me.BButtonEditCielCestyJZ = New ObneDor.Fw.Win.bButtonEditGooglePlaces()
        Me.BButtonEditAdresaOdchodJZ = New ObneDor.Fw.Win.bButtonEditGooglePlaces()
        Me.BTimeEditOdchodCas = New ObneDor.Fw.Win.bTimeEdit()
        Me.BDateEditOdchodDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditNahradaPhm = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNahradVlVozidlo = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoMestoCielSC = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoMestoCiel = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoMestoStart = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BButtonEditAdresaPrichod = New ObneDor.Fw.Win.bButtonEditGooglePlaces()
        Me.BButtonEditAdresaOdchod = New ObneDor.Fw.Win.bButtonEditGooglePlaces()
        Me.bDateEditPrichodStart = New ObneDor.Fw.Win.bDateEdit()
        Me.bDateEditOdchodCiel = New ObneDor.Fw.Win.bDateEdit()
        Me.bDateEditPrichodCiel = New ObneDor.Fw.Win.bDateEdit()
        Me.bDateEditOdchodStart = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditKmSpolu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKmMesto = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoPrichodMesto = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoOdchodMesto = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.bDateEditPrichodCas = New ObneDor.Fw.Win.bDateEdit()
        Me.bDateEditOdchodCas = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXnoVozidlo = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoSposobDopravy = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlItemNahradVlVozidlo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNahradaPhm = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOdchodMesto = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrichodMesto = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemSposobDopravy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemKmMesto = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKmSpolu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVozidlo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroupSposobZapisu = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroupJednymZapisom = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemOdchodStart = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrichodCiel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOdchodCiel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrichodStart = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupJednoduchy = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPrichodCas = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemOdchodCas = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCalcEditTachoZaciatok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditTachoKoniec = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoUcel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditAdresaPrichodJZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditCielCestyJZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditAdresaOdchodJZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditOdchodCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOdchodDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOdchodDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNahradaPhm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNahradVlVozidlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoMestoCielSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoMestoCiel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoMestoStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditAdresaPrichod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditAdresaOdchod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditPrichodStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditPrichodStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditOdchodCiel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditOdchodCiel.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditPrichodCiel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditPrichodCiel.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditOdchodStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditOdchodStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKmSpolu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKmMesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPrichodMesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoOdchodMesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditPrichodCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditPrichodCas.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditOdchodCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditOdchodCas.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoVozidlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSposobDopravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNahradVlVozidlo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNahradaPhm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOdchodMesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrichodMesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSposobDopravy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKmMesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKmSpolu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVozidlo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroupSposobZapisu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupJednymZapisom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOdchodStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrichodCiel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOdchodCiel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrichodStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupJednoduchy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrichodCas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOdchodCas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTachoZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTachoKoniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTachoKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTachoZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUcel)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditAdresaPrichodJZ)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditCielCestyJZ)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditAdresaOdchodJZ)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditOdchodCas)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOdchodDatum)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNahradaPhm)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNahradVlVozidlo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoMestoCielSC)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoMestoCiel)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoMestoStart)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditAdresaPrichod)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditAdresaOdchod)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditPrichodStart)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditOdchodCiel)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditPrichodCiel)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditOdchodStart)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKmSpolu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKmMesto)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPrichodMesto)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoOdchodMesto)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditPrichodCas)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditOdchodCas)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoVozidlo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSposobDopravy)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemNahradVlVozidlo, Me.LayoutControlItemNahradaPhm, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.LayoutControlItemOdchodMesto, Me.LayoutControlItemPrichodMesto, Me.LayoutControlItem3, Me.LayoutControlItem6, Me.LayoutControlItem7})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1072, 233, 250, 409)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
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
        'BButtonEditAdresaPrichodJZ
        '
        Me.BButtonEditAdresaPrichodJZ.ApiKey = "YOUR_GOOGLE_PLACES_API_KEY"
        Me.BButtonEditAdresaPrichodJZ.EnterIndex = 0
        Me.BButtonEditAdresaPrichodJZ.EnterStop = False
        Me.BButtonEditAdresaPrichodJZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditAdresaPrichodJZ, "BButtonEditAdresaPrichodJZ")
        Me.BButtonEditAdresaPrichodJZ.MenuManager = Me.BarManagerEdit
        Me.BButtonEditAdresaPrichodJZ.Name = "BButtonEditAdresaPrichodJZ"
        Me.BButtonEditAdresaPrichodJZ.NoUpAndDown = True
        Me.BButtonEditAdresaPrichodJZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditAdresaPrichodJZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BButtonEditAdresaPrichodJZ.SelectedPlaceId = Nothing
        Me.BButtonEditAdresaPrichodJZ.StyleController = Me.BLayoutControl1
        '
        'BButtonEditCielCestyJZ
        '
        Me.BButtonEditCielCestyJZ.ApiKey = "YOUR_GOOGLE_PLACES_API_KEY"
        Me.BButtonEditCielCestyJZ.EnterIndex = 0
        Me.BButtonEditCielCestyJZ.EnterStop = False
        Me.BButtonEditCielCestyJZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditCielCestyJZ, "BButtonEditCielCestyJZ")
        Me.BButtonEditCielCestyJZ.MenuManager = Me.BarManagerEdit
        Me.BButtonEditCielCestyJZ.Name = "BButtonEditCielCestyJZ"
        Me.BButtonEditCielCestyJZ.NoUpAndDown = True
        Me.BButtonEditCielCestyJZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditCielCestyJZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BButtonEditCielCestyJZ.SelectedPlaceId = Nothing
        Me.BButtonEditCielCestyJZ.StyleController = Me.BLayoutControl1
        '
        'BButtonEditAdresaOdchodJZ
        '
        Me.BButtonEditAdresaOdchodJZ.ApiKey = "YOUR_GOOGLE_PLACES_API_KEY"
        Me.BButtonEditAdresaOdchodJZ.EnterIndex = 0
        Me.BButtonEditAdresaOdchodJZ.EnterStop = False
        Me.BButtonEditAdresaOdchodJZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditAdresaOdchodJZ, "BButtonEditAdresaOdchodJZ")
        Me.BButtonEditAdresaOdchodJZ.MenuManager = Me.BarManagerEdit
        Me.BButtonEditAdresaOdchodJZ.Name = "BButtonEditAdresaOdchodJZ"
        Me.BButtonEditAdresaOdchodJZ.NoUpAndDown = True
        Me.BButtonEditAdresaOdchodJZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditAdresaOdchodJZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BButtonEditAdresaOdchodJZ.SelectedPlaceId = Nothing
        Me.BButtonEditAdresaOdchodJZ.StyleController = Me.BLayoutControl1
        '
        'BTimeEditOdchodCas
        '
        resources.ApplyResources(Me.BTimeEditOdchodCas, "BTimeEditOdchodCas")
        Me.BTimeEditOdchodCas.MenuManager = Me.BarManagerEdit
        Me.BTimeEditOdchodCas.Name = "BTimeEditOdchodCas"
        Me.BTimeEditOdchodCas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditOdchodCas.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditOdchodCas.Properties.MaskSettings.Set("mask", "t")
        Me.BTimeEditOdchodCas.StyleController = Me.BLayoutControl1
        '
        'BDateEditOdchodDatum
        '
        resources.ApplyResources(Me.BDateEditOdchodDatum, "BDateEditOdchodDatum")
        Me.BDateEditOdchodDatum.EnterIndex = 0
        Me.BDateEditOdchodDatum.EnterStop = False
        Me.BDateEditOdchodDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditOdchodDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditOdchodDatum.Name = "BDateEditOdchodDatum"
        Me.BDateEditOdchodDatum.NoUpAndDown = True
        Me.BDateEditOdchodDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOdchodDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOdchodDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOdchodDatum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOdchodDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOdchodDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOdchodDatum.StyleController = Me.BLayoutControl1
        '
        'BTextEditNahradaPhm
        '
        Me.BTextEditNahradaPhm.EnterIndex = 0
        Me.BTextEditNahradaPhm.EnterMoveNextControl = True
        Me.BTextEditNahradaPhm.EnterStop = False
        Me.BTextEditNahradaPhm.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNahradaPhm, "BTextEditNahradaPhm")
        Me.BTextEditNahradaPhm.MenuManager = Me.BarManagerEdit
        Me.BTextEditNahradaPhm.Name = "BTextEditNahradaPhm"
        Me.BTextEditNahradaPhm.NoUpAndDown = True
        Me.BTextEditNahradaPhm.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditNahradaPhm.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditNahradaPhm.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNahradaPhm.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNahradaPhm.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditNahradaPhm.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditNahradaPhm.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditNahradaPhm.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditNahradaPhm.Properties.Mask.EditMask = resources.GetString("BTextEditNahradaPhm.Properties.Mask.EditMask")
        Me.BTextEditNahradaPhm.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditNahradaPhm.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditNahradaPhm.ReadOnlyKeepNormalColors = True
        Me.BTextEditNahradaPhm.StyleController = Me.BLayoutControl1
        '
        'BTextEditNahradVlVozidlo
        '
        Me.BTextEditNahradVlVozidlo.EnterIndex = 0
        Me.BTextEditNahradVlVozidlo.EnterMoveNextControl = True
        Me.BTextEditNahradVlVozidlo.EnterStop = False
        Me.BTextEditNahradVlVozidlo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNahradVlVozidlo, "BTextEditNahradVlVozidlo")
        Me.BTextEditNahradVlVozidlo.MenuManager = Me.BarManagerEdit
        Me.BTextEditNahradVlVozidlo.Name = "BTextEditNahradVlVozidlo"
        Me.BTextEditNahradVlVozidlo.NoUpAndDown = True
        Me.BTextEditNahradVlVozidlo.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditNahradVlVozidlo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditNahradVlVozidlo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNahradVlVozidlo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNahradVlVozidlo.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditNahradVlVozidlo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditNahradVlVozidlo.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditNahradVlVozidlo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditNahradVlVozidlo.Properties.Mask.EditMask = resources.GetString("BTextEditNahradVlVozidlo.Properties.Mask.EditMask")
        Me.BTextEditNahradVlVozidlo.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditNahradVlVozidlo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditNahradVlVozidlo.ReadOnlyKeepNormalColors = True
        Me.BTextEditNahradVlVozidlo.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoMestoCielSC
        '
        Me.BLookUpEditXnoMestoCielSC.DajLenPrezeranie = False
        Me.BLookUpEditXnoMestoCielSC.DetailMember = Nothing
        Me.BLookUpEditXnoMestoCielSC.EditValueObject = Nothing
        resources.ApplyResources(Me.BLookUpEditXnoMestoCielSC, "BLookUpEditXnoMestoCielSC")
        Me.BLookUpEditXnoMestoCielSC.EnterIndex = 0
        Me.BLookUpEditXnoMestoCielSC.EnterMoveNextControl = True
        Me.BLookUpEditXnoMestoCielSC.EnterStop = False
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoMestoCielSC.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditXnoMestoCielSC.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoMestoCielSC.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMestoCielSC.Name = "BLookUpEditXnoMestoCielSC"
        Me.BLookUpEditXnoMestoCielSC.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoMestoCielSC.NoUpAndDown = True
        Me.BLookUpEditXnoMestoCielSC.ParentObject = Nothing
        CType(Me.BLookUpEditXnoMestoCielSC.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoMestoCielSC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoMestoCielSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditXnoMestoCielSC.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMestoCielSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoMestoCielSC.Properties.NullText = resources.GetString("BLookUpEditXnoMestoCielSC.Properties.NullText")
        Me.BLookUpEditXnoMestoCielSC.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoMestoCielSC.VypniEditTlacitka = False
        Me.BLookUpEditXnoMestoCielSC.VypniGridTlacitko = False
        Me.BLookUpEditXnoMestoCielSC.VypniNovy = False
        Me.BLookUpEditXnoMestoCielSC.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoMestoCiel
        '
        Me.BLookUpEditXnoMestoCiel.DajLenPrezeranie = False
        Me.BLookUpEditXnoMestoCiel.DetailMember = Nothing
        Me.BLookUpEditXnoMestoCiel.EditValueObject = Nothing
        Me.BLookUpEditXnoMestoCiel.EnterIndex = 0
        Me.BLookUpEditXnoMestoCiel.EnterMoveNextControl = True
        Me.BLookUpEditXnoMestoCiel.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoMestoCiel.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoMestoCiel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoMestoCiel, "BLookUpEditXnoMestoCiel")
        Me.BLookUpEditXnoMestoCiel.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMestoCiel.Name = "BLookUpEditXnoMestoCiel"
        Me.BLookUpEditXnoMestoCiel.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoMestoCiel.NoUpAndDown = True
        Me.BLookUpEditXnoMestoCiel.ParentObject = Nothing
        CType(Me.BLookUpEditXnoMestoCiel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoMestoCiel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoMestoCiel.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditXnoMestoCiel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMestoCiel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoMestoCiel.Properties.NullText = resources.GetString("BLookUpEditXnoMestoCiel.Properties.NullText")
        Me.BLookUpEditXnoMestoCiel.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoMestoCiel.VypniEditTlacitka = False
        Me.BLookUpEditXnoMestoCiel.VypniGridTlacitko = False
        Me.BLookUpEditXnoMestoCiel.VypniNovy = False
        Me.BLookUpEditXnoMestoCiel.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoMestoStart
        '
        Me.BLookUpEditXnoMestoStart.DajLenPrezeranie = False
        Me.BLookUpEditXnoMestoStart.DetailMember = Nothing
        Me.BLookUpEditXnoMestoStart.EditValueObject = Nothing
        Me.BLookUpEditXnoMestoStart.EnterIndex = 0
        Me.BLookUpEditXnoMestoStart.EnterMoveNextControl = True
        Me.BLookUpEditXnoMestoStart.EnterStop = False
        LookUpEditFunkcie5.LookUpEdit = Nothing
        Me.BLookUpEditXnoMestoStart.Funkcie = LookUpEditFunkcie5
        Me.BLookUpEditXnoMestoStart.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoMestoStart, "BLookUpEditXnoMestoStart")
        Me.BLookUpEditXnoMestoStart.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMestoStart.Name = "BLookUpEditXnoMestoStart"
        Me.BLookUpEditXnoMestoStart.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoMestoStart.NoUpAndDown = True
        Me.BLookUpEditXnoMestoStart.ParentObject = Nothing
        CType(Me.BLookUpEditXnoMestoStart.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoMestoStart.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoMestoStart.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditXnoMestoStart.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMestoStart.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoMestoStart.Properties.NullText = resources.GetString("BLookUpEditXnoMestoStart.Properties.NullText")
        Me.BLookUpEditXnoMestoStart.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoMestoStart.VypniEditTlacitka = False
        Me.BLookUpEditXnoMestoStart.VypniGridTlacitko = False
        Me.BLookUpEditXnoMestoStart.VypniNovy = False
        Me.BLookUpEditXnoMestoStart.VypniTriBodkyTlacitka = False
        '
        'BButtonEditAdresaPrichod
        '
        Me.BButtonEditAdresaPrichod.ApiKey = "YOUR_GOOGLE_PLACES_API_KEY"
        Me.BButtonEditAdresaPrichod.EnterIndex = 0
        Me.BButtonEditAdresaPrichod.EnterStop = False
        Me.BButtonEditAdresaPrichod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditAdresaPrichod, "BButtonEditAdresaPrichod")
        Me.BButtonEditAdresaPrichod.MenuManager = Me.BarManagerEdit
        Me.BButtonEditAdresaPrichod.Name = "BButtonEditAdresaPrichod"
        Me.BButtonEditAdresaPrichod.NoUpAndDown = True
        Me.BButtonEditAdresaPrichod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditAdresaPrichod.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BButtonEditAdresaPrichod.SelectedPlaceId = Nothing
        Me.BButtonEditAdresaPrichod.StyleController = Me.BLayoutControl1
        '
        'BButtonEditAdresaOdchod
        '
        Me.BButtonEditAdresaOdchod.ApiKey = "YOUR_GOOGLE_PLACES_API_KEY"
        Me.BButtonEditAdresaOdchod.EnterIndex = 0
        Me.BButtonEditAdresaOdchod.EnterStop = False
        Me.BButtonEditAdresaOdchod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditAdresaOdchod, "BButtonEditAdresaOdchod")
        Me.BButtonEditAdresaOdchod.MenuManager = Me.BarManagerEdit
        Me.BButtonEditAdresaOdchod.Name = "BButtonEditAdresaOdchod"
        Me.BButtonEditAdresaOdchod.NoUpAndDown = True
        Me.BButtonEditAdresaOdchod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditAdresaOdchod.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BButtonEditAdresaOdchod.SelectedPlaceId = Nothing
        Me.BButtonEditAdresaOdchod.StyleController = Me.BLayoutControl1
        '
        'bDateEditPrichodStart
        '
        resources.ApplyResources(Me.bDateEditPrichodStart, "bDateEditPrichodStart")
        Me.bDateEditPrichodStart.EnterIndex = 0
        Me.bDateEditPrichodStart.EnterMoveNextControl = True
        Me.bDateEditPrichodStart.EnterStop = False
        Me.bDateEditPrichodStart.HodnotaAutomatickyPamatat = False
        Me.bDateEditPrichodStart.MenuManager = Me.BarManagerEdit
        Me.bDateEditPrichodStart.Name = "bDateEditPrichodStart"
        Me.bDateEditPrichodStart.NoUpAndDown = True
        CType(Me.bDateEditPrichodStart.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditPrichodStart.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEditPrichodStart.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.bDateEditPrichodStart.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditPrichodStart.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditPrichodStart.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditPrichodStart.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditPrichodStart.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditPrichodStart.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy HH:mm"
        Me.bDateEditPrichodStart.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditPrichodStart.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.bDateEditPrichodStart.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditPrichodStart.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.bDateEditPrichodStart.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.bDateEditPrichodStart.Properties.MaskSettings.Set("mask", "ddd dd.MM.yyyy HH:mm")
        Me.bDateEditPrichodStart.Properties.ShowWeekNumbers = True
        CType(Me.bDateEditPrichodStart.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).UseMaskAsDisplayFormat = CType(resources.GetObject("bDateEditPrichodStart.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.bDateEditPrichodStart.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditPrichodStart.StyleController = Me.BLayoutControl1
        '
        'bDateEditOdchodCiel
        '
        resources.ApplyResources(Me.bDateEditOdchodCiel, "bDateEditOdchodCiel")
        Me.bDateEditOdchodCiel.EnterIndex = 0
        Me.bDateEditOdchodCiel.EnterMoveNextControl = True
        Me.bDateEditOdchodCiel.EnterStop = False
        Me.bDateEditOdchodCiel.HodnotaAutomatickyPamatat = False
        Me.bDateEditOdchodCiel.MenuManager = Me.BarManagerEdit
        Me.bDateEditOdchodCiel.Name = "bDateEditOdchodCiel"
        Me.bDateEditOdchodCiel.NoUpAndDown = True
        CType(Me.bDateEditOdchodCiel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditOdchodCiel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEditOdchodCiel.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.bDateEditOdchodCiel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditOdchodCiel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditOdchodCiel.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditOdchodCiel.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditOdchodCiel.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditOdchodCiel.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy HH:mm"
        Me.bDateEditOdchodCiel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditOdchodCiel.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.bDateEditOdchodCiel.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditOdchodCiel.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.bDateEditOdchodCiel.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.bDateEditOdchodCiel.Properties.MaskSettings.Set("mask", "ddd dd.MM.yyyy HH:mm")
        Me.bDateEditOdchodCiel.Properties.ShowWeekNumbers = True
        CType(Me.bDateEditOdchodCiel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).UseMaskAsDisplayFormat = CType(resources.GetObject("bDateEditOdchodCiel.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.bDateEditOdchodCiel.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditOdchodCiel.StyleController = Me.BLayoutControl1
        '
        'bDateEditPrichodCiel
        '
        resources.ApplyResources(Me.bDateEditPrichodCiel, "bDateEditPrichodCiel")
        Me.bDateEditPrichodCiel.EnterIndex = 0
        Me.bDateEditPrichodCiel.EnterMoveNextControl = True
        Me.bDateEditPrichodCiel.EnterStop = False
        Me.bDateEditPrichodCiel.HodnotaAutomatickyPamatat = False
        Me.bDateEditPrichodCiel.MenuManager = Me.BarManagerEdit
        Me.bDateEditPrichodCiel.Name = "bDateEditPrichodCiel"
        Me.bDateEditPrichodCiel.NoUpAndDown = True
        CType(Me.bDateEditPrichodCiel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditPrichodCiel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEditPrichodCiel.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.bDateEditPrichodCiel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditPrichodCiel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditPrichodCiel.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditPrichodCiel.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditPrichodCiel.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditPrichodCiel.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy HH:mm"
        Me.bDateEditPrichodCiel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditPrichodCiel.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.bDateEditPrichodCiel.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditPrichodCiel.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.bDateEditPrichodCiel.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.bDateEditPrichodCiel.Properties.MaskSettings.Set("mask", "ddd dd.MM.yyyy HH:mm")
        Me.bDateEditPrichodCiel.Properties.ShowWeekNumbers = True
        CType(Me.bDateEditPrichodCiel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).UseMaskAsDisplayFormat = CType(resources.GetObject("bDateEditPrichodCiel.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.bDateEditPrichodCiel.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditPrichodCiel.StyleController = Me.BLayoutControl1
        '
        'bDateEditOdchodStart
        '
        resources.ApplyResources(Me.bDateEditOdchodStart, "bDateEditOdchodStart")
        Me.bDateEditOdchodStart.EnterIndex = 0
        Me.bDateEditOdchodStart.EnterMoveNextControl = True
        Me.bDateEditOdchodStart.EnterStop = False
        Me.bDateEditOdchodStart.HodnotaAutomatickyPamatat = False
        Me.bDateEditOdchodStart.MenuManager = Me.BarManagerEdit
        Me.bDateEditOdchodStart.Name = "bDateEditOdchodStart"
        Me.bDateEditOdchodStart.NoUpAndDown = True
        CType(Me.bDateEditOdchodStart.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditOdchodStart.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEditOdchodStart.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.bDateEditOdchodStart.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditOdchodStart.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditOdchodStart.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditOdchodStart.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditOdchodStart.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditOdchodStart.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy HH:mm"
        Me.bDateEditOdchodStart.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditOdchodStart.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.bDateEditOdchodStart.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditOdchodStart.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.bDateEditOdchodStart.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.bDateEditOdchodStart.Properties.MaskSettings.Set("mask", "ddd dd.MM.yyyy HH:mm")
        Me.bDateEditOdchodStart.Properties.ShowWeekNumbers = True
        CType(Me.bDateEditOdchodStart.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).UseMaskAsDisplayFormat = CType(resources.GetObject("bDateEditOdchodStart.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.bDateEditOdchodStart.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditOdchodStart.StyleController = Me.BLayoutControl1
        '
        'BTextEditKmSpolu
        '
        Me.BTextEditKmSpolu.EnterIndex = 0
        Me.BTextEditKmSpolu.EnterMoveNextControl = True
        Me.BTextEditKmSpolu.EnterStop = False
        Me.BTextEditKmSpolu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKmSpolu, "BTextEditKmSpolu")
        Me.BTextEditKmSpolu.MenuManager = Me.BarManagerEdit
        Me.BTextEditKmSpolu.Name = "BTextEditKmSpolu"
        Me.BTextEditKmSpolu.NoUpAndDown = True
        Me.BTextEditKmSpolu.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditKmSpolu.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditKmSpolu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKmSpolu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKmSpolu.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEditKmSpolu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditKmSpolu.Properties.EditFormat.FormatString = "n0"
        Me.BTextEditKmSpolu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditKmSpolu.Properties.Mask.EditMask = resources.GetString("BTextEditKmSpolu.Properties.Mask.EditMask")
        Me.BTextEditKmSpolu.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditKmSpolu.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditKmSpolu.ReadOnlyKeepNormalColors = True
        Me.BTextEditKmSpolu.StyleController = Me.BLayoutControl1
        '
        'BTextEditKmMesto
        '
        Me.BTextEditKmMesto.EnterIndex = 0
        Me.BTextEditKmMesto.EnterMoveNextControl = True
        Me.BTextEditKmMesto.EnterStop = False
        Me.BTextEditKmMesto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKmMesto, "BTextEditKmMesto")
        Me.BTextEditKmMesto.MenuManager = Me.BarManagerEdit
        Me.BTextEditKmMesto.Name = "BTextEditKmMesto"
        Me.BTextEditKmMesto.NoUpAndDown = True
        Me.BTextEditKmMesto.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditKmMesto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditKmMesto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKmMesto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKmMesto.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEditKmMesto.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditKmMesto.Properties.EditFormat.FormatString = "n0"
        Me.BTextEditKmMesto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditKmMesto.Properties.Mask.EditMask = resources.GetString("BTextEditKmMesto.Properties.Mask.EditMask")
        Me.BTextEditKmMesto.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditKmMesto.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditKmMesto.ReadOnlyKeepNormalColors = True
        Me.BTextEditKmMesto.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoPrichodMesto
        '
        Me.BLookUpEditXnoPrichodMesto.DajLenPrezeranie = False
        Me.BLookUpEditXnoPrichodMesto.DetailMember = Nothing
        Me.BLookUpEditXnoPrichodMesto.EditValueObject = Nothing
        Me.BLookUpEditXnoPrichodMesto.EnterIndex = 0
        Me.BLookUpEditXnoPrichodMesto.EnterMoveNextControl = True
        Me.BLookUpEditXnoPrichodMesto.EnterStop = False
        LookUpEditFunkcie4.LookUpEdit = Nothing
        Me.BLookUpEditXnoPrichodMesto.Funkcie = LookUpEditFunkcie4
        Me.BLookUpEditXnoPrichodMesto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoPrichodMesto, "BLookUpEditXnoPrichodMesto")
        Me.BLookUpEditXnoPrichodMesto.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPrichodMesto.Name = "BLookUpEditXnoPrichodMesto"
        Me.BLookUpEditXnoPrichodMesto.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPrichodMesto.NoUpAndDown = True
        Me.BLookUpEditXnoPrichodMesto.ParentObject = Nothing
        CType(Me.BLookUpEditXnoPrichodMesto.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoPrichodMesto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoPrichodMesto.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditXnoPrichodMesto.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPrichodMesto.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoPrichodMesto.Properties.NullText = resources.GetString("BLookUpEditXnoPrichodMesto.Properties.NullText")
        Me.BLookUpEditXnoPrichodMesto.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPrichodMesto.VypniEditTlacitka = False
        Me.BLookUpEditXnoPrichodMesto.VypniGridTlacitko = False
        Me.BLookUpEditXnoPrichodMesto.VypniNovy = False
        Me.BLookUpEditXnoPrichodMesto.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoOdchodMesto
        '
        Me.BLookUpEditXnoOdchodMesto.DajLenPrezeranie = False
        Me.BLookUpEditXnoOdchodMesto.DetailMember = Nothing
        Me.BLookUpEditXnoOdchodMesto.EditValueObject = Nothing
        Me.BLookUpEditXnoOdchodMesto.EnterIndex = 0
        Me.BLookUpEditXnoOdchodMesto.EnterMoveNextControl = True
        Me.BLookUpEditXnoOdchodMesto.EnterStop = False
        LookUpEditFunkcie3.LookUpEdit = Nothing
        Me.BLookUpEditXnoOdchodMesto.Funkcie = LookUpEditFunkcie3
        Me.BLookUpEditXnoOdchodMesto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoOdchodMesto, "BLookUpEditXnoOdchodMesto")
        Me.BLookUpEditXnoOdchodMesto.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoOdchodMesto.Name = "BLookUpEditXnoOdchodMesto"
        Me.BLookUpEditXnoOdchodMesto.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoOdchodMesto.NoUpAndDown = True
        Me.BLookUpEditXnoOdchodMesto.ParentObject = Nothing
        CType(Me.BLookUpEditXnoOdchodMesto.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoOdchodMesto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoOdchodMesto.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditXnoOdchodMesto.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoOdchodMesto.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoOdchodMesto.Properties.NullText = resources.GetString("BLookUpEditXnoOdchodMesto.Properties.NullText")
        Me.BLookUpEditXnoOdchodMesto.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoOdchodMesto.VypniEditTlacitka = False
        Me.BLookUpEditXnoOdchodMesto.VypniGridTlacitko = False
        Me.BLookUpEditXnoOdchodMesto.VypniNovy = False
        Me.BLookUpEditXnoOdchodMesto.VypniTriBodkyTlacitka = False
        '
        'bDateEditPrichodCas
        '
        resources.ApplyResources(Me.bDateEditPrichodCas, "bDateEditPrichodCas")
        Me.bDateEditPrichodCas.EnterIndex = 0
        Me.bDateEditPrichodCas.EnterMoveNextControl = True
        Me.bDateEditPrichodCas.EnterStop = False
        Me.bDateEditPrichodCas.HodnotaAutomatickyPamatat = False
        Me.bDateEditPrichodCas.MenuManager = Me.BarManagerEdit
        Me.bDateEditPrichodCas.Name = "bDateEditPrichodCas"
        Me.bDateEditPrichodCas.NoUpAndDown = True
        CType(Me.bDateEditPrichodCas.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditPrichodCas.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEditPrichodCas.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.bDateEditPrichodCas.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditPrichodCas.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditPrichodCas.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditPrichodCas.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditPrichodCas.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditPrichodCas.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy HH:mm"
        Me.bDateEditPrichodCas.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditPrichodCas.Properties.EditFormat.FormatString = "g"
        Me.bDateEditPrichodCas.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditPrichodCas.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.bDateEditPrichodCas.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.bDateEditPrichodCas.Properties.MaskSettings.Set("mask", "dd.MM.yyyy HH:mm")
        Me.bDateEditPrichodCas.Properties.ShowWeekNumbers = True
        CType(Me.bDateEditPrichodCas.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).UseMaskAsDisplayFormat = CType(resources.GetObject("bDateEditPrichodCas.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.bDateEditPrichodCas.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditPrichodCas.StyleController = Me.BLayoutControl1
        '
        'bDateEditOdchodCas
        '
        resources.ApplyResources(Me.bDateEditOdchodCas, "bDateEditOdchodCas")
        Me.bDateEditOdchodCas.EnterIndex = 0
        Me.bDateEditOdchodCas.EnterMoveNextControl = True
        Me.bDateEditOdchodCas.EnterStop = False
        Me.bDateEditOdchodCas.HodnotaAutomatickyPamatat = False
        Me.bDateEditOdchodCas.MenuManager = Me.BarManagerEdit
        Me.bDateEditOdchodCas.Name = "bDateEditOdchodCas"
        Me.bDateEditOdchodCas.NoUpAndDown = True
        CType(Me.bDateEditOdchodCas.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditOdchodCas.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEditOdchodCas.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.bDateEditOdchodCas.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditOdchodCas.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditOdchodCas.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditOdchodCas.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditOdchodCas.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditOdchodCas.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy HH:mm"
        Me.bDateEditOdchodCas.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditOdchodCas.Properties.EditFormat.FormatString = "g"
        Me.bDateEditOdchodCas.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditOdchodCas.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.bDateEditOdchodCas.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.bDateEditOdchodCas.Properties.MaskSettings.Set("mask", "dd.MM.yyyy HH:mm")
        Me.bDateEditOdchodCas.Properties.ShowWeekNumbers = True
        CType(Me.bDateEditOdchodCas.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).UseMaskAsDisplayFormat = CType(resources.GetObject("bDateEditOdchodCas.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.bDateEditOdchodCas.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditOdchodCas.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoVozidlo
        '
        Me.BLookUpEditXnoVozidlo.DajLenPrezeranie = False
        Me.BLookUpEditXnoVozidlo.DetailMember = Nothing
        Me.BLookUpEditXnoVozidlo.EditValueObject = Nothing
        Me.BLookUpEditXnoVozidlo.EnterIndex = 0
        Me.BLookUpEditXnoVozidlo.EnterMoveNextControl = True
        Me.BLookUpEditXnoVozidlo.EnterStop = False
        LookUpEditFunkcie6.LookUpEdit = Nothing
        Me.BLookUpEditXnoVozidlo.Funkcie = LookUpEditFunkcie6
        Me.BLookUpEditXnoVozidlo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoVozidlo, "BLookUpEditXnoVozidlo")
        Me.BLookUpEditXnoVozidlo.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVozidlo.Name = "BLookUpEditXnoVozidlo"
        Me.BLookUpEditXnoVozidlo.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVozidlo.NoUpAndDown = True
        Me.BLookUpEditXnoVozidlo.ParentObject = Nothing
        CType(Me.BLookUpEditXnoVozidlo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoVozidlo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoVozidlo.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditXnoVozidlo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoVozidlo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoVozidlo.Properties.NullText = resources.GetString("BLookUpEditXnoVozidlo.Properties.NullText")
        Me.BLookUpEditXnoVozidlo.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVozidlo.VypniEditTlacitka = False
        Me.BLookUpEditXnoVozidlo.VypniGridTlacitko = False
        Me.BLookUpEditXnoVozidlo.VypniNovy = False
        Me.BLookUpEditXnoVozidlo.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoSposobDopravy
        '
        Me.BLookUpEditXnoSposobDopravy.DajLenPrezeranie = False
        Me.BLookUpEditXnoSposobDopravy.DetailMember = Nothing
        Me.BLookUpEditXnoSposobDopravy.EditValueObject = Nothing
        Me.BLookUpEditXnoSposobDopravy.EnterIndex = 0
        Me.BLookUpEditXnoSposobDopravy.EnterMoveNextControl = True
        Me.BLookUpEditXnoSposobDopravy.EnterStop = False
        LookUpEditFunkcie7.LookUpEdit = Nothing
        Me.BLookUpEditXnoSposobDopravy.Funkcie = LookUpEditFunkcie7
        Me.BLookUpEditXnoSposobDopravy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoSposobDopravy, "BLookUpEditXnoSposobDopravy")
        Me.BLookUpEditXnoSposobDopravy.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoSposobDopravy.Name = "BLookUpEditXnoSposobDopravy"
        Me.BLookUpEditXnoSposobDopravy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoSposobDopravy.NoUpAndDown = True
        Me.BLookUpEditXnoSposobDopravy.ParentObject = Nothing
        CType(Me.BLookUpEditXnoSposobDopravy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoSposobDopravy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoSposobDopravy.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditXnoSposobDopravy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoSposobDopravy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoSposobDopravy.Properties.NullText = resources.GetString("BLookUpEditXnoSposobDopravy.Properties.NullText")
        Me.BLookUpEditXnoSposobDopravy.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSposobDopravy.VypniEditTlacitka = False
        Me.BLookUpEditXnoSposobDopravy.VypniGridTlacitko = False
        Me.BLookUpEditXnoSposobDopravy.VypniNovy = False
        Me.BLookUpEditXnoSposobDopravy.VypniTriBodkyTlacitka = False
        '
        'LayoutControlItemNahradVlVozidlo
        '
        Me.LayoutControlItemNahradVlVozidlo.Control = Me.BTextEditNahradVlVozidlo
        resources.ApplyResources(Me.LayoutControlItemNahradVlVozidlo, "LayoutControlItemNahradVlVozidlo")
        Me.LayoutControlItemNahradVlVozidlo.Location = New System.Drawing.Point(0, 237)
        Me.LayoutControlItemNahradVlVozidlo.Name = "LayoutControlItemNahradVlVozidlo"
        Me.LayoutControlItemNahradVlVozidlo.Size = New System.Drawing.Size(285, 30)
        Me.LayoutControlItemNahradVlVozidlo.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItemNahradaPhm
        '
        Me.LayoutControlItemNahradaPhm.Control = Me.BTextEditNahradaPhm
        resources.ApplyResources(Me.LayoutControlItemNahradaPhm, "LayoutControlItemNahradaPhm")
        Me.LayoutControlItemNahradaPhm.Location = New System.Drawing.Point(0, 237)
        Me.LayoutControlItemNahradaPhm.Name = "LayoutControlItemNahradaPhm"
        Me.LayoutControlItemNahradaPhm.Size = New System.Drawing.Size(677, 30)
        Me.LayoutControlItemNahradaPhm.TextSize = New System.Drawing.Size(116, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BDateEditOdchodDatum
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(178, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(78, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTimeEditOdchodCas
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(238, 30)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'LayoutControlItemOdchodMesto
        '
        Me.LayoutControlItemOdchodMesto.Control = Me.BLookUpEditXnoOdchodMesto
        resources.ApplyResources(Me.LayoutControlItemOdchodMesto, "LayoutControlItemOdchodMesto")
        Me.LayoutControlItemOdchodMesto.Location = New System.Drawing.Point(270, 0)
        Me.LayoutControlItemOdchodMesto.Name = "LayoutControlItemOdchodMesto"
        Me.LayoutControlItemOdchodMesto.Size = New System.Drawing.Size(301, 30)
        Me.LayoutControlItemOdchodMesto.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItemPrichodMesto
        '
        Me.LayoutControlItemPrichodMesto.Control = Me.BLookUpEditXnoPrichodMesto
        resources.ApplyResources(Me.LayoutControlItemPrichodMesto, "LayoutControlItemPrichodMesto")
        Me.LayoutControlItemPrichodMesto.Location = New System.Drawing.Point(270, 0)
        Me.LayoutControlItemPrichodMesto.Name = "LayoutControlItemPrichodMesto"
        Me.LayoutControlItemPrichodMesto.Size = New System.Drawing.Size(301, 30)
        Me.LayoutControlItemPrichodMesto.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditXnoMestoStart
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(277, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(277, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditXnoMestoCiel
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(277, 70)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(277, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditXnoMestoCielSC
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(285, 110)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(286, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemSposobDopravy, Me.EmptySpaceItem1, Me.LayoutControlItemKmMesto, Me.LayoutControlItemKmSpolu, Me.LayoutControlItemVozidlo, Me.TabbedControlGroupSposobZapisu, Me.EmptySpaceItem4, Me.BLayoutControlItem9, Me.BLayoutControlItem10})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(577, 285)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemSposobDopravy
        '
        Me.LayoutControlItemSposobDopravy.Control = Me.BLookUpEditXnoSposobDopravy
        resources.ApplyResources(Me.LayoutControlItemSposobDopravy, "LayoutControlItemSposobDopravy")
        Me.LayoutControlItemSposobDopravy.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemSposobDopravy.Name = "LayoutControlItemSposobDopravy"
        Me.LayoutControlItemSposobDopravy.Size = New System.Drawing.Size(314, 30)
        Me.LayoutControlItemSposobDopravy.TextSize = New System.Drawing.Size(121, 13)
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 237)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 48)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(577, 48)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemKmMesto
        '
        Me.LayoutControlItemKmMesto.Control = Me.BTextEditKmMesto
        resources.ApplyResources(Me.LayoutControlItemKmMesto, "LayoutControlItemKmMesto")
        Me.LayoutControlItemKmMesto.Location = New System.Drawing.Point(0, 163)
        Me.LayoutControlItemKmMesto.Name = "LayoutControlItemKmMesto"
        Me.LayoutControlItemKmMesto.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemKmMesto.Size = New System.Drawing.Size(289, 24)
        Me.LayoutControlItemKmMesto.TextSize = New System.Drawing.Size(121, 13)
        '
        'LayoutControlItemKmSpolu
        '
        Me.LayoutControlItemKmSpolu.Control = Me.BTextEditKmSpolu
        resources.ApplyResources(Me.LayoutControlItemKmSpolu, "LayoutControlItemKmSpolu")
        Me.LayoutControlItemKmSpolu.Location = New System.Drawing.Point(289, 163)
        Me.LayoutControlItemKmSpolu.Name = "LayoutControlItemKmSpolu"
        Me.LayoutControlItemKmSpolu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemKmSpolu.Size = New System.Drawing.Size(288, 24)
        Me.LayoutControlItemKmSpolu.TextSize = New System.Drawing.Size(121, 13)
        '
        'LayoutControlItemVozidlo
        '
        Me.LayoutControlItemVozidlo.Control = Me.BLookUpEditXnoVozidlo
        resources.ApplyResources(Me.LayoutControlItemVozidlo, "LayoutControlItemVozidlo")
        Me.LayoutControlItemVozidlo.Location = New System.Drawing.Point(314, 0)
        Me.LayoutControlItemVozidlo.Name = "LayoutControlItemVozidlo"
        Me.LayoutControlItemVozidlo.Size = New System.Drawing.Size(263, 30)
        Me.LayoutControlItemVozidlo.TextSize = New System.Drawing.Size(121, 13)
        '
        'TabbedControlGroupSposobZapisu
        '
        resources.ApplyResources(Me.TabbedControlGroupSposobZapisu, "TabbedControlGroupSposobZapisu")
        Me.TabbedControlGroupSposobZapisu.Location = New System.Drawing.Point(0, 30)
        Me.TabbedControlGroupSposobZapisu.Name = "TabbedControlGroupSposobZapisu"
        Me.TabbedControlGroupSposobZapisu.SelectedTabPage = Me.LayoutControlGroupJednymZapisom
        Me.TabbedControlGroupSposobZapisu.Size = New System.Drawing.Size(577, 133)
        Me.TabbedControlGroupSposobZapisu.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupJednoduchy, Me.LayoutControlGroupJednymZapisom})
        '
        'LayoutControlGroupJednymZapisom
        '
        resources.ApplyResources(Me.LayoutControlGroupJednymZapisom, "LayoutControlGroupJednymZapisom")
        Me.LayoutControlGroupJednymZapisom.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemOdchodStart, Me.LayoutControlItemPrichodCiel, Me.LayoutControlItemOdchodCiel, Me.LayoutControlItemPrichodStart, Me.EmptySpaceItem5, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7})
        Me.LayoutControlGroupJednymZapisom.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupJednymZapisom.Name = "LayoutControlGroupJednymZapisom"
        Me.LayoutControlGroupJednymZapisom.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupJednymZapisom.Size = New System.Drawing.Size(573, 106)
        '
        'LayoutControlItemOdchodStart
        '
        Me.LayoutControlItemOdchodStart.Control = Me.bDateEditOdchodStart
        resources.ApplyResources(Me.LayoutControlItemOdchodStart, "LayoutControlItemOdchodStart")
        Me.LayoutControlItemOdchodStart.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemOdchodStart.Name = "LayoutControlItemOdchodStart"
        Me.LayoutControlItemOdchodStart.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemOdchodStart.Size = New System.Drawing.Size(223, 24)
        Me.LayoutControlItemOdchodStart.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemOdchodStart.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItemOdchodStart.TextToControlDistance = 5
        '
        'LayoutControlItemPrichodCiel
        '
        Me.LayoutControlItemPrichodCiel.Control = Me.bDateEditPrichodCiel
        resources.ApplyResources(Me.LayoutControlItemPrichodCiel, "LayoutControlItemPrichodCiel")
        Me.LayoutControlItemPrichodCiel.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemPrichodCiel.Name = "LayoutControlItemPrichodCiel"
        Me.LayoutControlItemPrichodCiel.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemPrichodCiel.Size = New System.Drawing.Size(223, 24)
        Me.LayoutControlItemPrichodCiel.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemPrichodCiel.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItemPrichodCiel.TextToControlDistance = 5
        '
        'LayoutControlItemOdchodCiel
        '
        Me.LayoutControlItemOdchodCiel.Control = Me.bDateEditOdchodCiel
        resources.ApplyResources(Me.LayoutControlItemOdchodCiel, "LayoutControlItemOdchodCiel")
        Me.LayoutControlItemOdchodCiel.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemOdchodCiel.Name = "LayoutControlItemOdchodCiel"
        Me.LayoutControlItemOdchodCiel.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemOdchodCiel.Size = New System.Drawing.Size(223, 24)
        Me.LayoutControlItemOdchodCiel.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemOdchodCiel.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItemOdchodCiel.TextToControlDistance = 5
        '
        'LayoutControlItemPrichodStart
        '
        Me.LayoutControlItemPrichodStart.Control = Me.bDateEditPrichodStart
        resources.ApplyResources(Me.LayoutControlItemPrichodStart, "LayoutControlItemPrichodStart")
        Me.LayoutControlItemPrichodStart.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemPrichodStart.Name = "LayoutControlItemPrichodStart"
        Me.LayoutControlItemPrichodStart.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemPrichodStart.Size = New System.Drawing.Size(223, 24)
        Me.LayoutControlItemPrichodStart.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemPrichodStart.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItemPrichodStart.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(573, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BButtonEditAdresaOdchodJZ
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(223, 0)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(350, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(78, 13)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.ContentVertAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControlItem6.Control = Me.BButtonEditCielCestyJZ
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(223, 24)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(350, 48)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(78, 13)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BButtonEditAdresaPrichodJZ
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(223, 72)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(350, 24)
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(78, 13)
        Me.BLayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlGroupJednoduchy
        '
        resources.ApplyResources(Me.LayoutControlGroupJednoduchy, "LayoutControlGroupJednoduchy")
        Me.LayoutControlGroupJednoduchy.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPrichodCas, Me.EmptySpaceItem3, Me.LayoutControlItemOdchodCas, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem8})
        Me.LayoutControlGroupJednoduchy.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupJednoduchy.Name = "LayoutControlGroupJednoduchy"
        Me.LayoutControlGroupJednoduchy.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupJednoduchy.Size = New System.Drawing.Size(573, 106)
        '
        'LayoutControlItemPrichodCas
        '
        Me.LayoutControlItemPrichodCas.Control = Me.bDateEditPrichodCas
        resources.ApplyResources(Me.LayoutControlItemPrichodCas, "LayoutControlItemPrichodCas")
        Me.LayoutControlItemPrichodCas.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemPrichodCas.Name = "LayoutControlItemPrichodCas"
        Me.LayoutControlItemPrichodCas.Size = New System.Drawing.Size(194, 30)
        Me.LayoutControlItemPrichodCas.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemPrichodCas.TextSize = New System.Drawing.Size(50, 13)
        Me.LayoutControlItemPrichodCas.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 90)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 16)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 16)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(573, 16)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemOdchodCas
        '
        Me.LayoutControlItemOdchodCas.Control = Me.bDateEditOdchodCas
        resources.ApplyResources(Me.LayoutControlItemOdchodCas, "LayoutControlItemOdchodCas")
        Me.LayoutControlItemOdchodCas.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemOdchodCas.Name = "LayoutControlItemOdchodCas"
        Me.LayoutControlItemOdchodCas.Size = New System.Drawing.Size(194, 30)
        Me.LayoutControlItemOdchodCas.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemOdchodCas.TextSize = New System.Drawing.Size(50, 13)
        Me.LayoutControlItemOdchodCas.TextToControlDistance = 5
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BButtonEditAdresaOdchod
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(194, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(379, 30)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(78, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BButtonEditAdresaPrichod
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(194, 30)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(379, 30)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(78, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BLookUpEditXnoUcel
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(573, 30)
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(50, 13)
        Me.BLayoutControlItem8.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 211)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(577, 26)
        '
        'BCalcEditTachoZaciatok
        '
        Me.BCalcEditTachoZaciatok.EnterIndex = 0
        Me.BCalcEditTachoZaciatok.EnterStop = False
        Me.BCalcEditTachoZaciatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditTachoZaciatok, "BCalcEditTachoZaciatok")
        Me.BCalcEditTachoZaciatok.MenuManager = Me.BarManagerEdit
        Me.BCalcEditTachoZaciatok.Name = "BCalcEditTachoZaciatok"
        Me.BCalcEditTachoZaciatok.NemenitDisabledColor = False
        Me.BCalcEditTachoZaciatok.NezobrazovatKalkulacku = True
        Me.BCalcEditTachoZaciatok.NezobrazovatNulu = False
        Me.BCalcEditTachoZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditTachoZaciatok.StyleController = Me.BLayoutControl1
        Me.BCalcEditTachoZaciatok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCalcEditTachoZaciatok
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 187)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(289, 24)
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(121, 13)
        '
        'BCalcEditTachoKoniec
        '
        Me.BCalcEditTachoKoniec.EnterIndex = 0
        Me.BCalcEditTachoKoniec.EnterStop = False
        Me.BCalcEditTachoKoniec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditTachoKoniec, "BCalcEditTachoKoniec")
        Me.BCalcEditTachoKoniec.MenuManager = Me.BarManagerEdit
        Me.BCalcEditTachoKoniec.Name = "BCalcEditTachoKoniec"
        Me.BCalcEditTachoKoniec.NemenitDisabledColor = False
        Me.BCalcEditTachoKoniec.NezobrazovatKalkulacku = True
        Me.BCalcEditTachoKoniec.NezobrazovatNulu = False
        Me.BCalcEditTachoKoniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditTachoKoniec.StyleController = Me.BLayoutControl1
        Me.BCalcEditTachoKoniec.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCalcEditTachoKoniec
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(289, 187)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(288, 24)
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(121, 13)
        '
        'EditTrasa2
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditTrasa2"
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoUcel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditAdresaPrichodJZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditCielCestyJZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditAdresaOdchodJZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditOdchodCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOdchodDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOdchodDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNahradaPhm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNahradVlVozidlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoMestoCielSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoMestoCiel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoMestoStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditAdresaPrichod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditAdresaOdchod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditPrichodStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditPrichodStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditOdchodCiel.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditOdchodCiel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditPrichodCiel.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditPrichodCiel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditOdchodStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditOdchodStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKmSpolu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKmMesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPrichodMesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoOdchodMesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditPrichodCas.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditPrichodCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditOdchodCas.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditOdchodCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVozidlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSposobDopravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNahradVlVozidlo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNahradaPhm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOdchodMesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrichodMesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSposobDopravy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKmMesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKmSpolu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVozidlo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroupSposobZapisu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupJednymZapisom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOdchodStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrichodCiel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOdchodCiel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrichodStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupJednoduchy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrichodCas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOdchodCas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTachoZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTachoKoniec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
