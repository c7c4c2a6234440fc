Namespace EcoSun.Win.Esc
Partial Class EditSluzobnaCesta
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: nasledujúca procedúra je vyžadovaná návrhárom formulárov systému Windows
    'Môže sa upravovať pomocou návrhára formulárov systému Windows. 
    'Neupravovajte ju pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSluzobnaCesta))
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie3 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie4 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie5 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie6 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie7 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoUkoncenieSC = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoNastupSC = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BButtonEditUkoncenieSC = New ObneDor.Fw.Win.bButtonEditGooglePlaces()
        Me.BButtonEditCielSC = New ObneDor.Fw.Win.bButtonEditGooglePlaces()
        Me.BButtonEditNastupSC = New ObneDor.Fw.Win.bButtonEditGooglePlaces()
        Me.BLookUpEditXnoUcelSC = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoVozidlo = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoSposobDopravy = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoZamestnanec = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoTypSC = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.UPanelGridVypocetCesty = New ObneDor.EcoSun.Win.Esc.uPanelGridVyuctovanie()
        Me.BTextEditNakladySCSpolu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVyplatenaZaloha = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVedlajsieSpolu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditZnizenieCiastka = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditZnizenieDovod = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditStravneSkVypocitane = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditStravneTuzemske = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPhmVlastneVozidlo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNahradaVlastneVozidlo = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelRichEdit1 = New ObneDor.Fw.Win.uPanelRichEdit()
        Me.UPanelGridVydavky = New ObneDor.Fw.Win.uPanelGrid()
        Me.BTextEditCielSC = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelGridZalohaSC = New ObneDor.Fw.Win.uPanelGrid()
        Me.BTextEditNadriadeny = New ObneDor.Fw.Win.bTextEdit()
        Me.bDateEditDatumVydania = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditVedlajsie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVreckové = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditUbytovanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPoistenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditStravaCiastocne = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCestovne = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditStravaCela = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditStravne = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.bDateEditKoniecSC = New ObneDor.Fw.Win.bDateEdit()
        Me.bDateEditZaciatokSC = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditPrikazCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelGridSpolucestuje = New ObneDor.EcoSun.Win.Esc.uPanelGridSpolucestujuci()
        Me.LayoutControlGroup10 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroupCesta = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroupPrikaz = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem47 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroupSpolucestujuci = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupZaloha = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupPriebeh = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupStravne = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem38 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlGroupVydavky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupVyuctovanie = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem44 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupSprava = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupCelkove = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem40 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem41 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem42 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem43 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.FieldsClassBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.RichEditBarController1 = New DevExpress.XtraRichEdit.UI.RichEditBarController(Me.components)
        Me.FileNewItem1 = New DevExpress.XtraRichEdit.UI.FileNewItem()
        Me.FileOpenItem1 = New DevExpress.XtraRichEdit.UI.FileOpenItem()
        Me.FileSaveItem1 = New DevExpress.XtraRichEdit.UI.FileSaveItem()
        Me.FileSaveAsItem1 = New DevExpress.XtraRichEdit.UI.FileSaveAsItem()
        Me.QuickPrintItem1 = New DevExpress.XtraRichEdit.UI.QuickPrintItem()
        Me.PrintItem1 = New DevExpress.XtraRichEdit.UI.PrintItem()
        Me.PrintPreviewItem1 = New DevExpress.XtraRichEdit.UI.PrintPreviewItem()
        Me.UndoItem1 = New DevExpress.XtraRichEdit.UI.UndoItem()
        Me.RedoItem1 = New DevExpress.XtraRichEdit.UI.RedoItem()
        Me.FieldsClassBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelGridTrasa1 = New ObneDor.EcoSun.Win.Esc.uPanelGridTrasa()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoUkoncenieSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoNastupSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditUkoncenieSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditCielSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditNastupSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUcelSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoVozidlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSposobDopravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoTypSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNakladySCSpolu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyplatenaZaloha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVedlajsieSpolu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZnizenieCiastka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZnizenieDovod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditStravneSkVypocitane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditStravneTuzemske.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPhmVlastneVozidlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNahradaVlastneVozidlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCielSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNadriadeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditDatumVydania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditDatumVydania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVedlajsie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVreckové.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUbytovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPoistenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditStravaCiastocne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCestovne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditStravaCela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditStravne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditKoniecSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditKoniecSC.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditZaciatokSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditZaciatokSC.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPrikazCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroupCesta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPrikaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupSpolucestujuci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupZaloha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPriebeh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupStravne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupVydavky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupVyuctovanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupSprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupCelkove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldsClassBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RichEditBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldsClassBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FileNewItem1, Me.FileOpenItem1, Me.FileSaveItem1, Me.FileSaveAsItem1, Me.QuickPrintItem1, Me.PrintItem1, Me.PrintPreviewItem1, Me.UndoItem1, Me.RedoItem1})
        Me.BarManagerEdit.MaxItemId = 14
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridTrasa1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUkoncenieSC)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoNastupSC)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditUkoncenieSC)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditCielSC)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditNastupSC)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUcelSC)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoVozidlo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSposobDopravy)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZamestnanec)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoTypSC)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCielSC)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVypocetCesty)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNakladySCSpolu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyplatenaZaloha)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVedlajsieSpolu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZnizenieCiastka)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZnizenieDovod)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditStravneSkVypocitane)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditStravneTuzemske)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPhmVlastneVozidlo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNahradaVlastneVozidlo)
        Me.BLayoutControl1.Controls.Add(Me.UPanelRichEdit1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVydavky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZalohaSC)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNadriadeny)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditDatumVydania)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVedlajsie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVreckové)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUbytovanie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPoistenie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditStravaCiastocne)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCestovne)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditStravaCela)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditStravne)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditKoniecSC)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditZaciatokSC)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPrikazCislo)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSpolucestuje)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup10, Me.LayoutControlItem14, Me.LayoutControlItem1, Me.LayoutControlItem13})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1076, 250, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLookUpEditXnoUkoncenieSC
        '
        Me.BLookUpEditXnoUkoncenieSC.DajLenPrezeranie = False
        Me.BLookUpEditXnoUkoncenieSC.DetailMember = Nothing
        Me.BLookUpEditXnoUkoncenieSC.EditValueObject = Nothing
        Me.BLookUpEditXnoUkoncenieSC.EnterIndex = 0
        Me.BLookUpEditXnoUkoncenieSC.EnterMoveNextControl = True
        Me.BLookUpEditXnoUkoncenieSC.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoUkoncenieSC.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoUkoncenieSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoUkoncenieSC, "BLookUpEditXnoUkoncenieSC")
        Me.BLookUpEditXnoUkoncenieSC.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoUkoncenieSC.Name = "BLookUpEditXnoUkoncenieSC"
        Me.BLookUpEditXnoUkoncenieSC.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoUkoncenieSC.NoUpAndDown = True
        Me.BLookUpEditXnoUkoncenieSC.ParentObject = Nothing
        Me.BLookUpEditXnoUkoncenieSC.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoUkoncenieSC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoUkoncenieSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoUkoncenieSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUkoncenieSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUkoncenieSC.Properties.NullText = resources.GetString("BLookUpEditXnoUkoncenieSC.Properties.NullText")
        Me.BLookUpEditXnoUkoncenieSC.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUkoncenieSC.VypniEditTlacitka = False
        Me.BLookUpEditXnoUkoncenieSC.VypniGridTlacitko = False
        Me.BLookUpEditXnoUkoncenieSC.VypniNovy = False
        Me.BLookUpEditXnoUkoncenieSC.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoNastupSC
        '
        Me.BLookUpEditXnoNastupSC.DajLenPrezeranie = False
        Me.BLookUpEditXnoNastupSC.DetailMember = Nothing
        Me.BLookUpEditXnoNastupSC.EditValueObject = Nothing
        Me.BLookUpEditXnoNastupSC.EnterIndex = 0
        Me.BLookUpEditXnoNastupSC.EnterMoveNextControl = True
        Me.BLookUpEditXnoNastupSC.EnterStop = False
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoNastupSC.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditXnoNastupSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoNastupSC, "BLookUpEditXnoNastupSC")
        Me.BLookUpEditXnoNastupSC.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoNastupSC.Name = "BLookUpEditXnoNastupSC"
        Me.BLookUpEditXnoNastupSC.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoNastupSC.NoUpAndDown = True
        Me.BLookUpEditXnoNastupSC.ParentObject = Nothing
        Me.BLookUpEditXnoNastupSC.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoNastupSC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoNastupSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoNastupSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoNastupSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoNastupSC.Properties.NullText = resources.GetString("BLookUpEditXnoNastupSC.Properties.NullText")
        Me.BLookUpEditXnoNastupSC.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoNastupSC.VypniEditTlacitka = False
        Me.BLookUpEditXnoNastupSC.VypniGridTlacitko = False
        Me.BLookUpEditXnoNastupSC.VypniNovy = False
        Me.BLookUpEditXnoNastupSC.VypniTriBodkyTlacitka = False
        '
        'BButtonEditUkoncenieSC
        '
        Me.BButtonEditUkoncenieSC.ApiKey = "YOUR_GOOGLE_PLACES_API_KEY"
        Me.BButtonEditUkoncenieSC.EnterIndex = 0
        Me.BButtonEditUkoncenieSC.EnterStop = False
        Me.BButtonEditUkoncenieSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditUkoncenieSC, "BButtonEditUkoncenieSC")
        Me.BButtonEditUkoncenieSC.MenuManager = Me.BarManagerEdit
        Me.BButtonEditUkoncenieSC.Name = "BButtonEditUkoncenieSC"
        Me.BButtonEditUkoncenieSC.NoUpAndDown = True
        Me.BButtonEditUkoncenieSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditUkoncenieSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BButtonEditUkoncenieSC.SelectedPlaceId = Nothing
        Me.BButtonEditUkoncenieSC.StyleController = Me.BLayoutControl1
        '
        'BButtonEditCielSC
        '
        Me.BButtonEditCielSC.ApiKey = "YOUR_GOOGLE_PLACES_API_KEY"
        Me.BButtonEditCielSC.EnterIndex = 0
        Me.BButtonEditCielSC.EnterStop = False
        Me.BButtonEditCielSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditCielSC, "BButtonEditCielSC")
        Me.BButtonEditCielSC.MenuManager = Me.BarManagerEdit
        Me.BButtonEditCielSC.Name = "BButtonEditCielSC"
        Me.BButtonEditCielSC.NoUpAndDown = True
        Me.BButtonEditCielSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditCielSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BButtonEditCielSC.SelectedPlaceId = Nothing
        Me.BButtonEditCielSC.StyleController = Me.BLayoutControl1
        '
        'BButtonEditNastupSC
        '
        Me.BButtonEditNastupSC.ApiKey = "YOUR_GOOGLE_PLACES_API_KEY"
        Me.BButtonEditNastupSC.EnterIndex = 0
        Me.BButtonEditNastupSC.EnterStop = False
        Me.BButtonEditNastupSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditNastupSC, "BButtonEditNastupSC")
        Me.BButtonEditNastupSC.MenuManager = Me.BarManagerEdit
        Me.BButtonEditNastupSC.Name = "BButtonEditNastupSC"
        Me.BButtonEditNastupSC.NoUpAndDown = True
        Me.BButtonEditNastupSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditNastupSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BButtonEditNastupSC.SelectedPlaceId = Nothing
        Me.BButtonEditNastupSC.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoUcelSC
        '
        Me.BLookUpEditXnoUcelSC.DajLenPrezeranie = False
        Me.BLookUpEditXnoUcelSC.DetailMember = Nothing
        Me.BLookUpEditXnoUcelSC.EditValueObject = Nothing
        Me.BLookUpEditXnoUcelSC.EnterIndex = 0
        Me.BLookUpEditXnoUcelSC.EnterMoveNextControl = True
        Me.BLookUpEditXnoUcelSC.EnterStop = False
        LookUpEditFunkcie3.LookUpEdit = Nothing
        Me.BLookUpEditXnoUcelSC.Funkcie = LookUpEditFunkcie3
        Me.BLookUpEditXnoUcelSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoUcelSC, "BLookUpEditXnoUcelSC")
        Me.BLookUpEditXnoUcelSC.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoUcelSC.Name = "BLookUpEditXnoUcelSC"
        Me.BLookUpEditXnoUcelSC.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoUcelSC.NoUpAndDown = True
        Me.BLookUpEditXnoUcelSC.ParentObject = Nothing
        Me.BLookUpEditXnoUcelSC.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoUcelSC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoUcelSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoUcelSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUcelSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUcelSC.Properties.NullText = resources.GetString("BLookUpEditXnoUcelSC.Properties.NullText")
        Me.BLookUpEditXnoUcelSC.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUcelSC.VypniEditTlacitka = False
        Me.BLookUpEditXnoUcelSC.VypniGridTlacitko = False
        Me.BLookUpEditXnoUcelSC.VypniNovy = False
        Me.BLookUpEditXnoUcelSC.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoVozidlo
        '
        Me.BLookUpEditXnoVozidlo.DajLenPrezeranie = False
        Me.BLookUpEditXnoVozidlo.DetailMember = Nothing
        Me.BLookUpEditXnoVozidlo.EditValueObject = Nothing
        Me.BLookUpEditXnoVozidlo.EnterIndex = 0
        Me.BLookUpEditXnoVozidlo.EnterMoveNextControl = True
        Me.BLookUpEditXnoVozidlo.EnterStop = False
        LookUpEditFunkcie4.LookUpEdit = Nothing
        Me.BLookUpEditXnoVozidlo.Funkcie = LookUpEditFunkcie4
        Me.BLookUpEditXnoVozidlo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoVozidlo, "BLookUpEditXnoVozidlo")
        Me.BLookUpEditXnoVozidlo.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVozidlo.Name = "BLookUpEditXnoVozidlo"
        Me.BLookUpEditXnoVozidlo.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVozidlo.NoUpAndDown = True
        Me.BLookUpEditXnoVozidlo.ParentObject = Nothing
        Me.BLookUpEditXnoVozidlo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoVozidlo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoVozidlo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoVozidlo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoVozidlo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        LookUpEditFunkcie5.LookUpEdit = Nothing
        Me.BLookUpEditXnoSposobDopravy.Funkcie = LookUpEditFunkcie5
        Me.BLookUpEditXnoSposobDopravy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoSposobDopravy, "BLookUpEditXnoSposobDopravy")
        Me.BLookUpEditXnoSposobDopravy.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoSposobDopravy.Name = "BLookUpEditXnoSposobDopravy"
        Me.BLookUpEditXnoSposobDopravy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoSposobDopravy.NoUpAndDown = True
        Me.BLookUpEditXnoSposobDopravy.ParentObject = Nothing
        Me.BLookUpEditXnoSposobDopravy.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoSposobDopravy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoSposobDopravy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoSposobDopravy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoSposobDopravy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoSposobDopravy.Properties.NullText = resources.GetString("BLookUpEditXnoSposobDopravy.Properties.NullText")
        Me.BLookUpEditXnoSposobDopravy.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSposobDopravy.VypniEditTlacitka = False
        Me.BLookUpEditXnoSposobDopravy.VypniGridTlacitko = False
        Me.BLookUpEditXnoSposobDopravy.VypniNovy = False
        Me.BLookUpEditXnoSposobDopravy.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoZamestnanec
        '
        Me.BLookUpEditXnoZamestnanec.DajLenPrezeranie = False
        Me.BLookUpEditXnoZamestnanec.DetailMember = Nothing
        Me.BLookUpEditXnoZamestnanec.EditValueObject = Nothing
        Me.BLookUpEditXnoZamestnanec.EnterIndex = 0
        Me.BLookUpEditXnoZamestnanec.EnterMoveNextControl = True
        Me.BLookUpEditXnoZamestnanec.EnterStop = False
        LookUpEditFunkcie6.LookUpEdit = Nothing
        Me.BLookUpEditXnoZamestnanec.Funkcie = LookUpEditFunkcie6
        Me.BLookUpEditXnoZamestnanec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoZamestnanec, "BLookUpEditXnoZamestnanec")
        Me.BLookUpEditXnoZamestnanec.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZamestnanec.Name = "BLookUpEditXnoZamestnanec"
        Me.BLookUpEditXnoZamestnanec.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZamestnanec.NoUpAndDown = True
        Me.BLookUpEditXnoZamestnanec.ParentObject = Nothing
        Me.BLookUpEditXnoZamestnanec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoZamestnanec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoZamestnanec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoZamestnanec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoZamestnanec.Properties.NullText = resources.GetString("BLookUpEditXnoZamestnanec.Properties.NullText")
        Me.BLookUpEditXnoZamestnanec.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZamestnanec.VypniEditTlacitka = True
        Me.BLookUpEditXnoZamestnanec.VypniGridTlacitko = True
        Me.BLookUpEditXnoZamestnanec.VypniNovy = True
        Me.BLookUpEditXnoZamestnanec.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditXnoTypSC
        '
        Me.BLookUpEditXnoTypSC.DajLenPrezeranie = False
        Me.BLookUpEditXnoTypSC.DetailMember = Nothing
        Me.BLookUpEditXnoTypSC.EditValueObject = Nothing
        Me.BLookUpEditXnoTypSC.EnterIndex = 0
        Me.BLookUpEditXnoTypSC.EnterMoveNextControl = True
        Me.BLookUpEditXnoTypSC.EnterStop = False
        LookUpEditFunkcie7.LookUpEdit = Nothing
        Me.BLookUpEditXnoTypSC.Funkcie = LookUpEditFunkcie7
        Me.BLookUpEditXnoTypSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoTypSC, "BLookUpEditXnoTypSC")
        Me.BLookUpEditXnoTypSC.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoTypSC.Name = "BLookUpEditXnoTypSC"
        Me.BLookUpEditXnoTypSC.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoTypSC.NoUpAndDown = True
        Me.BLookUpEditXnoTypSC.ParentObject = Nothing
        Me.BLookUpEditXnoTypSC.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoTypSC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoTypSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoTypSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoTypSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoTypSC.Properties.NullText = resources.GetString("BLookUpEditXnoTypSC.Properties.NullText")
        Me.BLookUpEditXnoTypSC.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoTypSC.VypniEditTlacitka = True
        Me.BLookUpEditXnoTypSC.VypniGridTlacitko = True
        Me.BLookUpEditXnoTypSC.VypniNovy = True
        Me.BLookUpEditXnoTypSC.VypniTriBodkyTlacitka = False
        '
        'UPanelGridVypocetCesty
        '
        Me.UPanelGridVypocetCesty.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVypocetCesty.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVypocetCesty.ChangeColumnsDict = Nothing
        Me.UPanelGridVypocetCesty.DataObjectType = Nothing
        Me.UPanelGridVypocetCesty.DataSource = Nothing
        Me.UPanelGridVypocetCesty.DataTypeCollection = Nothing
        Me.UPanelGridVypocetCesty.DC_Postfix = ""
        Me.UPanelGridVypocetCesty.ExportImport = False
        Me.UPanelGridVypocetCesty.filteringUIContext = Nothing
        Me.UPanelGridVypocetCesty.FormatColumnsDict = Nothing
        Me.UPanelGridVypocetCesty.GridID = Nothing
        Me.UPanelGridVypocetCesty.GridStatusBar = CType(0, Byte)
        Me.UPanelGridVypocetCesty.IsLinqDatasource = False
        Me.UPanelGridVypocetCesty.jePrezeraciMod = False
        Me.UPanelGridVypocetCesty.KontrolovatChybneSumare = False
        Me.UPanelGridVypocetCesty.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVypocetCesty, "UPanelGridVypocetCesty")
        Me.UPanelGridVypocetCesty.MaSumary = False
        Me.UPanelGridVypocetCesty.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVypocetCesty.Name = "UPanelGridVypocetCesty"
        Me.UPanelGridVypocetCesty.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVypocetCesty.NechcemNacitavatPohlady = False
        Me.UPanelGridVypocetCesty.NechcemSpravuFiltrov = False
        Me.UPanelGridVypocetCesty.NedavatMesiacDoTextu = False
        Me.UPanelGridVypocetCesty.NotSaveRestore = False
        Me.UPanelGridVypocetCesty.oAplikaciaData = Nothing
        Me.UPanelGridVypocetCesty.oAplikaciaWin = Nothing
        Me.UPanelGridVypocetCesty.ObdobiePanelu = Nothing
        Me.UPanelGridVypocetCesty.Oid = ""
        Me.UPanelGridVypocetCesty.oStlpceHelper = Nothing
        Me.UPanelGridVypocetCesty.ParentPanel = Nothing
        Me.UPanelGridVypocetCesty.PivotForm = Nothing
        Me.UPanelGridVypocetCesty.PomObjectType = Nothing
        Me.UPanelGridVypocetCesty.PovolDragDropNaPaneli = False
        Me.UPanelGridVypocetCesty.PriamaTlac = False
        Me.UPanelGridVypocetCesty.QuickSearchEnabled = False
        Me.UPanelGridVypocetCesty.RiadkovaEditacia = False
        Me.UPanelGridVypocetCesty.RokVisible = False
        Me.UPanelGridVypocetCesty.SchovavatTooBar = False
        Me.UPanelGridVypocetCesty.SchovavatZalozku = False
        Me.UPanelGridVypocetCesty.SpravcaRozlozeni = Nothing
        Me.UPanelGridVypocetCesty.StlpcePostFix = Nothing
        Me.UPanelGridVypocetCesty.StlpcePostFixPivot = Nothing
        Me.UPanelGridVypocetCesty.Uow = Nothing
        Me.UPanelGridVypocetCesty.UseQuickSearch = True
        Me.UPanelGridVypocetCesty.ZakazKopia = False
        Me.UPanelGridVypocetCesty.ZobrazitBarNadpis = True
        '
        'BTextEditNakladySCSpolu
        '
        Me.BTextEditNakladySCSpolu.EnterIndex = 0
        Me.BTextEditNakladySCSpolu.EnterMoveNextControl = True
        Me.BTextEditNakladySCSpolu.EnterStop = False
        Me.BTextEditNakladySCSpolu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNakladySCSpolu, "BTextEditNakladySCSpolu")
        Me.BTextEditNakladySCSpolu.MenuManager = Me.BarManagerEdit
        Me.BTextEditNakladySCSpolu.Name = "BTextEditNakladySCSpolu"
        Me.BTextEditNakladySCSpolu.NoUpAndDown = False
        Me.BTextEditNakladySCSpolu.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditNakladySCSpolu.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditNakladySCSpolu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNakladySCSpolu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNakladySCSpolu.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditNakladySCSpolu.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditNakladySCSpolu.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditNakladySCSpolu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditNakladySCSpolu.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditNakladySCSpolu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditNakladySCSpolu.Properties.Mask.EditMask = resources.GetString("BTextEditNakladySCSpolu.Properties.Mask.EditMask")
        Me.BTextEditNakladySCSpolu.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditNakladySCSpolu.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditNakladySCSpolu.Properties.ReadOnly = True
        Me.BTextEditNakladySCSpolu.ReadOnlyKeepNormalColors = True
        Me.BTextEditNakladySCSpolu.StyleController = Me.BLayoutControl1
        '
        'BTextEditVyplatenaZaloha
        '
        Me.BTextEditVyplatenaZaloha.EnterIndex = 0
        Me.BTextEditVyplatenaZaloha.EnterMoveNextControl = True
        Me.BTextEditVyplatenaZaloha.EnterStop = False
        Me.BTextEditVyplatenaZaloha.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyplatenaZaloha, "BTextEditVyplatenaZaloha")
        Me.BTextEditVyplatenaZaloha.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyplatenaZaloha.Name = "BTextEditVyplatenaZaloha"
        Me.BTextEditVyplatenaZaloha.NoUpAndDown = False
        Me.BTextEditVyplatenaZaloha.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVyplatenaZaloha.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVyplatenaZaloha.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVyplatenaZaloha.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyplatenaZaloha.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditVyplatenaZaloha.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVyplatenaZaloha.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditVyplatenaZaloha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVyplatenaZaloha.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditVyplatenaZaloha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVyplatenaZaloha.Properties.Mask.EditMask = resources.GetString("BTextEditVyplatenaZaloha.Properties.Mask.EditMask")
        Me.BTextEditVyplatenaZaloha.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVyplatenaZaloha.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVyplatenaZaloha.Properties.ReadOnly = True
        Me.BTextEditVyplatenaZaloha.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyplatenaZaloha.StyleController = Me.BLayoutControl1
        '
        'BTextEditVedlajsieSpolu
        '
        Me.BTextEditVedlajsieSpolu.EnterIndex = 0
        Me.BTextEditVedlajsieSpolu.EnterMoveNextControl = True
        Me.BTextEditVedlajsieSpolu.EnterStop = False
        Me.BTextEditVedlajsieSpolu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVedlajsieSpolu, "BTextEditVedlajsieSpolu")
        Me.BTextEditVedlajsieSpolu.MenuManager = Me.BarManagerEdit
        Me.BTextEditVedlajsieSpolu.Name = "BTextEditVedlajsieSpolu"
        Me.BTextEditVedlajsieSpolu.NoUpAndDown = False
        Me.BTextEditVedlajsieSpolu.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVedlajsieSpolu.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVedlajsieSpolu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVedlajsieSpolu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVedlajsieSpolu.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditVedlajsieSpolu.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVedlajsieSpolu.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditVedlajsieSpolu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVedlajsieSpolu.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditVedlajsieSpolu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVedlajsieSpolu.Properties.Mask.EditMask = resources.GetString("BTextEditVedlajsieSpolu.Properties.Mask.EditMask")
        Me.BTextEditVedlajsieSpolu.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVedlajsieSpolu.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVedlajsieSpolu.Properties.ReadOnly = True
        Me.BTextEditVedlajsieSpolu.ReadOnlyKeepNormalColors = True
        Me.BTextEditVedlajsieSpolu.StyleController = Me.BLayoutControl1
        '
        'BTextEditZnizenieCiastka
        '
        Me.BTextEditZnizenieCiastka.EnterIndex = 0
        Me.BTextEditZnizenieCiastka.EnterMoveNextControl = True
        Me.BTextEditZnizenieCiastka.EnterStop = False
        Me.BTextEditZnizenieCiastka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditZnizenieCiastka, "BTextEditZnizenieCiastka")
        Me.BTextEditZnizenieCiastka.MenuManager = Me.BarManagerEdit
        Me.BTextEditZnizenieCiastka.Name = "BTextEditZnizenieCiastka"
        Me.BTextEditZnizenieCiastka.NoUpAndDown = True
        Me.BTextEditZnizenieCiastka.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditZnizenieCiastka.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditZnizenieCiastka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditZnizenieCiastka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditZnizenieCiastka.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditZnizenieCiastka.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditZnizenieCiastka.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditZnizenieCiastka.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditZnizenieCiastka.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditZnizenieCiastka.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditZnizenieCiastka.Properties.Mask.EditMask = resources.GetString("BTextEditZnizenieCiastka.Properties.Mask.EditMask")
        Me.BTextEditZnizenieCiastka.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditZnizenieCiastka.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditZnizenieCiastka.ReadOnlyKeepNormalColors = True
        Me.BTextEditZnizenieCiastka.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BTextEditZnizenieDovod
        '
        Me.BTextEditZnizenieDovod.EnterIndex = 0
        Me.BTextEditZnizenieDovod.EnterMoveNextControl = True
        Me.BTextEditZnizenieDovod.EnterStop = False
        Me.BTextEditZnizenieDovod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditZnizenieDovod, "BTextEditZnizenieDovod")
        Me.BTextEditZnizenieDovod.MenuManager = Me.BarManagerEdit
        Me.BTextEditZnizenieDovod.Name = "BTextEditZnizenieDovod"
        Me.BTextEditZnizenieDovod.NoUpAndDown = True
        Me.BTextEditZnizenieDovod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditZnizenieDovod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditZnizenieDovod.ReadOnlyKeepNormalColors = True
        Me.BTextEditZnizenieDovod.StyleController = Me.BLayoutControl1
        '
        'BTextEditStravneSkVypocitane
        '
        Me.BTextEditStravneSkVypocitane.EnterIndex = 0
        Me.BTextEditStravneSkVypocitane.EnterMoveNextControl = True
        Me.BTextEditStravneSkVypocitane.EnterStop = False
        Me.BTextEditStravneSkVypocitane.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditStravneSkVypocitane, "BTextEditStravneSkVypocitane")
        Me.BTextEditStravneSkVypocitane.MenuManager = Me.BarManagerEdit
        Me.BTextEditStravneSkVypocitane.Name = "BTextEditStravneSkVypocitane"
        Me.BTextEditStravneSkVypocitane.NoUpAndDown = True
        Me.BTextEditStravneSkVypocitane.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditStravneSkVypocitane.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditStravneSkVypocitane.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditStravneSkVypocitane.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditStravneSkVypocitane.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditStravneSkVypocitane.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditStravneSkVypocitane.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditStravneSkVypocitane.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditStravneSkVypocitane.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditStravneSkVypocitane.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditStravneSkVypocitane.Properties.Mask.EditMask = resources.GetString("BTextEditStravneSkVypocitane.Properties.Mask.EditMask")
        Me.BTextEditStravneSkVypocitane.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditStravneSkVypocitane.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditStravneSkVypocitane.Properties.ReadOnly = True
        Me.BTextEditStravneSkVypocitane.ReadOnlyKeepNormalColors = True
        Me.BTextEditStravneSkVypocitane.StyleController = Me.BLayoutControl1
        '
        'BTextEditStravneTuzemske
        '
        Me.BTextEditStravneTuzemske.EnterIndex = 0
        Me.BTextEditStravneTuzemske.EnterMoveNextControl = True
        Me.BTextEditStravneTuzemske.EnterStop = False
        Me.BTextEditStravneTuzemske.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditStravneTuzemske, "BTextEditStravneTuzemske")
        Me.BTextEditStravneTuzemske.MenuManager = Me.BarManagerEdit
        Me.BTextEditStravneTuzemske.Name = "BTextEditStravneTuzemske"
        Me.BTextEditStravneTuzemske.NoUpAndDown = False
        Me.BTextEditStravneTuzemske.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditStravneTuzemske.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditStravneTuzemske.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditStravneTuzemske.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditStravneTuzemske.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditStravneTuzemske.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditStravneTuzemske.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditStravneTuzemske.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditStravneTuzemske.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditStravneTuzemske.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditStravneTuzemske.Properties.Mask.EditMask = resources.GetString("BTextEditStravneTuzemske.Properties.Mask.EditMask")
        Me.BTextEditStravneTuzemske.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditStravneTuzemske.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditStravneTuzemske.Properties.ReadOnly = True
        Me.BTextEditStravneTuzemske.ReadOnlyKeepNormalColors = True
        Me.BTextEditStravneTuzemske.StyleController = Me.BLayoutControl1
        '
        'BTextEditPhmVlastneVozidlo
        '
        Me.BTextEditPhmVlastneVozidlo.EnterIndex = 0
        Me.BTextEditPhmVlastneVozidlo.EnterMoveNextControl = True
        Me.BTextEditPhmVlastneVozidlo.EnterStop = False
        Me.BTextEditPhmVlastneVozidlo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPhmVlastneVozidlo, "BTextEditPhmVlastneVozidlo")
        Me.BTextEditPhmVlastneVozidlo.MenuManager = Me.BarManagerEdit
        Me.BTextEditPhmVlastneVozidlo.Name = "BTextEditPhmVlastneVozidlo"
        Me.BTextEditPhmVlastneVozidlo.NoUpAndDown = False
        Me.BTextEditPhmVlastneVozidlo.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditPhmVlastneVozidlo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditPhmVlastneVozidlo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPhmVlastneVozidlo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPhmVlastneVozidlo.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditPhmVlastneVozidlo.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditPhmVlastneVozidlo.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditPhmVlastneVozidlo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPhmVlastneVozidlo.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditPhmVlastneVozidlo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPhmVlastneVozidlo.Properties.Mask.EditMask = resources.GetString("BTextEditPhmVlastneVozidlo.Properties.Mask.EditMask")
        Me.BTextEditPhmVlastneVozidlo.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPhmVlastneVozidlo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPhmVlastneVozidlo.Properties.ReadOnly = True
        Me.BTextEditPhmVlastneVozidlo.ReadOnlyKeepNormalColors = True
        Me.BTextEditPhmVlastneVozidlo.StyleController = Me.BLayoutControl1
        '
        'BTextEditNahradaVlastneVozidlo
        '
        Me.BTextEditNahradaVlastneVozidlo.EnterIndex = 0
        Me.BTextEditNahradaVlastneVozidlo.EnterMoveNextControl = True
        Me.BTextEditNahradaVlastneVozidlo.EnterStop = False
        Me.BTextEditNahradaVlastneVozidlo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNahradaVlastneVozidlo, "BTextEditNahradaVlastneVozidlo")
        Me.BTextEditNahradaVlastneVozidlo.MenuManager = Me.BarManagerEdit
        Me.BTextEditNahradaVlastneVozidlo.Name = "BTextEditNahradaVlastneVozidlo"
        Me.BTextEditNahradaVlastneVozidlo.NoUpAndDown = False
        Me.BTextEditNahradaVlastneVozidlo.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditNahradaVlastneVozidlo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditNahradaVlastneVozidlo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNahradaVlastneVozidlo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNahradaVlastneVozidlo.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditNahradaVlastneVozidlo.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditNahradaVlastneVozidlo.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditNahradaVlastneVozidlo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditNahradaVlastneVozidlo.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditNahradaVlastneVozidlo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditNahradaVlastneVozidlo.Properties.Mask.EditMask = resources.GetString("BTextEditNahradaVlastneVozidlo.Properties.Mask.EditMask")
        Me.BTextEditNahradaVlastneVozidlo.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditNahradaVlastneVozidlo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditNahradaVlastneVozidlo.Properties.ReadOnly = True
        Me.BTextEditNahradaVlastneVozidlo.ReadOnlyKeepNormalColors = True
        Me.BTextEditNahradaVlastneVozidlo.StyleController = Me.BLayoutControl1
        '
        'UPanelRichEdit1
        '
        resources.ApplyResources(Me.UPanelRichEdit1, "UPanelRichEdit1")
        Me.UPanelRichEdit1.Name = "UPanelRichEdit1"
        Me.UPanelRichEdit1.ParentPanel = Nothing
        '
        'UPanelGridVydavky
        '
        Me.UPanelGridVydavky.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVydavky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVydavky.ChangeColumnsDict = Nothing
        Me.UPanelGridVydavky.DataObjectType = Nothing
        Me.UPanelGridVydavky.DataSource = Nothing
        Me.UPanelGridVydavky.DataTypeCollection = Nothing
        Me.UPanelGridVydavky.DC_Postfix = ""
        Me.UPanelGridVydavky.ExportImport = False
        Me.UPanelGridVydavky.filteringUIContext = Nothing
        Me.UPanelGridVydavky.FormatColumnsDict = Nothing
        Me.UPanelGridVydavky.GridID = Nothing
        Me.UPanelGridVydavky.GridStatusBar = CType(0, Byte)
        Me.UPanelGridVydavky.IsLinqDatasource = False
        Me.UPanelGridVydavky.jePrezeraciMod = False
        Me.UPanelGridVydavky.KontrolovatChybneSumare = False
        Me.UPanelGridVydavky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridVydavky, "UPanelGridVydavky")
        Me.UPanelGridVydavky.MaSumary = False
        Me.UPanelGridVydavky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVydavky.Name = "UPanelGridVydavky"
        Me.UPanelGridVydavky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVydavky.NechcemNacitavatPohlady = False
        Me.UPanelGridVydavky.NechcemSpravuFiltrov = False
        Me.UPanelGridVydavky.NedavatMesiacDoTextu = False
        Me.UPanelGridVydavky.NotSaveRestore = False
        Me.UPanelGridVydavky.oAplikaciaData = Nothing
        Me.UPanelGridVydavky.oAplikaciaWin = Nothing
        Me.UPanelGridVydavky.ObdobiePanelu = Nothing
        Me.UPanelGridVydavky.Oid = ""
        Me.UPanelGridVydavky.oStlpceHelper = Nothing
        Me.UPanelGridVydavky.ParentPanel = Nothing
        Me.UPanelGridVydavky.PivotForm = Nothing
        Me.UPanelGridVydavky.PomObjectType = Nothing
        Me.UPanelGridVydavky.PovolDragDropNaPaneli = False
        Me.UPanelGridVydavky.PriamaTlac = False
        Me.UPanelGridVydavky.QuickSearchEnabled = False
        Me.UPanelGridVydavky.RiadkovaEditacia = False
        Me.UPanelGridVydavky.RokVisible = False
        Me.UPanelGridVydavky.SchovavatTooBar = False
        Me.UPanelGridVydavky.SchovavatZalozku = False
        Me.UPanelGridVydavky.SpravcaRozlozeni = Nothing
        Me.UPanelGridVydavky.StlpcePostFix = Nothing
        Me.UPanelGridVydavky.StlpcePostFixPivot = Nothing
        Me.UPanelGridVydavky.Uow = Nothing
        Me.UPanelGridVydavky.UseQuickSearch = True
        Me.UPanelGridVydavky.ZakazKopia = False
        Me.UPanelGridVydavky.ZobrazitBarNadpis = True
        '
        'BTextEditCielSC
        '
        Me.BTextEditCielSC.EnterIndex = 0
        Me.BTextEditCielSC.EnterMoveNextControl = True
        Me.BTextEditCielSC.EnterStop = False
        Me.BTextEditCielSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCielSC, "BTextEditCielSC")
        Me.BTextEditCielSC.MenuManager = Me.BarManagerEdit
        Me.BTextEditCielSC.Name = "BTextEditCielSC"
        Me.BTextEditCielSC.NoUpAndDown = True
        Me.BTextEditCielSC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCielSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCielSC.ReadOnlyKeepNormalColors = True
        Me.BTextEditCielSC.StyleController = Me.BLayoutControl1
        '
        'UPanelGridZalohaSC
        '
        Me.UPanelGridZalohaSC.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZalohaSC.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZalohaSC.ChangeColumnsDict = Nothing
        Me.UPanelGridZalohaSC.DataObjectType = Nothing
        Me.UPanelGridZalohaSC.DataSource = Nothing
        Me.UPanelGridZalohaSC.DataTypeCollection = Nothing
        Me.UPanelGridZalohaSC.DC_Postfix = ""
        Me.UPanelGridZalohaSC.ExportImport = False
        Me.UPanelGridZalohaSC.filteringUIContext = Nothing
        Me.UPanelGridZalohaSC.FormatColumnsDict = Nothing
        Me.UPanelGridZalohaSC.GridID = Nothing
        Me.UPanelGridZalohaSC.GridStatusBar = CType(0, Byte)
        Me.UPanelGridZalohaSC.IsLinqDatasource = False
        Me.UPanelGridZalohaSC.jePrezeraciMod = False
        Me.UPanelGridZalohaSC.KontrolovatChybneSumare = False
        Me.UPanelGridZalohaSC.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZalohaSC, "UPanelGridZalohaSC")
        Me.UPanelGridZalohaSC.MaSumary = False
        Me.UPanelGridZalohaSC.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZalohaSC.Name = "UPanelGridZalohaSC"
        Me.UPanelGridZalohaSC.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZalohaSC.NechcemNacitavatPohlady = False
        Me.UPanelGridZalohaSC.NechcemSpravuFiltrov = False
        Me.UPanelGridZalohaSC.NedavatMesiacDoTextu = False
        Me.UPanelGridZalohaSC.NotSaveRestore = False
        Me.UPanelGridZalohaSC.oAplikaciaData = Nothing
        Me.UPanelGridZalohaSC.oAplikaciaWin = Nothing
        Me.UPanelGridZalohaSC.ObdobiePanelu = Nothing
        Me.UPanelGridZalohaSC.Oid = ""
        Me.UPanelGridZalohaSC.oStlpceHelper = Nothing
        Me.UPanelGridZalohaSC.ParentPanel = Nothing
        Me.UPanelGridZalohaSC.PivotForm = Nothing
        Me.UPanelGridZalohaSC.PomObjectType = Nothing
        Me.UPanelGridZalohaSC.PovolDragDropNaPaneli = False
        Me.UPanelGridZalohaSC.PriamaTlac = False
        Me.UPanelGridZalohaSC.QuickSearchEnabled = False
        Me.UPanelGridZalohaSC.RiadkovaEditacia = False
        Me.UPanelGridZalohaSC.RokVisible = False
        Me.UPanelGridZalohaSC.SchovavatTooBar = False
        Me.UPanelGridZalohaSC.SchovavatZalozku = False
        Me.UPanelGridZalohaSC.SpravcaRozlozeni = Nothing
        Me.UPanelGridZalohaSC.StlpcePostFix = Nothing
        Me.UPanelGridZalohaSC.StlpcePostFixPivot = Nothing
        Me.UPanelGridZalohaSC.Uow = Nothing
        Me.UPanelGridZalohaSC.UseQuickSearch = True
        Me.UPanelGridZalohaSC.ZakazKopia = False
        Me.UPanelGridZalohaSC.ZobrazitBarNadpis = True
        '
        'BTextEditNadriadeny
        '
        Me.BTextEditNadriadeny.EnterIndex = 0
        Me.BTextEditNadriadeny.EnterMoveNextControl = True
        Me.BTextEditNadriadeny.EnterStop = False
        Me.BTextEditNadriadeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNadriadeny, "BTextEditNadriadeny")
        Me.BTextEditNadriadeny.MenuManager = Me.BarManagerEdit
        Me.BTextEditNadriadeny.Name = "BTextEditNadriadeny"
        Me.BTextEditNadriadeny.NoUpAndDown = True
        Me.BTextEditNadriadeny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNadriadeny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNadriadeny.ReadOnlyKeepNormalColors = True
        Me.BTextEditNadriadeny.StyleController = Me.BLayoutControl1
        '
        'bDateEditDatumVydania
        '
        resources.ApplyResources(Me.bDateEditDatumVydania, "bDateEditDatumVydania")
        Me.bDateEditDatumVydania.EnterIndex = 0
        Me.bDateEditDatumVydania.EnterMoveNextControl = True
        Me.bDateEditDatumVydania.EnterStop = False
        Me.bDateEditDatumVydania.HodnotaAutomatickyPamatat = False
        Me.bDateEditDatumVydania.MenuManager = Me.BarManagerEdit
        Me.bDateEditDatumVydania.Name = "bDateEditDatumVydania"
        Me.bDateEditDatumVydania.NoUpAndDown = True
        Me.bDateEditDatumVydania.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditDatumVydania.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEditDatumVydania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bDateEditDatumVydania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditDatumVydania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditDatumVydania.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditDatumVydania.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditDatumVydania.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.bDateEditDatumVydania.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditDatumVydania.Properties.Mask.EditMask = resources.GetString("bDateEditDatumVydania.Properties.Mask.EditMask")
        Me.bDateEditDatumVydania.Properties.Mask.MaskType = CType(resources.GetObject("bDateEditDatumVydania.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEditDatumVydania.Properties.ShowWeekNumbers = True
        Me.bDateEditDatumVydania.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditDatumVydania.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVedlajsie
        '
        Me.BCheckEditVedlajsie.EnterIndex = 0
        Me.BCheckEditVedlajsie.EnterMoveNextControl = True
        Me.BCheckEditVedlajsie.EnterStop = False
        Me.BCheckEditVedlajsie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVedlajsie, "BCheckEditVedlajsie")
        Me.BCheckEditVedlajsie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVedlajsie.Name = "BCheckEditVedlajsie"
        Me.BCheckEditVedlajsie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditVedlajsie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVedlajsie.Properties.Caption = resources.GetString("BCheckEditVedlajsie.Properties.Caption")
        Me.BCheckEditVedlajsie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVreckové
        '
        Me.BCheckEditVreckové.EnterIndex = 0
        Me.BCheckEditVreckové.EnterMoveNextControl = True
        Me.BCheckEditVreckové.EnterStop = False
        Me.BCheckEditVreckové.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVreckové, "BCheckEditVreckové")
        Me.BCheckEditVreckové.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVreckové.Name = "BCheckEditVreckové"
        Me.BCheckEditVreckové.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditVreckové.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVreckové.Properties.Caption = resources.GetString("BCheckEditVreckové.Properties.Caption")
        Me.BCheckEditVreckové.StyleController = Me.BLayoutControl1
        '
        'BCheckEditUbytovanie
        '
        Me.BCheckEditUbytovanie.EnterIndex = 0
        Me.BCheckEditUbytovanie.EnterMoveNextControl = True
        Me.BCheckEditUbytovanie.EnterStop = False
        Me.BCheckEditUbytovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUbytovanie, "BCheckEditUbytovanie")
        Me.BCheckEditUbytovanie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditUbytovanie.Name = "BCheckEditUbytovanie"
        Me.BCheckEditUbytovanie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditUbytovanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditUbytovanie.Properties.Caption = resources.GetString("BCheckEditUbytovanie.Properties.Caption")
        Me.BCheckEditUbytovanie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPoistenie
        '
        Me.BCheckEditPoistenie.EnterIndex = 0
        Me.BCheckEditPoistenie.EnterMoveNextControl = True
        Me.BCheckEditPoistenie.EnterStop = False
        Me.BCheckEditPoistenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPoistenie, "BCheckEditPoistenie")
        Me.BCheckEditPoistenie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPoistenie.Name = "BCheckEditPoistenie"
        Me.BCheckEditPoistenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPoistenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPoistenie.Properties.Caption = resources.GetString("BCheckEditPoistenie.Properties.Caption")
        Me.BCheckEditPoistenie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditStravaCiastocne
        '
        Me.BCheckEditStravaCiastocne.EnterIndex = 0
        Me.BCheckEditStravaCiastocne.EnterMoveNextControl = True
        Me.BCheckEditStravaCiastocne.EnterStop = False
        Me.BCheckEditStravaCiastocne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditStravaCiastocne, "BCheckEditStravaCiastocne")
        Me.BCheckEditStravaCiastocne.MenuManager = Me.BarManagerEdit
        Me.BCheckEditStravaCiastocne.Name = "BCheckEditStravaCiastocne"
        Me.BCheckEditStravaCiastocne.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditStravaCiastocne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditStravaCiastocne.Properties.Caption = resources.GetString("BCheckEditStravaCiastocne.Properties.Caption")
        Me.BCheckEditStravaCiastocne.StyleController = Me.BLayoutControl1
        '
        'BCheckEditCestovne
        '
        Me.BCheckEditCestovne.EnterIndex = 0
        Me.BCheckEditCestovne.EnterMoveNextControl = True
        Me.BCheckEditCestovne.EnterStop = False
        Me.BCheckEditCestovne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditCestovne, "BCheckEditCestovne")
        Me.BCheckEditCestovne.MenuManager = Me.BarManagerEdit
        Me.BCheckEditCestovne.Name = "BCheckEditCestovne"
        Me.BCheckEditCestovne.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCestovne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCestovne.Properties.Caption = resources.GetString("BCheckEditCestovne.Properties.Caption")
        Me.BCheckEditCestovne.StyleController = Me.BLayoutControl1
        '
        'BCheckEditStravaCela
        '
        Me.BCheckEditStravaCela.EnterIndex = 0
        Me.BCheckEditStravaCela.EnterMoveNextControl = True
        Me.BCheckEditStravaCela.EnterStop = False
        Me.BCheckEditStravaCela.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditStravaCela, "BCheckEditStravaCela")
        Me.BCheckEditStravaCela.MenuManager = Me.BarManagerEdit
        Me.BCheckEditStravaCela.Name = "BCheckEditStravaCela"
        Me.BCheckEditStravaCela.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditStravaCela.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditStravaCela.Properties.Caption = resources.GetString("BCheckEditStravaCela.Properties.Caption")
        Me.BCheckEditStravaCela.StyleController = Me.BLayoutControl1
        '
        'BCheckEditStravne
        '
        Me.BCheckEditStravne.EnterIndex = 0
        Me.BCheckEditStravne.EnterMoveNextControl = True
        Me.BCheckEditStravne.EnterStop = False
        Me.BCheckEditStravne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditStravne, "BCheckEditStravne")
        Me.BCheckEditStravne.MenuManager = Me.BarManagerEdit
        Me.BCheckEditStravne.Name = "BCheckEditStravne"
        Me.BCheckEditStravne.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditStravne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditStravne.Properties.Caption = resources.GetString("BCheckEditStravne.Properties.Caption")
        Me.BCheckEditStravne.StyleController = Me.BLayoutControl1
        '
        'BLabelControl1
        '
        Me.BLabelControl1.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl1, "BLabelControl1")
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        '
        'bDateEditKoniecSC
        '
        resources.ApplyResources(Me.bDateEditKoniecSC, "bDateEditKoniecSC")
        Me.bDateEditKoniecSC.EnterIndex = 0
        Me.bDateEditKoniecSC.EnterMoveNextControl = True
        Me.bDateEditKoniecSC.EnterStop = False
        Me.bDateEditKoniecSC.HodnotaAutomatickyPamatat = False
        Me.bDateEditKoniecSC.MenuManager = Me.BarManagerEdit
        Me.bDateEditKoniecSC.Name = "bDateEditKoniecSC"
        Me.bDateEditKoniecSC.NoUpAndDown = True
        Me.bDateEditKoniecSC.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditKoniecSC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEditKoniecSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bDateEditKoniecSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditKoniecSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditKoniecSC.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditKoniecSC.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditKoniecSC.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditKoniecSC.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.bDateEditKoniecSC.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditKoniecSC.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.bDateEditKoniecSC.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.bDateEditKoniecSC.Properties.MaskSettings.Set("mask", "dd.MM.yyyy HH:mm")
        Me.bDateEditKoniecSC.Properties.ShowWeekNumbers = True
        Me.bDateEditKoniecSC.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("bDateEditKoniecSC.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.bDateEditKoniecSC.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditKoniecSC.StyleController = Me.BLayoutControl1
        '
        'bDateEditZaciatokSC
        '
        resources.ApplyResources(Me.bDateEditZaciatokSC, "bDateEditZaciatokSC")
        Me.bDateEditZaciatokSC.EnterIndex = 0
        Me.bDateEditZaciatokSC.EnterMoveNextControl = True
        Me.bDateEditZaciatokSC.EnterStop = False
        Me.bDateEditZaciatokSC.HodnotaAutomatickyPamatat = False
        Me.bDateEditZaciatokSC.MenuManager = Me.BarManagerEdit
        Me.bDateEditZaciatokSC.Name = "bDateEditZaciatokSC"
        Me.bDateEditZaciatokSC.NoUpAndDown = True
        Me.bDateEditZaciatokSC.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditZaciatokSC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEditZaciatokSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bDateEditZaciatokSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditZaciatokSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditZaciatokSC.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditZaciatokSC.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditZaciatokSC.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditZaciatokSC.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.bDateEditZaciatokSC.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditZaciatokSC.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.bDateEditZaciatokSC.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.bDateEditZaciatokSC.Properties.MaskSettings.Set("mask", "dd.MM.yyyy HH:mm")
        Me.bDateEditZaciatokSC.Properties.ShowWeekNumbers = True
        Me.bDateEditZaciatokSC.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("bDateEditZaciatokSC.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.bDateEditZaciatokSC.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditZaciatokSC.StyleController = Me.BLayoutControl1
        '
        'BTextEditPrikazCislo
        '
        Me.BTextEditPrikazCislo.EnterIndex = 0
        Me.BTextEditPrikazCislo.EnterMoveNextControl = True
        Me.BTextEditPrikazCislo.EnterStop = False
        Me.BTextEditPrikazCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPrikazCislo, "BTextEditPrikazCislo")
        Me.BTextEditPrikazCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditPrikazCislo.Name = "BTextEditPrikazCislo"
        Me.BTextEditPrikazCislo.NoUpAndDown = True
        Me.BTextEditPrikazCislo.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditPrikazCislo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditPrikazCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPrikazCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPrikazCislo.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditPrikazCislo.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditPrikazCislo.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEditPrikazCislo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPrikazCislo.Properties.EditFormat.FormatString = "n0"
        Me.BTextEditPrikazCislo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPrikazCislo.Properties.Mask.EditMask = resources.GetString("BTextEditPrikazCislo.Properties.Mask.EditMask")
        Me.BTextEditPrikazCislo.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPrikazCislo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPrikazCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditPrikazCislo.StyleController = Me.BLayoutControl1
        '
        'UPanelGridSpolucestuje
        '
        Me.UPanelGridSpolucestuje.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSpolucestuje.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridSpolucestuje.ChangeColumnsDict = Nothing
        Me.UPanelGridSpolucestuje.DataObjectType = Nothing
        Me.UPanelGridSpolucestuje.DataSource = Nothing
        Me.UPanelGridSpolucestuje.DataTypeCollection = Nothing
        Me.UPanelGridSpolucestuje.DC_Postfix = ""
        Me.UPanelGridSpolucestuje.ExportImport = False
        Me.UPanelGridSpolucestuje.filteringUIContext = Nothing
        Me.UPanelGridSpolucestuje.FormatColumnsDict = Nothing
        Me.UPanelGridSpolucestuje.GridID = Nothing
        Me.UPanelGridSpolucestuje.GridStatusBar = CType(0, Byte)
        Me.UPanelGridSpolucestuje.IsLinqDatasource = False
        Me.UPanelGridSpolucestuje.jePrezeraciMod = False
        Me.UPanelGridSpolucestuje.KontrolovatChybneSumare = False
        Me.UPanelGridSpolucestuje.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridSpolucestuje, "UPanelGridSpolucestuje")
        Me.UPanelGridSpolucestuje.MaSumary = False
        Me.UPanelGridSpolucestuje.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridSpolucestuje.Name = "UPanelGridSpolucestuje"
        Me.UPanelGridSpolucestuje.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSpolucestuje.NechcemNacitavatPohlady = False
        Me.UPanelGridSpolucestuje.NechcemSpravuFiltrov = False
        Me.UPanelGridSpolucestuje.NedavatMesiacDoTextu = False
        Me.UPanelGridSpolucestuje.NotSaveRestore = False
        Me.UPanelGridSpolucestuje.oAplikaciaData = Nothing
        Me.UPanelGridSpolucestuje.oAplikaciaWin = Nothing
        Me.UPanelGridSpolucestuje.ObdobiePanelu = Nothing
        Me.UPanelGridSpolucestuje.Oid = ""
        Me.UPanelGridSpolucestuje.oStlpceHelper = Nothing
        Me.UPanelGridSpolucestuje.ParentPanel = Nothing
        Me.UPanelGridSpolucestuje.PivotForm = Nothing
        Me.UPanelGridSpolucestuje.PomObjectType = Nothing
        Me.UPanelGridSpolucestuje.PovolDragDropNaPaneli = False
        Me.UPanelGridSpolucestuje.PriamaTlac = False
        Me.UPanelGridSpolucestuje.QuickSearchEnabled = False
        Me.UPanelGridSpolucestuje.RiadkovaEditacia = False
        Me.UPanelGridSpolucestuje.RokVisible = False
        Me.UPanelGridSpolucestuje.SchovavatTooBar = False
        Me.UPanelGridSpolucestuje.SchovavatZalozku = False
        Me.UPanelGridSpolucestuje.SpravcaRozlozeni = Nothing
        Me.UPanelGridSpolucestuje.StlpcePostFix = Nothing
        Me.UPanelGridSpolucestuje.StlpcePostFixPivot = Nothing
        Me.UPanelGridSpolucestuje.Uow = Nothing
        Me.UPanelGridSpolucestuje.UseQuickSearch = True
        Me.UPanelGridSpolucestuje.ZakazKopia = False
        Me.UPanelGridSpolucestuje.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup10
        '
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(647, 369)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BLookUpEditXnoUkoncenieSC
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(396, 180)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(395, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditCielSC
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(396, 60)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(395, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BLookUpEditXnoNastupSC
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(791, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroupCesta})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(812, 414)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroupCesta
        '
        resources.ApplyResources(Me.TabbedControlGroupCesta, "TabbedControlGroupCesta")
        Me.TabbedControlGroupCesta.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroupCesta.Name = "TabbedControlGroupCesta"
        Me.TabbedControlGroupCesta.SelectedTabPage = Me.LayoutControlGroupPriebeh
        Me.TabbedControlGroupCesta.Size = New System.Drawing.Size(812, 414)
        Me.TabbedControlGroupCesta.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupPrikaz, Me.LayoutControlGroupSpolucestujuci, Me.LayoutControlGroupZaloha, Me.LayoutControlGroupPriebeh, Me.LayoutControlGroupStravne, Me.LayoutControlGroupVydavky, Me.LayoutControlGroupVyuctovanie, Me.LayoutControlGroupSprava, Me.LayoutControlGroupCelkove})
        '
        'LayoutControlGroupPrikaz
        '
        resources.ApplyResources(Me.LayoutControlGroupPrikaz, "LayoutControlGroupPrikaz")
        Me.LayoutControlGroupPrikaz.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.EmptySpaceItem1, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.EmptySpaceItem3, Me.LayoutControlItem7, Me.LayoutControlItem2, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem47, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BEmptySpaceItem1})
        Me.LayoutControlGroupPrikaz.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPrikaz.Name = "LayoutControlGroupPrikaz"
        Me.LayoutControlGroupPrikaz.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPrikaz.Size = New System.Drawing.Size(808, 387)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditPrikazCislo
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(405, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.bDateEditZaciatokSC
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(405, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.bDateEditKoniecSC
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(405, 90)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(403, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLabelControl1
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(808, 23)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCheckEditStravne
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 203)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(405, 30)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCheckEditCestovne
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(405, 203)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(403, 30)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BCheckEditStravaCela
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 233)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(405, 30)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCheckEditPoistenie
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(405, 233)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(403, 30)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BCheckEditStravaCiastocne
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 263)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(405, 30)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BCheckEditVreckové
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(405, 263)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(403, 30)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BCheckEditUbytovanie
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 293)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(405, 30)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BCheckEditVedlajsie
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(405, 293)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(403, 30)
        Me.LayoutControlItem24.TextVisible = False
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 377)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(808, 10)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.bDateEditDatumVydania
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 347)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(405, 30)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BTextEditNadriadeny
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(405, 347)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(403, 30)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(147, 13)
        '
        'EmptySpaceItem3
        '
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 323)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(808, 24)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditXnoTypSC
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(405, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXnoZamestnanec
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(403, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditXnoSposobDopravy
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(405, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditXnoVozidlo
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(405, 60)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(403, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.BLookUpEditXnoUcelSC
        resources.ApplyResources(Me.LayoutControlItem47, "LayoutControlItem47")
        Me.LayoutControlItem47.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(405, 30)
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(147, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BButtonEditNastupSC
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(405, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(147, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BButtonEditCielSC
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(405, 30)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(403, 30)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(147, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BButtonEditUkoncenieSC
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(405, 120)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(403, 30)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(147, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(405, 150)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(403, 30)
        '
        'LayoutControlGroupSpolucestujuci
        '
        resources.ApplyResources(Me.LayoutControlGroupSpolucestujuci, "LayoutControlGroupSpolucestujuci")
        Me.LayoutControlGroupSpolucestujuci.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroupSpolucestujuci.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupSpolucestujuci.Name = "LayoutControlGroupSpolucestujuci"
        Me.LayoutControlGroupSpolucestujuci.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupSpolucestujuci.Size = New System.Drawing.Size(808, 387)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelGridSpolucestuje
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(808, 387)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroupZaloha
        '
        resources.ApplyResources(Me.LayoutControlGroupZaloha, "LayoutControlGroupZaloha")
        Me.LayoutControlGroupZaloha.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroupZaloha.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupZaloha.Name = "LayoutControlGroupZaloha"
        Me.LayoutControlGroupZaloha.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupZaloha.Size = New System.Drawing.Size(808, 387)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.UPanelGridZalohaSC
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(808, 387)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlGroupPriebeh
        '
        resources.ApplyResources(Me.LayoutControlGroupPriebeh, "LayoutControlGroupPriebeh")
        Me.LayoutControlGroupPriebeh.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4})
        Me.LayoutControlGroupPriebeh.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPriebeh.Name = "LayoutControlGroupPriebeh"
        Me.LayoutControlGroupPriebeh.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPriebeh.Size = New System.Drawing.Size(808, 387)
        '
        'LayoutControlGroupStravne
        '
        resources.ApplyResources(Me.LayoutControlGroupStravne, "LayoutControlGroupStravne")
        Me.LayoutControlGroupStravne.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem34, Me.EmptySpaceItem4, Me.LayoutControlItem38, Me.LayoutControlItem39, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.SimpleLabelItem1})
        Me.LayoutControlGroupStravne.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupStravne.Name = "LayoutControlGroupStravne"
        Me.LayoutControlGroupStravne.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupStravne.Size = New System.Drawing.Size(808, 387)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BTextEditStravneSkVypocitane
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(403, 30)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(147, 13)
        Me.LayoutControlItem34.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem4
        '
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 90)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(808, 297)
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.BTextEditZnizenieDovod
        resources.ApplyResources(Me.LayoutControlItem38, "LayoutControlItem38")
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(808, 30)
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.BTextEditZnizenieCiastka
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(403, 30)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(147, 13)
        '
        'EmptySpaceItem5
        '
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(403, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(405, 30)
        '
        'EmptySpaceItem6
        '
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(463, 60)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(345, 30)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(403, 60)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(60, 30)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroupVydavky
        '
        resources.ApplyResources(Me.LayoutControlGroupVydavky, "LayoutControlGroupVydavky")
        Me.LayoutControlGroupVydavky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem33})
        Me.LayoutControlGroupVydavky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupVydavky.Name = "LayoutControlGroupVydavky"
        Me.LayoutControlGroupVydavky.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupVydavky.Size = New System.Drawing.Size(808, 387)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.UPanelGridVydavky
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(808, 387)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlGroupVyuctovanie
        '
        resources.ApplyResources(Me.LayoutControlGroupVyuctovanie, "LayoutControlGroupVyuctovanie")
        Me.LayoutControlGroupVyuctovanie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem44})
        Me.LayoutControlGroupVyuctovanie.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupVyuctovanie.Name = "LayoutControlGroupVyuctovanie"
        Me.LayoutControlGroupVyuctovanie.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupVyuctovanie.Size = New System.Drawing.Size(808, 387)
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.UPanelGridVypocetCesty
        resources.ApplyResources(Me.LayoutControlItem44, "LayoutControlItem44")
        Me.LayoutControlItem44.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(808, 387)
        Me.LayoutControlItem44.TextVisible = False
        '
        'LayoutControlGroupSprava
        '
        resources.ApplyResources(Me.LayoutControlGroupSprava, "LayoutControlGroupSprava")
        Me.LayoutControlGroupSprava.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroupSprava.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupSprava.Name = "LayoutControlGroupSprava"
        Me.LayoutControlGroupSprava.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupSprava.Size = New System.Drawing.Size(808, 387)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPanelRichEdit1
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(808, 387)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroupCelkove
        '
        resources.ApplyResources(Me.LayoutControlGroupCelkove, "LayoutControlGroupCelkove")
        Me.LayoutControlGroupCelkove.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.LayoutControlItem35, Me.LayoutControlItem37, Me.LayoutControlItem36, Me.LayoutControlItem40, Me.LayoutControlItem41, Me.LayoutControlItem42, Me.EmptySpaceItem7, Me.LayoutControlItem43, Me.EmptySpaceItem8})
        Me.LayoutControlGroupCelkove.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupCelkove.Name = "LayoutControlGroupCelkove"
        Me.LayoutControlGroupCelkove.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupCelkove.Size = New System.Drawing.Size(808, 387)
        Me.LayoutControlGroupCelkove.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 236)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(808, 151)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BTextEditNahradaVlastneVozidlo
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(366, 30)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.BTextEditStravneTuzemske
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(366, 30)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.BTextEditPhmVlastneVozidlo
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(366, 30)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.BTextEditVedlajsieSpolu
        resources.ApplyResources(Me.LayoutControlItem40, "LayoutControlItem40")
        Me.LayoutControlItem40.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(366, 30)
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.BTextEditVyplatenaZaloha
        resources.ApplyResources(Me.LayoutControlItem41, "LayoutControlItem41")
        Me.LayoutControlItem41.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(366, 30)
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.BTextEditNakladySCSpolu
        resources.ApplyResources(Me.LayoutControlItem42, "LayoutControlItem42")
        Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(366, 30)
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(147, 13)
        '
        'EmptySpaceItem7
        '
        resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(366, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(442, 180)
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem43, "LayoutControlItem43")
        Me.LayoutControlItem43.Location = New System.Drawing.Point(0, 204)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(808, 32)
        Me.LayoutControlItem43.TextVisible = False
        '
        'EmptySpaceItem8
        '
        resources.ApplyResources(Me.EmptySpaceItem8, "EmptySpaceItem8")
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 180)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(808, 24)
        '
        'FieldsClassBindingSource
        '
        Me.FieldsClassBindingSource.DataSource = GetType(ObneDor.EcoSun.Data.tPrikazSC)
        '
        'LayoutControlItem25
        '
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 361)
        Me.LayoutControlItem25.Name = "LayoutControlItem20"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(310, 30)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem26
        '
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(310, 361)
        Me.LayoutControlItem26.Name = "LayoutControlItem21"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(311, 30)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem27
        '
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 361)
        Me.LayoutControlItem27.Name = "LayoutControlItem20"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(310, 30)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem28
        '
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(310, 361)
        Me.LayoutControlItem28.Name = "LayoutControlItem21"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(311, 30)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem29
        '
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 361)
        Me.LayoutControlItem29.Name = "LayoutControlItem20"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(310, 30)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem30
        '
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(310, 361)
        Me.LayoutControlItem30.Name = "LayoutControlItem21"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(311, 30)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(109, 13)
        '
        'RichEditBarController1
        '
        Me.RichEditBarController1.BarItems.Add(Me.FileNewItem1)
        Me.RichEditBarController1.BarItems.Add(Me.FileOpenItem1)
        Me.RichEditBarController1.BarItems.Add(Me.FileSaveItem1)
        Me.RichEditBarController1.BarItems.Add(Me.FileSaveAsItem1)
        Me.RichEditBarController1.BarItems.Add(Me.QuickPrintItem1)
        Me.RichEditBarController1.BarItems.Add(Me.PrintItem1)
        Me.RichEditBarController1.BarItems.Add(Me.PrintPreviewItem1)
        Me.RichEditBarController1.BarItems.Add(Me.UndoItem1)
        Me.RichEditBarController1.BarItems.Add(Me.RedoItem1)
        '
        'FileNewItem1
        '
        resources.ApplyResources(Me.FileNewItem1, "FileNewItem1")
        Me.FileNewItem1.Enabled = False
        Me.FileNewItem1.Id = 4
        Me.FileNewItem1.ImageOptions.Image = CType(resources.GetObject("FileNewItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.FileNewItem1.ImageOptions.LargeImage = CType(resources.GetObject("FileNewItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.FileNewItem1.Name = "FileNewItem1"
        '
        'FileOpenItem1
        '
        resources.ApplyResources(Me.FileOpenItem1, "FileOpenItem1")
        Me.FileOpenItem1.Enabled = False
        Me.FileOpenItem1.Id = 5
        Me.FileOpenItem1.ImageOptions.Image = CType(resources.GetObject("FileOpenItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.FileOpenItem1.ImageOptions.LargeImage = CType(resources.GetObject("FileOpenItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.FileOpenItem1.Name = "FileOpenItem1"
        '
        'FileSaveItem1
        '
        resources.ApplyResources(Me.FileSaveItem1, "FileSaveItem1")
        Me.FileSaveItem1.Enabled = False
        Me.FileSaveItem1.Id = 6
        Me.FileSaveItem1.ImageOptions.Image = CType(resources.GetObject("FileSaveItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.FileSaveItem1.ImageOptions.LargeImage = CType(resources.GetObject("FileSaveItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.FileSaveItem1.Name = "FileSaveItem1"
        '
        'FileSaveAsItem1
        '
        resources.ApplyResources(Me.FileSaveAsItem1, "FileSaveAsItem1")
        Me.FileSaveAsItem1.Enabled = False
        Me.FileSaveAsItem1.Id = 7
        Me.FileSaveAsItem1.ImageOptions.Image = CType(resources.GetObject("FileSaveAsItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.FileSaveAsItem1.ImageOptions.LargeImage = CType(resources.GetObject("FileSaveAsItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.FileSaveAsItem1.Name = "FileSaveAsItem1"
        '
        'QuickPrintItem1
        '
        resources.ApplyResources(Me.QuickPrintItem1, "QuickPrintItem1")
        Me.QuickPrintItem1.Enabled = False
        Me.QuickPrintItem1.Id = 8
        Me.QuickPrintItem1.ImageOptions.Image = CType(resources.GetObject("QuickPrintItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.QuickPrintItem1.ImageOptions.LargeImage = CType(resources.GetObject("QuickPrintItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.QuickPrintItem1.Name = "QuickPrintItem1"
        '
        'PrintItem1
        '
        resources.ApplyResources(Me.PrintItem1, "PrintItem1")
        Me.PrintItem1.Enabled = False
        Me.PrintItem1.Id = 9
        Me.PrintItem1.ImageOptions.Image = CType(resources.GetObject("PrintItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintItem1.ImageOptions.LargeImage = CType(resources.GetObject("PrintItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintItem1.Name = "PrintItem1"
        '
        'PrintPreviewItem1
        '
        resources.ApplyResources(Me.PrintPreviewItem1, "PrintPreviewItem1")
        Me.PrintPreviewItem1.Enabled = False
        Me.PrintPreviewItem1.Id = 10
        Me.PrintPreviewItem1.ImageOptions.Image = CType(resources.GetObject("PrintPreviewItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintPreviewItem1.ImageOptions.LargeImage = CType(resources.GetObject("PrintPreviewItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrintPreviewItem1.Name = "PrintPreviewItem1"
        '
        'UndoItem1
        '
        resources.ApplyResources(Me.UndoItem1, "UndoItem1")
        Me.UndoItem1.Enabled = False
        Me.UndoItem1.Id = 11
        Me.UndoItem1.ImageOptions.Image = CType(resources.GetObject("UndoItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.UndoItem1.ImageOptions.LargeImage = CType(resources.GetObject("UndoItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.UndoItem1.Name = "UndoItem1"
        '
        'RedoItem1
        '
        resources.ApplyResources(Me.RedoItem1, "RedoItem1")
        Me.RedoItem1.Enabled = False
        Me.RedoItem1.Id = 12
        Me.RedoItem1.ImageOptions.Image = CType(resources.GetObject("RedoItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.RedoItem1.ImageOptions.LargeImage = CType(resources.GetObject("RedoItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.RedoItem1.Name = "RedoItem1"
        '
        'FieldsClassBindingSource1
        '
        Me.FieldsClassBindingSource1.DataSource = GetType(ObneDor.EcoSun.Data.tPrikazSC)
        '
        'BTextEdit1
        '
        resources.ApplyResources(Me.BTextEdit1, "BTextEdit1")
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterMoveNextControl = True
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = False
        Me.BTextEdit1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEdit1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        '
        'UPanelGridTrasa1
        '
        Me.UPanelGridTrasa1.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridTrasa1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridTrasa1.ChangeColumnsDict = Nothing
        Me.UPanelGridTrasa1.DataObjectType = Nothing
        Me.UPanelGridTrasa1.DataSource = Nothing
        Me.UPanelGridTrasa1.DataTypeCollection = Nothing
        Me.UPanelGridTrasa1.DC_Postfix = ""
        Me.UPanelGridTrasa1.ExportImport = False
        Me.UPanelGridTrasa1.filteringUIContext = Nothing
        Me.UPanelGridTrasa1.FormatColumnsDict = Nothing
        Me.UPanelGridTrasa1.GridID = Nothing
        Me.UPanelGridTrasa1.GridStatusBar = CType(0, Byte)
        Me.UPanelGridTrasa1.IsLinqDatasource = False
        Me.UPanelGridTrasa1.jePrezeraciMod = False
        Me.UPanelGridTrasa1.KontrolovatChybneSumare = False
        Me.UPanelGridTrasa1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridTrasa1, "UPanelGridTrasa1")
        Me.UPanelGridTrasa1.MaSumary = False
        Me.UPanelGridTrasa1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridTrasa1.Name = "UPanelGridTrasa1"
        Me.UPanelGridTrasa1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridTrasa1.NechcemNacitavatPohlady = False
        Me.UPanelGridTrasa1.NechcemSpravuFiltrov = False
        Me.UPanelGridTrasa1.NedavatMesiacDoTextu = False
        Me.UPanelGridTrasa1.NotSaveRestore = False
        Me.UPanelGridTrasa1.oAplikaciaData = Nothing
        Me.UPanelGridTrasa1.oAplikaciaWin = Nothing
        Me.UPanelGridTrasa1.ObdobiePanelu = Nothing
        Me.UPanelGridTrasa1.Oid = ""
        Me.UPanelGridTrasa1.oStlpceHelper = Nothing
        Me.UPanelGridTrasa1.ParentPanel = Nothing
        Me.UPanelGridTrasa1.PivotForm = Nothing
        Me.UPanelGridTrasa1.PomObjectType = Nothing
        Me.UPanelGridTrasa1.PovolDragDropNaPaneli = False
        Me.UPanelGridTrasa1.PriamaTlac = False
        Me.UPanelGridTrasa1.QuickSearchEnabled = False
        Me.UPanelGridTrasa1.RiadkovaEditacia = False
        Me.UPanelGridTrasa1.RokVisible = False
        Me.UPanelGridTrasa1.SchovavatTooBar = False
        Me.UPanelGridTrasa1.SchovavatZalozku = False
        Me.UPanelGridTrasa1.SpravcaRozlozeni = Nothing
        Me.UPanelGridTrasa1.StlpcePostFix = Nothing
        Me.UPanelGridTrasa1.StlpcePostFixPivot = Nothing
        Me.UPanelGridTrasa1.Uow = Nothing
        Me.UPanelGridTrasa1.UseQuickSearch = True
        Me.UPanelGridTrasa1.ZakazKopia = False
        Me.UPanelGridTrasa1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.UPanelGridTrasa1
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(808, 387)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'EditSluzobnaCesta
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditSluzobnaCesta"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoUkoncenieSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoNastupSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditUkoncenieSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditCielSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditNastupSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUcelSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVozidlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSposobDopravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoTypSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNakladySCSpolu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyplatenaZaloha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVedlajsieSpolu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZnizenieCiastka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZnizenieDovod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditStravneSkVypocitane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditStravneTuzemske.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPhmVlastneVozidlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNahradaVlastneVozidlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCielSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNadriadeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditDatumVydania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditDatumVydania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVedlajsie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVreckové.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUbytovanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPoistenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditStravaCiastocne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCestovne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditStravaCela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditStravne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditKoniecSC.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditKoniecSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditZaciatokSC.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditZaciatokSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPrikazCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroupCesta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPrikaz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupSpolucestujuci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupZaloha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPriebeh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupStravne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupVydavky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupVyuctovanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupSprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupCelkove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldsClassBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RichEditBarController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldsClassBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
