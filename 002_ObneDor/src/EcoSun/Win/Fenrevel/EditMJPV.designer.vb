Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditMJPV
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMJPV))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditPlocha = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxEditHladina = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditZdavatObeMJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BButtonEditEANBalenia = New ObneDor.Fw.Win.bButtonEditEAN()
        Me.BSearchLookUpEditObal = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditKonstanta = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditFunkcia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BLookUpEditMJPV = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditReferencnaMJ = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BImageComboBoxUplatnitNa = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BRadioGroupCeny = New ObneDor.Fw.Win.bRadioGroup()
        Me.BCalcEditPrirazka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxZaok = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditCena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxTypCeny = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditHmotnost = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditObjem = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditMJPreStitky = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditPocetPreStitky = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemMJPV = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroupPrirazka = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.layPrirazka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZaokruhlenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpacePrirazka = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroupCena = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.layCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layTypCeny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpacePevnaCena = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemEAN = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layZadavatObeMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layStitkyReferencnaMJ = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layStitkyLabel = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layStitkyPocetJednotiek = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layCenovaHladina = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemPlocha = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditWebovyObchod = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditPlocha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditHladina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZdavatObeMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditEANBalenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditObal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKonstanta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditFunkcia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMJPV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditReferencnaMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxUplatnitNa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrirazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxZaok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxTypCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditObjem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMJPreStitky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPocetPreStitky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMJPV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPrirazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPrirazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZaokruhlenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpacePrirazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTypCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpacePevnaCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemEAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZadavatObeMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layStitkyReferencnaMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layStitkyLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layStitkyPocetJednotiek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCenovaHladina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPlocha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditWebovyObchod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Nothing
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditWebovyObchod)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlocha)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditHladina)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZdavatObeMJ)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditEANBalenia)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditObal)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKonstanta)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditFunkcia)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMJPV)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditReferencnaMJ)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxUplatnitNa)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupCeny)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrirazka)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxZaok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCena)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxTypCeny)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHmotnost)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditObjem)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxTyp)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMJPreStitky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPocetPreStitky)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(730, 265, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCalcEditPlocha
        '
        Me.BCalcEditPlocha.EnterIndex = 0
        Me.BCalcEditPlocha.EnterStop = False
        Me.BCalcEditPlocha.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPlocha, "BCalcEditPlocha")
        Me.BCalcEditPlocha.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlocha.Name = "BCalcEditPlocha"
        Me.BCalcEditPlocha.NemenitDisabledColor = False
        Me.BCalcEditPlocha.NezobrazovatKalkulacku = True
        Me.BCalcEditPlocha.NezobrazovatNulu = False
        Me.BCalcEditPlocha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPlocha.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPlocha.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlocha.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxEditHladina
        '
        Me.BImageComboBoxEditHladina.EnterIndex = 0
        Me.BImageComboBoxEditHladina.EnterStop = False
        Me.BImageComboBoxEditHladina.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditHladina, "BImageComboBoxEditHladina")
        Me.BImageComboBoxEditHladina.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditHladina.Name = "BImageComboBoxEditHladina"
        Me.BImageComboBoxEditHladina.NoUpAndDown = True
        Me.BImageComboBoxEditHladina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditHladina.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditHladina.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZdavatObeMJ
        '
        Me.BCheckEditZdavatObeMJ.EnterIndex = 0
        Me.BCheckEditZdavatObeMJ.EnterStop = False
        Me.BCheckEditZdavatObeMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZdavatObeMJ, "BCheckEditZdavatObeMJ")
        Me.BCheckEditZdavatObeMJ.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZdavatObeMJ.Name = "BCheckEditZdavatObeMJ"
        Me.BCheckEditZdavatObeMJ.Properties.Caption = resources.GetString("BCheckEditZdavatObeMJ.Properties.Caption")
        Me.BCheckEditZdavatObeMJ.StyleController = Me.BLayoutControl1
        '
        'BButtonEditEANBalenia
        '
        Me.BButtonEditEANBalenia.EnterIndex = 0
        Me.BButtonEditEANBalenia.EnterStop = False
        Me.BButtonEditEANBalenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditEANBalenia, "BButtonEditEANBalenia")
        Me.BButtonEditEANBalenia.MenuManager = Me.BarManagerEdit
        Me.BButtonEditEANBalenia.Name = "BButtonEditEANBalenia"
        Me.BButtonEditEANBalenia.NoUpAndDown = True
        Me.BButtonEditEANBalenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditEANBalenia.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditObal
        '
        Me.BSearchLookUpEditObal.CriteriaIgnorovat = False
        Me.BSearchLookUpEditObal.DajLenPrezeranie = False
        Me.BSearchLookUpEditObal.DetailMember = Nothing
        Me.BSearchLookUpEditObal.EditValueObject = Nothing
        Me.BSearchLookUpEditObal.EnterIndex = 0
        Me.BSearchLookUpEditObal.EnterMoveNextControl = True
        Me.BSearchLookUpEditObal.EnterStop = False
        Me.BSearchLookUpEditObal.Funkcie = Nothing
        Me.BSearchLookUpEditObal.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditObal.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditObal, "BSearchLookUpEditObal")
        Me.BSearchLookUpEditObal.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditObal.Name = "BSearchLookUpEditObal"
        Me.BSearchLookUpEditObal.NoUpAndDown = True
        Me.BSearchLookUpEditObal.OknoZVonka = False
        Me.BSearchLookUpEditObal.ParentObject = Nothing
        Me.BSearchLookUpEditObal.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditObal.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditObal.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditObal.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditObal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditObal.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditObal.Properties.NullText = resources.GetString("BSearchLookUpEditObal.Properties.NullText")
        Me.BSearchLookUpEditObal.Properties.PopupView = Me.GridView5
        Me.BSearchLookUpEditObal.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditObal.View = Nothing
        Me.BSearchLookUpEditObal.VypniEditTlacitka = False
        Me.BSearchLookUpEditObal.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditObal.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditKonstanta
        '
        Me.BCalcEditKonstanta.EnterIndex = 0
        Me.BCalcEditKonstanta.EnterStop = False
        Me.BCalcEditKonstanta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKonstanta, "BCalcEditKonstanta")
        Me.BCalcEditKonstanta.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKonstanta.Name = "BCalcEditKonstanta"
        Me.BCalcEditKonstanta.NemenitDisabledColor = False
        Me.BCalcEditKonstanta.NezobrazovatKalkulacku = True
        Me.BCalcEditKonstanta.NezobrazovatNulu = False
        Me.BCalcEditKonstanta.StyleController = Me.BLayoutControl1
        Me.BCalcEditKonstanta.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditFunkcia
        '
        Me.BLookUpEditFunkcia.EnterIndex = 0
        Me.BLookUpEditFunkcia.EnterMoveNextControl = True
        Me.BLookUpEditFunkcia.EnterStop = False
        Me.BLookUpEditFunkcia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditFunkcia, "BLookUpEditFunkcia")
        Me.BLookUpEditFunkcia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditFunkcia.Name = "BLookUpEditFunkcia"
        Me.BLookUpEditFunkcia.NoUpAndDown = True
        Me.BLookUpEditFunkcia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditFunkcia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditFunkcia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditFunkcia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditFunkcia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditFunkcia.Properties.NullText = resources.GetString("BLookUpEditFunkcia.Properties.NullText")
        Me.BLookUpEditFunkcia.StyleController = Me.BLayoutControl1
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'BLookUpEditMJPV
        '
        Me.BLookUpEditMJPV.DajLenPrezeranie = False
        Me.BLookUpEditMJPV.EditValueObject = Nothing
        Me.BLookUpEditMJPV.EnterIndex = 0
        Me.BLookUpEditMJPV.EnterMoveNextControl = True
        Me.BLookUpEditMJPV.EnterStop = False
        Me.BLookUpEditMJPV.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditMJPV, "BLookUpEditMJPV")
        Me.BLookUpEditMJPV.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditMJPV.Name = "BLookUpEditMJPV"
        Me.BLookUpEditMJPV.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMJPV.NoUpAndDown = True
        Me.BLookUpEditMJPV.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditMJPV.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditMJPV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditMJPV.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditMJPV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditMJPV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditMJPV.Properties.NullText = resources.GetString("BLookUpEditMJPV.Properties.NullText")
        Me.BLookUpEditMJPV.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMJPV.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditReferencnaMJ
        '
        Me.BLookUpEditReferencnaMJ.DajLenPrezeranie = False
        Me.BLookUpEditReferencnaMJ.EditValueObject = Nothing
        Me.BLookUpEditReferencnaMJ.EnterIndex = 0
        Me.BLookUpEditReferencnaMJ.EnterMoveNextControl = True
        Me.BLookUpEditReferencnaMJ.EnterStop = False
        Me.BLookUpEditReferencnaMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditReferencnaMJ, "BLookUpEditReferencnaMJ")
        Me.BLookUpEditReferencnaMJ.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditReferencnaMJ.Name = "BLookUpEditReferencnaMJ"
        Me.BLookUpEditReferencnaMJ.NoCriteriaAutoHodnota = False
        Me.BLookUpEditReferencnaMJ.NoUpAndDown = True
        Me.BLookUpEditReferencnaMJ.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditReferencnaMJ.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditReferencnaMJ.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditReferencnaMJ.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditReferencnaMJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditReferencnaMJ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditReferencnaMJ.Properties.NullText = resources.GetString("BLookUpEditReferencnaMJ.Properties.NullText")
        Me.BLookUpEditReferencnaMJ.StyleController = Me.BLayoutControl1
        Me.BLookUpEditReferencnaMJ.VypniTriBodkyTlacitka = True
        '
        'BImageComboBoxUplatnitNa
        '
        Me.BImageComboBoxUplatnitNa.EnterIndex = 0
        Me.BImageComboBoxUplatnitNa.EnterMoveNextControl = True
        Me.BImageComboBoxUplatnitNa.EnterStop = False
        Me.BImageComboBoxUplatnitNa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxUplatnitNa, "BImageComboBoxUplatnitNa")
        Me.BImageComboBoxUplatnitNa.Name = "BImageComboBoxUplatnitNa"
        Me.BImageComboBoxUplatnitNa.NoUpAndDown = True
        Me.BImageComboBoxUplatnitNa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxUplatnitNa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxUplatnitNa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxUplatnitNa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxUplatnitNa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxUplatnitNa.Properties.NullText = resources.GetString("BImageComboBoxUplatnitNa.Properties.NullText")
        Me.BImageComboBoxUplatnitNa.StyleController = Me.BLayoutControl1
        '
        'BRadioGroupCeny
        '
        resources.ApplyResources(Me.BRadioGroupCeny, "BRadioGroupCeny")
        Me.BRadioGroupCeny.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupCeny.Name = "BRadioGroupCeny"
        Me.BRadioGroupCeny.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupCeny.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupCeny.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupCeny.Properties.Columns = 1
        Me.BRadioGroupCeny.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.BRadioGroupCeny.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupCeny.Properties.Items"), resources.GetString("BRadioGroupCeny.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupCeny.Properties.Items2"), resources.GetString("BRadioGroupCeny.Properties.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupCeny.Properties.Items4"), resources.GetString("BRadioGroupCeny.Properties.Items5")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupCeny.Properties.Items6"), resources.GetString("BRadioGroupCeny.Properties.Items7"))})
        Me.BRadioGroupCeny.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPrirazka
        '
        Me.BCalcEditPrirazka.EnterIndex = 0
        Me.BCalcEditPrirazka.EnterStop = False
        Me.BCalcEditPrirazka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrirazka, "BCalcEditPrirazka")
        Me.BCalcEditPrirazka.Name = "BCalcEditPrirazka"
        Me.BCalcEditPrirazka.NemenitDisabledColor = False
        Me.BCalcEditPrirazka.NezobrazovatKalkulacku = True
        Me.BCalcEditPrirazka.NezobrazovatNulu = False
        Me.BCalcEditPrirazka.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrirazka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxZaok
        '
        Me.BImageComboBoxZaok.EnterIndex = 0
        Me.BImageComboBoxZaok.EnterMoveNextControl = True
        Me.BImageComboBoxZaok.EnterStop = False
        Me.BImageComboBoxZaok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxZaok, "BImageComboBoxZaok")
        Me.BImageComboBoxZaok.Name = "BImageComboBoxZaok"
        Me.BImageComboBoxZaok.NoUpAndDown = True
        Me.BImageComboBoxZaok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxZaok.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxZaok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxZaok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxZaok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxZaok.Properties.NullText = resources.GetString("BImageComboBoxZaok.Properties.NullText")
        Me.BImageComboBoxZaok.StyleController = Me.BLayoutControl1
        '
        'BCalcEditCena
        '
        Me.BCalcEditCena.EnterIndex = 0
        Me.BCalcEditCena.EnterStop = False
        Me.BCalcEditCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCena, "BCalcEditCena")
        Me.BCalcEditCena.Name = "BCalcEditCena"
        Me.BCalcEditCena.NemenitDisabledColor = False
        Me.BCalcEditCena.NezobrazovatKalkulacku = True
        Me.BCalcEditCena.NezobrazovatNulu = False
        Me.BCalcEditCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxTypCeny
        '
        Me.BImageComboBoxTypCeny.EnterIndex = 0
        Me.BImageComboBoxTypCeny.EnterMoveNextControl = True
        Me.BImageComboBoxTypCeny.EnterStop = False
        Me.BImageComboBoxTypCeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxTypCeny, "BImageComboBoxTypCeny")
        Me.BImageComboBoxTypCeny.Name = "BImageComboBoxTypCeny"
        Me.BImageComboBoxTypCeny.NoUpAndDown = True
        Me.BImageComboBoxTypCeny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxTypCeny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxTypCeny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxTypCeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxTypCeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxTypCeny.Properties.NullText = resources.GetString("BImageComboBoxTypCeny.Properties.NullText")
        Me.BImageComboBoxTypCeny.StyleController = Me.BLayoutControl1
        '
        'BTextEditHmotnost
        '
        Me.BTextEditHmotnost.EnterIndex = 0
        Me.BTextEditHmotnost.EnterMoveNextControl = True
        Me.BTextEditHmotnost.EnterStop = False
        Me.BTextEditHmotnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHmotnost, "BTextEditHmotnost")
        Me.BTextEditHmotnost.Name = "BTextEditHmotnost"
        Me.BTextEditHmotnost.NemenitDisabledColor = False
        Me.BTextEditHmotnost.NezobrazovatKalkulacku = True
        Me.BTextEditHmotnost.NezobrazovatNulu = False
        Me.BTextEditHmotnost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditHmotnost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHmotnost.StyleController = Me.BLayoutControl1
        Me.BTextEditHmotnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditObjem
        '
        Me.BTextEditObjem.EnterIndex = 0
        Me.BTextEditObjem.EnterMoveNextControl = True
        Me.BTextEditObjem.EnterStop = False
        Me.BTextEditObjem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditObjem, "BTextEditObjem")
        Me.BTextEditObjem.Name = "BTextEditObjem"
        Me.BTextEditObjem.NemenitDisabledColor = False
        Me.BTextEditObjem.NezobrazovatKalkulacku = True
        Me.BTextEditObjem.NezobrazovatNulu = False
        Me.BTextEditObjem.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditObjem.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditObjem.StyleController = Me.BLayoutControl1
        Me.BTextEditObjem.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxTyp
        '
        Me.BImageComboBoxTyp.EnterIndex = 0
        Me.BImageComboBoxTyp.EnterMoveNextControl = True
        Me.BImageComboBoxTyp.EnterStop = False
        Me.BImageComboBoxTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxTyp, "BImageComboBoxTyp")
        Me.BImageComboBoxTyp.Name = "BImageComboBoxTyp"
        Me.BImageComboBoxTyp.NoUpAndDown = True
        Me.BImageComboBoxTyp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxTyp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxTyp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxTyp.Properties.NullText = resources.GetString("BImageComboBoxTyp.Properties.NullText")
        Me.BImageComboBoxTyp.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditMJPreStitky
        '
        Me.BLookUpEditMJPreStitky.DajLenPrezeranie = False
        Me.BLookUpEditMJPreStitky.DetailMember = Nothing
        resources.ApplyResources(Me.BLookUpEditMJPreStitky, "BLookUpEditMJPreStitky")
        Me.BLookUpEditMJPreStitky.EditValueObject = Nothing
        Me.BLookUpEditMJPreStitky.EnterIndex = 0
        Me.BLookUpEditMJPreStitky.EnterMoveNextControl = True
        Me.BLookUpEditMJPreStitky.EnterStop = False
        Me.BLookUpEditMJPreStitky.Funkcie = Nothing
        Me.BLookUpEditMJPreStitky.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditMJPreStitky.Name = "BLookUpEditMJPreStitky"
        Me.BLookUpEditMJPreStitky.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMJPreStitky.NoUpAndDown = True
        Me.BLookUpEditMJPreStitky.ParentObject = Nothing
        Me.BLookUpEditMJPreStitky.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditMJPreStitky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditMJPreStitky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditMJPreStitky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditMJPreStitky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditMJPreStitky.Properties.ImmediatePopup = True
        Me.BLookUpEditMJPreStitky.Properties.NullText = resources.GetString("BLookUpEditMJPreStitky.Properties.NullText")
        Me.BLookUpEditMJPreStitky.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMJPreStitky.VypniEditTlacitka = True
        Me.BLookUpEditMJPreStitky.VypniGridTlacitko = False
        Me.BLookUpEditMJPreStitky.VypniNovy = False
        Me.BLookUpEditMJPreStitky.VypniTriBodkyTlacitka = False
        '
        'BTextEditPocetPreStitky
        '
        Me.BTextEditPocetPreStitky.EnterIndex = 0
        Me.BTextEditPocetPreStitky.EnterMoveNextControl = True
        Me.BTextEditPocetPreStitky.EnterStop = False
        Me.BTextEditPocetPreStitky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPocetPreStitky, "BTextEditPocetPreStitky")
        Me.BTextEditPocetPreStitky.Name = "BTextEditPocetPreStitky"
        Me.BTextEditPocetPreStitky.NemenitDisabledColor = False
        Me.BTextEditPocetPreStitky.NezobrazovatKalkulacku = True
        Me.BTextEditPocetPreStitky.NezobrazovatNulu = False
        Me.BTextEditPocetPreStitky.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditPocetPreStitky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPocetPreStitky.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditPocetPreStitky.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditPocetPreStitky.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditPocetPreStitky.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditPocetPreStitky.StyleController = Me.BLayoutControl1
        Me.BTextEditPocetPreStitky.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemMJPV, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem3, Me.LayoutControlItem7, Me.LayoutControlItem12, Me.EmptySpaceItem4, Me.LayoutControlGroupPrirazka, Me.LayoutControlGroupCena, Me.LayoutControlItem10, Me.SimpleLabelItem1, Me.LayoutControlItem8, Me.EmptySpaceItem7, Me.BLayoutControlItemEAN, Me.LayoutControlItem11, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.layZadavatObeMJ, Me.layStitkyReferencnaMJ, Me.layStitkyLabel, Me.layStitkyPocetJednotiek, Me.EmptySpaceItem6, Me.EmptySpaceItem8, Me.layCenovaHladina, Me.EmptySpaceItem9, Me.BLayoutControlItemPlocha, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(488, 441)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemMJPV
        '
        Me.LayoutControlItemMJPV.Control = Me.BLookUpEditMJPV
        resources.ApplyResources(Me.LayoutControlItemMJPV, "LayoutControlItemMJPV")
        Me.LayoutControlItemMJPV.Location = New System.Drawing.Point(0, 38)
        Me.LayoutControlItemMJPV.Name = "LayoutControlItemMJPV"
        Me.LayoutControlItemMJPV.Size = New System.Drawing.Size(80, 30)
        Me.LayoutControlItemMJPV.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemMJPV.TextSize = New System.Drawing.Size(6, 13)
        Me.LayoutControlItemMJPV.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLabel1
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(80, 38)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(30, 30)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(30, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(30, 30)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditReferencnaMJ
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(110, 38)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(92, 30)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(6, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditFunkcia
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(202, 38)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(106, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditKonstanta
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(308, 38)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(160, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BImageComboBoxUplatnitNa
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(200, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(200, 92)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(268, 48)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSearchLookUpEditObal
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(200, 24)
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BRadioGroupCeny
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 164)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 108)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(156, 108)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(468, 108)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(152, 13)
        Me.LayoutControlItem12.TextToControlDistance = 0
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 344)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(468, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroupPrirazka
        '
        Me.LayoutControlGroupPrirazka.GroupBordersVisible = False
        Me.LayoutControlGroupPrirazka.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layPrirazka, Me.layZaokruhlenie, Me.EmptySpacePrirazka, Me.EmptySpaceItem5})
        Me.LayoutControlGroupPrirazka.Location = New System.Drawing.Point(0, 272)
        Me.LayoutControlGroupPrirazka.Name = "LayoutControlGroupPrirazka"
        Me.LayoutControlGroupPrirazka.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPrirazka.Size = New System.Drawing.Size(468, 24)
        Me.LayoutControlGroupPrirazka.TextVisible = False
        '
        'layPrirazka
        '
        Me.layPrirazka.Control = Me.BCalcEditPrirazka
        resources.ApplyResources(Me.layPrirazka, "layPrirazka")
        Me.layPrirazka.Location = New System.Drawing.Point(0, 0)
        Me.layPrirazka.Name = "layPrirazka"
        Me.layPrirazka.Size = New System.Drawing.Size(174, 24)
        Me.layPrirazka.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layPrirazka.TextSize = New System.Drawing.Size(91, 13)
        Me.layPrirazka.TextToControlDistance = 5
        '
        'layZaokruhlenie
        '
        Me.layZaokruhlenie.Control = Me.BImageComboBoxZaok
        resources.ApplyResources(Me.layZaokruhlenie, "layZaokruhlenie")
        Me.layZaokruhlenie.Location = New System.Drawing.Point(184, 0)
        Me.layZaokruhlenie.Name = "layZaokruhlenie"
        Me.layZaokruhlenie.Size = New System.Drawing.Size(162, 24)
        Me.layZaokruhlenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layZaokruhlenie.TextSize = New System.Drawing.Size(61, 13)
        Me.layZaokruhlenie.TextToControlDistance = 5
        '
        'EmptySpacePrirazka
        '
        Me.EmptySpacePrirazka.AllowHotTrack = False
        Me.EmptySpacePrirazka.Location = New System.Drawing.Point(346, 0)
        Me.EmptySpacePrirazka.Name = "EmptySpacePrirazka"
        Me.EmptySpacePrirazka.Size = New System.Drawing.Size(122, 24)
        Me.EmptySpacePrirazka.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(174, 0)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroupCena
        '
        Me.LayoutControlGroupCena.GroupBordersVisible = False
        Me.LayoutControlGroupCena.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layCena, Me.layTypCeny, Me.EmptySpacePevnaCena, Me.EmptySpaceItem10})
        Me.LayoutControlGroupCena.Location = New System.Drawing.Point(0, 296)
        Me.LayoutControlGroupCena.Name = "LayoutControlGroupCena"
        Me.LayoutControlGroupCena.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupCena.Size = New System.Drawing.Size(468, 24)
        Me.LayoutControlGroupCena.TextVisible = False
        '
        'layCena
        '
        Me.layCena.Control = Me.BCalcEditCena
        resources.ApplyResources(Me.layCena, "layCena")
        Me.layCena.Location = New System.Drawing.Point(0, 0)
        Me.layCena.Name = "layCena"
        Me.layCena.Size = New System.Drawing.Size(173, 24)
        Me.layCena.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layCena.TextSize = New System.Drawing.Size(91, 13)
        Me.layCena.TextToControlDistance = 5
        '
        'layTypCeny
        '
        Me.layTypCeny.Control = Me.BImageComboBoxTypCeny
        resources.ApplyResources(Me.layTypCeny, "layTypCeny")
        Me.layTypCeny.Location = New System.Drawing.Point(183, 0)
        Me.layTypCeny.Name = "layTypCeny"
        Me.layTypCeny.Size = New System.Drawing.Size(168, 24)
        Me.layTypCeny.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layTypCeny.TextSize = New System.Drawing.Size(0, 0)
        Me.layTypCeny.TextToControlDistance = 0
        Me.layTypCeny.TextVisible = False
        '
        'EmptySpacePevnaCena
        '
        Me.EmptySpacePevnaCena.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpacePevnaCena, "EmptySpacePevnaCena")
        Me.EmptySpacePevnaCena.Location = New System.Drawing.Point(351, 0)
        Me.EmptySpacePevnaCena.Name = "EmptySpacePevnaCena"
        Me.EmptySpacePevnaCena.Size = New System.Drawing.Size(117, 24)
        Me.EmptySpacePevnaCena.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTextEditHmotnost
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 140)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(150, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(72, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(200, 28)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(185, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BImageComboBoxTyp
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.ImageOptions.Alignment = System.Drawing.ContentAlignment.BottomLeft
        Me.LayoutControlItem8.Location = New System.Drawing.Point(200, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(268, 28)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 28)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(468, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemEAN
        '
        Me.BLayoutControlItemEAN.Control = Me.BButtonEditEANBalenia
        Me.BLayoutControlItemEAN.Location = New System.Drawing.Point(0, 92)
        Me.BLayoutControlItemEAN.Name = "BLayoutControlItemEAN"
        Me.BLayoutControlItemEAN.Size = New System.Drawing.Size(200, 24)
        resources.ApplyResources(Me.BLayoutControlItemEAN, "BLayoutControlItemEAN")
        Me.BLayoutControlItemEAN.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditObjem
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(160, 140)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(149, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(309, 140)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(150, 140)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'layZadavatObeMJ
        '
        Me.layZadavatObeMJ.Control = Me.BCheckEditZdavatObeMJ
        Me.layZadavatObeMJ.Location = New System.Drawing.Point(210, 68)
        Me.layZadavatObeMJ.Name = "layZadavatObeMJ"
        Me.layZadavatObeMJ.Size = New System.Drawing.Size(258, 24)
        Me.layZadavatObeMJ.TextSize = New System.Drawing.Size(0, 0)
        Me.layZadavatObeMJ.TextVisible = False
        '
        'layStitkyReferencnaMJ
        '
        Me.layStitkyReferencnaMJ.Control = Me.BLookUpEditMJPreStitky
        resources.ApplyResources(Me.layStitkyReferencnaMJ, "layStitkyReferencnaMJ")
        Me.layStitkyReferencnaMJ.Location = New System.Drawing.Point(147, 354)
        Me.layStitkyReferencnaMJ.Name = "layStitkyReferencnaMJ"
        Me.layStitkyReferencnaMJ.Size = New System.Drawing.Size(145, 24)
        Me.layStitkyReferencnaMJ.TextSize = New System.Drawing.Size(72, 13)
        '
        'layStitkyLabel
        '
        Me.layStitkyLabel.AllowHotTrack = False
        resources.ApplyResources(Me.layStitkyLabel, "layStitkyLabel")
        Me.layStitkyLabel.Location = New System.Drawing.Point(0, 354)
        Me.layStitkyLabel.Name = "layStitkyLabel"
        Me.layStitkyLabel.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.layStitkyLabel.Size = New System.Drawing.Size(147, 24)
        Me.layStitkyLabel.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layStitkyLabel.TextSize = New System.Drawing.Size(137, 13)
        '
        'layStitkyPocetJednotiek
        '
        Me.layStitkyPocetJednotiek.Control = Me.BTextEditPocetPreStitky
        resources.ApplyResources(Me.layStitkyPocetJednotiek, "layStitkyPocetJednotiek")
        Me.layStitkyPocetJednotiek.Location = New System.Drawing.Point(292, 354)
        Me.layStitkyPocetJednotiek.Name = "layStitkyPocetJednotiek"
        Me.layStitkyPocetJednotiek.Size = New System.Drawing.Size(176, 24)
        Me.layStitkyPocetJednotiek.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layStitkyPocetJednotiek.TextSize = New System.Drawing.Size(74, 13)
        Me.layStitkyPocetJednotiek.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 402)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(468, 19)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(200, 68)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'layCenovaHladina
        '
        Me.layCenovaHladina.Control = Me.BImageComboBoxEditHladina
        Me.layCenovaHladina.Location = New System.Drawing.Point(0, 320)
        Me.layCenovaHladina.Name = "layCenovaHladina"
        Me.layCenovaHladina.Size = New System.Drawing.Size(173, 24)
        resources.ApplyResources(Me.layCenovaHladina, "layCenovaHladina")
        Me.layCenovaHladina.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layCenovaHladina.TextSize = New System.Drawing.Size(91, 13)
        Me.layCenovaHladina.TextToControlDistance = 5
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(173, 320)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(295, 24)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPlocha
        '
        Me.BLayoutControlItemPlocha.Control = Me.BCalcEditPlocha
        Me.BLayoutControlItemPlocha.Location = New System.Drawing.Point(319, 140)
        Me.BLayoutControlItemPlocha.Name = "BLayoutControlItemPlocha"
        Me.BLayoutControlItemPlocha.Size = New System.Drawing.Size(149, 24)
        resources.ApplyResources(Me.BLayoutControlItemPlocha, "BLayoutControlItemPlocha")
        Me.BLayoutControlItemPlocha.TextSize = New System.Drawing.Size(72, 13)
        '
        'BCheckEditWebovyObchod
        '
        Me.BCheckEditWebovyObchod.EnterIndex = 0
        Me.BCheckEditWebovyObchod.EnterStop = False
        Me.BCheckEditWebovyObchod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditWebovyObchod, "BCheckEditWebovyObchod")
        Me.BCheckEditWebovyObchod.MenuManager = Me.BarManagerEdit
        Me.BCheckEditWebovyObchod.Name = "BCheckEditWebovyObchod"
        Me.BCheckEditWebovyObchod.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditWebovyObchod.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditWebovyObchod
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 378)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(468, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(173, 0)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditMJPV
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditMJPV"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditPlocha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditHladina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZdavatObeMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditEANBalenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditObal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKonstanta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditFunkcia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMJPV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditReferencnaMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxUplatnitNa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupCeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrirazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxZaok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxTypCeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditObjem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMJPreStitky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPocetPreStitky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMJPV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPrirazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPrirazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZaokruhlenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpacePrirazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTypCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpacePevnaCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemEAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZadavatObeMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layStitkyReferencnaMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layStitkyLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layStitkyPocetJednotiek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCenovaHladina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPlocha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditWebovyObchod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BCalcEditKonstanta As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLookUpEditFunkcia As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLookUpEditMJPV As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditReferencnaMJ As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BImageComboBoxUplatnitNa As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BSearchLookUpEditObal As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BRadioGroupCeny As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BCalcEditPrirazka As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BImageComboBoxZaok As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BCalcEditCena As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BImageComboBoxTypCeny As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BTextEditHmotnost As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTextEditObjem As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemMJPV As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroupPrirazka As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents layPrirazka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layZaokruhlenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpacePrirazka As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroupCena As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents layCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layTypCeny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpacePevnaCena As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BImageComboBoxTyp As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BButtonEditEANBalenia As ObneDor.Fw.Win.bButtonEditEAN
    Friend WithEvents BLayoutControlItemEAN As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditZdavatObeMJ As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layZadavatObeMJ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditMJPreStitky As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents layStitkyReferencnaMJ As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layStitkyLabel As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BTextEditPocetPreStitky As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layStitkyPocetJednotiek As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditHladina As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents layCenovaHladina As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPlocha As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemPlocha As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditWebovyObchod As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
