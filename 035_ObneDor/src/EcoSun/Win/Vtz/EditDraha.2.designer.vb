Namespace EcoSun.Win.Vtz
Partial Class EditDraha
    Inherits EditZariadenieBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDraha))
        Dim LookUpEditFunkcie5 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie4 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie6 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie3 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie7 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie8 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie9 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoDruhMerania = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.UPanelGridPorucha = New ObneDor.EcoSun.Win.Vtz.uPanelGridPorucha()
        Me.UPanelGridZoznamDokumetnacie1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridZoznamDokumentacie()
        Me.UPanelGridPolozkyZariadenia1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridPolozkyZariadenia()
        Me.BSimpleButtonDefiniciaPrehliadok = New ObneDor.Fw.Win.bSimpleButton()
        Me.UPanelGridPrehliadky1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.BTextEditUmiestnenieText = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditVyhovujePrevadzke = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditPopisStavu = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoStav = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BGridLookUpEditXnoPrevadzka = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXnoElektrickeZariadenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BGridLookUpEditXnoOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXnoSkupinaDruh = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoDruhZariadenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoUmiestnenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.UPanelGridFileObrazok = New ObneDor.Fw.Win.uPanelGridFile()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RtFpanelPoznamka = New ObneDor.Fw.Win.RTFpanel()
        Me.UPanelGridPeriodicita = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridFilePrilohy = New ObneDor.SelneRix.Win.uPanelGridFileSelneRix()
        Me.RepositoryItemComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BTextEditDrahaVyskovaUroven = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDrahaRozchod = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDrahaDlzka = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDrahaZatazenie = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVyrobca = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRokVyroby = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTypoveOznacenie = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditOsvedcenie = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumZaradenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditVyrobneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditEvidCislo = New ObneDor.Fw.Win.bTextEditEAN()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup9 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlNepovinnePrehl = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupHlavny = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrevadzka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDefiniciaPrehliadok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupPodrobnosti = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZodpovedny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupObsluha = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridObsluhaVTZ = New ObneDor.EcoSun.Win.Vtz.uPanelGridObsluhaVTZ()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUmiestnenieText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyhovujePrevadzke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoElektrickeZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDrahaVyskovaUroven.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDrahaRozchod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDrahaDlzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDrahaZatazenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRokVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypoveOznacenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOsvedcenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEvidCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlNepovinnePrehl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDefiniciaPrehliadok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupObsluha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        Me.UcStyriEditTlacitka1.MinimumSize = New System.Drawing.Size(329, 28)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridObsluhaVTZ)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhMerania)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPorucha)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZoznamDokumetnacie1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPolozkyZariadenia1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonDefiniciaPrehliadok)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrehliadky1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUmiestnenieText)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyhovujePrevadzke)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopisStavu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoStav)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoElektrickeZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSkupinaDruh)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUmiestnenie)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFileObrazok)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanelPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPeriodicita)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFilePrilohy)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDrahaVyskovaUroven)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDrahaRozchod)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDrahaDlzka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDrahaZatazenie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobca)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRokVyroby)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypoveOznacenie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOsvedcenie)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumZaradenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditEvidCislo)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1007, 343, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpEditXnoDruhMerania
        '
        Me.BLookUpEditXnoDruhMerania.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhMerania.DetailMember = Nothing
        Me.BLookUpEditXnoDruhMerania.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhMerania.EnterIndex = 0
        Me.BLookUpEditXnoDruhMerania.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhMerania.EnterStop = False
        LookUpEditFunkcie5.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhMerania.Funkcie = LookUpEditFunkcie5
        Me.BLookUpEditXnoDruhMerania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDruhMerania, "BLookUpEditXnoDruhMerania")
        Me.BLookUpEditXnoDruhMerania.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhMerania.Name = "BLookUpEditXnoDruhMerania"
        Me.BLookUpEditXnoDruhMerania.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhMerania.NoUpAndDown = True
        Me.BLookUpEditXnoDruhMerania.ParentObject = Nothing
        Me.BLookUpEditXnoDruhMerania.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhMerania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhMerania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhMerania.Properties.NullText = resources.GetString("BLookUpEditXnoDruhMerania.Properties.NullText")
        Me.BLookUpEditXnoDruhMerania.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhMerania.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhMerania.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhMerania.VypniTriBodkyTlacitka = False
        '
        'UPanelGridPorucha
        '
        Me.UPanelGridPorucha.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPorucha.ChangeColumnsDict = Nothing
        Me.UPanelGridPorucha.DataObjectType = Nothing
        Me.UPanelGridPorucha.DataSource = Nothing
        Me.UPanelGridPorucha.DataTypeCollection = Nothing
        Me.UPanelGridPorucha.DC_Postfix = ""
        Me.UPanelGridPorucha.filteringUIContext = Nothing
        Me.UPanelGridPorucha.FormatColumnsDict = Nothing
        Me.UPanelGridPorucha.GridID = Nothing
        Me.UPanelGridPorucha.GridStatusBar = CType(0, Byte)
        Me.UPanelGridPorucha.IsLinqDatasource = False
        Me.UPanelGridPorucha.jePrezeraciMod = False
        Me.UPanelGridPorucha.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPorucha, "UPanelGridPorucha")
        Me.UPanelGridPorucha.MaSumary = False
        Me.UPanelGridPorucha.Name = "UPanelGridPorucha"
        Me.UPanelGridPorucha.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPorucha.NechcemNacitavatPohlady = False
        Me.UPanelGridPorucha.NechcemSpravuFiltrov = False
        Me.UPanelGridPorucha.NotSaveRestore = False
        Me.UPanelGridPorucha.oAplikaciaData = Nothing
        Me.UPanelGridPorucha.oAplikaciaWin = Nothing
        Me.UPanelGridPorucha.ObdobiePanelu = Nothing
        Me.UPanelGridPorucha.ParentPanel = Nothing
        Me.UPanelGridPorucha.PivotForm = Nothing
        Me.UPanelGridPorucha.PovolDragDropNaPaneli = False
        Me.UPanelGridPorucha.PriamaTlac = False
        Me.UPanelGridPorucha.QuickSearchEnabled = False
        Me.UPanelGridPorucha.RiadkovaEditacia = False
        Me.UPanelGridPorucha.RokVisible = False
        Me.UPanelGridPorucha.SchovavatTooBar = False
        Me.UPanelGridPorucha.SchovavatZalozku = True
        Me.UPanelGridPorucha.Uow = Nothing
        Me.UPanelGridPorucha.UseQuickSearch = True
        Me.UPanelGridPorucha.ZakazKopia = False
        '
        'UPanelGridZoznamDokumetnacie1
        '
        Me.UPanelGridZoznamDokumetnacie1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZoznamDokumetnacie1.ChangeColumnsDict = Nothing
        Me.UPanelGridZoznamDokumetnacie1.DataObjectType = Nothing
        Me.UPanelGridZoznamDokumetnacie1.DataSource = Nothing
        Me.UPanelGridZoznamDokumetnacie1.DataTypeCollection = Nothing
        Me.UPanelGridZoznamDokumetnacie1.DC_Postfix = ""
        Me.UPanelGridZoznamDokumetnacie1.filteringUIContext = Nothing
        Me.UPanelGridZoznamDokumetnacie1.FormatColumnsDict = Nothing
        Me.UPanelGridZoznamDokumetnacie1.GridID = Nothing
        Me.UPanelGridZoznamDokumetnacie1.GridStatusBar = CType(0, Byte)
        Me.UPanelGridZoznamDokumetnacie1.IsLinqDatasource = False
        Me.UPanelGridZoznamDokumetnacie1.jePrezeraciMod = False
        Me.UPanelGridZoznamDokumetnacie1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZoznamDokumetnacie1, "UPanelGridZoznamDokumetnacie1")
        Me.UPanelGridZoznamDokumetnacie1.MaSumary = False
        Me.UPanelGridZoznamDokumetnacie1.Name = "UPanelGridZoznamDokumetnacie1"
        Me.UPanelGridZoznamDokumetnacie1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZoznamDokumetnacie1.NechcemNacitavatPohlady = False
        Me.UPanelGridZoznamDokumetnacie1.NechcemSpravuFiltrov = False
        Me.UPanelGridZoznamDokumetnacie1.NotSaveRestore = False
        Me.UPanelGridZoznamDokumetnacie1.oAplikaciaData = Nothing
        Me.UPanelGridZoznamDokumetnacie1.oAplikaciaWin = Nothing
        Me.UPanelGridZoznamDokumetnacie1.ObdobiePanelu = Nothing
        Me.UPanelGridZoznamDokumetnacie1.ParentPanel = Nothing
        Me.UPanelGridZoznamDokumetnacie1.PivotForm = Nothing
        Me.UPanelGridZoznamDokumetnacie1.PovolDragDropNaPaneli = False
        Me.UPanelGridZoznamDokumetnacie1.PriamaTlac = False
        Me.UPanelGridZoznamDokumetnacie1.QuickSearchEnabled = False
        Me.UPanelGridZoznamDokumetnacie1.RiadkovaEditacia = False
        Me.UPanelGridZoznamDokumetnacie1.RokVisible = False
        Me.UPanelGridZoznamDokumetnacie1.SchovavatTooBar = False
        Me.UPanelGridZoznamDokumetnacie1.SchovavatZalozku = False
        Me.UPanelGridZoznamDokumetnacie1.Uow = Nothing
        Me.UPanelGridZoznamDokumetnacie1.UseQuickSearch = True
        Me.UPanelGridZoznamDokumetnacie1.ZakazKopia = False
        '
        'UPanelGridPolozkyZariadenia1
        '
        Me.UPanelGridPolozkyZariadenia1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPolozkyZariadenia1.ChangeColumnsDict = Nothing
        Me.UPanelGridPolozkyZariadenia1.DataObjectType = Nothing
        Me.UPanelGridPolozkyZariadenia1.DataSource = Nothing
        Me.UPanelGridPolozkyZariadenia1.DataTypeCollection = Nothing
        Me.UPanelGridPolozkyZariadenia1.DC_Postfix = ""
        Me.UPanelGridPolozkyZariadenia1.filteringUIContext = Nothing
        Me.UPanelGridPolozkyZariadenia1.FormatColumnsDict = Nothing
        Me.UPanelGridPolozkyZariadenia1.GridID = Nothing
        Me.UPanelGridPolozkyZariadenia1.GridStatusBar = CType(0, Byte)
        Me.UPanelGridPolozkyZariadenia1.IsLinqDatasource = False
        Me.UPanelGridPolozkyZariadenia1.jePrezeraciMod = False
        Me.UPanelGridPolozkyZariadenia1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPolozkyZariadenia1, "UPanelGridPolozkyZariadenia1")
        Me.UPanelGridPolozkyZariadenia1.MaSumary = False
        Me.UPanelGridPolozkyZariadenia1.Name = "UPanelGridPolozkyZariadenia1"
        Me.UPanelGridPolozkyZariadenia1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPolozkyZariadenia1.NechcemNacitavatPohlady = False
        Me.UPanelGridPolozkyZariadenia1.NechcemSpravuFiltrov = False
        Me.UPanelGridPolozkyZariadenia1.NotSaveRestore = False
        Me.UPanelGridPolozkyZariadenia1.oAplikaciaData = Nothing
        Me.UPanelGridPolozkyZariadenia1.oAplikaciaWin = Nothing
        Me.UPanelGridPolozkyZariadenia1.ObdobiePanelu = Nothing
        Me.UPanelGridPolozkyZariadenia1.ParentPanel = Nothing
        Me.UPanelGridPolozkyZariadenia1.PivotForm = Nothing
        Me.UPanelGridPolozkyZariadenia1.PovolDragDropNaPaneli = False
        Me.UPanelGridPolozkyZariadenia1.PriamaTlac = False
        Me.UPanelGridPolozkyZariadenia1.QuickSearchEnabled = False
        Me.UPanelGridPolozkyZariadenia1.RiadkovaEditacia = False
        Me.UPanelGridPolozkyZariadenia1.RokVisible = False
        Me.UPanelGridPolozkyZariadenia1.SchovavatTooBar = False
        Me.UPanelGridPolozkyZariadenia1.SchovavatZalozku = False
        Me.UPanelGridPolozkyZariadenia1.Uow = Nothing
        Me.UPanelGridPolozkyZariadenia1.UseQuickSearch = True
        Me.UPanelGridPolozkyZariadenia1.ZakazKopia = False
        '
        'BSimpleButtonDefiniciaPrehliadok
        '
        Me.BSimpleButtonDefiniciaPrehliadok.EnterIndex = 0
        Me.BSimpleButtonDefiniciaPrehliadok.EnterMoveNextControl = False
        Me.BSimpleButtonDefiniciaPrehliadok.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonDefiniciaPrehliadok, "BSimpleButtonDefiniciaPrehliadok")
        Me.BSimpleButtonDefiniciaPrehliadok.Name = "BSimpleButtonDefiniciaPrehliadok"
        Me.BSimpleButtonDefiniciaPrehliadok.StyleController = Me.BLayoutControl1
        '
        'UPanelGridPrehliadky1
        '
        Me.UPanelGridPrehliadky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrehliadky1.ChangeColumnsDict = Nothing
        Me.UPanelGridPrehliadky1.DataObjectType = Nothing
        Me.UPanelGridPrehliadky1.DataSource = Nothing
        Me.UPanelGridPrehliadky1.DataTypeCollection = Nothing
        Me.UPanelGridPrehliadky1.DC_Postfix = ""
        Me.UPanelGridPrehliadky1.filteringUIContext = Nothing
        Me.UPanelGridPrehliadky1.FormatColumnsDict = Nothing
        Me.UPanelGridPrehliadky1.GridID = Nothing
        Me.UPanelGridPrehliadky1.GridStatusBar = CType(0, Byte)
        Me.UPanelGridPrehliadky1.IsLinqDatasource = False
        Me.UPanelGridPrehliadky1.jePrezeraciMod = False
        Me.UPanelGridPrehliadky1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPrehliadky1, "UPanelGridPrehliadky1")
        Me.UPanelGridPrehliadky1.MaSumary = False
        Me.UPanelGridPrehliadky1.Name = "UPanelGridPrehliadky1"
        Me.UPanelGridPrehliadky1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrehliadky1.NechcemNacitavatPohlady = False
        Me.UPanelGridPrehliadky1.NechcemSpravuFiltrov = False
        Me.UPanelGridPrehliadky1.NotSaveRestore = False
        Me.UPanelGridPrehliadky1.oAplikaciaData = Nothing
        Me.UPanelGridPrehliadky1.oAplikaciaWin = Nothing
        Me.UPanelGridPrehliadky1.ObdobiePanelu = Nothing
        Me.UPanelGridPrehliadky1.ParentPanel = Nothing
        Me.UPanelGridPrehliadky1.PivotForm = Nothing
        Me.UPanelGridPrehliadky1.PovolDragDropNaPaneli = False
        Me.UPanelGridPrehliadky1.PriamaTlac = False
        Me.UPanelGridPrehliadky1.QuickSearchEnabled = False
        Me.UPanelGridPrehliadky1.RiadkovaEditacia = False
        Me.UPanelGridPrehliadky1.RokVisible = False
        Me.UPanelGridPrehliadky1.SchovavatTooBar = False
        Me.UPanelGridPrehliadky1.SchovavatZalozku = True
        Me.UPanelGridPrehliadky1.Uow = Nothing
        Me.UPanelGridPrehliadky1.UseQuickSearch = True
        Me.UPanelGridPrehliadky1.ZakazKopia = False
        '
        'BTextEditUmiestnenieText
        '
        Me.BTextEditUmiestnenieText.EnterIndex = 0
        Me.BTextEditUmiestnenieText.EnterMoveNextControl = True
        Me.BTextEditUmiestnenieText.EnterStop = False
        Me.BTextEditUmiestnenieText.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUmiestnenieText, "BTextEditUmiestnenieText")
        Me.BTextEditUmiestnenieText.MenuManager = Me.BarManagerEdit
        Me.BTextEditUmiestnenieText.Name = "BTextEditUmiestnenieText"
        Me.BTextEditUmiestnenieText.NoUpAndDown = True
        Me.BTextEditUmiestnenieText.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditUmiestnenieText.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditUmiestnenieText.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUmiestnenieText.ReadOnlyKeepNormalColors = True
        Me.BTextEditUmiestnenieText.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVyhovujePrevadzke
        '
        Me.BCheckEditVyhovujePrevadzke.EnterIndex = 0
        Me.BCheckEditVyhovujePrevadzke.EnterMoveNextControl = True
        Me.BCheckEditVyhovujePrevadzke.EnterStop = False
        Me.BCheckEditVyhovujePrevadzke.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVyhovujePrevadzke, "BCheckEditVyhovujePrevadzke")
        Me.BCheckEditVyhovujePrevadzke.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVyhovujePrevadzke.Name = "BCheckEditVyhovujePrevadzke"
        Me.BCheckEditVyhovujePrevadzke.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditVyhovujePrevadzke.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditVyhovujePrevadzke.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVyhovujePrevadzke.Properties.Caption = resources.GetString("BCheckEditVyhovujePrevadzke.Properties.Caption")
        Me.BCheckEditVyhovujePrevadzke.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopisStavu
        '
        Me.BTextEditPopisStavu.EnterIndex = 0
        Me.BTextEditPopisStavu.EnterMoveNextControl = True
        Me.BTextEditPopisStavu.EnterStop = False
        Me.BTextEditPopisStavu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopisStavu, "BTextEditPopisStavu")
        Me.BTextEditPopisStavu.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopisStavu.Name = "BTextEditPopisStavu"
        Me.BTextEditPopisStavu.NoUpAndDown = True
        Me.BTextEditPopisStavu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopisStavu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopisStavu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopisStavu.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopisStavu.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoStav
        '
        Me.BLookUpEditXnoStav.DajLenPrezeranie = False
        Me.BLookUpEditXnoStav.DetailMember = Nothing
        Me.BLookUpEditXnoStav.EditValueObject = Nothing
        Me.BLookUpEditXnoStav.EnterIndex = 0
        Me.BLookUpEditXnoStav.EnterMoveNextControl = True
        Me.BLookUpEditXnoStav.EnterStop = False
        LookUpEditFunkcie4.LookUpEdit = Nothing
        Me.BLookUpEditXnoStav.Funkcie = LookUpEditFunkcie4
        Me.BLookUpEditXnoStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoStav, "BLookUpEditXnoStav")
        Me.BLookUpEditXnoStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoStav.Name = "BLookUpEditXnoStav"
        Me.BLookUpEditXnoStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoStav.NoUpAndDown = True
        Me.BLookUpEditXnoStav.ParentObject = Nothing
        Me.BLookUpEditXnoStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoStav.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoStav.Properties.NullText = resources.GetString("BLookUpEditXnoStav.Properties.NullText")
        Me.BLookUpEditXnoStav.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoStav.VypniEditTlacitka = True
        Me.BLookUpEditXnoStav.VypniGridTlacitko = False
        Me.BLookUpEditXnoStav.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoZodpovedny
        '
        Me.BLookUpEditXnoZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditXnoZodpovedny.DetailMember = Nothing
        Me.BLookUpEditXnoZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditXnoZodpovedny.EnterIndex = 0
        Me.BLookUpEditXnoZodpovedny.EnterMoveNextControl = True
        Me.BLookUpEditXnoZodpovedny.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoZodpovedny.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoZodpovedny, "BLookUpEditXnoZodpovedny")
        Me.BLookUpEditXnoZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZodpovedny.Name = "BLookUpEditXnoZodpovedny"
        Me.BLookUpEditXnoZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZodpovedny.NoUpAndDown = True
        Me.BLookUpEditXnoZodpovedny.ParentObject = Nothing
        Me.BLookUpEditXnoZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoZodpovedny.Properties.NullText = resources.GetString("BLookUpEditXnoZodpovedny.Properties.NullText")
        Me.BLookUpEditXnoZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZodpovedny.VypniEditTlacitka = True
        Me.BLookUpEditXnoZodpovedny.VypniGridTlacitko = False
        Me.BLookUpEditXnoZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditXnoPrevadzka
        '
        Me.BGridLookUpEditXnoPrevadzka.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoPrevadzka, "BGridLookUpEditXnoPrevadzka")
        Me.BGridLookUpEditXnoPrevadzka.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.EnterIndex = 0
        Me.BGridLookUpEditXnoPrevadzka.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoPrevadzka.EnterStop = False
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Funkcie = LookUpEditFunkcie2
        Me.BGridLookUpEditXnoPrevadzka.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPrevadzka.Name = "BGridLookUpEditXnoPrevadzka"
        Me.BGridLookUpEditXnoPrevadzka.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPrevadzka.NoUpAndDown = False
        Me.BGridLookUpEditXnoPrevadzka.ParentObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPrevadzka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPrevadzka.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoPrevadzka.Properties.NullText = resources.GetString("BGridLookUpEditXnoPrevadzka.Properties.NullText")
        Me.BGridLookUpEditXnoPrevadzka.Properties.View = Me.GridView1
        Me.BGridLookUpEditXnoPrevadzka.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPrevadzka.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPrevadzka.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPrevadzka.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXnoElektrickeZariadenie
        '
        Me.BLookUpEditXnoElektrickeZariadenie.DajLenPrezeranie = False
        Me.BLookUpEditXnoElektrickeZariadenie.DetailMember = Nothing
        Me.BLookUpEditXnoElektrickeZariadenie.EditValueObject = Nothing
        Me.BLookUpEditXnoElektrickeZariadenie.EnterIndex = 0
        Me.BLookUpEditXnoElektrickeZariadenie.EnterMoveNextControl = True
        Me.BLookUpEditXnoElektrickeZariadenie.EnterStop = False
        LookUpEditFunkcie6.LookUpEdit = Nothing
        Me.BLookUpEditXnoElektrickeZariadenie.Funkcie = LookUpEditFunkcie6
        Me.BLookUpEditXnoElektrickeZariadenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoElektrickeZariadenie, "BLookUpEditXnoElektrickeZariadenie")
        Me.BLookUpEditXnoElektrickeZariadenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoElektrickeZariadenie.Name = "BLookUpEditXnoElektrickeZariadenie"
        Me.BLookUpEditXnoElektrickeZariadenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoElektrickeZariadenie.NoUpAndDown = True
        Me.BLookUpEditXnoElektrickeZariadenie.ParentObject = Nothing
        Me.BLookUpEditXnoElektrickeZariadenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoElektrickeZariadenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoElektrickeZariadenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoElektrickeZariadenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoElektrickeZariadenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoElektrickeZariadenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoElektrickeZariadenie.Properties.NullText = resources.GetString("BLookUpEditXnoElektrickeZariadenie.Properties.NullText")
        Me.BLookUpEditXnoElektrickeZariadenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoElektrickeZariadenie.VypniEditTlacitka = False
        Me.BLookUpEditXnoElektrickeZariadenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoElektrickeZariadenie.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditXnoOrganizacia
        '
        Me.BGridLookUpEditXnoOrganizacia.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoOrganizacia, "BGridLookUpEditXnoOrganizacia")
        Me.BGridLookUpEditXnoOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditXnoOrganizacia.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoOrganizacia.EnterStop = False
        LookUpEditFunkcie3.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Funkcie = LookUpEditFunkcie3
        Me.BGridLookUpEditXnoOrganizacia.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoOrganizacia.Name = "BGridLookUpEditXnoOrganizacia"
        Me.BGridLookUpEditXnoOrganizacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoOrganizacia.NoUpAndDown = False
        Me.BGridLookUpEditXnoOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoOrganizacia.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoOrganizacia.Properties.NullText = resources.GetString("BGridLookUpEditXnoOrganizacia.Properties.NullText")
        Me.BGridLookUpEditXnoOrganizacia.Properties.View = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoOrganizacia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoOrganizacia.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoOrganizacia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoOrganizacia.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXnoSkupinaDruh
        '
        Me.BLookUpEditXnoSkupinaDruh.DajLenPrezeranie = False
        Me.BLookUpEditXnoSkupinaDruh.DetailMember = Nothing
        Me.BLookUpEditXnoSkupinaDruh.EditValueObject = Nothing
        Me.BLookUpEditXnoSkupinaDruh.EnterIndex = 0
        Me.BLookUpEditXnoSkupinaDruh.EnterMoveNextControl = True
        Me.BLookUpEditXnoSkupinaDruh.EnterStop = False
        LookUpEditFunkcie7.LookUpEdit = Nothing
        Me.BLookUpEditXnoSkupinaDruh.Funkcie = LookUpEditFunkcie7
        Me.BLookUpEditXnoSkupinaDruh.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoSkupinaDruh, "BLookUpEditXnoSkupinaDruh")
        Me.BLookUpEditXnoSkupinaDruh.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoSkupinaDruh.Name = "BLookUpEditXnoSkupinaDruh"
        Me.BLookUpEditXnoSkupinaDruh.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoSkupinaDruh.NoUpAndDown = True
        Me.BLookUpEditXnoSkupinaDruh.ParentObject = Nothing
        Me.BLookUpEditXnoSkupinaDruh.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoSkupinaDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoSkupinaDruh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoSkupinaDruh.Properties.NullText = resources.GetString("BLookUpEditXnoSkupinaDruh.Properties.NullText")
        Me.BLookUpEditXnoSkupinaDruh.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSkupinaDruh.VypniEditTlacitka = True
        Me.BLookUpEditXnoSkupinaDruh.VypniGridTlacitko = False
        Me.BLookUpEditXnoSkupinaDruh.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoDruhZariadenia
        '
        Me.BLookUpEditXnoDruhZariadenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhZariadenia.DetailMember = Nothing
        Me.BLookUpEditXnoDruhZariadenia.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhZariadenia.EnterIndex = 0
        Me.BLookUpEditXnoDruhZariadenia.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhZariadenia.EnterStop = False
        LookUpEditFunkcie8.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhZariadenia.Funkcie = LookUpEditFunkcie8
        Me.BLookUpEditXnoDruhZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDruhZariadenia, "BLookUpEditXnoDruhZariadenia")
        Me.BLookUpEditXnoDruhZariadenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhZariadenia.Name = "BLookUpEditXnoDruhZariadenia"
        Me.BLookUpEditXnoDruhZariadenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhZariadenia.NoUpAndDown = True
        Me.BLookUpEditXnoDruhZariadenia.ParentObject = Nothing
        Me.BLookUpEditXnoDruhZariadenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhZariadenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhZariadenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhZariadenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhZariadenia.Properties.NullText = resources.GetString("BLookUpEditXnoDruhZariadenia.Properties.NullText")
        Me.BLookUpEditXnoDruhZariadenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhZariadenia.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhZariadenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhZariadenia.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoUmiestnenie
        '
        Me.BLookUpEditXnoUmiestnenie.DajLenPrezeranie = False
        Me.BLookUpEditXnoUmiestnenie.DetailMember = Nothing
        Me.BLookUpEditXnoUmiestnenie.EditValueObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.EnterIndex = 0
        Me.BLookUpEditXnoUmiestnenie.EnterMoveNextControl = True
        Me.BLookUpEditXnoUmiestnenie.EnterStop = False
        LookUpEditFunkcie9.LookUpEdit = Nothing
        Me.BLookUpEditXnoUmiestnenie.Funkcie = LookUpEditFunkcie9
        Me.BLookUpEditXnoUmiestnenie.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoUmiestnenie, "BLookUpEditXnoUmiestnenie")
        Me.BLookUpEditXnoUmiestnenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoUmiestnenie.Name = "BLookUpEditXnoUmiestnenie"
        Me.BLookUpEditXnoUmiestnenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoUmiestnenie.NoUpAndDown = True
        Me.BLookUpEditXnoUmiestnenie.ParentObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoUmiestnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUmiestnenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUmiestnenie.Properties.NullText = resources.GetString("BLookUpEditXnoUmiestnenie.Properties.NullText")
        Me.BLookUpEditXnoUmiestnenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUmiestnenie.VypniEditTlacitka = True
        Me.BLookUpEditXnoUmiestnenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoUmiestnenie.VypniTriBodkyTlacitka = False
        '
        'UPanelGridFileObrazok
        '
        Me.UPanelGridFileObrazok.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFileObrazok.ChangeColumnsDict = Nothing
        Me.UPanelGridFileObrazok.DataObjectType = Nothing
        Me.UPanelGridFileObrazok.DataSource = Nothing
        Me.UPanelGridFileObrazok.DataTypeCollection = Nothing
        Me.UPanelGridFileObrazok.DC_Postfix = ""
        Me.UPanelGridFileObrazok.filteringUIContext = Nothing
        Me.UPanelGridFileObrazok.FormatColumnsDict = Nothing
        Me.UPanelGridFileObrazok.GridID = Nothing
        Me.UPanelGridFileObrazok.GridStatusBar = CType(0, Byte)
        Me.UPanelGridFileObrazok.IsLinqDatasource = False
        Me.UPanelGridFileObrazok.jePrezeraciMod = False
        Me.UPanelGridFileObrazok.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFileObrazok, "UPanelGridFileObrazok")
        Me.UPanelGridFileObrazok.MaSumary = False
        Me.UPanelGridFileObrazok.Name = "UPanelGridFileObrazok"
        Me.UPanelGridFileObrazok.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFileObrazok.NechcemNacitavatPohlady = False
        Me.UPanelGridFileObrazok.NechcemSpravuFiltrov = False
        Me.UPanelGridFileObrazok.NotSaveRestore = False
        Me.UPanelGridFileObrazok.oAplikaciaData = Nothing
        Me.UPanelGridFileObrazok.oAplikaciaWin = Nothing
        Me.UPanelGridFileObrazok.ObdobiePanelu = Nothing
        Me.UPanelGridFileObrazok.ParentForm1 = Me
        Me.UPanelGridFileObrazok.ParentPanel = Nothing
        Me.UPanelGridFileObrazok.PivotForm = Nothing
        Me.UPanelGridFileObrazok.PovolDragDropNaPaneli = False
        Me.UPanelGridFileObrazok.PriamaTlac = False
        Me.UPanelGridFileObrazok.QuickSearchEnabled = False
        Me.UPanelGridFileObrazok.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFileObrazok.RiadkovaEditacia = False
        Me.UPanelGridFileObrazok.RokVisible = False
        Me.UPanelGridFileObrazok.SchovavatTooBar = False
        Me.UPanelGridFileObrazok.SchovavatZalozku = False
        Me.UPanelGridFileObrazok.Uow = Nothing
        Me.UPanelGridFileObrazok.UseQuickSearch = True
        Me.UPanelGridFileObrazok.ZakazKopia = False
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'RtFpanelPoznamka
        '
        resources.ApplyResources(Me.RtFpanelPoznamka, "RtFpanelPoznamka")
        Me.RtFpanelPoznamka.Name = "RtFpanelPoznamka"
        Me.RtFpanelPoznamka.ParentPanel = Nothing
        '
        'UPanelGridPeriodicita
        '
        Me.UPanelGridPeriodicita.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPeriodicita.ChangeColumnsDict = Nothing
        Me.UPanelGridPeriodicita.DataObjectType = Nothing
        Me.UPanelGridPeriodicita.DataSource = Nothing
        Me.UPanelGridPeriodicita.DataTypeCollection = Nothing
        Me.UPanelGridPeriodicita.DC_Postfix = ""
        Me.UPanelGridPeriodicita.filteringUIContext = Nothing
        Me.UPanelGridPeriodicita.FormatColumnsDict = Nothing
        Me.UPanelGridPeriodicita.GridID = Nothing
        Me.UPanelGridPeriodicita.GridStatusBar = CType(0, Byte)
        Me.UPanelGridPeriodicita.IsLinqDatasource = False
        Me.UPanelGridPeriodicita.jePrezeraciMod = False
        Me.UPanelGridPeriodicita.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPeriodicita, "UPanelGridPeriodicita")
        Me.UPanelGridPeriodicita.MaSumary = False
        Me.UPanelGridPeriodicita.Name = "UPanelGridPeriodicita"
        Me.UPanelGridPeriodicita.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPeriodicita.NechcemNacitavatPohlady = False
        Me.UPanelGridPeriodicita.NechcemSpravuFiltrov = False
        Me.UPanelGridPeriodicita.NotSaveRestore = False
        Me.UPanelGridPeriodicita.oAplikaciaData = Nothing
        Me.UPanelGridPeriodicita.oAplikaciaWin = Nothing
        Me.UPanelGridPeriodicita.ObdobiePanelu = Nothing
        Me.UPanelGridPeriodicita.ParentPanel = Nothing
        Me.UPanelGridPeriodicita.PivotForm = Nothing
        Me.UPanelGridPeriodicita.PovolDragDropNaPaneli = False
        Me.UPanelGridPeriodicita.PriamaTlac = False
        Me.UPanelGridPeriodicita.QuickSearchEnabled = False
        Me.UPanelGridPeriodicita.RiadkovaEditacia = False
        Me.UPanelGridPeriodicita.RokVisible = False
        Me.UPanelGridPeriodicita.SchovavatTooBar = False
        Me.UPanelGridPeriodicita.SchovavatZalozku = False
        Me.UPanelGridPeriodicita.Uow = Nothing
        Me.UPanelGridPeriodicita.UseQuickSearch = True
        Me.UPanelGridPeriodicita.ZakazKopia = False
        '
        'UPanelGridFilePrilohy
        '
        Me.UPanelGridFilePrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFilePrilohy.ChangeColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.DataObjectType = Nothing
        Me.UPanelGridFilePrilohy.DataSource = Nothing
        Me.UPanelGridFilePrilohy.DataTypeCollection = Nothing
        Me.UPanelGridFilePrilohy.DC_Postfix = ""
        Me.UPanelGridFilePrilohy.filteringUIContext = Nothing
        Me.UPanelGridFilePrilohy.FormatColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.GridID = Nothing
        Me.UPanelGridFilePrilohy.GridStatusBar = CType(0, Byte)
        Me.UPanelGridFilePrilohy.IsLinqDatasource = False
        Me.UPanelGridFilePrilohy.jePrezeraciMod = False
        Me.UPanelGridFilePrilohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFilePrilohy, "UPanelGridFilePrilohy")
        Me.UPanelGridFilePrilohy.MaSumary = False
        Me.UPanelGridFilePrilohy.Name = "UPanelGridFilePrilohy"
        Me.UPanelGridFilePrilohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFilePrilohy.NechcemNacitavatPohlady = False
        Me.UPanelGridFilePrilohy.NechcemSpravuFiltrov = False
        Me.UPanelGridFilePrilohy.NotSaveRestore = False
        Me.UPanelGridFilePrilohy.oAplikaciaData = Nothing
        Me.UPanelGridFilePrilohy.oAplikaciaWin = Nothing
        Me.UPanelGridFilePrilohy.ObdobiePanelu = Nothing
        Me.UPanelGridFilePrilohy.ParentForm1 = Me
        Me.UPanelGridFilePrilohy.ParentPanel = Nothing
        Me.UPanelGridFilePrilohy.PivotForm = Nothing
        Me.UPanelGridFilePrilohy.PovolDragDropNaPaneli = False
        Me.UPanelGridFilePrilohy.PriamaTlac = False
        Me.UPanelGridFilePrilohy.QuickSearchEnabled = False
        Me.UPanelGridFilePrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBox2
        Me.UPanelGridFilePrilohy.RiadkovaEditacia = False
        Me.UPanelGridFilePrilohy.RokVisible = False
        Me.UPanelGridFilePrilohy.SchovavatTooBar = False
        Me.UPanelGridFilePrilohy.SchovavatZalozku = False
        Me.UPanelGridFilePrilohy.Uow = Nothing
        Me.UPanelGridFilePrilohy.UseQuickSearch = True
        Me.UPanelGridFilePrilohy.ZakazKopia = False
        '
        'RepositoryItemComboBox2
        '
        resources.ApplyResources(Me.RepositoryItemComboBox2, "RepositoryItemComboBox2")
        Me.RepositoryItemComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBox2.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBox2.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBox2.Items"), resources.GetString("RepositoryItemComboBox2.Items1")})
        Me.RepositoryItemComboBox2.Name = "RepositoryItemComboBox2"
        '
        'BTextEditDrahaVyskovaUroven
        '
        Me.BTextEditDrahaVyskovaUroven.EnterIndex = 0
        Me.BTextEditDrahaVyskovaUroven.EnterMoveNextControl = True
        Me.BTextEditDrahaVyskovaUroven.EnterStop = False
        Me.BTextEditDrahaVyskovaUroven.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDrahaVyskovaUroven, "BTextEditDrahaVyskovaUroven")
        Me.BTextEditDrahaVyskovaUroven.MenuManager = Me.BarManagerEdit
        Me.BTextEditDrahaVyskovaUroven.Name = "BTextEditDrahaVyskovaUroven"
        Me.BTextEditDrahaVyskovaUroven.NoUpAndDown = True
        Me.BTextEditDrahaVyskovaUroven.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditDrahaVyskovaUroven.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDrahaVyskovaUroven.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDrahaVyskovaUroven.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDrahaVyskovaUroven.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDrahaVyskovaUroven.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditDrahaVyskovaUroven.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDrahaVyskovaUroven.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditDrahaVyskovaUroven.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDrahaVyskovaUroven.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditDrahaVyskovaUroven.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDrahaVyskovaUroven.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditDrahaVyskovaUroven.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditDrahaVyskovaUroven.Properties.Mask.EditMask = resources.GetString("BTextEditDrahaVyskovaUroven.Properties.Mask.EditMask")
        Me.BTextEditDrahaVyskovaUroven.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditDrahaVyskovaUroven.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditDrahaVyskovaUroven.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditDrahaVyskovaUroven.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditDrahaVyskovaUroven.ReadOnlyKeepNormalColors = True
        Me.BTextEditDrahaVyskovaUroven.StyleController = Me.BLayoutControl1
        '
        'BTextEditDrahaRozchod
        '
        Me.BTextEditDrahaRozchod.EnterIndex = 0
        Me.BTextEditDrahaRozchod.EnterMoveNextControl = True
        Me.BTextEditDrahaRozchod.EnterStop = False
        Me.BTextEditDrahaRozchod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDrahaRozchod, "BTextEditDrahaRozchod")
        Me.BTextEditDrahaRozchod.MenuManager = Me.BarManagerEdit
        Me.BTextEditDrahaRozchod.Name = "BTextEditDrahaRozchod"
        Me.BTextEditDrahaRozchod.NoUpAndDown = True
        Me.BTextEditDrahaRozchod.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditDrahaRozchod.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDrahaRozchod.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDrahaRozchod.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDrahaRozchod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDrahaRozchod.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditDrahaRozchod.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDrahaRozchod.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditDrahaRozchod.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDrahaRozchod.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditDrahaRozchod.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDrahaRozchod.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditDrahaRozchod.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditDrahaRozchod.Properties.Mask.EditMask = resources.GetString("BTextEditDrahaRozchod.Properties.Mask.EditMask")
        Me.BTextEditDrahaRozchod.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditDrahaRozchod.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditDrahaRozchod.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditDrahaRozchod.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditDrahaRozchod.ReadOnlyKeepNormalColors = True
        Me.BTextEditDrahaRozchod.StyleController = Me.BLayoutControl1
        '
        'BTextEditDrahaDlzka
        '
        Me.BTextEditDrahaDlzka.EnterIndex = 0
        Me.BTextEditDrahaDlzka.EnterMoveNextControl = True
        Me.BTextEditDrahaDlzka.EnterStop = False
        Me.BTextEditDrahaDlzka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDrahaDlzka, "BTextEditDrahaDlzka")
        Me.BTextEditDrahaDlzka.MenuManager = Me.BarManagerEdit
        Me.BTextEditDrahaDlzka.Name = "BTextEditDrahaDlzka"
        Me.BTextEditDrahaDlzka.NoUpAndDown = True
        Me.BTextEditDrahaDlzka.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditDrahaDlzka.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDrahaDlzka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDrahaDlzka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDrahaDlzka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDrahaDlzka.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditDrahaDlzka.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDrahaDlzka.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditDrahaDlzka.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDrahaDlzka.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditDrahaDlzka.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDrahaDlzka.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditDrahaDlzka.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditDrahaDlzka.Properties.Mask.EditMask = resources.GetString("BTextEditDrahaDlzka.Properties.Mask.EditMask")
        Me.BTextEditDrahaDlzka.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditDrahaDlzka.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditDrahaDlzka.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditDrahaDlzka.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditDrahaDlzka.ReadOnlyKeepNormalColors = True
        Me.BTextEditDrahaDlzka.StyleController = Me.BLayoutControl1
        '
        'BTextEditDrahaZatazenie
        '
        Me.BTextEditDrahaZatazenie.EnterIndex = 0
        Me.BTextEditDrahaZatazenie.EnterMoveNextControl = True
        Me.BTextEditDrahaZatazenie.EnterStop = False
        Me.BTextEditDrahaZatazenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDrahaZatazenie, "BTextEditDrahaZatazenie")
        Me.BTextEditDrahaZatazenie.MenuManager = Me.BarManagerEdit
        Me.BTextEditDrahaZatazenie.Name = "BTextEditDrahaZatazenie"
        Me.BTextEditDrahaZatazenie.NoUpAndDown = True
        Me.BTextEditDrahaZatazenie.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditDrahaZatazenie.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDrahaZatazenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDrahaZatazenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDrahaZatazenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDrahaZatazenie.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditDrahaZatazenie.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDrahaZatazenie.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditDrahaZatazenie.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDrahaZatazenie.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditDrahaZatazenie.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditDrahaZatazenie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditDrahaZatazenie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditDrahaZatazenie.Properties.Mask.EditMask = resources.GetString("BTextEditDrahaZatazenie.Properties.Mask.EditMask")
        Me.BTextEditDrahaZatazenie.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditDrahaZatazenie.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditDrahaZatazenie.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditDrahaZatazenie.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditDrahaZatazenie.ReadOnlyKeepNormalColors = True
        Me.BTextEditDrahaZatazenie.StyleController = Me.BLayoutControl1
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
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BTextEditVyrobca
        '
        Me.BTextEditVyrobca.EnterIndex = 0
        Me.BTextEditVyrobca.EnterMoveNextControl = True
        Me.BTextEditVyrobca.EnterStop = False
        Me.BTextEditVyrobca.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyrobca, "BTextEditVyrobca")
        Me.BTextEditVyrobca.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyrobca.Name = "BTextEditVyrobca"
        Me.BTextEditVyrobca.NoUpAndDown = True
        Me.BTextEditVyrobca.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVyrobca.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVyrobca.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyrobca.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyrobca.StyleController = Me.BLayoutControl1
        '
        'BTextEditRokVyroby
        '
        Me.BTextEditRokVyroby.EnterIndex = 0
        Me.BTextEditRokVyroby.EnterMoveNextControl = True
        Me.BTextEditRokVyroby.EnterStop = False
        Me.BTextEditRokVyroby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRokVyroby, "BTextEditRokVyroby")
        Me.BTextEditRokVyroby.MenuManager = Me.BarManagerEdit
        Me.BTextEditRokVyroby.Name = "BTextEditRokVyroby"
        Me.BTextEditRokVyroby.NoUpAndDown = True
        Me.BTextEditRokVyroby.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRokVyroby.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditRokVyroby.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRokVyroby.ReadOnlyKeepNormalColors = True
        Me.BTextEditRokVyroby.StyleController = Me.BLayoutControl1
        '
        'BTextEditTypoveOznacenie
        '
        Me.BTextEditTypoveOznacenie.EnterIndex = 0
        Me.BTextEditTypoveOznacenie.EnterMoveNextControl = True
        Me.BTextEditTypoveOznacenie.EnterStop = False
        Me.BTextEditTypoveOznacenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTypoveOznacenie, "BTextEditTypoveOznacenie")
        Me.BTextEditTypoveOznacenie.MenuManager = Me.BarManagerEdit
        Me.BTextEditTypoveOznacenie.Name = "BTextEditTypoveOznacenie"
        Me.BTextEditTypoveOznacenie.NoUpAndDown = True
        Me.BTextEditTypoveOznacenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTypoveOznacenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditTypoveOznacenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTypoveOznacenie.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypoveOznacenie.StyleController = Me.BLayoutControl1
        '
        'BTextEditOsvedcenie
        '
        Me.BTextEditOsvedcenie.EnterIndex = 0
        Me.BTextEditOsvedcenie.EnterMoveNextControl = True
        Me.BTextEditOsvedcenie.EnterStop = False
        Me.BTextEditOsvedcenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditOsvedcenie, "BTextEditOsvedcenie")
        Me.BTextEditOsvedcenie.MenuManager = Me.BarManagerEdit
        Me.BTextEditOsvedcenie.Name = "BTextEditOsvedcenie"
        Me.BTextEditOsvedcenie.NoUpAndDown = True
        Me.BTextEditOsvedcenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditOsvedcenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditOsvedcenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOsvedcenie.ReadOnlyKeepNormalColors = True
        Me.BTextEditOsvedcenie.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumZaradenia
        '
        resources.ApplyResources(Me.BDateEditDatumZaradenia, "BDateEditDatumZaradenia")
        Me.BDateEditDatumZaradenia.EnterIndex = 0
        Me.BDateEditDatumZaradenia.EnterMoveNextControl = True
        Me.BDateEditDatumZaradenia.EnterStop = False
        Me.BDateEditDatumZaradenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumZaradenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumZaradenia.Name = "BDateEditDatumZaradenia"
        Me.BDateEditDatumZaradenia.NoUpAndDown = True
        Me.BDateEditDatumZaradenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumZaradenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumZaradenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumZaradenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumZaradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumZaradenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumZaradenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumZaradenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumZaradenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumZaradenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumZaradenia.Properties.Mask.EditMask")
        Me.BDateEditDatumZaradenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumZaradenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumZaradenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumZaradenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumZaradenia.StyleController = Me.BLayoutControl1
        '
        'BTextEditVyrobneCislo
        '
        Me.BTextEditVyrobneCislo.EnterIndex = 0
        Me.BTextEditVyrobneCislo.EnterMoveNextControl = True
        Me.BTextEditVyrobneCislo.EnterStop = False
        Me.BTextEditVyrobneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyrobneCislo, "BTextEditVyrobneCislo")
        Me.BTextEditVyrobneCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyrobneCislo.Name = "BTextEditVyrobneCislo"
        Me.BTextEditVyrobneCislo.NoUpAndDown = True
        Me.BTextEditVyrobneCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVyrobneCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVyrobneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyrobneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyrobneCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BTextEditEvidCislo
        '
        Me.BTextEditEvidCislo.EnterIndex = 0
        Me.BTextEditEvidCislo.EnterMoveNextControl = True
        Me.BTextEditEvidCislo.EnterStop = False
        Me.BTextEditEvidCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEvidCislo, "BTextEditEvidCislo")
        Me.BTextEditEvidCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditEvidCislo.Name = "BTextEditEvidCislo"
        Me.BTextEditEvidCislo.NoUpAndDown = True
        Me.BTextEditEvidCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditEvidCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditEvidCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEvidCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditEvidCislo.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.GroupHlavny, Me.GroupPodrobnosti})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(912, 580)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 384)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(912, 196)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup6, Me.LayoutControlGroup9, Me.LayoutControlGroup5, Me.LayoutControlGroup7, Me.LayoutControlGroup4, Me.LayoutControlNepovinnePrehl, Me.LayoutControlGroup2, Me.LayoutControlGroup8, Me.LayoutControlGroupObsluha})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImage = Global.ObneDor.My.Resources.Resources.TechnickeParametre
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.EmptySpaceItem1, Me.EmptySpaceItem2})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(904, 163)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditDrahaZatazenie
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(282, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditDrahaDlzka
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(282, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BTextEditDrahaRozchod
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(282, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BTextEditDrahaVyskovaUroven
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(282, 30)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(110, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(904, 43)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(282, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(622, 120)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CaptionImage = Global.ObneDor.My.Resources.Resources.calendar_execute
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(904, 163)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.UPanelGridPrehliadky1
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(904, 163)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CaptionImage = Global.ObneDor.My.Resources.Resources.Poruchy
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(904, 163)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.UPanelGridPorucha
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(904, 163)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImage = CType(resources.GetObject("LayoutControlGroup5.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(904, 163)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.UPanelGridFilePrilohy
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(904, 163)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImage = Global.ObneDor.My.Resources.Resources.picture
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(904, 163)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.UPanelGridFileObrazok
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(904, 163)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(904, 163)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.RtFpanelPoznamka
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(904, 163)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlNepovinnePrehl
        '
        Me.LayoutControlNepovinnePrehl.CaptionImage = Global.ObneDor.My.Resources.Resources.Schedule
        resources.ApplyResources(Me.LayoutControlNepovinnePrehl, "LayoutControlNepovinnePrehl")
        Me.LayoutControlNepovinnePrehl.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21})
        Me.LayoutControlNepovinnePrehl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlNepovinnePrehl.Name = "LayoutControlNepovinnePrehl"
        Me.LayoutControlNepovinnePrehl.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlNepovinnePrehl.Size = New System.Drawing.Size(904, 163)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.UPanelGridPeriodicita
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(904, 163)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImage = Global.ObneDor.My.Resources.Resources.VTZ_PolozkyZariadenia
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem31})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(904, 163)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.UPanelGridPolozkyZariadenia1
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(904, 163)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CaptionImage = CType(resources.GetObject("LayoutControlGroup8.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem32})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(904, 163)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.UPanelGridZoznamDokumetnacie1
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(904, 163)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'GroupHlavny
        '
        Me.GroupHlavny.AppearanceGroup.Font = CType(resources.GetObject("GroupHlavny.AppearanceGroup.Font"), System.Drawing.Font)
        Me.GroupHlavny.AppearanceGroup.Options.UseFont = True
        Me.GroupHlavny.CaptionImage = CType(resources.GetObject("GroupHlavny.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupHlavny, "GroupHlavny")
        Me.GroupHlavny.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14, Me.LayoutControlItem2, Me.LayoutControlItem25, Me.LayoutControlItemPrevadzka, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem29, Me.LayoutControlItem10, Me.LayoutControlItemDefiniciaPrehliadok, Me.EmptySpaceItem3, Me.LayoutControlItem30})
        Me.GroupHlavny.Location = New System.Drawing.Point(0, 0)
        Me.GroupHlavny.Name = "GroupHlavny"
        Me.GroupHlavny.OptionsItemText.TextToControlDistance = 5
        Me.GroupHlavny.Size = New System.Drawing.Size(912, 180)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BGridLookUpEditXnoOrganizacia
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(452, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(452, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BLookUpEditXnoUmiestnenie
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(452, 30)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItemPrevadzka
        '
        Me.LayoutControlItemPrevadzka.Control = Me.BGridLookUpEditXnoPrevadzka
        resources.ApplyResources(Me.LayoutControlItemPrevadzka, "LayoutControlItemPrevadzka")
        Me.LayoutControlItemPrevadzka.Location = New System.Drawing.Point(452, 0)
        Me.LayoutControlItemPrevadzka.Name = "LayoutControlItemPrevadzka"
        Me.LayoutControlItemPrevadzka.Size = New System.Drawing.Size(454, 30)
        Me.LayoutControlItemPrevadzka.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditVyrobneCislo
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(452, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(247, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditEvidCislo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(699, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(207, 30)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(72, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BTextEditUmiestnenieText
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(452, 60)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(454, 30)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditXnoSkupinaDruh
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(452, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItemDefiniciaPrehliadok
        '
        Me.LayoutControlItemDefiniciaPrehliadok.Control = Me.BSimpleButtonDefiniciaPrehliadok
        resources.ApplyResources(Me.LayoutControlItemDefiniciaPrehliadok, "LayoutControlItemDefiniciaPrehliadok")
        Me.LayoutControlItemDefiniciaPrehliadok.Location = New System.Drawing.Point(701, 90)
        Me.LayoutControlItemDefiniciaPrehliadok.Name = "LayoutControlItemDefiniciaPrehliadok"
        Me.LayoutControlItemDefiniciaPrehliadok.Size = New System.Drawing.Size(205, 60)
        Me.LayoutControlItemDefiniciaPrehliadok.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemDefiniciaPrehliadok.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(452, 90)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(249, 60)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BLookUpEditXnoDruhMerania
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(452, 30)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(110, 13)
        '
        'GroupPodrobnosti
        '
        Me.GroupPodrobnosti.AppearanceGroup.Font = CType(resources.GetObject("GroupPodrobnosti.AppearanceGroup.Font"), System.Drawing.Font)
        Me.GroupPodrobnosti.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.GroupPodrobnosti, "GroupPodrobnosti")
        Me.GroupPodrobnosti.ExpandButtonVisible = True
        Me.GroupPodrobnosti.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem13, Me.LayoutControlItem4, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem5, Me.LayoutControlItem11, Me.LayoutControlItemZodpovedny, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem24})
        Me.GroupPodrobnosti.Location = New System.Drawing.Point(0, 180)
        Me.GroupPodrobnosti.Name = "GroupPodrobnosti"
        Me.GroupPodrobnosti.OptionsItemText.TextToControlDistance = 5
        Me.GroupPodrobnosti.Size = New System.Drawing.Size(912, 204)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditTypoveOznacenie
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(499, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(407, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BLookUpEditXnoDruhZariadenia
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(906, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BDateEditDatumZaradenia
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(300, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditRokVyroby
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(300, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(199, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditVyrobca
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(452, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditOsvedcenie
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(452, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(452, 60)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(454, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItemZodpovedny
        '
        Me.LayoutControlItemZodpovedny.Control = Me.BLookUpEditXnoZodpovedny
        resources.ApplyResources(Me.LayoutControlItemZodpovedny, "LayoutControlItemZodpovedny")
        Me.LayoutControlItemZodpovedny.Location = New System.Drawing.Point(452, 90)
        Me.LayoutControlItemZodpovedny.Name = "LayoutControlItemZodpovedny"
        Me.LayoutControlItemZodpovedny.Size = New System.Drawing.Size(454, 30)
        Me.LayoutControlItemZodpovedny.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BLookUpEditXnoStav
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(301, 30)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BTextEditPopisStavu
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(301, 150)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(373, 30)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BCheckEditVyhovujePrevadzke
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(674, 150)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(232, 30)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BLookUpEditXnoElektrickeZariadenie
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(906, 30)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BLookUpEditXnoDruhMerania
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem23.Name = "LayoutControlItem13"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlGroupObsluha
        '
        Me.LayoutControlGroupObsluha.CaptionImage = Global.ObneDor.My.Resources.Resources.Members
        Me.LayoutControlGroupObsluha.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem33})
        Me.LayoutControlGroupObsluha.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupObsluha.Name = "LayoutControlGroupObsluha"
        Me.LayoutControlGroupObsluha.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupObsluha.Size = New System.Drawing.Size(904, 163)
        resources.ApplyResources(Me.LayoutControlGroupObsluha, "LayoutControlGroupObsluha")
        '
        'UPanelGridObsluhaVTZ
        '
        Me.UPanelGridObsluhaVTZ.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridObsluhaVTZ.ChangeColumnsDict = Nothing
        Me.UPanelGridObsluhaVTZ.DataObjectType = Nothing
        Me.UPanelGridObsluhaVTZ.DataSource = Nothing
        Me.UPanelGridObsluhaVTZ.DataTypeCollection = Nothing
        Me.UPanelGridObsluhaVTZ.DC_Postfix = ""
        Me.UPanelGridObsluhaVTZ.filteringUIContext = Nothing
        Me.UPanelGridObsluhaVTZ.FormatColumnsDict = Nothing
        Me.UPanelGridObsluhaVTZ.GridID = Nothing
        Me.UPanelGridObsluhaVTZ.GridStatusBar = CType(0, Byte)
        Me.UPanelGridObsluhaVTZ.IsLinqDatasource = False
        Me.UPanelGridObsluhaVTZ.jePrezeraciMod = False
        Me.UPanelGridObsluhaVTZ.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridObsluhaVTZ, "UPanelGridObsluhaVTZ")
        Me.UPanelGridObsluhaVTZ.MaSumary = False
        Me.UPanelGridObsluhaVTZ.Name = "UPanelGridObsluhaVTZ"
        Me.UPanelGridObsluhaVTZ.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridObsluhaVTZ.NechcemNacitavatPohlady = False
        Me.UPanelGridObsluhaVTZ.NechcemSpravuFiltrov = False
        Me.UPanelGridObsluhaVTZ.NotSaveRestore = False
        Me.UPanelGridObsluhaVTZ.oAplikaciaData = Nothing
        Me.UPanelGridObsluhaVTZ.oAplikaciaWin = Nothing
        Me.UPanelGridObsluhaVTZ.ObdobiePanelu = Nothing
        Me.UPanelGridObsluhaVTZ.ParentPanel = Nothing
        Me.UPanelGridObsluhaVTZ.PivotForm = Nothing
        Me.UPanelGridObsluhaVTZ.PovolDragDropNaPaneli = False
        Me.UPanelGridObsluhaVTZ.PriamaTlac = False
        Me.UPanelGridObsluhaVTZ.QuickSearchEnabled = False
        Me.UPanelGridObsluhaVTZ.RiadkovaEditacia = False
        Me.UPanelGridObsluhaVTZ.RokVisible = False
        Me.UPanelGridObsluhaVTZ.SchovavatTooBar = False
        Me.UPanelGridObsluhaVTZ.SchovavatZalozku = False
        Me.UPanelGridObsluhaVTZ.Uow = Nothing
        Me.UPanelGridObsluhaVTZ.UseQuickSearch = True
        Me.UPanelGridObsluhaVTZ.ZakazKopia = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.UPanelGridObsluhaVTZ
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(904, 163)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'EditDraha
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDraha"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUmiestnenieText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyhovujePrevadzke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoElektrickeZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDrahaVyskovaUroven.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDrahaRozchod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDrahaDlzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDrahaZatazenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRokVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypoveOznacenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOsvedcenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEvidCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlNepovinnePrehl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDefiniciaPrehliadok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupObsluha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
