Namespace EcoSun.Win.Esc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditTrasaZah2
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTrasaZah2))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BButtonEditGooglePlacesHranicnyPrechod = New ObneDor.Fw.Win.bButtonEditGooglePlaces()
        Me.BDateEditCasHranicPrechod = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditTachoKoniec = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditTachoZaciatok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BButtonEditGooglePlacesPrichod = New ObneDor.Fw.Win.bButtonEditGooglePlaces()
        Me.BButtonEditGooglePlacesOdchod = New ObneDor.Fw.Win.bButtonEditGooglePlaces()
        Me.BTextEditKmSpolu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKmMesto = New ObneDor.Fw.Win.bTextEdit()
        Me.bDateEditPrichodCas = New ObneDor.Fw.Win.bDateEdit()
        Me.bDateEditOdchodCas = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXpcVozidlo = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcSposobDopravy = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BButtonEditGooglePlacesHranicnyPrechod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditCasHranicPrechod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditCasHranicPrechod.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTachoKoniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTachoZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditGooglePlacesPrichod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditGooglePlacesOdchod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKmSpolu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKmMesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditPrichodCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditPrichodCas.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditOdchodCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditOdchodCas.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcVozidlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcSposobDopravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditGooglePlacesHranicnyPrechod)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditCasHranicPrechod)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTachoKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTachoZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditGooglePlacesPrichod)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditGooglePlacesOdchod)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKmSpolu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKmMesto)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditPrichodCas)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditOdchodCas)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcVozidlo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcSposobDopravy)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1011, 191, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BButtonEditGooglePlacesHranicnyPrechod
        '
        Me.BButtonEditGooglePlacesHranicnyPrechod.ApiKey = "YOUR_GOOGLE_API_KEY"
        Me.BButtonEditGooglePlacesHranicnyPrechod.EnterIndex = 0
        Me.BButtonEditGooglePlacesHranicnyPrechod.EnterStop = False
        Me.BButtonEditGooglePlacesHranicnyPrechod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditGooglePlacesHranicnyPrechod, "BButtonEditGooglePlacesHranicnyPrechod")
        Me.BButtonEditGooglePlacesHranicnyPrechod.MenuManager = Me.BarManagerEdit
        Me.BButtonEditGooglePlacesHranicnyPrechod.Name = "BButtonEditGooglePlacesHranicnyPrechod"
        Me.BButtonEditGooglePlacesHranicnyPrechod.NoUpAndDown = True
        Me.BButtonEditGooglePlacesHranicnyPrechod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditGooglePlacesHranicnyPrechod.SelectedPlaceId = Nothing
        Me.BButtonEditGooglePlacesHranicnyPrechod.StyleController = Me.BLayoutControl1
        '
        'BDateEditCasHranicPrechod
        '
        resources.ApplyResources(Me.BDateEditCasHranicPrechod, "BDateEditCasHranicPrechod")
        Me.BDateEditCasHranicPrechod.EnterIndex = 0
        Me.BDateEditCasHranicPrechod.EnterStop = False
        Me.BDateEditCasHranicPrechod.HodnotaAutomatickyPamatat = False
        Me.BDateEditCasHranicPrechod.MenuManager = Me.BarManagerEdit
        Me.BDateEditCasHranicPrechod.Name = "BDateEditCasHranicPrechod"
        Me.BDateEditCasHranicPrechod.NoUpAndDown = True
        Me.BDateEditCasHranicPrechod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditCasHranicPrechod.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditCasHranicPrechod.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditCasHranicPrechod.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditCasHranicPrechod.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.ClassicNew
        Me.BDateEditCasHranicPrechod.Properties.MaskSettings.Set("mask", "g")
        Me.BDateEditCasHranicPrechod.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditCasHranicPrechod.StyleController = Me.BLayoutControl1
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
        Me.BCalcEditTachoKoniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditTachoKoniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditTachoKoniec.StyleController = Me.BLayoutControl1
        Me.BCalcEditTachoKoniec.ZobrazovatNulyZaDesCiarkou = False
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
        Me.BCalcEditTachoZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditTachoZaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditTachoZaciatok.StyleController = Me.BLayoutControl1
        Me.BCalcEditTachoZaciatok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BButtonEditGooglePlacesPrichod
        '
        Me.BButtonEditGooglePlacesPrichod.ApiKey = "YOUR_GOOGLE_API_KEY"
        Me.BButtonEditGooglePlacesPrichod.EnterIndex = 0
        Me.BButtonEditGooglePlacesPrichod.EnterStop = False
        Me.BButtonEditGooglePlacesPrichod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditGooglePlacesPrichod, "BButtonEditGooglePlacesPrichod")
        Me.BButtonEditGooglePlacesPrichod.MenuManager = Me.BarManagerEdit
        Me.BButtonEditGooglePlacesPrichod.Name = "BButtonEditGooglePlacesPrichod"
        Me.BButtonEditGooglePlacesPrichod.NoUpAndDown = True
        Me.BButtonEditGooglePlacesPrichod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditGooglePlacesPrichod.SelectedPlaceId = Nothing
        Me.BButtonEditGooglePlacesPrichod.StyleController = Me.BLayoutControl1
        '
        'BButtonEditGooglePlacesOdchod
        '
        Me.BButtonEditGooglePlacesOdchod.ApiKey = "YOUR_GOOGLE_API_KEY"
        Me.BButtonEditGooglePlacesOdchod.EnterIndex = 0
        Me.BButtonEditGooglePlacesOdchod.EnterStop = False
        Me.BButtonEditGooglePlacesOdchod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditGooglePlacesOdchod, "BButtonEditGooglePlacesOdchod")
        Me.BButtonEditGooglePlacesOdchod.MenuManager = Me.BarManagerEdit
        Me.BButtonEditGooglePlacesOdchod.Name = "BButtonEditGooglePlacesOdchod"
        Me.BButtonEditGooglePlacesOdchod.NoUpAndDown = True
        Me.BButtonEditGooglePlacesOdchod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditGooglePlacesOdchod.SelectedPlaceId = Nothing
        Me.BButtonEditGooglePlacesOdchod.StyleController = Me.BLayoutControl1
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
        Me.BTextEditKmSpolu.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditKmSpolu.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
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
        Me.BTextEditKmMesto.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditKmMesto.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditKmMesto.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEditKmMesto.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditKmMesto.Properties.EditFormat.FormatString = "n0"
        Me.BTextEditKmMesto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditKmMesto.Properties.Mask.EditMask = resources.GetString("BTextEditKmMesto.Properties.Mask.EditMask")
        Me.BTextEditKmMesto.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditKmMesto.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditKmMesto.ReadOnlyKeepNormalColors = True
        Me.BTextEditKmMesto.StyleController = Me.BLayoutControl1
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
        Me.bDateEditPrichodCas.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditPrichodCas.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEditPrichodCas.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bDateEditPrichodCas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditPrichodCas.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditPrichodCas.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditPrichodCas.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.ClassicNew
        Me.bDateEditPrichodCas.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy HH:mm"
        Me.bDateEditPrichodCas.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditPrichodCas.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.bDateEditPrichodCas.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditPrichodCas.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.bDateEditPrichodCas.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.bDateEditPrichodCas.Properties.MaskSettings.Set("mask", "g")
        Me.bDateEditPrichodCas.Properties.ShowWeekNumbers = True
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
        Me.bDateEditOdchodCas.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditOdchodCas.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEditOdchodCas.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bDateEditOdchodCas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditOdchodCas.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditOdchodCas.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditOdchodCas.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.ClassicNew
        Me.bDateEditOdchodCas.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy HH:mm"
        Me.bDateEditOdchodCas.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditOdchodCas.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.bDateEditOdchodCas.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditOdchodCas.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.bDateEditOdchodCas.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.bDateEditOdchodCas.Properties.MaskSettings.Set("mask", "g")
        Me.bDateEditOdchodCas.Properties.ShowWeekNumbers = True
        Me.bDateEditOdchodCas.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditOdchodCas.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcVozidlo
        '
        Me.BLookUpEditXpcVozidlo.DajLenPrezeranie = False
        Me.BLookUpEditXpcVozidlo.EditValueObject = Nothing
        Me.BLookUpEditXpcVozidlo.EnterIndex = 0
        Me.BLookUpEditXpcVozidlo.EnterMoveNextControl = True
        Me.BLookUpEditXpcVozidlo.EnterStop = False
        Me.BLookUpEditXpcVozidlo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcVozidlo, "BLookUpEditXpcVozidlo")
        Me.BLookUpEditXpcVozidlo.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcVozidlo.Name = "BLookUpEditXpcVozidlo"
        Me.BLookUpEditXpcVozidlo.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcVozidlo.NoUpAndDown = True
        Me.BLookUpEditXpcVozidlo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcVozidlo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcVozidlo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcVozidlo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcVozidlo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcVozidlo.Properties.NullText = resources.GetString("BLookUpEditXpcVozidlo.Properties.NullText")
        Me.BLookUpEditXpcVozidlo.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcVozidlo.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcSposobDopravy
        '
        Me.BLookUpEditXpcSposobDopravy.DajLenPrezeranie = False
        Me.BLookUpEditXpcSposobDopravy.EditValueObject = Nothing
        Me.BLookUpEditXpcSposobDopravy.EnterIndex = 0
        Me.BLookUpEditXpcSposobDopravy.EnterMoveNextControl = True
        Me.BLookUpEditXpcSposobDopravy.EnterStop = False
        Me.BLookUpEditXpcSposobDopravy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcSposobDopravy, "BLookUpEditXpcSposobDopravy")
        Me.BLookUpEditXpcSposobDopravy.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcSposobDopravy.Name = "BLookUpEditXpcSposobDopravy"
        Me.BLookUpEditXpcSposobDopravy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcSposobDopravy.NoUpAndDown = True
        Me.BLookUpEditXpcSposobDopravy.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcSposobDopravy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcSposobDopravy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcSposobDopravy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcSposobDopravy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcSposobDopravy.Properties.NullText = resources.GetString("BLookUpEditXpcSposobDopravy.Properties.NullText")
        Me.BLookUpEditXpcSposobDopravy.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcSposobDopravy.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem7, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.BLayoutControlItem1, Me.EmptySpaceItem5, Me.BLayoutControlItem2, Me.EmptySpaceItem6, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.EmptySpaceItem8, Me.EmptySpaceItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.EmptySpaceItem9, Me.EmptySpaceItem7, Me.EmptySpaceItem10, Me.BLayoutControlItem7})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(554, 323)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXpcSposobDopravy
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(256, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(121, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXpcVozidlo
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(256, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(298, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(121, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.bDateEditOdchodCas
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(256, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(121, 13)
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 263)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(554, 60)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.bDateEditPrichodCas
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 175)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(256, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(121, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditKmMesto
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 209)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(256, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(121, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditKmSpolu
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(256, 209)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(223, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(121, 13)
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(554, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem3
        '
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 82)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(554, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BButtonEditGooglePlacesOdchod
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(554, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(121, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(256, 58)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(298, 24)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BButtonEditGooglePlacesPrichod
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 151)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(554, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(121, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(256, 175)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(298, 24)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditTachoZaciatok
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 233)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(256, 30)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(121, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditTachoKoniec
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(256, 233)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(223, 30)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(121, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 199)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(554, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem4
        '
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 140)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 11)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 11)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(554, 11)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BDateEditCasHranicPrechod
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 116)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(256, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(121, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BButtonEditGooglePlacesHranicnyPrechod
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 92)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(554, 24)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(121, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(479, 116)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(75, 24)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(479, 209)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(75, 24)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(479, 233)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(75, 30)
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BLabel1
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(256, 116)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(223, 24)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'EditTrasaZah2
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditTrasaZah2"
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BButtonEditGooglePlacesHranicnyPrechod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditCasHranicPrechod.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditCasHranicPrechod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTachoKoniec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTachoZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditGooglePlacesPrichod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditGooglePlacesOdchod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKmSpolu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKmMesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditPrichodCas.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditPrichodCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditOdchodCas.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditOdchodCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcVozidlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcSposobDopravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXpcSposobDopravy As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcVozidlo As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bDateEditOdchodCas As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents bDateEditPrichodCas As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKmSpolu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditKmMesto As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BButtonEditGooglePlacesPrichod As ObneDor.Fw.Win.bButtonEditGooglePlaces
    Friend WithEvents BButtonEditGooglePlacesOdchod As ObneDor.Fw.Win.bButtonEditGooglePlaces
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditTachoKoniec As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditTachoZaciatok As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditGooglePlacesHranicnyPrechod As ObneDor.Fw.Win.bButtonEditGooglePlaces
    Friend WithEvents BDateEditCasHranicPrechod As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
