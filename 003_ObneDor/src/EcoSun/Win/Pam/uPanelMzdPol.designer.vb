Namespace EcoSun.Win.Pam
Partial Class uPanelMzdPol
    Inherits System.Windows.Forms.UserControl

    'POZOR: Nasledujúca procedúra je nevyhnutná pre Windows Forms Designer.
    'Dá sa upraviť pomocou programu Windows Forms Designer.  
    'Neupravujte ju pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelMzdPol))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.XtraTabPage1 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BLayoutControl3 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditSkupinaZobrazenia = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bMemoEdit()
        Me.BCheckEditGarancnyFond = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditRezervnyFond = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditUrazovePoistenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZdravotnaPoistovna = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNezamestn = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditOstatneZrazky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditInvalidnePoistenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BEnumGridLookUpEditPriemerPPU = New ObneDor.Fw.Win.bEnumGridLookUpEdit()
        Me.BEnumGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCheckEditStarobnePoistenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSocialnyFond = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNemocenskePoistenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZakladDane = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup6x = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.XtraTabPage2 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditMeniEvidencnyStav = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNepenaznePlnenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditIbaNaVyplatu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCistaMzda = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditHrubaMzda = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMinimalnaMzda = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditUdaj2Od = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BCheckEditTestovatUdaj2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditUdaj2Do = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditTestovatUdaj1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditUdaj1Od = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUdaj1Do = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroupDalsieUdaje = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup9 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup10 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.XtraTabPage3 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.BCheckEditZakladOdboryPristupne = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup11 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem38 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.Ulozit = New ObneDor.Fw.Win.bLayoutControl()
        Me.DateEditPlatnostOd = New ObneDor.Fw.Win.bDateEdit()
        Me.cmdUlozit = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.BLayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl3.SuspendLayout()
        CType(Me.BCalcEditSkupinaZobrazenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditGarancnyFond.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRezervnyFond.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUrazovePoistenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZdravotnaPoistovna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNezamestn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOstatneZrazky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditInvalidnePoistenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditPriemerPPU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditStarobnePoistenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSocialnyFond.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNemocenskePoistenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZakladDane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl2.SuspendLayout()
        CType(Me.BCheckEditMeniEvidencnyStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNepenaznePlnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditIbaNaVyplatu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCistaMzda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditHrubaMzda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMinimalnaMzda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUdaj2Od.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTestovatUdaj2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUdaj2Do.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTestovatUdaj1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUdaj1Od.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUdaj1Do.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupDalsieUdaje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.BCheckEditZakladOdboryPristupne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ulozit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ulozit.SuspendLayout()
        CType(Me.DateEditPlatnostOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditPlatnostOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3})
        Me.BXtraTabControl1.TabStop = False
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.BLayoutControl3)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.PageVisibleByUser = True
        Me.XtraTabPage1.PageVisibleOnFirstStart = True
        Me.XtraTabPage1.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.XtraTabPage1, "XtraTabPage1")
        Me.XtraTabPage1.Visibility = True
        '
        'BLayoutControl3
        '
        Me.BLayoutControl3.Controls.Add(Me.BCalcEditSkupinaZobrazenia)
        Me.BLayoutControl3.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl3.Controls.Add(Me.BCheckEditGarancnyFond)
        Me.BLayoutControl3.Controls.Add(Me.BCheckEditRezervnyFond)
        Me.BLayoutControl3.Controls.Add(Me.BCheckEditUrazovePoistenie)
        Me.BLayoutControl3.Controls.Add(Me.BCheckEditZdravotnaPoistovna)
        Me.BLayoutControl3.Controls.Add(Me.BCheckEditNezamestn)
        Me.BLayoutControl3.Controls.Add(Me.BCheckEditOstatneZrazky)
        Me.BLayoutControl3.Controls.Add(Me.BCheckEditInvalidnePoistenie)
        Me.BLayoutControl3.Controls.Add(Me.BEnumGridLookUpEditPriemerPPU)
        Me.BLayoutControl3.Controls.Add(Me.BCheckEditStarobnePoistenie)
        Me.BLayoutControl3.Controls.Add(Me.BCheckEditSocialnyFond)
        Me.BLayoutControl3.Controls.Add(Me.BCheckEditNemocenskePoistenie)
        Me.BLayoutControl3.Controls.Add(Me.BCheckEditZakladDane)
        resources.ApplyResources(Me.BLayoutControl3, "BLayoutControl3")
        Me.BLayoutControl3.Name = "BLayoutControl3"
        Me.BLayoutControl3.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(881, 93, 650, 400))
        Me.BLayoutControl3.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl3.OptionsView.UseSkinIndents = False
        Me.BLayoutControl3.Root = Me.LayoutControlGroup6x
        '
        'BCalcEditSkupinaZobrazenia
        '
        Me.BCalcEditSkupinaZobrazenia.EnterIndex = 0
        Me.BCalcEditSkupinaZobrazenia.EnterStop = False
        Me.BCalcEditSkupinaZobrazenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSkupinaZobrazenia, "BCalcEditSkupinaZobrazenia")
        Me.BCalcEditSkupinaZobrazenia.Name = "BCalcEditSkupinaZobrazenia"
        Me.BCalcEditSkupinaZobrazenia.NemenitDisabledColor = False
        Me.BCalcEditSkupinaZobrazenia.NezobrazovatKalkulacku = True
        Me.BCalcEditSkupinaZobrazenia.NezobrazovatNulu = False
        Me.BCalcEditSkupinaZobrazenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSkupinaZobrazenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSkupinaZobrazenia.Properties.ReadOnly = True
        Me.BCalcEditSkupinaZobrazenia.StyleController = Me.BLayoutControl3
        Me.BCalcEditSkupinaZobrazenia.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditPopis
        '
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = False
        Me.BTextEditPopis.Properties.ReadOnly = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl3
        '
        'BCheckEditGarancnyFond
        '
        Me.BCheckEditGarancnyFond.EnterIndex = 0
        Me.BCheckEditGarancnyFond.EnterMoveNextControl = True
        Me.BCheckEditGarancnyFond.EnterStop = False
        Me.BCheckEditGarancnyFond.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditGarancnyFond, "BCheckEditGarancnyFond")
        Me.BCheckEditGarancnyFond.Name = "BCheckEditGarancnyFond"
        Me.BCheckEditGarancnyFond.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditGarancnyFond.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditGarancnyFond.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditGarancnyFond.Properties.Caption = resources.GetString("BCheckEditGarancnyFond.Properties.Caption")
        Me.BCheckEditGarancnyFond.Properties.ReadOnly = True
        Me.BCheckEditGarancnyFond.StyleController = Me.BLayoutControl3
        '
        'BCheckEditRezervnyFond
        '
        Me.BCheckEditRezervnyFond.EnterIndex = 0
        Me.BCheckEditRezervnyFond.EnterMoveNextControl = True
        Me.BCheckEditRezervnyFond.EnterStop = False
        Me.BCheckEditRezervnyFond.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditRezervnyFond, "BCheckEditRezervnyFond")
        Me.BCheckEditRezervnyFond.Name = "BCheckEditRezervnyFond"
        Me.BCheckEditRezervnyFond.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditRezervnyFond.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditRezervnyFond.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditRezervnyFond.Properties.Caption = resources.GetString("BCheckEditRezervnyFond.Properties.Caption")
        Me.BCheckEditRezervnyFond.Properties.ReadOnly = True
        Me.BCheckEditRezervnyFond.StyleController = Me.BLayoutControl3
        '
        'BCheckEditUrazovePoistenie
        '
        Me.BCheckEditUrazovePoistenie.EnterIndex = 0
        Me.BCheckEditUrazovePoistenie.EnterMoveNextControl = True
        Me.BCheckEditUrazovePoistenie.EnterStop = False
        Me.BCheckEditUrazovePoistenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUrazovePoistenie, "BCheckEditUrazovePoistenie")
        Me.BCheckEditUrazovePoistenie.Name = "BCheckEditUrazovePoistenie"
        Me.BCheckEditUrazovePoistenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditUrazovePoistenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditUrazovePoistenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditUrazovePoistenie.Properties.Caption = resources.GetString("BCheckEditUrazovePoistenie.Properties.Caption")
        Me.BCheckEditUrazovePoistenie.Properties.ReadOnly = True
        Me.BCheckEditUrazovePoistenie.StyleController = Me.BLayoutControl3
        '
        'BCheckEditZdravotnaPoistovna
        '
        Me.BCheckEditZdravotnaPoistovna.EnterIndex = 0
        Me.BCheckEditZdravotnaPoistovna.EnterMoveNextControl = True
        Me.BCheckEditZdravotnaPoistovna.EnterStop = False
        Me.BCheckEditZdravotnaPoistovna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZdravotnaPoistovna, "BCheckEditZdravotnaPoistovna")
        Me.BCheckEditZdravotnaPoistovna.Name = "BCheckEditZdravotnaPoistovna"
        Me.BCheckEditZdravotnaPoistovna.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditZdravotnaPoistovna.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditZdravotnaPoistovna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditZdravotnaPoistovna.Properties.Caption = resources.GetString("BCheckEditZdravotnaPoistovna.Properties.Caption")
        Me.BCheckEditZdravotnaPoistovna.Properties.ReadOnly = True
        Me.BCheckEditZdravotnaPoistovna.StyleController = Me.BLayoutControl3
        '
        'BCheckEditNezamestn
        '
        Me.BCheckEditNezamestn.EnterIndex = 0
        Me.BCheckEditNezamestn.EnterMoveNextControl = True
        Me.BCheckEditNezamestn.EnterStop = False
        Me.BCheckEditNezamestn.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNezamestn, "BCheckEditNezamestn")
        Me.BCheckEditNezamestn.Name = "BCheckEditNezamestn"
        Me.BCheckEditNezamestn.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditNezamestn.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditNezamestn.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNezamestn.Properties.Caption = resources.GetString("BCheckEditNezamestn.Properties.Caption")
        Me.BCheckEditNezamestn.Properties.ReadOnly = True
        Me.BCheckEditNezamestn.StyleController = Me.BLayoutControl3
        '
        'BCheckEditOstatneZrazky
        '
        Me.BCheckEditOstatneZrazky.EnterIndex = 0
        Me.BCheckEditOstatneZrazky.EnterMoveNextControl = True
        Me.BCheckEditOstatneZrazky.EnterStop = False
        Me.BCheckEditOstatneZrazky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOstatneZrazky, "BCheckEditOstatneZrazky")
        Me.BCheckEditOstatneZrazky.Name = "BCheckEditOstatneZrazky"
        Me.BCheckEditOstatneZrazky.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditOstatneZrazky.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditOstatneZrazky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditOstatneZrazky.Properties.Caption = resources.GetString("BCheckEditOstatneZrazky.Properties.Caption")
        Me.BCheckEditOstatneZrazky.Properties.ReadOnly = True
        Me.BCheckEditOstatneZrazky.StyleController = Me.BLayoutControl3
        '
        'BCheckEditInvalidnePoistenie
        '
        Me.BCheckEditInvalidnePoistenie.EnterIndex = 0
        Me.BCheckEditInvalidnePoistenie.EnterMoveNextControl = True
        Me.BCheckEditInvalidnePoistenie.EnterStop = False
        Me.BCheckEditInvalidnePoistenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditInvalidnePoistenie, "BCheckEditInvalidnePoistenie")
        Me.BCheckEditInvalidnePoistenie.Name = "BCheckEditInvalidnePoistenie"
        Me.BCheckEditInvalidnePoistenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditInvalidnePoistenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditInvalidnePoistenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditInvalidnePoistenie.Properties.Caption = resources.GetString("BCheckEditInvalidnePoistenie.Properties.Caption")
        Me.BCheckEditInvalidnePoistenie.Properties.ReadOnly = True
        Me.BCheckEditInvalidnePoistenie.StyleController = Me.BLayoutControl3
        '
        'BEnumGridLookUpEditPriemerPPU
        '
        Me.BEnumGridLookUpEditPriemerPPU.EnterMoveNextControl = True
        resources.ApplyResources(Me.BEnumGridLookUpEditPriemerPPU, "BEnumGridLookUpEditPriemerPPU")
        Me.BEnumGridLookUpEditPriemerPPU.Name = "BEnumGridLookUpEditPriemerPPU"
        Me.BEnumGridLookUpEditPriemerPPU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditPriemerPPU.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditPriemerPPU.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditPriemerPPU.Properties.NullText = resources.GetString("BEnumGridLookUpEditPriemerPPU.Properties.NullText")
        Me.BEnumGridLookUpEditPriemerPPU.Properties.PopupView = Me.BEnumGridLookUpEdit1View
        Me.BEnumGridLookUpEditPriemerPPU.Properties.ReadOnly = True
        Me.BEnumGridLookUpEditPriemerPPU.StyleController = Me.BLayoutControl3
        '
        'BEnumGridLookUpEdit1View
        '
        Me.BEnumGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BEnumGridLookUpEdit1View.Name = "BEnumGridLookUpEdit1View"
        Me.BEnumGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BEnumGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BCheckEditStarobnePoistenie
        '
        Me.BCheckEditStarobnePoistenie.EnterIndex = 0
        Me.BCheckEditStarobnePoistenie.EnterMoveNextControl = True
        Me.BCheckEditStarobnePoistenie.EnterStop = False
        Me.BCheckEditStarobnePoistenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditStarobnePoistenie, "BCheckEditStarobnePoistenie")
        Me.BCheckEditStarobnePoistenie.Name = "BCheckEditStarobnePoistenie"
        Me.BCheckEditStarobnePoistenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditStarobnePoistenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditStarobnePoistenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditStarobnePoistenie.Properties.Caption = resources.GetString("BCheckEditStarobnePoistenie.Properties.Caption")
        Me.BCheckEditStarobnePoistenie.Properties.ReadOnly = True
        Me.BCheckEditStarobnePoistenie.StyleController = Me.BLayoutControl3
        '
        'BCheckEditSocialnyFond
        '
        Me.BCheckEditSocialnyFond.EnterIndex = 0
        Me.BCheckEditSocialnyFond.EnterMoveNextControl = True
        Me.BCheckEditSocialnyFond.EnterStop = False
        Me.BCheckEditSocialnyFond.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSocialnyFond, "BCheckEditSocialnyFond")
        Me.BCheckEditSocialnyFond.Name = "BCheckEditSocialnyFond"
        Me.BCheckEditSocialnyFond.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditSocialnyFond.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditSocialnyFond.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditSocialnyFond.Properties.Caption = resources.GetString("BCheckEditSocialnyFond.Properties.Caption")
        Me.BCheckEditSocialnyFond.Properties.ReadOnly = True
        Me.BCheckEditSocialnyFond.StyleController = Me.BLayoutControl3
        '
        'BCheckEditNemocenskePoistenie
        '
        Me.BCheckEditNemocenskePoistenie.EnterIndex = 0
        Me.BCheckEditNemocenskePoistenie.EnterMoveNextControl = True
        Me.BCheckEditNemocenskePoistenie.EnterStop = False
        Me.BCheckEditNemocenskePoistenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNemocenskePoistenie, "BCheckEditNemocenskePoistenie")
        Me.BCheckEditNemocenskePoistenie.Name = "BCheckEditNemocenskePoistenie"
        Me.BCheckEditNemocenskePoistenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditNemocenskePoistenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditNemocenskePoistenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNemocenskePoistenie.Properties.Caption = resources.GetString("BCheckEditNemocenskePoistenie.Properties.Caption")
        Me.BCheckEditNemocenskePoistenie.Properties.ReadOnly = True
        Me.BCheckEditNemocenskePoistenie.StyleController = Me.BLayoutControl3
        '
        'BCheckEditZakladDane
        '
        Me.BCheckEditZakladDane.EnterIndex = 0
        Me.BCheckEditZakladDane.EnterMoveNextControl = True
        Me.BCheckEditZakladDane.EnterStop = False
        Me.BCheckEditZakladDane.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZakladDane, "BCheckEditZakladDane")
        Me.BCheckEditZakladDane.Name = "BCheckEditZakladDane"
        Me.BCheckEditZakladDane.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditZakladDane.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditZakladDane.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditZakladDane.Properties.Caption = resources.GetString("BCheckEditZakladDane.Properties.Caption")
        Me.BCheckEditZakladDane.Properties.ReadOnly = True
        Me.BCheckEditZakladDane.StyleController = Me.BLayoutControl3
        '
        'LayoutControlGroup6x
        '
        resources.ApplyResources(Me.LayoutControlGroup6x, "LayoutControlGroup6x")
        Me.LayoutControlGroup6x.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup6x.GroupBordersVisible = False
        Me.LayoutControlGroup6x.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.EmptySpaceItem6, Me.EmptySpaceItem1, Me.LayoutControlGroup4, Me.LayoutControlGroup6})
        Me.LayoutControlGroup6x.Name = "Root"
        Me.LayoutControlGroup6x.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6x.Size = New System.Drawing.Size(581, 299)
        Me.LayoutControlGroup6x.TextVisible = False
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem18})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(581, 48)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(379, 24)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCalcEditSkupinaZobrazenia
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(379, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(196, 24)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(92, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(581, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 111)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(581, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem3})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(581, 53)
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BEnumGridLookUpEditPriemerPPU
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(279, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditOstatneZrazky
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(279, 23)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditZakladDane
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(279, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(296, 23)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditSocialnyFond
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(279, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(296, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup6
        '
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.LayoutControlGroup2, Me.LayoutControlGroup7})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 121)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(581, 178)
        Me.LayoutControlGroup6.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 29)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 15)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 15)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(575, 15)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem19, Me.LayoutControlItem21, Me.LayoutControlItem23, Me.LayoutControlItem8, Me.LayoutControlItem20, Me.LayoutControlItem22, Me.EmptySpaceItem7})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 44)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(575, 128)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditNemocenskePoistenie
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(276, 23)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BCheckEditInvalidnePoistenie
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(276, 23)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BCheckEditUrazovePoistenie
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(276, 23)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BCheckEditRezervnyFond
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 69)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(569, 23)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCheckEditStarobnePoistenie
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(276, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(293, 23)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCheckEditNezamestn
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(276, 23)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(293, 23)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BCheckEditGarancnyFond
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(276, 46)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem22.Size = New System.Drawing.Size(293, 23)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 92)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(569, 12)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup7
        '
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(575, 29)
        Me.LayoutControlGroup7.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditZdravotnaPoistovna
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(569, 23)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.BLayoutControl2)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.PageVisibleByUser = True
        Me.XtraTabPage2.PageVisibleOnFirstStart = True
        Me.XtraTabPage2.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.XtraTabPage2, "XtraTabPage2")
        Me.XtraTabPage2.Visibility = True
        '
        'BLayoutControl2
        '
        Me.BLayoutControl2.Controls.Add(Me.BCheckEditMeniEvidencnyStav)
        Me.BLayoutControl2.Controls.Add(Me.BCheckEditNepenaznePlnenie)
        Me.BLayoutControl2.Controls.Add(Me.BCheckEditIbaNaVyplatu)
        Me.BLayoutControl2.Controls.Add(Me.BCheckEditCistaMzda)
        Me.BLayoutControl2.Controls.Add(Me.BCheckEditHrubaMzda)
        Me.BLayoutControl2.Controls.Add(Me.BCheckEditMinimalnaMzda)
        Me.BLayoutControl2.Controls.Add(Me.BCalcEditUdaj2Od)
        Me.BLayoutControl2.Controls.Add(Me.BCheckEditTestovatUdaj2)
        Me.BLayoutControl2.Controls.Add(Me.BCalcEditUdaj2Do)
        Me.BLayoutControl2.Controls.Add(Me.BCheckEditTestovatUdaj1)
        Me.BLayoutControl2.Controls.Add(Me.BCalcEditUdaj1Od)
        Me.BLayoutControl2.Controls.Add(Me.BCalcEditUdaj1Do)
        resources.ApplyResources(Me.BLayoutControl2, "BLayoutControl2")
        Me.BLayoutControl2.Name = "BLayoutControl2"
        Me.BLayoutControl2.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl2.OptionsView.UseSkinIndents = False
        Me.BLayoutControl2.Root = Me.LayoutControlGroupDalsieUdaje
        '
        'BCheckEditMeniEvidencnyStav
        '
        Me.BCheckEditMeniEvidencnyStav.EnterIndex = 0
        Me.BCheckEditMeniEvidencnyStav.EnterMoveNextControl = True
        Me.BCheckEditMeniEvidencnyStav.EnterStop = False
        Me.BCheckEditMeniEvidencnyStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditMeniEvidencnyStav, "BCheckEditMeniEvidencnyStav")
        Me.BCheckEditMeniEvidencnyStav.Name = "BCheckEditMeniEvidencnyStav"
        Me.BCheckEditMeniEvidencnyStav.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditMeniEvidencnyStav.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditMeniEvidencnyStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditMeniEvidencnyStav.Properties.Caption = resources.GetString("BCheckEditMeniEvidencnyStav.Properties.Caption")
        Me.BCheckEditMeniEvidencnyStav.Properties.ReadOnly = True
        Me.BCheckEditMeniEvidencnyStav.StyleController = Me.BLayoutControl2
        '
        'BCheckEditNepenaznePlnenie
        '
        Me.BCheckEditNepenaznePlnenie.EnterIndex = 0
        Me.BCheckEditNepenaznePlnenie.EnterMoveNextControl = True
        Me.BCheckEditNepenaznePlnenie.EnterStop = False
        Me.BCheckEditNepenaznePlnenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNepenaznePlnenie, "BCheckEditNepenaznePlnenie")
        Me.BCheckEditNepenaznePlnenie.Name = "BCheckEditNepenaznePlnenie"
        Me.BCheckEditNepenaznePlnenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditNepenaznePlnenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditNepenaznePlnenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNepenaznePlnenie.Properties.Caption = resources.GetString("BCheckEditNepenaznePlnenie.Properties.Caption")
        Me.BCheckEditNepenaznePlnenie.Properties.ReadOnly = True
        Me.BCheckEditNepenaznePlnenie.StyleController = Me.BLayoutControl2
        '
        'BCheckEditIbaNaVyplatu
        '
        Me.BCheckEditIbaNaVyplatu.EnterIndex = 0
        Me.BCheckEditIbaNaVyplatu.EnterMoveNextControl = True
        Me.BCheckEditIbaNaVyplatu.EnterStop = False
        Me.BCheckEditIbaNaVyplatu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditIbaNaVyplatu, "BCheckEditIbaNaVyplatu")
        Me.BCheckEditIbaNaVyplatu.Name = "BCheckEditIbaNaVyplatu"
        Me.BCheckEditIbaNaVyplatu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditIbaNaVyplatu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditIbaNaVyplatu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditIbaNaVyplatu.Properties.Caption = resources.GetString("BCheckEditIbaNaVyplatu.Properties.Caption")
        Me.BCheckEditIbaNaVyplatu.Properties.ReadOnly = True
        Me.BCheckEditIbaNaVyplatu.StyleController = Me.BLayoutControl2
        '
        'BCheckEditCistaMzda
        '
        Me.BCheckEditCistaMzda.EnterIndex = 0
        Me.BCheckEditCistaMzda.EnterMoveNextControl = True
        Me.BCheckEditCistaMzda.EnterStop = False
        Me.BCheckEditCistaMzda.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditCistaMzda, "BCheckEditCistaMzda")
        Me.BCheckEditCistaMzda.Name = "BCheckEditCistaMzda"
        Me.BCheckEditCistaMzda.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditCistaMzda.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditCistaMzda.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCistaMzda.Properties.Caption = resources.GetString("BCheckEditCistaMzda.Properties.Caption")
        Me.BCheckEditCistaMzda.Properties.ReadOnly = True
        Me.BCheckEditCistaMzda.StyleController = Me.BLayoutControl2
        '
        'BCheckEditHrubaMzda
        '
        Me.BCheckEditHrubaMzda.EnterIndex = 0
        Me.BCheckEditHrubaMzda.EnterMoveNextControl = True
        Me.BCheckEditHrubaMzda.EnterStop = False
        Me.BCheckEditHrubaMzda.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditHrubaMzda, "BCheckEditHrubaMzda")
        Me.BCheckEditHrubaMzda.Name = "BCheckEditHrubaMzda"
        Me.BCheckEditHrubaMzda.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditHrubaMzda.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditHrubaMzda.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditHrubaMzda.Properties.Caption = resources.GetString("BCheckEditHrubaMzda.Properties.Caption")
        Me.BCheckEditHrubaMzda.Properties.ReadOnly = True
        Me.BCheckEditHrubaMzda.StyleController = Me.BLayoutControl2
        '
        'BCheckEditMinimalnaMzda
        '
        Me.BCheckEditMinimalnaMzda.EnterIndex = 0
        Me.BCheckEditMinimalnaMzda.EnterMoveNextControl = True
        Me.BCheckEditMinimalnaMzda.EnterStop = False
        Me.BCheckEditMinimalnaMzda.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditMinimalnaMzda, "BCheckEditMinimalnaMzda")
        Me.BCheckEditMinimalnaMzda.Name = "BCheckEditMinimalnaMzda"
        Me.BCheckEditMinimalnaMzda.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditMinimalnaMzda.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditMinimalnaMzda.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditMinimalnaMzda.Properties.Caption = resources.GetString("BCheckEditMinimalnaMzda.Properties.Caption")
        Me.BCheckEditMinimalnaMzda.Properties.ReadOnly = True
        Me.BCheckEditMinimalnaMzda.StyleController = Me.BLayoutControl2
        '
        'BCalcEditUdaj2Od
        '
        Me.BCalcEditUdaj2Od.EnterIndex = 0
        Me.BCalcEditUdaj2Od.EnterStop = False
        Me.BCalcEditUdaj2Od.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditUdaj2Od, "BCalcEditUdaj2Od")
        Me.BCalcEditUdaj2Od.Name = "BCalcEditUdaj2Od"
        Me.BCalcEditUdaj2Od.NemenitDisabledColor = False
        Me.BCalcEditUdaj2Od.NezobrazovatKalkulacku = True
        Me.BCalcEditUdaj2Od.NezobrazovatNulu = False
        Me.BCalcEditUdaj2Od.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditUdaj2Od.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditUdaj2Od.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditUdaj2Od.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditUdaj2Od.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditUdaj2Od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditUdaj2Od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditUdaj2Od.Properties.Mask.EditMask = resources.GetString("BCalcEditUdaj2Od.Properties.Mask.EditMask")
        Me.BCalcEditUdaj2Od.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditUdaj2Od.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditUdaj2Od.Properties.ReadOnly = True
        Me.BCalcEditUdaj2Od.StyleController = Me.BLayoutControl2
        Me.BCalcEditUdaj2Od.TabStop = False
        Me.BCalcEditUdaj2Od.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditTestovatUdaj2
        '
        Me.BCheckEditTestovatUdaj2.EnterIndex = 0
        Me.BCheckEditTestovatUdaj2.EnterMoveNextControl = True
        Me.BCheckEditTestovatUdaj2.EnterStop = False
        Me.BCheckEditTestovatUdaj2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTestovatUdaj2, "BCheckEditTestovatUdaj2")
        Me.BCheckEditTestovatUdaj2.Name = "BCheckEditTestovatUdaj2"
        Me.BCheckEditTestovatUdaj2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditTestovatUdaj2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditTestovatUdaj2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditTestovatUdaj2.Properties.Caption = resources.GetString("BCheckEditTestovatUdaj2.Properties.Caption")
        Me.BCheckEditTestovatUdaj2.Properties.ReadOnly = True
        Me.BCheckEditTestovatUdaj2.StyleController = Me.BLayoutControl2
        '
        'BCalcEditUdaj2Do
        '
        Me.BCalcEditUdaj2Do.EnterIndex = 0
        Me.BCalcEditUdaj2Do.EnterStop = False
        Me.BCalcEditUdaj2Do.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditUdaj2Do, "BCalcEditUdaj2Do")
        Me.BCalcEditUdaj2Do.Name = "BCalcEditUdaj2Do"
        Me.BCalcEditUdaj2Do.NemenitDisabledColor = False
        Me.BCalcEditUdaj2Do.NezobrazovatKalkulacku = True
        Me.BCalcEditUdaj2Do.NezobrazovatNulu = False
        Me.BCalcEditUdaj2Do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditUdaj2Do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditUdaj2Do.Properties.ReadOnly = True
        Me.BCalcEditUdaj2Do.StyleController = Me.BLayoutControl2
        Me.BCalcEditUdaj2Do.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditTestovatUdaj1
        '
        Me.BCheckEditTestovatUdaj1.EnterIndex = 0
        Me.BCheckEditTestovatUdaj1.EnterMoveNextControl = True
        Me.BCheckEditTestovatUdaj1.EnterStop = False
        Me.BCheckEditTestovatUdaj1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTestovatUdaj1, "BCheckEditTestovatUdaj1")
        Me.BCheckEditTestovatUdaj1.Name = "BCheckEditTestovatUdaj1"
        Me.BCheckEditTestovatUdaj1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditTestovatUdaj1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditTestovatUdaj1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditTestovatUdaj1.Properties.Caption = resources.GetString("BCheckEditTestovatUdaj1.Properties.Caption")
        Me.BCheckEditTestovatUdaj1.Properties.ReadOnly = True
        Me.BCheckEditTestovatUdaj1.StyleController = Me.BLayoutControl2
        '
        'BCalcEditUdaj1Od
        '
        Me.BCalcEditUdaj1Od.EnterIndex = 0
        Me.BCalcEditUdaj1Od.EnterStop = False
        Me.BCalcEditUdaj1Od.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditUdaj1Od, "BCalcEditUdaj1Od")
        Me.BCalcEditUdaj1Od.Name = "BCalcEditUdaj1Od"
        Me.BCalcEditUdaj1Od.NemenitDisabledColor = False
        Me.BCalcEditUdaj1Od.NezobrazovatKalkulacku = True
        Me.BCalcEditUdaj1Od.NezobrazovatNulu = False
        Me.BCalcEditUdaj1Od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditUdaj1Od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditUdaj1Od.Properties.ReadOnly = True
        Me.BCalcEditUdaj1Od.StyleController = Me.BLayoutControl2
        Me.BCalcEditUdaj1Od.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUdaj1Do
        '
        Me.BCalcEditUdaj1Do.EnterIndex = 0
        Me.BCalcEditUdaj1Do.EnterStop = False
        Me.BCalcEditUdaj1Do.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditUdaj1Do, "BCalcEditUdaj1Do")
        Me.BCalcEditUdaj1Do.Name = "BCalcEditUdaj1Do"
        Me.BCalcEditUdaj1Do.NemenitDisabledColor = False
        Me.BCalcEditUdaj1Do.NezobrazovatKalkulacku = True
        Me.BCalcEditUdaj1Do.NezobrazovatNulu = False
        Me.BCalcEditUdaj1Do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditUdaj1Do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditUdaj1Do.Properties.ReadOnly = True
        Me.BCalcEditUdaj1Do.StyleController = Me.BLayoutControl2
        Me.BCalcEditUdaj1Do.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroupDalsieUdaje
        '
        resources.ApplyResources(Me.LayoutControlGroupDalsieUdaje, "LayoutControlGroupDalsieUdaje")
        Me.LayoutControlGroupDalsieUdaje.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupDalsieUdaje.GroupBordersVisible = False
        Me.LayoutControlGroupDalsieUdaje.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup9, Me.LayoutControlGroup8, Me.LayoutControlGroup10})
        Me.LayoutControlGroupDalsieUdaje.Name = "LayoutControlGroupDalsieUdaje"
        Me.LayoutControlGroupDalsieUdaje.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupDalsieUdaje.Size = New System.Drawing.Size(581, 299)
        Me.LayoutControlGroupDalsieUdaje.TextVisible = False
        '
        'LayoutControlGroup9
        '
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem36, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.LayoutControlItem35, Me.LayoutControlItem37})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(581, 75)
        Me.LayoutControlGroup9.TextVisible = False
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.BCheckEditNepenaznePlnenie
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem36.Size = New System.Drawing.Size(287, 23)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BCheckEditMinimalnaMzda
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem32.Size = New System.Drawing.Size(287, 23)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BCheckEditHrubaMzda
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem33.Size = New System.Drawing.Size(287, 23)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BCheckEditCistaMzda
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(287, 0)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem34.Size = New System.Drawing.Size(288, 23)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BCheckEditIbaNaVyplatu
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(287, 23)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem35.Size = New System.Drawing.Size(288, 23)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.BCheckEditMeniEvidencnyStav
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.Location = New System.Drawing.Point(287, 46)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem37.Size = New System.Drawing.Size(288, 23)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlGroup8
        '
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem24, Me.LayoutControlItem1, Me.LayoutControlItem25})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(581, 53)
        Me.LayoutControlGroup8.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BCheckEditTestovatUdaj1
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(575, 23)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditUdaj1Od
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(280, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BCalcEditUdaj1Do
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(280, 23)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem25.Size = New System.Drawing.Size(295, 24)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlGroup10
        '
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27, Me.LayoutControlItem26, Me.LayoutControlItem28})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(581, 171)
        Me.LayoutControlGroup10.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BCalcEditUdaj2Od
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(281, 142)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BCheckEditTestovatUdaj2
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem26.Size = New System.Drawing.Size(575, 23)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BCalcEditUdaj2Do
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(281, 23)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem28.Size = New System.Drawing.Size(294, 142)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(46, 13)
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.LayoutControl1)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.PageVisibleByUser = True
        Me.XtraTabPage3.PageVisibleOnFirstStart = True
        Me.XtraTabPage3.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.XtraTabPage3, "XtraTabPage3")
        Me.XtraTabPage3.Visibility = True
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.BCheckEditZakladOdboryPristupne)
        resources.ApplyResources(Me.LayoutControl1, "LayoutControl1")
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup11
        '
        'BCheckEditZakladOdboryPristupne
        '
        Me.BCheckEditZakladOdboryPristupne.EnterIndex = 0
        Me.BCheckEditZakladOdboryPristupne.EnterStop = False
        Me.BCheckEditZakladOdboryPristupne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZakladOdboryPristupne, "BCheckEditZakladOdboryPristupne")
        Me.BCheckEditZakladOdboryPristupne.Name = "BCheckEditZakladOdboryPristupne"
        Me.BCheckEditZakladOdboryPristupne.Properties.Caption = resources.GetString("BCheckEditZakladOdboryPristupne.Properties.Caption")
        Me.BCheckEditZakladOdboryPristupne.StyleController = Me.LayoutControl1
        '
        'LayoutControlGroup11
        '
        Me.LayoutControlGroup11.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup11.GroupBordersVisible = False
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem38})
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(581, 299)
        Me.LayoutControlGroup11.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.BCheckEditZakladOdboryPristupne
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(561, 279)
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextVisible = False
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(595, 333)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BXtraTabControl1
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(595, 333)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'cmdZrusit
        '
        Me.cmdZrusit.EnterIndex = 0
        Me.cmdZrusit.EnterMoveNextControl = False
        Me.cmdZrusit.EnterStop = False
        Me.cmdZrusit.ImageOptions.Image = CType(resources.GetObject("cmdZrusit.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.cmdZrusit, "cmdZrusit")
        Me.cmdZrusit.Name = "cmdZrusit"
        Me.cmdZrusit.PaintDisabledAsEnabled = False
        Me.cmdZrusit.StyleController = Me.Ulozit
        '
        'Ulozit
        '
        Me.Ulozit.Controls.Add(Me.cmdZrusit)
        Me.Ulozit.Controls.Add(Me.DateEditPlatnostOd)
        Me.Ulozit.Controls.Add(Me.cmdUlozit)
        resources.ApplyResources(Me.Ulozit, "Ulozit")
        Me.Ulozit.Name = "Ulozit"
        Me.Ulozit.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(888, 140, 650, 400))
        Me.Ulozit.OptionsFocus.AllowFocusGroups = False
        Me.Ulozit.OptionsView.UseSkinIndents = False
        Me.Ulozit.Root = Me.LayoutControlGroup1
        '
        'DateEditPlatnostOd
        '
        resources.ApplyResources(Me.DateEditPlatnostOd, "DateEditPlatnostOd")
        Me.DateEditPlatnostOd.EnterIndex = 0
        Me.DateEditPlatnostOd.EnterMoveNextControl = True
        Me.DateEditPlatnostOd.EnterStop = False
        Me.DateEditPlatnostOd.HodnotaAutomatickyPamatat = False
        Me.DateEditPlatnostOd.Name = "DateEditPlatnostOd"
        Me.DateEditPlatnostOd.NoUpAndDown = True
        Me.DateEditPlatnostOd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.DateEditPlatnostOd.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("DateEditPlatnostOd.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.DateEditPlatnostOd.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.DateEditPlatnostOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("DateEditPlatnostOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEditPlatnostOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("DateEditPlatnostOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEditPlatnostOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.DateEditPlatnostOd.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.DateEditPlatnostOd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEditPlatnostOd.Properties.Mask.EditMask = resources.GetString("DateEditPlatnostOd.Properties.Mask.EditMask")
        Me.DateEditPlatnostOd.Properties.Mask.MaskType = CType(resources.GetObject("DateEditPlatnostOd.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.DateEditPlatnostOd.Properties.ShowWeekNumbers = True
        Me.DateEditPlatnostOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEditPlatnostOd.StyleController = Me.Ulozit
        '
        'cmdUlozit
        '
        Me.cmdUlozit.EnterIndex = 0
        Me.cmdUlozit.EnterMoveNextControl = False
        Me.cmdUlozit.EnterStop = False
        Me.cmdUlozit.ImageOptions.Image = CType(resources.GetObject("cmdUlozit.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.cmdUlozit, "cmdUlozit")
        Me.cmdUlozit.Name = "cmdUlozit"
        Me.cmdUlozit.PaintDisabledAsEnabled = False
        Me.cmdUlozit.StyleController = Me.Ulozit
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem29, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.EmptySpaceItem8})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(578, 72)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.DateEditPlatnostOd
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(173, 10)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(199, 30)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(89, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.cmdUlozit
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(173, 40)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(99, 32)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.cmdZrusit
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(272, 40)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(100, 32)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem11, "EmptySpaceItem11")
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(173, 62)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem12, "EmptySpaceItem12")
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(372, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(206, 62)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(631, 383)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 67)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(631, 316)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup5
        '
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 67)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(631, 141)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(625, 116)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem14
        '
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(625, 87)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem12
        '
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(625, 58)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem10
        '
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(625, 29)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem15
        '
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 87)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(312, 29)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem13
        '
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(312, 29)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem11
        '
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 29)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(312, 29)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem9
        '
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(312, 29)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(578, 10)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'uPanelMzdPol
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Ulozit)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "uPanelMzdPol"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.BLayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl3.ResumeLayout(False)
        CType(Me.BCalcEditSkupinaZobrazenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditGarancnyFond.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRezervnyFond.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUrazovePoistenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZdravotnaPoistovna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNezamestn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOstatneZrazky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditInvalidnePoistenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditPriemerPPU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditStarobnePoistenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSocialnyFond.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNemocenskePoistenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZakladDane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl2.ResumeLayout(False)
        CType(Me.BCheckEditMeniEvidencnyStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNepenaznePlnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditIbaNaVyplatu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCistaMzda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditHrubaMzda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMinimalnaMzda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUdaj2Od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTestovatUdaj2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUdaj2Do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTestovatUdaj1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUdaj1Od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUdaj1Do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupDalsieUdaje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditZakladOdboryPristupne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ulozit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ulozit.ResumeLayout(False)
        CType(Me.DateEditPlatnostOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditPlatnostOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
