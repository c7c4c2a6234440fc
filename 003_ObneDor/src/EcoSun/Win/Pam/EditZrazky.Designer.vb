Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditZrazky
    Inherits Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZrazky))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BCalcEditZrazkaAktualnyMesiac = New Fw.Win.bCalcEdit()
        Me.TabControlZrazky = New Fw.Win.bXtraTabControl()
        Me.tabPrilohy = New Fw.Win.bXtraTabPage()
        Me.tabHistoria = New Fw.Win.bXtraTabPage()
        Me.BTextEditPoradieRiadku = New Fw.Win.bTextEdit()
        Me.BTextEditPoradie = New Fw.Win.bTextEdit()
        Me.BCalcEditDohodaMesacne = New Fw.Win.bCalcEdit()
        Me.UPanelEditLabel1 = New Fw.Win.uPanelEditLabel()
        Me.CheckEditDocasnePozastavene = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditMesacnaZrazka = New DevExpress.XtraEditors.CheckEdit()
        Me.BDateEditZrazatDo = New Fw.Win.bDateEdit()
        Me.BDateEditDatumDorucenia = New Fw.Win.bDateEdit()
        Me.BLookUpEditXnoUcet = New Fw.Win.bLookUpEditXno()
        Me.BEnumGridLookUpEditDruhZrazky = New Fw.Win.bEnumGridLookUpEdit()
        Me.BTextEditSprava = New Fw.Win.bTextEdit()
        Me.BTextEditKonstantnySymbol = New Fw.Win.bTextEdit()
        Me.BTextEditVariabilnySymbol = New Fw.Win.bTextEdit()
        Me.BTextEditSpecifickySymbol = New Fw.Win.bTextEdit()
        Me.BCalcEditZostatok = New Fw.Win.bCalcEdit()
        Me.BCalcEditZrazene = New Fw.Win.bCalcEdit()
        Me.BCalcEditZrazka = New Fw.Win.bCalcEdit()
        Me.BCalcEditDlznaSuma = New Fw.Win.bCalcEdit()
        Me.BSearchLookUpEditVeritel = New Fw.Win.bSearchLookUpEditXno()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BEnumGridLookUpEditTypZrazky = New Fw.Win.bImageComboBoxEdit()
        Me.BTextEditPopis = New Fw.Win.bTextEdit()
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTypZrazky = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhZrazky = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPopis = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDlznaSuma = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVariabilnySymbol = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSprava = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKonstantnySymbol = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZrazatdo = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSpecifickySymbol = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDatumDorucenia = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZostatok = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZrazka = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZrazene = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemVeritel = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcet = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.lciZrazkaAktualnyMesiac = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New Fw.Win.bEmptySpaceItem()
        Me.BCalcEditSumaPovysCistyPrijem = New Fw.Win.bCalcEdit()
        Me.BLayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.BCheckEditSumaDBpovysCistyPrijem = New Fw.Win.bCheckEdit()
        Me.BLayoutControlItem5 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditZrazkaAktualnyMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControlZrazky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlZrazky.SuspendLayout()
        CType(Me.BTextEditPoradieRiadku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoradie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDohodaMesacne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditDocasnePozastavene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditMesacnaZrazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZrazatDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZrazatDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDorucenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDorucenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditDruhZrazky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSprava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKonstantnySymbol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVariabilnySymbol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSpecifickySymbol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZostatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZrazene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZrazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDlznaSuma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditVeritel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditTypZrazky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypZrazky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhZrazky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDlznaSuma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVariabilnySymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKonstantnySymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZrazatdo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSpecifickySymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatumDorucenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZostatok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZrazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZrazene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVeritel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciZrazkaAktualnyMesiac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaPovysCistyPrijem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSumaDBpovysCistyPrijem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSumaDBpovysCistyPrijem)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaPovysCistyPrijem)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZrazkaAktualnyMesiac)
        Me.BLayoutControl1.Controls.Add(Me.TabControlZrazky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoradieRiadku)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoradie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDohodaMesacne)
        Me.BLayoutControl1.Controls.Add(Me.UPanelEditLabel1)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditDocasnePozastavene)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditMesacnaZrazka)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZrazatDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumDorucenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUcet)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditDruhZrazky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSprava)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKonstantnySymbol)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVariabilnySymbol)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSpecifickySymbol)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZostatok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZrazene)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZrazka)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDlznaSuma)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditVeritel)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditTypZrazky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2})
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1132, 147, 583, 620)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditZrazkaAktualnyMesiac
        '
        Me.BCalcEditZrazkaAktualnyMesiac.EnterIndex = 0
        Me.BCalcEditZrazkaAktualnyMesiac.EnterStop = False
        Me.BCalcEditZrazkaAktualnyMesiac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZrazkaAktualnyMesiac, "BCalcEditZrazkaAktualnyMesiac")
        Me.BCalcEditZrazkaAktualnyMesiac.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZrazkaAktualnyMesiac.Name = "BCalcEditZrazkaAktualnyMesiac"
        Me.BCalcEditZrazkaAktualnyMesiac.NemenitDisabledColor = False
        Me.BCalcEditZrazkaAktualnyMesiac.NezobrazovatKalkulacku = True
        Me.BCalcEditZrazkaAktualnyMesiac.NezobrazovatNulu = False
        Me.BCalcEditZrazkaAktualnyMesiac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZrazkaAktualnyMesiac.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZrazkaAktualnyMesiac.StyleController = Me.BLayoutControl1
        Me.BCalcEditZrazkaAktualnyMesiac.ZobrazovatNulyZaDesCiarkou = False
        '
        'TabControlZrazky
        '
        Me.TabControlZrazky.AllowDrop = True
        resources.ApplyResources(Me.TabControlZrazky, "TabControlZrazky")
        Me.TabControlZrazky.Name = "TabControlZrazky"
        Me.TabControlZrazky.NoRestoreFromStorage = False
        Me.TabControlZrazky.SelectedTabPage = Me.tabPrilohy
        Me.TabControlZrazky.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPrilohy, Me.tabHistoria})
        Me.TabControlZrazky.TabStop = False
        '
        'tabPrilohy
        '
        Me.tabPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.tabPrilohy.Name = "tabPrilohy"
        Me.tabPrilohy.PageVisibleByUser = True
        Me.tabPrilohy.PageVisibleOnFirstStart = True
        Me.tabPrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPrilohy, "tabPrilohy")
        Me.tabPrilohy.Visibility = True
        '
        'tabHistoria
        '
        Me.tabHistoria.Name = "tabHistoria"
        Me.tabHistoria.PageVisibleByUser = True
        Me.tabHistoria.PageVisibleOnFirstStart = True
        Me.tabHistoria.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabHistoria, "tabHistoria")
        Me.tabHistoria.Visibility = True
        '
        'BTextEditPoradieRiadku
        '
        Me.BTextEditPoradieRiadku.EnterIndex = 0
        Me.BTextEditPoradieRiadku.EnterStop = False
        Me.BTextEditPoradieRiadku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoradieRiadku, "BTextEditPoradieRiadku")
        Me.BTextEditPoradieRiadku.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoradieRiadku.Name = "BTextEditPoradieRiadku"
        Me.BTextEditPoradieRiadku.NoUpAndDown = True
        Me.BTextEditPoradieRiadku.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoradieRiadku.StyleController = Me.BLayoutControl1
        '
        'BTextEditPoradie
        '
        Me.BTextEditPoradie.EnterIndex = 0
        Me.BTextEditPoradie.EnterStop = False
        Me.BTextEditPoradie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoradie, "BTextEditPoradie")
        Me.BTextEditPoradie.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoradie.Name = "BTextEditPoradie"
        Me.BTextEditPoradie.NoUpAndDown = True
        Me.BTextEditPoradie.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoradie.StyleController = Me.BLayoutControl1
        '
        'BCalcEditDohodaMesacne
        '
        Me.BCalcEditDohodaMesacne.EnterIndex = 0
        Me.BCalcEditDohodaMesacne.EnterStop = False
        Me.BCalcEditDohodaMesacne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDohodaMesacne, "BCalcEditDohodaMesacne")
        Me.BCalcEditDohodaMesacne.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDohodaMesacne.Name = "BCalcEditDohodaMesacne"
        Me.BCalcEditDohodaMesacne.NemenitDisabledColor = False
        Me.BCalcEditDohodaMesacne.NezobrazovatKalkulacku = True
        Me.BCalcEditDohodaMesacne.NezobrazovatNulu = False
        Me.BCalcEditDohodaMesacne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDohodaMesacne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDohodaMesacne.StyleController = Me.BLayoutControl1
        Me.BCalcEditDohodaMesacne.ZobrazovatNulyZaDesCiarkou = False
        '
        'UPanelEditLabel1
        '
        resources.ApplyResources(Me.UPanelEditLabel1, "UPanelEditLabel1")
        Me.UPanelEditLabel1.Name = "UPanelEditLabel1"
        '
        'CheckEditDocasnePozastavene
        '
        resources.ApplyResources(Me.CheckEditDocasnePozastavene, "CheckEditDocasnePozastavene")
        Me.CheckEditDocasnePozastavene.MenuManager = Me.BarManagerEdit
        Me.CheckEditDocasnePozastavene.Name = "CheckEditDocasnePozastavene"
        Me.CheckEditDocasnePozastavene.Properties.Caption = resources.GetString("CheckEditDocasnePozastavene.Properties.Caption")
        Me.CheckEditDocasnePozastavene.StyleController = Me.BLayoutControl1
        '
        'CheckEditMesacnaZrazka
        '
        resources.ApplyResources(Me.CheckEditMesacnaZrazka, "CheckEditMesacnaZrazka")
        Me.CheckEditMesacnaZrazka.MenuManager = Me.BarManagerEdit
        Me.CheckEditMesacnaZrazka.Name = "CheckEditMesacnaZrazka"
        Me.CheckEditMesacnaZrazka.Properties.Caption = resources.GetString("CheckEditMesacnaZrazka.Properties.Caption")
        Me.CheckEditMesacnaZrazka.StyleController = Me.BLayoutControl1
        '
        'BDateEditZrazatDo
        '
        resources.ApplyResources(Me.BDateEditZrazatDo, "BDateEditZrazatDo")
        Me.BDateEditZrazatDo.EnterIndex = 0
        Me.BDateEditZrazatDo.EnterMoveNextControl = True
        Me.BDateEditZrazatDo.EnterStop = False
        Me.BDateEditZrazatDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditZrazatDo.Name = "BDateEditZrazatDo"
        Me.BDateEditZrazatDo.NoUpAndDown = True
        Me.BDateEditZrazatDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZrazatDo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditZrazatDo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZrazatDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZrazatDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZrazatDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZrazatDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZrazatDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZrazatDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZrazatDo.Properties.Mask.EditMask = resources.GetString("BDateEditZrazatDo.Properties.Mask.EditMask")
        Me.BDateEditZrazatDo.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZrazatDo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZrazatDo.Properties.ShowWeekNumbers = True
        Me.BDateEditZrazatDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZrazatDo.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumDorucenia
        '
        resources.ApplyResources(Me.BDateEditDatumDorucenia, "BDateEditDatumDorucenia")
        Me.BDateEditDatumDorucenia.EnterIndex = 0
        Me.BDateEditDatumDorucenia.EnterMoveNextControl = True
        Me.BDateEditDatumDorucenia.EnterStop = False
        Me.BDateEditDatumDorucenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDorucenia.Name = "BDateEditDatumDorucenia"
        Me.BDateEditDatumDorucenia.NoUpAndDown = True
        Me.BDateEditDatumDorucenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumDorucenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumDorucenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumDorucenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDorucenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDorucenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumDorucenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDorucenia.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditDatumDorucenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumDorucenia.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditDatumDorucenia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumDorucenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumDorucenia.Properties.Mask.EditMask")
        Me.BDateEditDatumDorucenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumDorucenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumDorucenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumDorucenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumDorucenia.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoUcet
        '
        Me.BLookUpEditXnoUcet.DajLenPrezeranie = False
        Me.BLookUpEditXnoUcet.DetailMember = Nothing
        Me.BLookUpEditXnoUcet.EditValueObject = Nothing
        Me.BLookUpEditXnoUcet.EnterIndex = 0
        Me.BLookUpEditXnoUcet.EnterMoveNextControl = True
        Me.BLookUpEditXnoUcet.EnterStop = False
        Me.BLookUpEditXnoUcet.Funkcie = Nothing
        Me.BLookUpEditXnoUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoUcet, "BLookUpEditXnoUcet")
        Me.BLookUpEditXnoUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoUcet.Name = "BLookUpEditXnoUcet"
        Me.BLookUpEditXnoUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoUcet.NoUpAndDown = True
        Me.BLookUpEditXnoUcet.ParentObject = Nothing
        Me.BLookUpEditXnoUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUcet.Properties.NullText = resources.GetString("BLookUpEditXnoUcet.Properties.NullText")
        Me.BLookUpEditXnoUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUcet.VypniEditTlacitka = True
        Me.BLookUpEditXnoUcet.VypniGridTlacitko = True
        Me.BLookUpEditXnoUcet.VypniNovy = False
        Me.BLookUpEditXnoUcet.VypniTriBodkyTlacitka = True
        '
        'BEnumGridLookUpEditDruhZrazky
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditDruhZrazky, "BEnumGridLookUpEditDruhZrazky")
        Me.BEnumGridLookUpEditDruhZrazky.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditDruhZrazky.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditDruhZrazky.Name = "BEnumGridLookUpEditDruhZrazky"
        Me.BEnumGridLookUpEditDruhZrazky.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BEnumGridLookUpEditDruhZrazky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BEnumGridLookUpEditDruhZrazky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BEnumGridLookUpEditDruhZrazky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditDruhZrazky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditDruhZrazky.Properties.ImmediatePopup = True
        Me.BEnumGridLookUpEditDruhZrazky.Properties.NullText = resources.GetString("BEnumGridLookUpEditDruhZrazky.Properties.NullText")
        Me.BEnumGridLookUpEditDruhZrazky.StyleController = Me.BLayoutControl1
        '
        'BTextEditSprava
        '
        Me.BTextEditSprava.EnterIndex = 0
        Me.BTextEditSprava.EnterMoveNextControl = True
        Me.BTextEditSprava.EnterStop = False
        Me.BTextEditSprava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSprava, "BTextEditSprava")
        Me.BTextEditSprava.MenuManager = Me.BarManagerEdit
        Me.BTextEditSprava.Name = "BTextEditSprava"
        Me.BTextEditSprava.NoUpAndDown = True
        Me.BTextEditSprava.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSprava.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSprava.ReadOnlyKeepNormalColors = True
        Me.BTextEditSprava.StyleController = Me.BLayoutControl1
        '
        'BTextEditKonstantnySymbol
        '
        Me.BTextEditKonstantnySymbol.EnterIndex = 0
        Me.BTextEditKonstantnySymbol.EnterMoveNextControl = True
        Me.BTextEditKonstantnySymbol.EnterStop = False
        Me.BTextEditKonstantnySymbol.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKonstantnySymbol, "BTextEditKonstantnySymbol")
        Me.BTextEditKonstantnySymbol.MenuManager = Me.BarManagerEdit
        Me.BTextEditKonstantnySymbol.Name = "BTextEditKonstantnySymbol"
        Me.BTextEditKonstantnySymbol.NoUpAndDown = True
        Me.BTextEditKonstantnySymbol.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKonstantnySymbol.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKonstantnySymbol.ReadOnlyKeepNormalColors = True
        Me.BTextEditKonstantnySymbol.StyleController = Me.BLayoutControl1
        '
        'BTextEditVariabilnySymbol
        '
        Me.BTextEditVariabilnySymbol.EnterIndex = 0
        Me.BTextEditVariabilnySymbol.EnterMoveNextControl = True
        Me.BTextEditVariabilnySymbol.EnterStop = False
        Me.BTextEditVariabilnySymbol.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVariabilnySymbol, "BTextEditVariabilnySymbol")
        Me.BTextEditVariabilnySymbol.MenuManager = Me.BarManagerEdit
        Me.BTextEditVariabilnySymbol.Name = "BTextEditVariabilnySymbol"
        Me.BTextEditVariabilnySymbol.NoUpAndDown = True
        Me.BTextEditVariabilnySymbol.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVariabilnySymbol.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVariabilnySymbol.ReadOnlyKeepNormalColors = True
        Me.BTextEditVariabilnySymbol.StyleController = Me.BLayoutControl1
        '
        'BTextEditSpecifickySymbol
        '
        Me.BTextEditSpecifickySymbol.EnterIndex = 0
        Me.BTextEditSpecifickySymbol.EnterMoveNextControl = True
        Me.BTextEditSpecifickySymbol.EnterStop = False
        Me.BTextEditSpecifickySymbol.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSpecifickySymbol, "BTextEditSpecifickySymbol")
        Me.BTextEditSpecifickySymbol.MenuManager = Me.BarManagerEdit
        Me.BTextEditSpecifickySymbol.Name = "BTextEditSpecifickySymbol"
        Me.BTextEditSpecifickySymbol.NoUpAndDown = True
        Me.BTextEditSpecifickySymbol.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSpecifickySymbol.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSpecifickySymbol.ReadOnlyKeepNormalColors = True
        Me.BTextEditSpecifickySymbol.StyleController = Me.BLayoutControl1
        '
        'BCalcEditZostatok
        '
        Me.BCalcEditZostatok.EnterIndex = 0
        Me.BCalcEditZostatok.EnterMoveNextControl = True
        Me.BCalcEditZostatok.EnterStop = False
        Me.BCalcEditZostatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZostatok, "BCalcEditZostatok")
        Me.BCalcEditZostatok.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZostatok.Name = "BCalcEditZostatok"
        Me.BCalcEditZostatok.NemenitDisabledColor = False
        Me.BCalcEditZostatok.NezobrazovatKalkulacku = True
        Me.BCalcEditZostatok.NezobrazovatNulu = False
        Me.BCalcEditZostatok.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditZostatok.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditZostatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZostatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZostatok.Properties.Precision = 2
        Me.BCalcEditZostatok.Properties.ReadOnly = True
        Me.BCalcEditZostatok.StyleController = Me.BLayoutControl1
        Me.BCalcEditZostatok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZrazene
        '
        Me.BCalcEditZrazene.EnterIndex = 0
        Me.BCalcEditZrazene.EnterMoveNextControl = True
        Me.BCalcEditZrazene.EnterStop = False
        Me.BCalcEditZrazene.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZrazene, "BCalcEditZrazene")
        Me.BCalcEditZrazene.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZrazene.Name = "BCalcEditZrazene"
        Me.BCalcEditZrazene.NemenitDisabledColor = False
        Me.BCalcEditZrazene.NezobrazovatKalkulacku = True
        Me.BCalcEditZrazene.NezobrazovatNulu = False
        Me.BCalcEditZrazene.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditZrazene.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditZrazene.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZrazene.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZrazene.Properties.Precision = 2
        Me.BCalcEditZrazene.Properties.ReadOnly = True
        Me.BCalcEditZrazene.StyleController = Me.BLayoutControl1
        Me.BCalcEditZrazene.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZrazka
        '
        Me.BCalcEditZrazka.EnterIndex = 0
        Me.BCalcEditZrazka.EnterMoveNextControl = True
        Me.BCalcEditZrazka.EnterStop = False
        Me.BCalcEditZrazka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZrazka, "BCalcEditZrazka")
        Me.BCalcEditZrazka.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZrazka.Name = "BCalcEditZrazka"
        Me.BCalcEditZrazka.NemenitDisabledColor = False
        Me.BCalcEditZrazka.NezobrazovatKalkulacku = True
        Me.BCalcEditZrazka.NezobrazovatNulu = False
        Me.BCalcEditZrazka.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditZrazka.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditZrazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZrazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZrazka.Properties.Precision = 2
        Me.BCalcEditZrazka.Properties.ReadOnly = True
        Me.BCalcEditZrazka.StyleController = Me.BLayoutControl1
        Me.BCalcEditZrazka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDlznaSuma
        '
        Me.BCalcEditDlznaSuma.EnterIndex = 0
        Me.BCalcEditDlznaSuma.EnterMoveNextControl = True
        Me.BCalcEditDlznaSuma.EnterStop = False
        Me.BCalcEditDlznaSuma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDlznaSuma, "BCalcEditDlznaSuma")
        Me.BCalcEditDlznaSuma.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDlznaSuma.Name = "BCalcEditDlznaSuma"
        Me.BCalcEditDlznaSuma.NemenitDisabledColor = False
        Me.BCalcEditDlznaSuma.NezobrazovatKalkulacku = True
        Me.BCalcEditDlznaSuma.NezobrazovatNulu = False
        Me.BCalcEditDlznaSuma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDlznaSuma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDlznaSuma.Properties.Precision = 2
        Me.BCalcEditDlznaSuma.StyleController = Me.BLayoutControl1
        Me.BCalcEditDlznaSuma.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSearchLookUpEditVeritel
        '
        Me.BSearchLookUpEditVeritel.CriteriaIgnorovat = False
        Me.BSearchLookUpEditVeritel.DajLenPrezeranie = False
        Me.BSearchLookUpEditVeritel.DetailMember = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditVeritel, "BSearchLookUpEditVeritel")
        Me.BSearchLookUpEditVeritel.EditValueObject = Nothing
        Me.BSearchLookUpEditVeritel.EnterIndex = 0
        Me.BSearchLookUpEditVeritel.EnterMoveNextControl = True
        Me.BSearchLookUpEditVeritel.EnterStop = False
        Me.BSearchLookUpEditVeritel.Funkcie = Nothing
        Me.BSearchLookUpEditVeritel.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditVeritel.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditVeritel.Name = "BSearchLookUpEditVeritel"
        Me.BSearchLookUpEditVeritel.NoUpAndDown = True
        Me.BSearchLookUpEditVeritel.OknoZVonka = False
        Me.BSearchLookUpEditVeritel.ParentObject = Nothing
        Me.BSearchLookUpEditVeritel.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditVeritel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditVeritel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditVeritel.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditVeritel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditVeritel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditVeritel.Properties.NullText = resources.GetString("BSearchLookUpEditVeritel.Properties.NullText")
        Me.BSearchLookUpEditVeritel.Properties.PopupView = Me.GridView5
        Me.BSearchLookUpEditVeritel.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditVeritel.VypniEditTlacitka = False
        Me.BSearchLookUpEditVeritel.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditVeritel.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BEnumGridLookUpEditTypZrazky
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditTypZrazky, "BEnumGridLookUpEditTypZrazky")
        Me.BEnumGridLookUpEditTypZrazky.EnterIndex = 0
        Me.BEnumGridLookUpEditTypZrazky.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditTypZrazky.EnterStop = False
        Me.BEnumGridLookUpEditTypZrazky.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditTypZrazky.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditTypZrazky.Name = "BEnumGridLookUpEditTypZrazky"
        Me.BEnumGridLookUpEditTypZrazky.NoUpAndDown = True
        Me.BEnumGridLookUpEditTypZrazky.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BEnumGridLookUpEditTypZrazky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BEnumGridLookUpEditTypZrazky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BEnumGridLookUpEditTypZrazky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditTypZrazky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditTypZrazky.Properties.ImmediatePopup = True
        Me.BEnumGridLookUpEditTypZrazky.Properties.NullText = resources.GetString("BEnumGridLookUpEditTypZrazky.Properties.NullText")
        Me.BEnumGridLookUpEditTypZrazky.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditPoradie
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(10, 245)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(384, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(107, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditPoradieRiadku
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(10, 245)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(768, 30)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItemTypZrazky, Me.LayoutControlItemDruhZrazky, Me.LayoutControlItem3, Me.LayoutControlItem2, Me.LayoutControlItemPopis, Me.LayoutControlItemDlznaSuma, Me.LayoutControlItemVariabilnySymbol, Me.LayoutControlItemSprava, Me.LayoutControlItemKonstantnySymbol, Me.LayoutControlItemZrazatdo, Me.LayoutControlItemSpecifickySymbol, Me.LayoutControlItemDatumDorucenia, Me.LayoutControlItem7, Me.LayoutControlItemZostatok, Me.LayoutControlItemZrazka, Me.LayoutControlItemZrazene, Me.EmptySpaceItem6, Me.LayoutControlItemVeritel, Me.LayoutControlItemUcet, Me.EmptySpaceItem3, Me.EmptySpaceItem1, Me.EmptySpaceItem4, Me.BLayoutControlItem3, Me.lciZrazkaAktualnyMesiac, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.EmptySpaceItem5, Me.EmptySpaceItem7})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(788, 506)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelEditLabel1
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(10, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 34)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(394, 34)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(768, 34)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItemTypZrazky
        '
        Me.LayoutControlItemTypZrazky.Control = Me.BEnumGridLookUpEditTypZrazky
        resources.ApplyResources(Me.LayoutControlItemTypZrazky, "LayoutControlItemTypZrazky")
        Me.LayoutControlItemTypZrazky.Location = New System.Drawing.Point(10, 34)
        Me.LayoutControlItemTypZrazky.Name = "LayoutControlItemTypZrazky"
        Me.LayoutControlItemTypZrazky.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemTypZrazky.Size = New System.Drawing.Size(229, 24)
        Me.LayoutControlItemTypZrazky.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemTypZrazky.TextSize = New System.Drawing.Size(52, 13)
        Me.LayoutControlItemTypZrazky.TextToControlDistance = 5
        '
        'LayoutControlItemDruhZrazky
        '
        Me.LayoutControlItemDruhZrazky.Control = Me.BEnumGridLookUpEditDruhZrazky
        resources.ApplyResources(Me.LayoutControlItemDruhZrazky, "LayoutControlItemDruhZrazky")
        Me.LayoutControlItemDruhZrazky.Location = New System.Drawing.Point(239, 34)
        Me.LayoutControlItemDruhZrazky.Name = "LayoutControlItemDruhZrazky"
        Me.LayoutControlItemDruhZrazky.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemDruhZrazky.Size = New System.Drawing.Size(228, 24)
        Me.LayoutControlItemDruhZrazky.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemDruhZrazky.TextSize = New System.Drawing.Size(57, 13)
        Me.LayoutControlItemDruhZrazky.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.CheckEditDocasnePozastavene
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(10, 58)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(229, 24)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.CheckEditMesacnaZrazka
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(239, 58)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(269, 24)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItemPopis
        '
        Me.LayoutControlItemPopis.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItemPopis, "LayoutControlItemPopis")
        Me.LayoutControlItemPopis.Location = New System.Drawing.Point(10, 82)
        Me.LayoutControlItemPopis.Name = "LayoutControlItemPopis"
        Me.LayoutControlItemPopis.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemPopis.Size = New System.Drawing.Size(768, 24)
        Me.LayoutControlItemPopis.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItemDlznaSuma
        '
        Me.LayoutControlItemDlznaSuma.Control = Me.BCalcEditDlznaSuma
        resources.ApplyResources(Me.LayoutControlItemDlznaSuma, "LayoutControlItemDlznaSuma")
        Me.LayoutControlItemDlznaSuma.Location = New System.Drawing.Point(10, 116)
        Me.LayoutControlItemDlznaSuma.Name = "LayoutControlItemDlznaSuma"
        Me.LayoutControlItemDlznaSuma.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemDlznaSuma.Size = New System.Drawing.Size(324, 24)
        Me.LayoutControlItemDlznaSuma.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItemVariabilnySymbol
        '
        Me.LayoutControlItemVariabilnySymbol.Control = Me.BTextEditVariabilnySymbol
        resources.ApplyResources(Me.LayoutControlItemVariabilnySymbol, "LayoutControlItemVariabilnySymbol")
        Me.LayoutControlItemVariabilnySymbol.Location = New System.Drawing.Point(10, 198)
        Me.LayoutControlItemVariabilnySymbol.Name = "LayoutControlItemVariabilnySymbol"
        Me.LayoutControlItemVariabilnySymbol.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemVariabilnySymbol.Size = New System.Drawing.Size(231, 24)
        Me.LayoutControlItemVariabilnySymbol.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItemSprava
        '
        Me.LayoutControlItemSprava.Control = Me.BTextEditSprava
        resources.ApplyResources(Me.LayoutControlItemSprava, "LayoutControlItemSprava")
        Me.LayoutControlItemSprava.Location = New System.Drawing.Point(10, 222)
        Me.LayoutControlItemSprava.Name = "LayoutControlItemSprava"
        Me.LayoutControlItemSprava.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemSprava.Size = New System.Drawing.Size(768, 24)
        Me.LayoutControlItemSprava.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItemKonstantnySymbol
        '
        Me.LayoutControlItemKonstantnySymbol.Control = Me.BTextEditKonstantnySymbol
        resources.ApplyResources(Me.LayoutControlItemKonstantnySymbol, "LayoutControlItemKonstantnySymbol")
        Me.LayoutControlItemKonstantnySymbol.Location = New System.Drawing.Point(241, 198)
        Me.LayoutControlItemKonstantnySymbol.Name = "LayoutControlItemKonstantnySymbol"
        Me.LayoutControlItemKonstantnySymbol.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemKonstantnySymbol.Size = New System.Drawing.Size(237, 24)
        Me.LayoutControlItemKonstantnySymbol.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItemZrazatdo
        '
        Me.LayoutControlItemZrazatdo.Control = Me.BDateEditZrazatDo
        resources.ApplyResources(Me.LayoutControlItemZrazatdo, "LayoutControlItemZrazatdo")
        Me.LayoutControlItemZrazatdo.Location = New System.Drawing.Point(10, 140)
        Me.LayoutControlItemZrazatdo.Name = "LayoutControlItemZrazatdo"
        Me.LayoutControlItemZrazatdo.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemZrazatdo.Size = New System.Drawing.Size(324, 24)
        Me.LayoutControlItemZrazatdo.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItemSpecifickySymbol
        '
        Me.LayoutControlItemSpecifickySymbol.Control = Me.BTextEditSpecifickySymbol
        resources.ApplyResources(Me.LayoutControlItemSpecifickySymbol, "LayoutControlItemSpecifickySymbol")
        Me.LayoutControlItemSpecifickySymbol.Location = New System.Drawing.Point(478, 198)
        Me.LayoutControlItemSpecifickySymbol.Name = "LayoutControlItemSpecifickySymbol"
        Me.LayoutControlItemSpecifickySymbol.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemSpecifickySymbol.Size = New System.Drawing.Size(300, 24)
        Me.LayoutControlItemSpecifickySymbol.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItemDatumDorucenia
        '
        Me.LayoutControlItemDatumDorucenia.Control = Me.BDateEditDatumDorucenia
        resources.ApplyResources(Me.LayoutControlItemDatumDorucenia, "LayoutControlItemDatumDorucenia")
        Me.LayoutControlItemDatumDorucenia.Location = New System.Drawing.Point(467, 34)
        Me.LayoutControlItemDatumDorucenia.Name = "LayoutControlItemDatumDorucenia"
        Me.LayoutControlItemDatumDorucenia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemDatumDorucenia.Size = New System.Drawing.Size(311, 24)
        Me.LayoutControlItemDatumDorucenia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemDatumDorucenia.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItemDatumDorucenia.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditDohodaMesacne
        Me.LayoutControlItem7.Location = New System.Drawing.Point(334, 116)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(250, 24)
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(76, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        Me.LayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItemZostatok
        '
        Me.LayoutControlItemZostatok.Control = Me.BCalcEditZostatok
        resources.ApplyResources(Me.LayoutControlItemZostatok, "LayoutControlItemZostatok")
        Me.LayoutControlItemZostatok.Location = New System.Drawing.Point(584, 116)
        Me.LayoutControlItemZostatok.Name = "LayoutControlItemZostatok"
        Me.LayoutControlItemZostatok.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemZostatok.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItemZostatok.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemZostatok.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItemZostatok.TextToControlDistance = 5
        '
        'LayoutControlItemZrazka
        '
        Me.LayoutControlItemZrazka.Control = Me.BCalcEditZrazka
        resources.ApplyResources(Me.LayoutControlItemZrazka, "LayoutControlItemZrazka")
        Me.LayoutControlItemZrazka.Location = New System.Drawing.Point(334, 140)
        Me.LayoutControlItemZrazka.Name = "LayoutControlItemZrazka"
        Me.LayoutControlItemZrazka.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemZrazka.Size = New System.Drawing.Size(250, 24)
        Me.LayoutControlItemZrazka.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemZrazka.TextSize = New System.Drawing.Size(49, 13)
        Me.LayoutControlItemZrazka.TextToControlDistance = 5
        '
        'LayoutControlItemZrazene
        '
        Me.LayoutControlItemZrazene.Control = Me.BCalcEditZrazene
        resources.ApplyResources(Me.LayoutControlItemZrazene, "LayoutControlItemZrazene")
        Me.LayoutControlItemZrazene.Location = New System.Drawing.Point(584, 140)
        Me.LayoutControlItemZrazene.Name = "LayoutControlItemZrazene"
        Me.LayoutControlItemZrazene.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemZrazene.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItemZrazene.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemZrazene.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItemZrazene.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(10, 106)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(768, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemVeritel
        '
        Me.LayoutControlItemVeritel.Control = Me.BSearchLookUpEditVeritel
        resources.ApplyResources(Me.LayoutControlItemVeritel, "LayoutControlItemVeritel")
        Me.LayoutControlItemVeritel.Location = New System.Drawing.Point(10, 174)
        Me.LayoutControlItemVeritel.Name = "LayoutControlItemVeritel"
        Me.LayoutControlItemVeritel.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemVeritel.Size = New System.Drawing.Size(468, 24)
        Me.LayoutControlItemVeritel.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItemUcet
        '
        Me.LayoutControlItemUcet.Control = Me.BLookUpEditXnoUcet
        resources.ApplyResources(Me.LayoutControlItemUcet, "LayoutControlItemUcet")
        Me.LayoutControlItemUcet.Location = New System.Drawing.Point(478, 174)
        Me.LayoutControlItemUcet.Name = "LayoutControlItemUcet"
        Me.LayoutControlItemUcet.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemUcet.Size = New System.Drawing.Size(300, 24)
        Me.LayoutControlItemUcet.TextSize = New System.Drawing.Size(111, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(10, 164)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(768, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 270)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(778, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 270)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.TabControlZrazky
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 270)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(788, 236)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'lciZrazkaAktualnyMesiac
        '
        Me.lciZrazkaAktualnyMesiac.Control = Me.BCalcEditZrazkaAktualnyMesiac
        Me.lciZrazkaAktualnyMesiac.Location = New System.Drawing.Point(508, 58)
        Me.lciZrazkaAktualnyMesiac.Name = "lciZrazkaAktualnyMesiac"
        Me.lciZrazkaAktualnyMesiac.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciZrazkaAktualnyMesiac.Size = New System.Drawing.Size(270, 24)
        resources.ApplyResources(Me.lciZrazkaAktualnyMesiac, "lciZrazkaAktualnyMesiac")
        Me.lciZrazkaAktualnyMesiac.TextSize = New System.Drawing.Size(111, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(201, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(201, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(54, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 201)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(752, 32)
        '
        'BCalcEditSumaPovysCistyPrijem
        '
        Me.BCalcEditSumaPovysCistyPrijem.EnterIndex = 0
        Me.BCalcEditSumaPovysCistyPrijem.EnterStop = False
        Me.BCalcEditSumaPovysCistyPrijem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaPovysCistyPrijem, "BCalcEditSumaPovysCistyPrijem")
        Me.BCalcEditSumaPovysCistyPrijem.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumaPovysCistyPrijem.Name = "BCalcEditSumaPovysCistyPrijem"
        Me.BCalcEditSumaPovysCistyPrijem.NemenitDisabledColor = False
        Me.BCalcEditSumaPovysCistyPrijem.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaPovysCistyPrijem.NezobrazovatNulu = False
        Me.BCalcEditSumaPovysCistyPrijem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSumaPovysCistyPrijem.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaPovysCistyPrijem.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditSumaPovysCistyPrijem
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(10, 246)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(231, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(111, 13)
        '
        'BCheckEditSumaDBpovysCistyPrijem
        '
        Me.BCheckEditSumaDBpovysCistyPrijem.EnterIndex = 0
        Me.BCheckEditSumaDBpovysCistyPrijem.EnterStop = False
        Me.BCheckEditSumaDBpovysCistyPrijem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSumaDBpovysCistyPrijem, "BCheckEditSumaDBpovysCistyPrijem")
        Me.BCheckEditSumaDBpovysCistyPrijem.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSumaDBpovysCistyPrijem.Name = "BCheckEditSumaDBpovysCistyPrijem"
        Me.BCheckEditSumaDBpovysCistyPrijem.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditSumaDBpovysCistyPrijem.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditSumaDBpovysCistyPrijem
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(478, 246)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(206, 24)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(241, 246)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(237, 24)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(684, 246)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(94, 24)
        '
        'EditZrazky
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditZrazky.IconOptions.Icon"), System.Drawing.Icon)
        Me.LabelDisplayColumn = "Zamestnanec.CeleMeno"
        Me.LabelDisplayImage = CType(resources.GetObject("$this.LabelDisplayImage"), System.Drawing.Image)
        Me.Name = "EditZrazky"
        Me.RokVisible = True
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditZrazkaAktualnyMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControlZrazky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlZrazky.ResumeLayout(False)
        CType(Me.BTextEditPoradieRiadku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDohodaMesacne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditDocasnePozastavene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditMesacnaZrazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZrazatDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZrazatDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDorucenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDorucenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditDruhZrazky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSprava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKonstantnySymbol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVariabilnySymbol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSpecifickySymbol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZostatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZrazene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZrazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDlznaSuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditVeritel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditTypZrazky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypZrazky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhZrazky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDlznaSuma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVariabilnySymbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKonstantnySymbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZrazatdo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSpecifickySymbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatumDorucenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZostatok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZrazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZrazene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVeritel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciZrazkaAktualnyMesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaPovysCistyPrijem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSumaDBpovysCistyPrijem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditTypZrazky As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BSearchLookUpEditVeritel As Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BCalcEditDlznaSuma As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZrazka As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZostatok As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZrazene As Fw.Win.bCalcEdit
    Friend WithEvents BTextEditKonstantnySymbol As Fw.Win.bTextEdit
    Friend WithEvents BTextEditVariabilnySymbol As Fw.Win.bTextEdit
    Friend WithEvents BTextEditSpecifickySymbol As Fw.Win.bTextEdit
    Friend WithEvents BTextEditSprava As Fw.Win.bTextEdit
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BEnumGridLookUpEditDruhZrazky As Fw.Win.bEnumGridLookUpEdit
    Friend WithEvents BLookUpEditXnoUcet As Fw.Win.bLookUpEditXno
    Friend WithEvents BDateEditDatumDorucenia As Fw.Win.bDateEdit
    Friend WithEvents BDateEditZrazatDo As Fw.Win.bDateEdit
    Friend WithEvents CheckEditMesacnaZrazka As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditDocasnePozastavene As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UPanelEditLabel1 As Fw.Win.uPanelEditLabel
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDohodaMesacne As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemTypZrazky As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDruhZrazky As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPopis As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemVeritel As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDlznaSuma As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZostatok As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemVariabilnySymbol As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemSprava As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemKonstantnySymbol As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZrazatdo As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZrazka As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUcet As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZrazene As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemSpecifickySymbol As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDatumDorucenia As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditPoradieRiadku As Fw.Win.bTextEdit
    Friend WithEvents BTextEditPoradie As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents TabControlZrazky As Fw.Win.bXtraTabControl
    Friend WithEvents tabPrilohy As Fw.Win.bXtraTabPage
    Friend WithEvents tabHistoria As Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZrazkaAktualnyMesiac As Fw.Win.bCalcEdit
    Friend WithEvents lciZrazkaAktualnyMesiac As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditSumaDBpovysCistyPrijem As Fw.Win.bCheckEdit
    Friend WithEvents BCalcEditSumaPovysCistyPrijem As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
