Namespace EcoSun.Win.Vtz
Partial Class EditHydrant
    Inherits ObneDor.EcoSun.Win.Vtz.EditZariadenieBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditHydrant))
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie3 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie4 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie5 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie6 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie7 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie8 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie9 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie10 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridDefiniciaPrehliadok = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.BSimpleButtonDefiniciaPrehliadok = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditXnoSkupinaDruh = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.UPanelGridPorucha = New ObneDor.EcoSun.Win.Vtz.uPanelGridPorucha()
        Me.UPanelGridZoznamDokumetnacie1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridZoznamDokumentacie()
        Me.UPanelGridPolozkyZariadenia1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridPolozkyZariadenia()
        Me.BDateEditDatumVyroby = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDátumZaradenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditHadicaDlzka = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHadicaRokVyroby = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHadicaTyp = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditSchopnost = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoStav = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVyrobca = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoPrevSchopPrudnice = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoPrevSchopHadice = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.UPanelGridPrehliadky1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.UPanelGridFilePriloha = New ObneDor.Fw.Win.uPanelGridFile()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.UPanelGridFileFoto = New ObneDor.Fw.Win.uPanelGridFile()
        Me.RtFpanelPoznamky = New ObneDor.Fw.Win.RTFpanel()
        Me.BTextEditUmiestnenieText = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoUmiestnenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditEvidencneCislo = New ObneDor.Fw.Win.bTextEditEAN()
        Me.BTextEditVyrobneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoDruhHydrant = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BGridLookUpEditXnoPrevadzka = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditXnoOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItemPrevSchopPrudnice = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrevSchopHadica = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup9 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupPodrobnosti = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemVyrobca = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZodpovedny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPoznamka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupHlavny = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhHydrant = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUmiestnenieObjekt = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUmiestnenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyrobneCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrevadzka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemEvidencneCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditXnoDruhMerania = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDátumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDátumZaradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHadicaDlzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHadicaRokVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHadicaTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSchopnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPrevSchopPrudnice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPrevSchopHadice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUmiestnenieText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhHydrant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrevSchopPrudnice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrevSchopHadica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhHydrant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUmiestnenieObjekt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUmiestnenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyrobneCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemEvidencneCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'UcStyriEditTlacitka1
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        Me.UcStyriEditTlacitka1.MinimumSize = New System.Drawing.Size(448, 42)
        'BarHlavny
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        'BLayoutControl1
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhMerania)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDefiniciaPrehliadok)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonDefiniciaPrehliadok)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSkupinaDruh)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPorucha)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZoznamDokumetnacie1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPolozkyZariadenia1)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVyroby)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDátumZaradenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHadicaDlzka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHadicaRokVyroby)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHadicaTyp)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSchopnost)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoStav)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobca)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPrevSchopPrudnice)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPrevSchopHadice)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrehliadky1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFilePriloha)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFileFoto)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanelPoznamky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUmiestnenieText)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUmiestnenie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditEvidencneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhHydrant)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOrganizacia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPrevSchopPrudnice, Me.LayoutControlItemPrevSchopHadica})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(962, 290, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        'UPanelGridDefiniciaPrehliadok
        Me.UPanelGridDefiniciaPrehliadok.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDefiniciaPrehliadok.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridDefiniciaPrehliadok, "UPanelGridDefiniciaPrehliadok")
        Me.UPanelGridDefiniciaPrehliadok.Name = "UPanelGridDefiniciaPrehliadok"
        Me.UPanelGridDefiniciaPrehliadok.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDefiniciaPrehliadok.NechcemNacitavatPohlady = False
        Me.UPanelGridDefiniciaPrehliadok.NotSaveRestore = False
        Me.UPanelGridDefiniciaPrehliadok.oAplikaciaData = Nothing
        Me.UPanelGridDefiniciaPrehliadok.oAplikaciaWin = Nothing
        Me.UPanelGridDefiniciaPrehliadok.PivotForm = Nothing
        Me.UPanelGridDefiniciaPrehliadok.RokVisible = False
        Me.UPanelGridDefiniciaPrehliadok.SchovavatTooBar = False
        Me.UPanelGridDefiniciaPrehliadok.SchovavatZalozku = True
        Me.UPanelGridDefiniciaPrehliadok.Uow = Nothing
        'BSimpleButtonDefiniciaPrehliadok
        resources.ApplyResources(Me.BSimpleButtonDefiniciaPrehliadok, "BSimpleButtonDefiniciaPrehliadok")
        Me.BSimpleButtonDefiniciaPrehliadok.Name = "BSimpleButtonDefiniciaPrehliadok"
        Me.BSimpleButtonDefiniciaPrehliadok.StyleController = Me.BLayoutControl1
        'BLookUpEditXnoSkupinaDruh
        Me.BLookUpEditXnoSkupinaDruh.DetailMember = Nothing
        Me.BLookUpEditXnoSkupinaDruh.EnterMoveNextControl = True
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoSkupinaDruh.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoSkupinaDruh.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoSkupinaDruh, "BLookUpEditXnoSkupinaDruh")
        Me.BLookUpEditXnoSkupinaDruh.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoSkupinaDruh.Name = "BLookUpEditXnoSkupinaDruh"
        Me.BLookUpEditXnoSkupinaDruh.ParentObject = Nothing
        Me.BLookUpEditXnoSkupinaDruh.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoSkupinaDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoSkupinaDruh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoSkupinaDruh.Properties.NullText = resources.GetString("BLookUpEditXnoSkupinaDruh.Properties.NullText")
        Me.BLookUpEditXnoSkupinaDruh.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSkupinaDruh.VypniEditTlacitka = True
        Me.BLookUpEditXnoSkupinaDruh.VypniGridTlacitko = False
        'UPanelGridPorucha
        Me.UPanelGridPorucha.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPorucha.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridPorucha, "UPanelGridPorucha")
        Me.UPanelGridPorucha.Name = "UPanelGridPorucha"
        Me.UPanelGridPorucha.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPorucha.NechcemNacitavatPohlady = False
        Me.UPanelGridPorucha.NotSaveRestore = False
        Me.UPanelGridPorucha.oAplikaciaData = Nothing
        Me.UPanelGridPorucha.oAplikaciaWin = Nothing
        Me.UPanelGridPorucha.PivotForm = Nothing
        Me.UPanelGridPorucha.RokVisible = False
        Me.UPanelGridPorucha.SchovavatTooBar = False
        Me.UPanelGridPorucha.SchovavatZalozku = True
        Me.UPanelGridPorucha.Uow = Nothing
        'UPanelGridZoznamDokumetnacie1
        Me.UPanelGridZoznamDokumetnacie1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZoznamDokumetnacie1.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridZoznamDokumetnacie1, "UPanelGridZoznamDokumetnacie1")
        Me.UPanelGridZoznamDokumetnacie1.Name = "UPanelGridZoznamDokumetnacie1"
        Me.UPanelGridZoznamDokumetnacie1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZoznamDokumetnacie1.NechcemNacitavatPohlady = False
        Me.UPanelGridZoznamDokumetnacie1.NotSaveRestore = False
        Me.UPanelGridZoznamDokumetnacie1.oAplikaciaData = Nothing
        Me.UPanelGridZoznamDokumetnacie1.oAplikaciaWin = Nothing
        Me.UPanelGridZoznamDokumetnacie1.PivotForm = Nothing
        Me.UPanelGridZoznamDokumetnacie1.RokVisible = False
        Me.UPanelGridZoznamDokumetnacie1.SchovavatTooBar = False
        Me.UPanelGridZoznamDokumetnacie1.SchovavatZalozku = False
        Me.UPanelGridZoznamDokumetnacie1.Uow = Nothing
        'UPanelGridPolozkyZariadenia1
        Me.UPanelGridPolozkyZariadenia1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPolozkyZariadenia1.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridPolozkyZariadenia1, "UPanelGridPolozkyZariadenia1")
        Me.UPanelGridPolozkyZariadenia1.Name = "UPanelGridPolozkyZariadenia1"
        Me.UPanelGridPolozkyZariadenia1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPolozkyZariadenia1.NechcemNacitavatPohlady = False
        Me.UPanelGridPolozkyZariadenia1.NotSaveRestore = False
        Me.UPanelGridPolozkyZariadenia1.oAplikaciaData = Nothing
        Me.UPanelGridPolozkyZariadenia1.oAplikaciaWin = Nothing
        Me.UPanelGridPolozkyZariadenia1.PivotForm = Nothing
        Me.UPanelGridPolozkyZariadenia1.RokVisible = False
        Me.UPanelGridPolozkyZariadenia1.SchovavatTooBar = False
        Me.UPanelGridPolozkyZariadenia1.SchovavatZalozku = False
        Me.UPanelGridPolozkyZariadenia1.Uow = Nothing
        'BDateEditDatumVyroby
        resources.ApplyResources(Me.BDateEditDatumVyroby, "BDateEditDatumVyroby")
        Me.BDateEditDatumVyroby.EnterMoveNextControl = True
        Me.BDateEditDatumVyroby.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVyroby.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumVyroby.Name = "BDateEditDatumVyroby"
        Me.BDateEditDatumVyroby.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumVyroby.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumVyroby.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumVyroby.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumVyroby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVyroby.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.BDateEditDatumVyroby.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVyroby.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumVyroby.Properties.Mask.EditMask = resources.GetString("BDateEditDatumVyroby.Properties.Mask.EditMask")
        Me.BDateEditDatumVyroby.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumVyroby.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumVyroby.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumVyroby.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumVyroby.StyleController = Me.BLayoutControl1
        'BDateEditDátumZaradenia
        resources.ApplyResources(Me.BDateEditDátumZaradenia, "BDateEditDátumZaradenia")
        Me.BDateEditDátumZaradenia.EnterMoveNextControl = True
        Me.BDateEditDátumZaradenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDátumZaradenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDátumZaradenia.Name = "BDateEditDátumZaradenia"
        Me.BDateEditDátumZaradenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDátumZaradenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDátumZaradenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDátumZaradenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDátumZaradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDátumZaradenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDátumZaradenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDátumZaradenia.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.BDateEditDátumZaradenia.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.BDateEditDátumZaradenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDátumZaradenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDátumZaradenia.Properties.Mask.EditMask = resources.GetString("BDateEditDátumZaradenia.Properties.Mask.EditMask")
        Me.BDateEditDátumZaradenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDátumZaradenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDátumZaradenia.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDátumZaradenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDátumZaradenia.StyleController = Me.BLayoutControl1
        'BTextEditHadicaDlzka
        Me.BTextEditHadicaDlzka.EnterMoveNextControl = True
        Me.BTextEditHadicaDlzka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHadicaDlzka, "BTextEditHadicaDlzka")
        Me.BTextEditHadicaDlzka.MenuManager = Me.BarManagerEdit
        Me.BTextEditHadicaDlzka.Name = "BTextEditHadicaDlzka"
        Me.BTextEditHadicaDlzka.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditHadicaDlzka.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditHadicaDlzka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditHadicaDlzka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditHadicaDlzka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHadicaDlzka.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditHadicaDlzka.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditHadicaDlzka.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditHadicaDlzka.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditHadicaDlzka.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditHadicaDlzka.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditHadicaDlzka.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditHadicaDlzka.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditHadicaDlzka.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditHadicaDlzka.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditHadicaDlzka.StyleController = Me.BLayoutControl1
        'BTextEditHadicaRokVyroby
        Me.BTextEditHadicaRokVyroby.EnterMoveNextControl = True
        Me.BTextEditHadicaRokVyroby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHadicaRokVyroby, "BTextEditHadicaRokVyroby")
        Me.BTextEditHadicaRokVyroby.MenuManager = Me.BarManagerEdit
        Me.BTextEditHadicaRokVyroby.Name = "BTextEditHadicaRokVyroby"
        Me.BTextEditHadicaRokVyroby.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditHadicaRokVyroby.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditHadicaRokVyroby.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHadicaRokVyroby.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEditHadicaRokVyroby.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditHadicaRokVyroby.Properties.EditFormat.FormatString = "n0"
        Me.BTextEditHadicaRokVyroby.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditHadicaRokVyroby.StyleController = Me.BLayoutControl1
        'BTextEditHadicaTyp
        Me.BTextEditHadicaTyp.EnterMoveNextControl = True
        Me.BTextEditHadicaTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHadicaTyp, "BTextEditHadicaTyp")
        Me.BTextEditHadicaTyp.MenuManager = Me.BarManagerEdit
        Me.BTextEditHadicaTyp.Name = "BTextEditHadicaTyp"
        Me.BTextEditHadicaTyp.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditHadicaTyp.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditHadicaTyp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHadicaTyp.StyleController = Me.BLayoutControl1
        'BCheckEditSchopnost
        Me.BCheckEditSchopnost.EnterMoveNextControl = True
        Me.BCheckEditSchopnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSchopnost, "BCheckEditSchopnost")
        Me.BCheckEditSchopnost.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSchopnost.Name = "BCheckEditSchopnost"
        Me.BCheckEditSchopnost.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditSchopnost.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditSchopnost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditSchopnost.Properties.Caption = resources.GetString("BCheckEditSchopnost.Properties.Caption")
        Me.BCheckEditSchopnost.StyleController = Me.BLayoutControl1
        'BTextEditPopis
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        'BLookUpEditXnoStav
        Me.BLookUpEditXnoStav.DetailMember = Nothing
        Me.BLookUpEditXnoStav.EnterMoveNextControl = True
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoStav.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditXnoStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoStav, "BLookUpEditXnoStav")
        Me.BLookUpEditXnoStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoStav.Name = "BLookUpEditXnoStav"
        Me.BLookUpEditXnoStav.ParentObject = Nothing
        Me.BLookUpEditXnoStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoStav.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoStav.Properties.NullText = resources.GetString("BLookUpEditXnoStav.Properties.NullText")
        Me.BLookUpEditXnoStav.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoStav.VypniEditTlacitka = True
        Me.BLookUpEditXnoStav.VypniGridTlacitko = False
        'BTextEditPoznamka
        Me.BTextEditPoznamka.EnterMoveNextControl = True
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoznamka, "BTextEditPoznamka")
        Me.BTextEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPoznamka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPoznamka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        'BTextEditVyrobca
        Me.BTextEditVyrobca.EnterMoveNextControl = True
        Me.BTextEditVyrobca.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyrobca, "BTextEditVyrobca")
        Me.BTextEditVyrobca.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyrobca.Name = "BTextEditVyrobca"
        Me.BTextEditVyrobca.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVyrobca.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVyrobca.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyrobca.StyleController = Me.BLayoutControl1
        'BLookUpEditXnoZodpovedny
        Me.BLookUpEditXnoZodpovedny.DetailMember = Nothing
        Me.BLookUpEditXnoZodpovedny.EnterMoveNextControl = True
        LookUpEditFunkcie3.LookUpEdit = Nothing
        Me.BLookUpEditXnoZodpovedny.Funkcie = LookUpEditFunkcie3
        Me.BLookUpEditXnoZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoZodpovedny, "BLookUpEditXnoZodpovedny")
        Me.BLookUpEditXnoZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZodpovedny.Name = "BLookUpEditXnoZodpovedny"
        Me.BLookUpEditXnoZodpovedny.ParentObject = Nothing
        Me.BLookUpEditXnoZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoZodpovedny.Properties.NullText = resources.GetString("BLookUpEditXnoZodpovedny.Properties.NullText")
        Me.BLookUpEditXnoZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZodpovedny.VypniEditTlacitka = True
        Me.BLookUpEditXnoZodpovedny.VypniGridTlacitko = False
        'BLookUpEditXnoPrevSchopPrudnice
        Me.BLookUpEditXnoPrevSchopPrudnice.DetailMember = Nothing
        Me.BLookUpEditXnoPrevSchopPrudnice.EnterMoveNextControl = True
        LookUpEditFunkcie4.LookUpEdit = Nothing
        Me.BLookUpEditXnoPrevSchopPrudnice.Funkcie = LookUpEditFunkcie4
        Me.BLookUpEditXnoPrevSchopPrudnice.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoPrevSchopPrudnice, "BLookUpEditXnoPrevSchopPrudnice")
        Me.BLookUpEditXnoPrevSchopPrudnice.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPrevSchopPrudnice.Name = "BLookUpEditXnoPrevSchopPrudnice"
        Me.BLookUpEditXnoPrevSchopPrudnice.ParentObject = Nothing
        Me.BLookUpEditXnoPrevSchopPrudnice.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoPrevSchopPrudnice.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoPrevSchopPrudnice.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoPrevSchopPrudnice.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoPrevSchopPrudnice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPrevSchopPrudnice.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoPrevSchopPrudnice.Properties.NullText = resources.GetString("BLookUpEditXnoPrevSchopPrudnice.Properties.NullText")
        Me.BLookUpEditXnoPrevSchopPrudnice.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPrevSchopPrudnice.VypniEditTlacitka = True
        Me.BLookUpEditXnoPrevSchopPrudnice.VypniGridTlacitko = False
        'BLookUpEditXnoPrevSchopHadice
        Me.BLookUpEditXnoPrevSchopHadice.DetailMember = Nothing
        Me.BLookUpEditXnoPrevSchopHadice.EnterMoveNextControl = True
        LookUpEditFunkcie5.LookUpEdit = Nothing
        Me.BLookUpEditXnoPrevSchopHadice.Funkcie = LookUpEditFunkcie5
        Me.BLookUpEditXnoPrevSchopHadice.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoPrevSchopHadice, "BLookUpEditXnoPrevSchopHadice")
        Me.BLookUpEditXnoPrevSchopHadice.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPrevSchopHadice.Name = "BLookUpEditXnoPrevSchopHadice"
        Me.BLookUpEditXnoPrevSchopHadice.ParentObject = Nothing
        Me.BLookUpEditXnoPrevSchopHadice.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoPrevSchopHadice.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoPrevSchopHadice.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoPrevSchopHadice.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoPrevSchopHadice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPrevSchopHadice.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoPrevSchopHadice.Properties.NullText = resources.GetString("BLookUpEditXnoPrevSchopHadice.Properties.NullText")
        Me.BLookUpEditXnoPrevSchopHadice.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPrevSchopHadice.VypniEditTlacitka = True
        Me.BLookUpEditXnoPrevSchopHadice.VypniGridTlacitko = False
        'UPanelGridPrehliadky1
        Me.UPanelGridPrehliadky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrehliadky1.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridPrehliadky1, "UPanelGridPrehliadky1")
        Me.UPanelGridPrehliadky1.Name = "UPanelGridPrehliadky1"
        Me.UPanelGridPrehliadky1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrehliadky1.NechcemNacitavatPohlady = False
        Me.UPanelGridPrehliadky1.NotSaveRestore = False
        Me.UPanelGridPrehliadky1.oAplikaciaData = Nothing
        Me.UPanelGridPrehliadky1.oAplikaciaWin = Nothing
        Me.UPanelGridPrehliadky1.PivotForm = Nothing
        Me.UPanelGridPrehliadky1.RokVisible = False
        Me.UPanelGridPrehliadky1.SchovavatTooBar = False
        Me.UPanelGridPrehliadky1.SchovavatZalozku = True
        Me.UPanelGridPrehliadky1.Uow = Nothing
        'UPanelGridFilePriloha
        Me.UPanelGridFilePriloha.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFilePriloha.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridFilePriloha, "UPanelGridFilePriloha")
        Me.UPanelGridFilePriloha.Name = "UPanelGridFilePriloha"
        Me.UPanelGridFilePriloha.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFilePriloha.NechcemNacitavatPohlady = False
        Me.UPanelGridFilePriloha.NotSaveRestore = False
        Me.UPanelGridFilePriloha.oAplikaciaData = Nothing
        Me.UPanelGridFilePriloha.oAplikaciaWin = Nothing
        Me.UPanelGridFilePriloha.ParentForm1 = Me
        Me.UPanelGridFilePriloha.PivotForm = Nothing
        Me.UPanelGridFilePriloha.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFilePriloha.RokVisible = False
        Me.UPanelGridFilePriloha.SchovavatTooBar = False
        Me.UPanelGridFilePriloha.SchovavatZalozku = False
        Me.UPanelGridFilePriloha.Uow = Nothing
        'RepositoryItemComboBoxVyber
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1"), resources.GetString("RepositoryItemComboBoxVyber.Items2"), resources.GetString("RepositoryItemComboBoxVyber.Items3")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        'UPanelGridFileFoto
        Me.UPanelGridFileFoto.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFileFoto.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridFileFoto, "UPanelGridFileFoto")
        Me.UPanelGridFileFoto.Name = "UPanelGridFileFoto"
        Me.UPanelGridFileFoto.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFileFoto.NechcemNacitavatPohlady = False
        Me.UPanelGridFileFoto.NotSaveRestore = False
        Me.UPanelGridFileFoto.oAplikaciaData = Nothing
        Me.UPanelGridFileFoto.oAplikaciaWin = Nothing
        Me.UPanelGridFileFoto.ParentForm1 = Me
        Me.UPanelGridFileFoto.PivotForm = Nothing
        Me.UPanelGridFileFoto.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFileFoto.RokVisible = False
        Me.UPanelGridFileFoto.SchovavatTooBar = False
        Me.UPanelGridFileFoto.SchovavatZalozku = False
        Me.UPanelGridFileFoto.Uow = Nothing
        'RtFpanelPoznamky
        resources.ApplyResources(Me.RtFpanelPoznamky, "RtFpanelPoznamky")
        Me.RtFpanelPoznamky.Name = "RtFpanelPoznamky"
        'BTextEditUmiestnenieText
        Me.BTextEditUmiestnenieText.EnterMoveNextControl = True
        Me.BTextEditUmiestnenieText.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUmiestnenieText, "BTextEditUmiestnenieText")
        Me.BTextEditUmiestnenieText.MenuManager = Me.BarManagerEdit
        Me.BTextEditUmiestnenieText.Name = "BTextEditUmiestnenieText"
        Me.BTextEditUmiestnenieText.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditUmiestnenieText.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditUmiestnenieText.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUmiestnenieText.StyleController = Me.BLayoutControl1
        'BLookUpEditXnoUmiestnenie
        Me.BLookUpEditXnoUmiestnenie.DetailMember = Nothing
        Me.BLookUpEditXnoUmiestnenie.EnterMoveNextControl = True
        LookUpEditFunkcie6.LookUpEdit = Nothing
        Me.BLookUpEditXnoUmiestnenie.Funkcie = LookUpEditFunkcie6
        Me.BLookUpEditXnoUmiestnenie.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoUmiestnenie, "BLookUpEditXnoUmiestnenie")
        Me.BLookUpEditXnoUmiestnenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoUmiestnenie.Name = "BLookUpEditXnoUmiestnenie"
        Me.BLookUpEditXnoUmiestnenie.ParentObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoUmiestnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUmiestnenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUmiestnenie.Properties.NullText = resources.GetString("BLookUpEditXnoUmiestnenie.Properties.NullText")
        Me.BLookUpEditXnoUmiestnenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUmiestnenie.VypniEditTlacitka = True
        Me.BLookUpEditXnoUmiestnenie.VypniGridTlacitko = False
        'BTextEditEvidencneCislo
        Me.BTextEditEvidencneCislo.EnterMoveNextControl = True
        Me.BTextEditEvidencneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEvidencneCislo, "BTextEditEvidencneCislo")
        Me.BTextEditEvidencneCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditEvidencneCislo.Name = "BTextEditEvidencneCislo"
        Me.BTextEditEvidencneCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditEvidencneCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditEvidencneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEvidencneCislo.StyleController = Me.BLayoutControl1
        'BTextEditVyrobneCislo
        Me.BTextEditVyrobneCislo.EnterMoveNextControl = True
        Me.BTextEditVyrobneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyrobneCislo, "BTextEditVyrobneCislo")
        Me.BTextEditVyrobneCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyrobneCislo.Name = "BTextEditVyrobneCislo"
        Me.BTextEditVyrobneCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVyrobneCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVyrobneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyrobneCislo.StyleController = Me.BLayoutControl1
        'BLookUpEditXnoDruhHydrant
        Me.BLookUpEditXnoDruhHydrant.DetailMember = Nothing
        Me.BLookUpEditXnoDruhHydrant.EnterMoveNextControl = True
        LookUpEditFunkcie7.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhHydrant.Funkcie = LookUpEditFunkcie7
        Me.BLookUpEditXnoDruhHydrant.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoDruhHydrant, "BLookUpEditXnoDruhHydrant")
        Me.BLookUpEditXnoDruhHydrant.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhHydrant.Name = "BLookUpEditXnoDruhHydrant"
        Me.BLookUpEditXnoDruhHydrant.ParentObject = Nothing
        Me.BLookUpEditXnoDruhHydrant.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhHydrant.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhHydrant.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhHydrant.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhHydrant.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhHydrant.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhHydrant.Properties.NullText = resources.GetString("BLookUpEditXnoDruhHydrant.Properties.NullText")
        Me.BLookUpEditXnoDruhHydrant.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhHydrant.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhHydrant.VypniGridTlacitko = False
        'BGridLookUpEditXnoPrevadzka
        Me.BGridLookUpEditXnoPrevadzka.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoPrevadzka, "BGridLookUpEditXnoPrevadzka")
        Me.BGridLookUpEditXnoPrevadzka.EnterMoveNextControl = True
        LookUpEditFunkcie8.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Funkcie = LookUpEditFunkcie8
        Me.BGridLookUpEditXnoPrevadzka.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPrevadzka.Name = "BGridLookUpEditXnoPrevadzka"
        Me.BGridLookUpEditXnoPrevadzka.ParentObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPrevadzka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPrevadzka.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoPrevadzka.Properties.NullText = resources.GetString("BGridLookUpEditXnoPrevadzka.Properties.NullText")
        Me.BGridLookUpEditXnoPrevadzka.Properties.View = Me.BGridLookUpEditXno2View
        Me.BGridLookUpEditXnoPrevadzka.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPrevadzka.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPrevadzka.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPrevadzka.ZapniPictureButtons = False
        'BGridLookUpEditXno2View
        Me.BGridLookUpEditXno2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno2View.Name = "BGridLookUpEditXno2View"
        Me.BGridLookUpEditXno2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno2View.OptionsView.ShowGroupPanel = False
        'BGridLookUpEditXnoOrganizacia
        Me.BGridLookUpEditXnoOrganizacia.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoOrganizacia, "BGridLookUpEditXnoOrganizacia")
        Me.BGridLookUpEditXnoOrganizacia.EnterMoveNextControl = True
        LookUpEditFunkcie9.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Funkcie = LookUpEditFunkcie9
        Me.BGridLookUpEditXnoOrganizacia.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoOrganizacia.Name = "BGridLookUpEditXnoOrganizacia"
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
        'BGridLookUpEditXno1View
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        'LayoutControlItemPrevSchopPrudnice
        Me.LayoutControlItemPrevSchopPrudnice.Control = Me.BLookUpEditXnoPrevSchopPrudnice
        resources.ApplyResources(Me.LayoutControlItemPrevSchopPrudnice, "LayoutControlItemPrevSchopPrudnice")
        Me.LayoutControlItemPrevSchopPrudnice.Location = New System.Drawing.Point(303, 90)
        Me.LayoutControlItemPrevSchopPrudnice.Name = "LayoutControlItemPrevSchopPrudnice"
        Me.LayoutControlItemPrevSchopPrudnice.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItemPrevSchopPrudnice.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItemPrevSchopPrudnice.TextToControlDistance = 5
        'LayoutControlItemPrevSchopHadica
        Me.LayoutControlItemPrevSchopHadica.Control = Me.BLookUpEditXnoPrevSchopHadice
        resources.ApplyResources(Me.LayoutControlItemPrevSchopHadica, "LayoutControlItemPrevSchopHadica")
        Me.LayoutControlItemPrevSchopHadica.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItemPrevSchopHadica.Name = "LayoutControlItemPrevSchopHadica"
        Me.LayoutControlItemPrevSchopHadica.Size = New System.Drawing.Size(303, 30)
        Me.LayoutControlItemPrevSchopHadica.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItemPrevSchopHadica.TextToControlDistance = 5
        'LayoutControlGroup1
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.GroupPodrobnosti, Me.GroupHlavny})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(924, 515)
        Me.LayoutControlGroup1.TextVisible = False
        'TabbedControlGroup1
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 328)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 5
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(924, 187)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup6, Me.LayoutControlGroup9, Me.LayoutControlGroup5, Me.LayoutControlGroup4, Me.LayoutControlGroup3, Me.LayoutControlGroup2, Me.LayoutControlGroup7, Me.LayoutControlGroup8})
        'LayoutControlGroup2
        Me.LayoutControlGroup2.CaptionImage = My.Resources.Resources.Schedule
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(916, 154)
        'LayoutControlItem1
        Me.LayoutControlItem1.Control = Me.UPanelGridDefiniciaPrehliadok
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(916, 154)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        'LayoutControlGroup6
        Me.LayoutControlGroup6.CaptionImage = My.Resources.Resources.calendar_execute
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(916, 154)
        'LayoutControlItem5
        Me.LayoutControlItem5.Control = Me.UPanelGridPrehliadky1
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(916, 154)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        'LayoutControlGroup9
        Me.LayoutControlGroup9.CaptionImage = My.Resources.Resources.Poruchy
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(916, 154)
        'LayoutControlItem16
        Me.LayoutControlItem16.Control = Me.UPanelGridPorucha
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(916, 154)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        'LayoutControlGroup5
        Me.LayoutControlGroup5.CaptionImage = CType(resources.GetObject("LayoutControlGroup5.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(916, 154)
        'LayoutControlItem4
        Me.LayoutControlItem4.Control = Me.UPanelGridFilePriloha
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(916, 154)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        'LayoutControlGroup4
        Me.LayoutControlGroup4.CaptionImage = My.Resources.Resources.picture
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(916, 154)
        'LayoutControlItem3
        Me.LayoutControlItem3.Control = Me.UPanelGridFileFoto
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(916, 154)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        'LayoutControlGroup3
        Me.LayoutControlGroup3.CaptionImage = CType(resources.GetObject("LayoutControlGroup3.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(916, 154)
        'LayoutControlItem2
        Me.LayoutControlItem2.Control = Me.RtFpanelPoznamky
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(916, 154)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        'LayoutControlGroup7
        Me.LayoutControlGroup7.CaptionImage = My.Resources.Resources.VTZ_PolozkyZariadenia
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(916, 154)
        'LayoutControlItem14
        Me.LayoutControlItem14.Control = Me.UPanelGridPolozkyZariadenia1
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(916, 154)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        'LayoutControlGroup8
        Me.LayoutControlGroup8.CaptionImage = CType(resources.GetObject("LayoutControlGroup8.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(916, 154)
        'LayoutControlItem15
        Me.LayoutControlItem15.Control = Me.UPanelGridZoznamDokumetnacie1
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(916, 154)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        'GroupPodrobnosti
        Me.GroupPodrobnosti.AppearanceGroup.Font = CType(resources.GetObject("GroupPodrobnosti.AppearanceGroup.Font"), System.Drawing.Font)
        Me.GroupPodrobnosti.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.GroupPodrobnosti, "GroupPodrobnosti")
        Me.GroupPodrobnosti.ExpandButtonVisible = True
        Me.GroupPodrobnosti.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemVyrobca, Me.LayoutControlItemZodpovedny, Me.LayoutControlItemPoznamka, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem1, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem8, Me.LayoutControlItem12, Me.LayoutControlItem13})
        Me.GroupPodrobnosti.Location = New System.Drawing.Point(0, 183)
        Me.GroupPodrobnosti.Name = "GroupPodrobnosti"
        Me.GroupPodrobnosti.OptionsItemText.TextToControlDistance = 5
        Me.GroupPodrobnosti.Size = New System.Drawing.Size(924, 145)
        'LayoutControlItemVyrobca
        Me.LayoutControlItemVyrobca.Control = Me.BTextEditVyrobca
        resources.ApplyResources(Me.LayoutControlItemVyrobca, "LayoutControlItemVyrobca")
        Me.LayoutControlItemVyrobca.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemVyrobca.Name = "LayoutControlItemVyrobca"
        Me.LayoutControlItemVyrobca.Size = New System.Drawing.Size(305, 30)
        Me.LayoutControlItemVyrobca.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItemVyrobca.TextToControlDistance = 5
        'LayoutControlItemZodpovedny
        Me.LayoutControlItemZodpovedny.Control = Me.BLookUpEditXnoZodpovedny
        resources.ApplyResources(Me.LayoutControlItemZodpovedny, "LayoutControlItemZodpovedny")
        Me.LayoutControlItemZodpovedny.Location = New System.Drawing.Point(588, 0)
        Me.LayoutControlItemZodpovedny.Name = "LayoutControlItemZodpovedny"
        Me.LayoutControlItemZodpovedny.Size = New System.Drawing.Size(330, 30)
        Me.LayoutControlItemZodpovedny.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItemZodpovedny.TextToControlDistance = 5
        'LayoutControlItemPoznamka
        Me.LayoutControlItemPoznamka.Control = Me.BTextEditPoznamka
        resources.ApplyResources(Me.LayoutControlItemPoznamka, "LayoutControlItemPoznamka")
        Me.LayoutControlItemPoznamka.Location = New System.Drawing.Point(305, 30)
        Me.LayoutControlItemPoznamka.Name = "LayoutControlItemPoznamka"
        Me.LayoutControlItemPoznamka.Size = New System.Drawing.Size(613, 30)
        Me.LayoutControlItemPoznamka.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItemPoznamka.TextToControlDistance = 5
        'LayoutControlItem6
        Me.LayoutControlItem6.Control = Me.BLookUpEditXnoStav
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(305, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        'LayoutControlItem7
        Me.LayoutControlItem7.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(305, 90)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(406, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        'EmptySpaceItem1
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(711, 60)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(207, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        'LayoutControlItem9
        Me.LayoutControlItem9.Control = Me.BTextEditHadicaTyp
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(305, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        'LayoutControlItem10
        Me.LayoutControlItem10.Control = Me.BTextEditHadicaRokVyroby
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(305, 60)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(214, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        'LayoutControlItem11
        Me.LayoutControlItem11.Control = Me.BTextEditHadicaDlzka
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(519, 60)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(192, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        'LayoutControlItem8
        Me.LayoutControlItem8.Control = Me.BCheckEditSchopnost
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(711, 90)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(207, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        'LayoutControlItem12
        Me.LayoutControlItem12.Control = Me.BDateEditDátumZaradenia
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(305, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        'LayoutControlItem13
        Me.LayoutControlItem13.Control = Me.BDateEditDatumVyroby
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(305, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        'GroupHlavny
        Me.GroupHlavny.AppearanceGroup.Font = CType(resources.GetObject("GroupHlavny.AppearanceGroup.Font"), System.Drawing.Font)
        Me.GroupHlavny.AppearanceGroup.Options.UseFont = True
        Me.GroupHlavny.CaptionImage = CType(resources.GetObject("GroupHlavny.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupHlavny, "GroupHlavny")
        Me.GroupHlavny.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemOrganizacia, Me.LayoutControlItemDruhHydrant, Me.LayoutControlItemUmiestnenieObjekt, Me.LayoutControlItemUmiestnenie, Me.LayoutControlItemVyrobneCislo, Me.LayoutControlItemPrevadzka, Me.LayoutControlItemEvidencneCislo, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.EmptySpaceItem2, Me.LayoutControlItem20})
        Me.GroupHlavny.Location = New System.Drawing.Point(0, 0)
        Me.GroupHlavny.Name = "GroupHlavny"
        Me.GroupHlavny.OptionsItemText.TextToControlDistance = 5
        Me.GroupHlavny.Size = New System.Drawing.Size(924, 183)
        'LayoutControlItemOrganizacia
        Me.LayoutControlItemOrganizacia.Control = Me.BGridLookUpEditXnoOrganizacia
        resources.ApplyResources(Me.LayoutControlItemOrganizacia, "LayoutControlItemOrganizacia")
        Me.LayoutControlItemOrganizacia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemOrganizacia.Name = "LayoutControlItemOrganizacia"
        Me.LayoutControlItemOrganizacia.Size = New System.Drawing.Size(457, 32)
        Me.LayoutControlItemOrganizacia.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItemOrganizacia.TextToControlDistance = 5
        'LayoutControlItemDruhHydrant
        Me.LayoutControlItemDruhHydrant.Control = Me.BLookUpEditXnoDruhHydrant
        resources.ApplyResources(Me.LayoutControlItemDruhHydrant, "LayoutControlItemDruhHydrant")
        Me.LayoutControlItemDruhHydrant.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItemDruhHydrant.Name = "LayoutControlItemDruhHydrant"
        Me.LayoutControlItemDruhHydrant.Size = New System.Drawing.Size(457, 30)
        Me.LayoutControlItemDruhHydrant.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItemDruhHydrant.TextToControlDistance = 5
        'LayoutControlItemUmiestnenieObjekt
        Me.LayoutControlItemUmiestnenieObjekt.Control = Me.BLookUpEditXnoUmiestnenie
        resources.ApplyResources(Me.LayoutControlItemUmiestnenieObjekt, "LayoutControlItemUmiestnenieObjekt")
        Me.LayoutControlItemUmiestnenieObjekt.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItemUmiestnenieObjekt.Name = "LayoutControlItemUmiestnenieObjekt"
        Me.LayoutControlItemUmiestnenieObjekt.Size = New System.Drawing.Size(457, 30)
        Me.LayoutControlItemUmiestnenieObjekt.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItemUmiestnenieObjekt.TextToControlDistance = 5
        'LayoutControlItemUmiestnenie
        Me.LayoutControlItemUmiestnenie.Control = Me.BTextEditUmiestnenieText
        resources.ApplyResources(Me.LayoutControlItemUmiestnenie, "LayoutControlItemUmiestnenie")
        Me.LayoutControlItemUmiestnenie.Location = New System.Drawing.Point(457, 62)
        Me.LayoutControlItemUmiestnenie.Name = "LayoutControlItemUmiestnenie"
        Me.LayoutControlItemUmiestnenie.Size = New System.Drawing.Size(461, 30)
        Me.LayoutControlItemUmiestnenie.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItemUmiestnenie.TextToControlDistance = 5
        'LayoutControlItemVyrobneCislo
        Me.LayoutControlItemVyrobneCislo.Control = Me.BTextEditVyrobneCislo
        resources.ApplyResources(Me.LayoutControlItemVyrobneCislo, "LayoutControlItemVyrobneCislo")
        Me.LayoutControlItemVyrobneCislo.Location = New System.Drawing.Point(457, 32)
        Me.LayoutControlItemVyrobneCislo.Name = "LayoutControlItemVyrobneCislo"
        Me.LayoutControlItemVyrobneCislo.Size = New System.Drawing.Size(222, 30)
        Me.LayoutControlItemVyrobneCislo.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItemVyrobneCislo.TextToControlDistance = 5
        'LayoutControlItemPrevadzka
        Me.LayoutControlItemPrevadzka.Control = Me.BGridLookUpEditXnoPrevadzka
        resources.ApplyResources(Me.LayoutControlItemPrevadzka, "LayoutControlItemPrevadzka")
        Me.LayoutControlItemPrevadzka.Location = New System.Drawing.Point(457, 0)
        Me.LayoutControlItemPrevadzka.Name = "LayoutControlItemPrevadzka"
        Me.LayoutControlItemPrevadzka.Size = New System.Drawing.Size(461, 32)
        Me.LayoutControlItemPrevadzka.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItemPrevadzka.TextToControlDistance = 5
        'LayoutControlItemEvidencneCislo
        Me.LayoutControlItemEvidencneCislo.Control = Me.BTextEditEvidencneCislo
        resources.ApplyResources(Me.LayoutControlItemEvidencneCislo, "LayoutControlItemEvidencneCislo")
        Me.LayoutControlItemEvidencneCislo.Location = New System.Drawing.Point(679, 32)
        Me.LayoutControlItemEvidencneCislo.Name = "LayoutControlItemEvidencneCislo"
        Me.LayoutControlItemEvidencneCislo.Size = New System.Drawing.Size(239, 30)
        Me.LayoutControlItemEvidencneCislo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemEvidencneCislo.TextSize = New System.Drawing.Size(74, 13)
        Me.LayoutControlItemEvidencneCislo.TextToControlDistance = 5
        'LayoutControlItem17
        Me.LayoutControlItem17.Control = Me.BLookUpEditXnoSkupinaDruh
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(457, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        'LayoutControlItem18
        Me.LayoutControlItem18.Control = Me.BSimpleButtonDefiniciaPrehliadok
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(679, 92)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(239, 60)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextToControlDistance = 0
        Me.LayoutControlItem18.TextVisible = False
        'EmptySpaceItem2
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(457, 92)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(222, 60)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        'LayoutControlItem34
        Me.LayoutControlItem34.Control = Me.BLookUpEditXnoSkupinaDruh
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(438, 32)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(116, 13)
        Me.LayoutControlItem34.TextToControlDistance = 5
        'BLookUpEditXnoDruhMerania
        Me.BLookUpEditXnoDruhMerania.DetailMember = Nothing
        Me.BLookUpEditXnoDruhMerania.EnterMoveNextControl = True
        LookUpEditFunkcie10.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhMerania.Funkcie = LookUpEditFunkcie10
        Me.BLookUpEditXnoDruhMerania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDruhMerania, "BLookUpEditXnoDruhMerania")
        Me.BLookUpEditXnoDruhMerania.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhMerania.Name = "BLookUpEditXnoDruhMerania"
        Me.BLookUpEditXnoDruhMerania.ParentObject = Nothing
        Me.BLookUpEditXnoDruhMerania.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhMerania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhMerania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhMerania.Properties.NullText = resources.GetString("BLookUpEditXnoDruhMerania.Properties.NullText")
        Me.BLookUpEditXnoDruhMerania.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhMerania.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhMerania.VypniGridTlacitko = False
        'LayoutControlItem19
        Me.LayoutControlItem19.Control = Me.BLookUpEditXnoDruhMerania
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem19.Name = "LayoutControlItem13"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(106, 13)
        Me.LayoutControlItem19.TextToControlDistance = 5
        'LayoutControlItem20
        Me.LayoutControlItem20.Control = Me.BLookUpEditXnoDruhMerania
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(457, 30)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem20.TextToControlDistance = 5
        'EditHydrant
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditHydrant"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDátumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDátumZaradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHadicaDlzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHadicaRokVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHadicaTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSchopnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPrevSchopPrudnice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPrevSchopHadice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUmiestnenieText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhHydrant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrevSchopPrudnice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrevSchopHadica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhHydrant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUmiestnenieObjekt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUmiestnenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyrobneCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemEvidencneCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
