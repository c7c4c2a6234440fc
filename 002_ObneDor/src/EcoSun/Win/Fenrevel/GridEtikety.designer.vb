Namespace EcoSun.Win.Fenrevel
Partial Class GridEtikety
    Inherits ObneDor.Fw.Win.bXtraForm

    'POZOR: Nasledujúca procedúra je vyžadovaná programom Návrhár Windows Forms
    'Nemôže sa meniť v editore kódu. Môžete na to použiť Návrhára Windows Forms.  
    'Nepoužívajte editor kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridEtikety))
        Me.BRepositoryItemCalcEdit1 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
        Me.BRepositoryItemCalcEdit2 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.btnVymazatPriznakyXV = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditPrirazka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditTlacEtiketyZVedlajsichMJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNezmenenaCena = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditDokladStavNaSklade = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitEANzPrijatychBaleni = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZmenenaCena = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVydajovaMJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.CheckEditTlacitOkamzityStav = New DevExpress.XtraEditors.CheckEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.PopupContainerEdit1 = New DevExpress.XtraEditors.PopupContainerEdit()
        Me.PopupContainerControl1 = New DevExpress.XtraEditors.PopupContainerControl()
        Me.VyberTypuCeny1 = New VyberTypuCeny()
        Me.UPanelEtikety1 = New uPanelEtikety()
        Me.BLookUpEditTypVyberu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditKusyNavyse = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPrazdneKusy = New ObneDor.Fw.Win.bTextEdit()
        Me.btnCancel = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.layTypVyberu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPocetPredvyplnit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemVydajovaMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZmenenaCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlacitEANzPrijatychBaleni = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPridatStavNaSklade = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNezmenenaCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlacEtiketyZVedlajsichMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPrirazka1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditPrirazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacEtiketyZVedlajsichMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNezmenenaCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDokladStavNaSklade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitEANzPrijatychBaleni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZmenenaCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVydajovaMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTlacitOkamzityStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupContainerEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupContainerControl1.SuspendLayout()
        CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKusyNavyse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPrazdneKusy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTypVyberu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPocetPredvyplnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVydajovaMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZmenenaCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitEANzPrijatychBaleni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPridatStavNaSklade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNezmenenaCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacEtiketyZVedlajsichMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPrirazka1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BRepositoryItemCalcEdit1
        '
        Me.BRepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BRepositoryItemCalcEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BRepositoryItemCalcEdit1.Name = "BRepositoryItemCalcEdit1"
        '
        'BRepositoryItemCalcEdit2
        '
        Me.BRepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BRepositoryItemCalcEdit2.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BRepositoryItemCalcEdit2.Name = "BRepositoryItemCalcEdit2"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.btnVymazatPriznakyXV)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrirazka)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacEtiketyZVedlajsichMJ)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNezmenenaCena)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDokladStavNaSklade)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitEANzPrijatychBaleni)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZmenenaCena)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVydajovaMJ)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditTlacitOkamzityStav)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.PopupContainerEdit1)
        Me.BLayoutControl1.Controls.Add(Me.PopupContainerControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelEtikety1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypVyberu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKusyNavyse)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPrazdneKusy)
        Me.BLayoutControl1.Controls.Add(Me.btnCancel)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(765, 282, 439, 391)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'btnVymazatPriznakyXV
        '
        Me.btnVymazatPriznakyXV.EnterIndex = 0
        Me.btnVymazatPriznakyXV.EnterMoveNextControl = False
        Me.btnVymazatPriznakyXV.EnterStop = False
        resources.ApplyResources(Me.btnVymazatPriznakyXV, "btnVymazatPriznakyXV")
        Me.btnVymazatPriznakyXV.Name = "btnVymazatPriznakyXV"
        Me.btnVymazatPriznakyXV.PaintDisabledAsEnabled = False
        Me.btnVymazatPriznakyXV.StyleController = Me.BLayoutControl1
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
        Me.BCalcEditPrirazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrirazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPrirazka.Properties.MaskSettings.Set("mask", "f")
        Me.BCalcEditPrirazka.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrirazka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditTlacEtiketyZVedlajsichMJ
        '
        Me.BCheckEditTlacEtiketyZVedlajsichMJ.EnterIndex = 0
        Me.BCheckEditTlacEtiketyZVedlajsichMJ.EnterStop = False
        Me.BCheckEditTlacEtiketyZVedlajsichMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacEtiketyZVedlajsichMJ, "BCheckEditTlacEtiketyZVedlajsichMJ")
        Me.BCheckEditTlacEtiketyZVedlajsichMJ.Name = "BCheckEditTlacEtiketyZVedlajsichMJ"
        Me.BCheckEditTlacEtiketyZVedlajsichMJ.Properties.Caption = resources.GetString("BCheckEditTlacEtiketyZVedlajsichMJ.Properties.Caption")
        Me.BCheckEditTlacEtiketyZVedlajsichMJ.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNezmenenaCena
        '
        Me.BCheckEditNezmenenaCena.EnterIndex = 0
        Me.BCheckEditNezmenenaCena.EnterStop = False
        Me.BCheckEditNezmenenaCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNezmenenaCena, "BCheckEditNezmenenaCena")
        Me.BCheckEditNezmenenaCena.Name = "BCheckEditNezmenenaCena"
        Me.BCheckEditNezmenenaCena.Properties.Caption = resources.GetString("BCheckEditNezmenenaCena.Properties.Caption")
        Me.BCheckEditNezmenenaCena.StyleController = Me.BLayoutControl1
        '
        'BCheckEditDokladStavNaSklade
        '
        Me.BCheckEditDokladStavNaSklade.EnterIndex = 0
        Me.BCheckEditDokladStavNaSklade.EnterStop = False
        Me.BCheckEditDokladStavNaSklade.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDokladStavNaSklade, "BCheckEditDokladStavNaSklade")
        Me.BCheckEditDokladStavNaSklade.Name = "BCheckEditDokladStavNaSklade"
        Me.BCheckEditDokladStavNaSklade.Properties.Caption = resources.GetString("BCheckEditDokladStavNaSklade.Properties.Caption")
        Me.BCheckEditDokladStavNaSklade.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTlacitEANzPrijatychBaleni
        '
        Me.BCheckEditTlacitEANzPrijatychBaleni.EnterIndex = 0
        Me.BCheckEditTlacitEANzPrijatychBaleni.EnterStop = False
        Me.BCheckEditTlacitEANzPrijatychBaleni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacitEANzPrijatychBaleni, "BCheckEditTlacitEANzPrijatychBaleni")
        Me.BCheckEditTlacitEANzPrijatychBaleni.Name = "BCheckEditTlacitEANzPrijatychBaleni"
        Me.BCheckEditTlacitEANzPrijatychBaleni.Properties.Caption = resources.GetString("BCheckEditTlacitEANzPrijatychBaleni.Properties.Caption")
        Me.BCheckEditTlacitEANzPrijatychBaleni.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZmenenaCena
        '
        Me.BCheckEditZmenenaCena.EnterIndex = 0
        Me.BCheckEditZmenenaCena.EnterStop = False
        Me.BCheckEditZmenenaCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZmenenaCena, "BCheckEditZmenenaCena")
        Me.BCheckEditZmenenaCena.Name = "BCheckEditZmenenaCena"
        Me.BCheckEditZmenenaCena.Properties.Caption = resources.GetString("BCheckEditZmenenaCena.Properties.Caption")
        Me.BCheckEditZmenenaCena.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVydajovaMJ
        '
        Me.BCheckEditVydajovaMJ.EnterIndex = 0
        Me.BCheckEditVydajovaMJ.EnterStop = False
        Me.BCheckEditVydajovaMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVydajovaMJ, "BCheckEditVydajovaMJ")
        Me.BCheckEditVydajovaMJ.Name = "BCheckEditVydajovaMJ"
        Me.BCheckEditVydajovaMJ.Properties.Caption = resources.GetString("BCheckEditVydajovaMJ.Properties.Caption")
        Me.BCheckEditVydajovaMJ.StyleController = Me.BLayoutControl1
        '
        'CheckEditTlacitOkamzityStav
        '
        resources.ApplyResources(Me.CheckEditTlacitOkamzityStav, "CheckEditTlacitOkamzityStav")
        Me.CheckEditTlacitOkamzityStav.Name = "CheckEditTlacitOkamzityStav"
        Me.CheckEditTlacitOkamzityStav.Properties.Caption = resources.GetString("CheckEditTlacitOkamzityStav.Properties.Caption")
        Me.CheckEditTlacitOkamzityStav.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Image = CType(resources.GetObject("BSimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'PopupContainerEdit1
        '
        resources.ApplyResources(Me.PopupContainerEdit1, "PopupContainerEdit1")
        Me.PopupContainerEdit1.Name = "PopupContainerEdit1"
        Me.PopupContainerEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("PopupContainerEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.PopupContainerEdit1.Properties.PopupControl = Me.PopupContainerControl1
        Me.PopupContainerEdit1.Properties.ShowPopupCloseButton = False
        Me.PopupContainerEdit1.StyleController = Me.BLayoutControl1
        '
        'PopupContainerControl1
        '
        Me.PopupContainerControl1.Controls.Add(Me.VyberTypuCeny1)
        resources.ApplyResources(Me.PopupContainerControl1, "PopupContainerControl1")
        Me.PopupContainerControl1.Name = "PopupContainerControl1"
        '
        'VyberTypuCeny1
        '
        resources.ApplyResources(Me.VyberTypuCeny1, "VyberTypuCeny1")
        Me.VyberTypuCeny1.Name = "VyberTypuCeny1"
        '
        'UPanelEtikety1
        '
        Me.UPanelEtikety1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelEtikety1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelEtikety1.ChangeColumnsDict = Nothing
        Me.UPanelEtikety1.DataObjectType = Nothing
        Me.UPanelEtikety1.DataSource = Nothing
        Me.UPanelEtikety1.DataTypeCollection = Nothing
        Me.UPanelEtikety1.DC_Postfix = ""
        Me.UPanelEtikety1.ExportImport = False
        Me.UPanelEtikety1.filteringUIContext = Nothing
        Me.UPanelEtikety1.FormatColumnsDict = Nothing
        Me.UPanelEtikety1.GridID = Nothing
        Me.UPanelEtikety1.GridStatusBar = 0
        Me.UPanelEtikety1.IsLinqDatasource = False
        Me.UPanelEtikety1.jePrezeraciMod = False
        Me.UPanelEtikety1.KontrolovatChybneSumare = False
        Me.UPanelEtikety1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelEtikety1, "UPanelEtikety1")
        Me.UPanelEtikety1.MaSumary = False
        Me.UPanelEtikety1.NahradnyTypPreTlacak = Nothing
        Me.UPanelEtikety1.Name = "UPanelEtikety1"
        Me.UPanelEtikety1.NazovPracovnehoPrvku = Nothing
        Me.UPanelEtikety1.NechcemNacitavatPohlady = False
        Me.UPanelEtikety1.NechcemSpravuFiltrov = False
        Me.UPanelEtikety1.NedavatMesiacDoTextu = False
        Me.UPanelEtikety1.NotSaveRestore = False
        Me.UPanelEtikety1.oAplikaciaData = Nothing
        Me.UPanelEtikety1.oAplikaciaWin = Nothing
        Me.UPanelEtikety1.ObdobiePanelu = Nothing
        Me.UPanelEtikety1.Oid = ""
        Me.UPanelEtikety1.oStlpceHelper = Nothing
        Me.UPanelEtikety1.ParentPanel = Nothing
        Me.UPanelEtikety1.PivotForm = Nothing
        Me.UPanelEtikety1.PomObjectType = Nothing
        Me.UPanelEtikety1.PovolDragDropNaPaneli = False
        Me.UPanelEtikety1.PriamaTlac = False
        Me.UPanelEtikety1.QuickSearchEnabled = False
        Me.UPanelEtikety1.repositoryCalcEditKusy = Me.BRepositoryItemCalcEdit1
        Me.UPanelEtikety1.RiadkovaEditacia = False
        Me.UPanelEtikety1.RokVisible = False
        Me.UPanelEtikety1.SchovavatTooBar = False
        Me.UPanelEtikety1.SchovavatZalozku = False
        Me.UPanelEtikety1.SpravcaRozlozeni = Nothing
        Me.UPanelEtikety1.StlpcePostFix = Nothing
        Me.UPanelEtikety1.StlpcePostFixPivot = Nothing
        Me.UPanelEtikety1.Uow = Nothing
        Me.UPanelEtikety1.UseQuickSearch = True
        Me.UPanelEtikety1.ZakazKopia = False
        Me.UPanelEtikety1.ZobrazitBarNadpis = True
        '
        'BLookUpEditTypVyberu
        '
        Me.BLookUpEditTypVyberu.EnterIndex = 0
        Me.BLookUpEditTypVyberu.EnterMoveNextControl = True
        Me.BLookUpEditTypVyberu.EnterStop = False
        Me.BLookUpEditTypVyberu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTypVyberu, "BLookUpEditTypVyberu")
        Me.BLookUpEditTypVyberu.Name = "BLookUpEditTypVyberu"
        Me.BLookUpEditTypVyberu.NoUpAndDown = True
        Me.BLookUpEditTypVyberu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTypVyberu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypVyberu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypVyberu.Properties.NullText = resources.GetString("BLookUpEditTypVyberu.Properties.NullText")
        Me.BLookUpEditTypVyberu.StyleController = Me.BLayoutControl1
        '
        'BTextEditKusyNavyse
        '
        Me.BTextEditKusyNavyse.EnterIndex = 0
        Me.BTextEditKusyNavyse.EnterStop = False
        Me.BTextEditKusyNavyse.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKusyNavyse, "BTextEditKusyNavyse")
        Me.BTextEditKusyNavyse.Name = "BTextEditKusyNavyse"
        Me.BTextEditKusyNavyse.NoUpAndDown = True
        Me.BTextEditKusyNavyse.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.BTextEditKusyNavyse.Properties.MaskSettings.Set("mask", "n0")
        Me.BTextEditKusyNavyse.ReadOnlyKeepNormalColors = True
        Me.BTextEditKusyNavyse.StyleController = Me.BLayoutControl1
        '
        'BTextEditPrazdneKusy
        '
        Me.BTextEditPrazdneKusy.EnterIndex = 0
        Me.BTextEditPrazdneKusy.EnterStop = False
        Me.BTextEditPrazdneKusy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPrazdneKusy, "BTextEditPrazdneKusy")
        Me.BTextEditPrazdneKusy.Name = "BTextEditPrazdneKusy"
        Me.BTextEditPrazdneKusy.NoUpAndDown = True
        Me.BTextEditPrazdneKusy.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.BTextEditPrazdneKusy.Properties.MaskSettings.Set("mask", "n0")
        Me.BTextEditPrazdneKusy.ReadOnlyKeepNormalColors = True
        Me.BTextEditPrazdneKusy.StyleController = Me.BLayoutControl1
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.EnterIndex = 0
        Me.btnCancel.EnterMoveNextControl = False
        Me.btnCancel.EnterStop = False
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PaintDisabledAsEnabled = False
        Me.btnCancel.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layTypVyberu, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.LayoutControlItem7, Me.LayoutControlItem25, Me.EmptySpaceItem6, Me.LayoutControlItem3, Me.LayoutControlItem6, Me.EmptySpaceItem9, Me.LayoutControlItemPocetPredvyplnit, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.BLayoutControlItemVydajovaMJ, Me.BLayoutControlItemZmenenaCena, Me.BLayoutControlItemTlacitEANzPrijatychBaleni, Me.layPridatStavNaSklade, Me.BLayoutControlItemNezmenenaCena, Me.BLayoutControlItemTlacEtiketyZVedlajsichMJ, Me.LCPrirazka1, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(873, 549)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layTypVyberu
        '
        Me.layTypVyberu.Control = Me.BLookUpEditTypVyberu
        resources.ApplyResources(Me.layTypVyberu, "layTypVyberu")
        Me.layTypVyberu.Location = New System.Drawing.Point(0, 10)
        Me.layTypVyberu.Name = "layTypVyberu"
        Me.layTypVyberu.Size = New System.Drawing.Size(280, 24)
        Me.layTypVyberu.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditKusyNavyse
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(197, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelEtikety1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 126)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(853, 371)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(853, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 116)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(853, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButton1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(513, 497)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(170, 32)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(170, 32)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(170, 32)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.btnCancel
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(683, 497)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(170, 32)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(170, 32)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(170, 32)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(208, 497)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(305, 32)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditPrazdneKusy
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(197, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.PopupContainerEdit1
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(280, 24)
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(110, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(290, 106)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(563, 10)
        '
        'LayoutControlItemPocetPredvyplnit
        '
        Me.LayoutControlItemPocetPredvyplnit.Control = Me.CheckEditTlacitOkamzityStav
        Me.LayoutControlItemPocetPredvyplnit.Location = New System.Drawing.Point(290, 34)
        Me.LayoutControlItemPocetPredvyplnit.Name = "LayoutControlItemPocetPredvyplnit"
        Me.LayoutControlItemPocetPredvyplnit.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItemPocetPredvyplnit.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(280, 10)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 106)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(197, 58)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(83, 58)
        '
        'BLayoutControlItemVydajovaMJ
        '
        Me.BLayoutControlItemVydajovaMJ.Control = Me.BCheckEditVydajovaMJ
        Me.BLayoutControlItemVydajovaMJ.Location = New System.Drawing.Point(290, 10)
        Me.BLayoutControlItemVydajovaMJ.Name = "BLayoutControlItemVydajovaMJ"
        Me.BLayoutControlItemVydajovaMJ.Size = New System.Drawing.Size(312, 24)
        Me.BLayoutControlItemVydajovaMJ.TextVisible = False
        '
        'BLayoutControlItemZmenenaCena
        '
        Me.BLayoutControlItemZmenenaCena.Control = Me.BCheckEditZmenenaCena
        Me.BLayoutControlItemZmenenaCena.Location = New System.Drawing.Point(602, 10)
        Me.BLayoutControlItemZmenenaCena.Name = "BLayoutControlItemZmenenaCena"
        Me.BLayoutControlItemZmenenaCena.Size = New System.Drawing.Size(251, 24)
        Me.BLayoutControlItemZmenenaCena.TextVisible = False
        '
        'BLayoutControlItemTlacitEANzPrijatychBaleni
        '
        Me.BLayoutControlItemTlacitEANzPrijatychBaleni.Control = Me.BCheckEditTlacitEANzPrijatychBaleni
        Me.BLayoutControlItemTlacitEANzPrijatychBaleni.Location = New System.Drawing.Point(602, 34)
        Me.BLayoutControlItemTlacitEANzPrijatychBaleni.Name = "BLayoutControlItemTlacitEANzPrijatychBaleni"
        Me.BLayoutControlItemTlacitEANzPrijatychBaleni.Size = New System.Drawing.Size(251, 24)
        Me.BLayoutControlItemTlacitEANzPrijatychBaleni.TextVisible = False
        '
        'layPridatStavNaSklade
        '
        Me.layPridatStavNaSklade.Control = Me.BCheckEditDokladStavNaSklade
        Me.layPridatStavNaSklade.Location = New System.Drawing.Point(290, 58)
        Me.layPridatStavNaSklade.Name = "layPridatStavNaSklade"
        Me.layPridatStavNaSklade.Size = New System.Drawing.Size(312, 24)
        Me.layPridatStavNaSklade.TextVisible = False
        '
        'BLayoutControlItemNezmenenaCena
        '
        Me.BLayoutControlItemNezmenenaCena.Control = Me.BCheckEditNezmenenaCena
        Me.BLayoutControlItemNezmenenaCena.Location = New System.Drawing.Point(602, 58)
        Me.BLayoutControlItemNezmenenaCena.Name = "BLayoutControlItemNezmenenaCena"
        Me.BLayoutControlItemNezmenenaCena.Size = New System.Drawing.Size(251, 24)
        Me.BLayoutControlItemNezmenenaCena.TextVisible = False
        '
        'BLayoutControlItemTlacEtiketyZVedlajsichMJ
        '
        Me.BLayoutControlItemTlacEtiketyZVedlajsichMJ.Control = Me.BCheckEditTlacEtiketyZVedlajsichMJ
        Me.BLayoutControlItemTlacEtiketyZVedlajsichMJ.Location = New System.Drawing.Point(602, 82)
        Me.BLayoutControlItemTlacEtiketyZVedlajsichMJ.Name = "BLayoutControlItemTlacEtiketyZVedlajsichMJ"
        Me.BLayoutControlItemTlacEtiketyZVedlajsichMJ.Size = New System.Drawing.Size(251, 24)
        Me.BLayoutControlItemTlacEtiketyZVedlajsichMJ.TextVisible = False
        '
        'LCPrirazka1
        '
        Me.LCPrirazka1.Control = Me.BCalcEditPrirazka
        Me.LCPrirazka1.Location = New System.Drawing.Point(290, 82)
        Me.LCPrirazka1.Name = "LCPrirazka1"
        Me.LCPrirazka1.Size = New System.Drawing.Size(176, 24)
        resources.ApplyResources(Me.LCPrirazka1, "LCPrirazka1")
        Me.LCPrirazka1.TextSize = New System.Drawing.Size(110, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(466, 82)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(136, 24)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 106)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(197, 10)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.btnVymazatPriznakyXV
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 497)
        Me.BLayoutControlItem1.MaxSize = New System.Drawing.Size(0, 31)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(85, 31)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(208, 32)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridEtikety
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridEtikety"
        CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditPrirazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacEtiketyZVedlajsichMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNezmenenaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDokladStavNaSklade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitEANzPrijatychBaleni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZmenenaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVydajovaMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTlacitOkamzityStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupContainerEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupContainerControl1.ResumeLayout(False)
        CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKusyNavyse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPrazdneKusy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTypVyberu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPocetPredvyplnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVydajovaMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZmenenaCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitEANzPrijatychBaleni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPridatStavNaSklade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNezmenenaCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacEtiketyZVedlajsichMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPrirazka1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
