Partial Class EditZmluva
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZmluva))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditNavysit = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditPredlzitO = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditAkoVsPouzitCisloZmluvy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditCasOdozvy = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditPodpisanyDodatok = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZlucit = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcTypFa = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditUkoncena = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditKontrakt = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditXnoTyp = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPagePolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePolozkyNavrhu = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePredmety = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageKontakty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageZlucene = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageFa = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageTexty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePocitadla = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageDodatky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageTextyDodatkov = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BTextEditCasOpravy = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDobaPlatnosti = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditFaktObdobie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditDobaSplatnosti = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditPlatnaDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditPlatnaOD = New ObneDor.Fw.Win.bDateEdit()
        Me.BSearchLookUpEditZakazka = New ObneDor.EcoSun.Win.bSearchLookUpEditLinqPripad()
        Me.GridViewZakazka = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditVlBankovyUcet = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditAdresaDorucenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditZastupenyOd = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcZodpovednyOD = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditZastupenyDod = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckedComboBoxEditXpc11 = New ObneDor.Fw.Win.bCheckedComboBoxEditXpc()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroupZaklad = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2PlatnaDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKontrakt = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemPlatnaOD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemUkoncena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutZakazka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutAdresaDorucenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroupFakturacne = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutVlBankovyUcet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemFaktObdobie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTypFa = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDobaSplatnosti = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroupDalsie = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemZodpovednyOdb = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemPodpisanyDodatok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDobaPlatnosti = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCasOpravy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCasOdozvy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemNavysit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditNavysit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPredlzitO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAkoVsPouzitCisloZmluvy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCasOdozvy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPodpisanyDodatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZlucit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcTypFa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUkoncena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKontrakt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BTextEditCasOpravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDobaPlatnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditFaktObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDobaSplatnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnaDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnaDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnaOD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnaOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewZakazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditVlBankovyUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditAdresaDorucenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZastupenyOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcZodpovednyOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZastupenyDod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditXpc11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupZaklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2PlatnaDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKontrakt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPlatnaOD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUkoncena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZakazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutAdresaDorucenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupFakturacne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutVlBankovyUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemFaktObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypFa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDobaSplatnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupDalsie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZodpovednyOdb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPodpisanyDodatok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDobaPlatnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCasOpravy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCasOdozvy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNavysit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 518)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(682, 44)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNavysit)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditPredlzitO)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditAkoVsPouzitCisloZmluvy)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditCasOdozvy)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditPodpisanyDodatok)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditZlucit)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcTypFa)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditUkoncena)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditKontrakt)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditXnoTyp)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControlMain.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditCasOpravy)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditDobaPlatnosti)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditFaktObdobie)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditDobaSplatnosti)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditPlatnaDo)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditPlatnaOD)
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditZakazka)
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditOrganizacia)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditZodpovedny)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditVlBankovyUcet)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditAdresaDorucenia)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditZastupenyOd)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcZodpovednyOD)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditZastupenyDod)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditXpc11)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "1"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(801, 154, 250, 350))
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(682, 494)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BCheckEditNavysit
        '
        Me.BCheckEditNavysit.EnterIndex = 0
        Me.BCheckEditNavysit.EnterStop = False
        Me.BCheckEditNavysit.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNavysit.Location = New System.Drawing.Point(340, 153)
        Me.BCheckEditNavysit.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNavysit.Name = "BCheckEditNavysit"
        Me.BCheckEditNavysit.Properties.Caption = resources.GetString("BCheckEditNavysit.Properties.Caption")
        Me.BCheckEditNavysit.Size = New System.Drawing.Size(318, 20)
        Me.BCheckEditNavysit.StyleController = Me.BLayoutControlMain
        Me.BCheckEditNavysit.TabIndex = 169
        '
        'BCalcEditPredlzitO
        '
        Me.BCalcEditPredlzitO.EnterIndex = 0
        Me.BCalcEditPredlzitO.EnterStop = False
        Me.BCalcEditPredlzitO.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPredlzitO.Location = New System.Drawing.Point(486, 47)
        Me.BCalcEditPredlzitO.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPredlzitO.Name = "BCalcEditPredlzitO"
        Me.BCalcEditPredlzitO.NemenitDisabledColor = False
        Me.BCalcEditPredlzitO.NezobrazovatKalkulacku = True
        Me.BCalcEditPredlzitO.NezobrazovatNulu = False
        Me.BCalcEditPredlzitO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPredlzitO.Size = New System.Drawing.Size(172, 20)
        Me.BCalcEditPredlzitO.StyleController = Me.BLayoutControlMain
        Me.BCalcEditPredlzitO.TabIndex = 168
        Me.BCalcEditPredlzitO.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditAkoVsPouzitCisloZmluvy
        '
        Me.BCheckEditAkoVsPouzitCisloZmluvy.EnterIndex = 0
        Me.BCheckEditAkoVsPouzitCisloZmluvy.EnterStop = False
        Me.BCheckEditAkoVsPouzitCisloZmluvy.HodnotaAutomatickyPamatat = False
        Me.BCheckEditAkoVsPouzitCisloZmluvy.Location = New System.Drawing.Point(272, 95)
        Me.BCheckEditAkoVsPouzitCisloZmluvy.MenuManager = Me.BarManagerEdit
        Me.BCheckEditAkoVsPouzitCisloZmluvy.Name = "BCheckEditAkoVsPouzitCisloZmluvy"
        Me.BCheckEditAkoVsPouzitCisloZmluvy.Properties.Caption = resources.GetString("BCheckEditAkoVsPouzitCisloZmluvy.Properties.Caption")
        Me.BCheckEditAkoVsPouzitCisloZmluvy.Size = New System.Drawing.Size(218, 20)
        Me.BCheckEditAkoVsPouzitCisloZmluvy.StyleController = Me.BLayoutControlMain
        Me.BCheckEditAkoVsPouzitCisloZmluvy.TabIndex = 167
        '
        'BTextEditCasOdozvy
        '
        Me.BTextEditCasOdozvy.EnterIndex = 0
        Me.BTextEditCasOdozvy.EnterStop = False
        Me.BTextEditCasOdozvy.HodnotaAutomatickyPamatat = False
        Me.BTextEditCasOdozvy.Location = New System.Drawing.Point(430, 71)
        Me.BTextEditCasOdozvy.MenuManager = Me.BarManagerEdit
        Me.BTextEditCasOdozvy.Name = "BTextEditCasOdozvy"
        Me.BTextEditCasOdozvy.NoUpAndDown = True
        Me.BTextEditCasOdozvy.ReadOnlyKeepNormalColors = True
        Me.BTextEditCasOdozvy.Size = New System.Drawing.Size(228, 20)
        Me.BTextEditCasOdozvy.StyleController = Me.BLayoutControlMain
        Me.BTextEditCasOdozvy.TabIndex = 157
        '
        'BCheckEditPodpisanyDodatok
        '
        Me.BCheckEditPodpisanyDodatok.EnterIndex = 0
        Me.BCheckEditPodpisanyDodatok.EnterStop = False
        Me.BCheckEditPodpisanyDodatok.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPodpisanyDodatok.Location = New System.Drawing.Point(24, 153)
        Me.BCheckEditPodpisanyDodatok.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPodpisanyDodatok.Name = "BCheckEditPodpisanyDodatok"
        Me.BCheckEditPodpisanyDodatok.Properties.Caption = resources.GetString("BCheckEditPodpisanyDodatok.Properties.Caption")
        Me.BCheckEditPodpisanyDodatok.Size = New System.Drawing.Size(302, 20)
        Me.BCheckEditPodpisanyDodatok.StyleController = Me.BLayoutControlMain
        Me.BCheckEditPodpisanyDodatok.TabIndex = 166
        '
        'BCheckEditZlucit
        '
        Me.BCheckEditZlucit.EnterIndex = 0
        Me.BCheckEditZlucit.EnterStop = False
        Me.BCheckEditZlucit.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZlucit.Location = New System.Drawing.Point(24, 95)
        Me.BCheckEditZlucit.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZlucit.Name = "BCheckEditZlucit"
        Me.BCheckEditZlucit.Properties.Caption = resources.GetString("BCheckEditZlucit.Properties.Caption")
        Me.BCheckEditZlucit.Size = New System.Drawing.Size(244, 20)
        Me.BCheckEditZlucit.StyleController = Me.BLayoutControlMain
        Me.BCheckEditZlucit.TabIndex = 165
        '
        'BLookUpEditXpcTypFa
        '
        Me.BLookUpEditXpcTypFa.DajLenPrezeranie = False
        Me.BLookUpEditXpcTypFa.EditValueObject = Nothing
        Me.BLookUpEditXpcTypFa.EnterIndex = 0
        Me.BLookUpEditXpcTypFa.EnterStop = False
        Me.BLookUpEditXpcTypFa.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcTypFa.Location = New System.Drawing.Point(362, 47)
        Me.BLookUpEditXpcTypFa.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcTypFa.Name = "BLookUpEditXpcTypFa"
        Me.BLookUpEditXpcTypFa.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcTypFa.NoUpAndDown = True
        Me.BLookUpEditXpcTypFa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcTypFa.Size = New System.Drawing.Size(296, 20)
        Me.BLookUpEditXpcTypFa.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXpcTypFa.TabIndex = 164
        Me.BLookUpEditXpcTypFa.VypniTriBodkyTlacitka = False
        '
        'BCheckEditUkoncena
        '
        Me.BCheckEditUkoncena.EnterIndex = 0
        Me.BCheckEditUkoncena.EnterStop = False
        Me.BCheckEditUkoncena.HodnotaAutomatickyPamatat = False
        Me.BCheckEditUkoncena.Location = New System.Drawing.Point(245, 153)
        Me.BCheckEditUkoncena.MenuManager = Me.BarManagerEdit
        Me.BCheckEditUkoncena.Name = "BCheckEditUkoncena"
        Me.BCheckEditUkoncena.Properties.Caption = resources.GetString("BCheckEditUkoncena.Properties.Caption")
        Me.BCheckEditUkoncena.Size = New System.Drawing.Size(413, 20)
        Me.BCheckEditUkoncena.StyleController = Me.BLayoutControlMain
        Me.BCheckEditUkoncena.TabIndex = 162
        '
        'BTextEditKontrakt
        '
        Me.BTextEditKontrakt.EnterIndex = 0
        Me.BTextEditKontrakt.EnterStop = False
        Me.BTextEditKontrakt.HodnotaAutomatickyPamatat = False
        Me.BTextEditKontrakt.Location = New System.Drawing.Point(114, 95)
        Me.BTextEditKontrakt.MenuManager = Me.BarManagerEdit
        Me.BTextEditKontrakt.Name = "BTextEditKontrakt"
        Me.BTextEditKontrakt.NoUpAndDown = True
        Me.BTextEditKontrakt.ReadOnlyKeepNormalColors = True
        Me.BTextEditKontrakt.Size = New System.Drawing.Size(117, 20)
        Me.BTextEditKontrakt.StyleController = Me.BLayoutControlMain
        Me.BTextEditKontrakt.TabIndex = 161
        '
        'BGridLookUpEditXnoTyp
        '
        Me.BGridLookUpEditXnoTyp.DetailMember = Nothing
        Me.BGridLookUpEditXnoTyp.EditValueObject = Nothing
        Me.BGridLookUpEditXnoTyp.EnterIndex = 0
        Me.BGridLookUpEditXnoTyp.EnterStop = False
        Me.BGridLookUpEditXnoTyp.Funkcie = Nothing
        Me.BGridLookUpEditXnoTyp.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoTyp.Location = New System.Drawing.Point(114, 71)
        Me.BGridLookUpEditXnoTyp.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoTyp.Name = "BGridLookUpEditXnoTyp"
        Me.BGridLookUpEditXnoTyp.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoTyp.NoUpAndDown = False
        Me.BGridLookUpEditXnoTyp.ParentObject = Nothing
        Me.BGridLookUpEditXnoTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoTyp.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoTyp.Size = New System.Drawing.Size(117, 20)
        Me.BGridLookUpEditXnoTyp.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditXnoTyp.TabIndex = 160
        Me.BGridLookUpEditXnoTyp.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoTyp.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoTyp.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditCislo.Location = New System.Drawing.Point(114, 47)
        Me.BTextEditCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.Size = New System.Drawing.Size(117, 20)
        Me.BTextEditCislo.StyleController = Me.BLayoutControlMain
        Me.BTextEditCislo.TabIndex = 159
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(12, 189)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPagePolozky
        Me.BXtraTabControl1.Size = New System.Drawing.Size(658, 293)
        Me.BXtraTabControl1.TabIndex = 156
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPagePolozky, Me.BXtraTabPagePolozkyNavrhu, Me.BXtraTabPagePredmety, Me.BXtraTabPageKontakty, Me.BXtraTabPageZlucene, Me.BXtraTabPagePoznamka, Me.BXtraTabPageFa, Me.BXtraTabPageTexty, Me.BXtraTabPagePocitadla, Me.BXtraTabPageDodatky, Me.BXtraTabPageTextyDodatkov, Me.BXtraTabPagePrilohy})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPagePolozky
        '
        Me.BXtraTabPagePolozky.ImageOptions.Image = My.Resources.Resources.pol
        Me.BXtraTabPagePolozky.Name = "BXtraTabPagePolozky"
        Me.BXtraTabPagePolozky.PageVisibleByUser = True
        Me.BXtraTabPagePolozky.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePolozky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePolozky.Size = New System.Drawing.Size(656, 265)
        Me.BXtraTabPagePolozky.Text = resources.GetString("BXtraTabPagePolozky.Text")
        Me.BXtraTabPagePolozky.Visibility = True
        '
        'BXtraTabPagePolozkyNavrhu
        '
        Me.BXtraTabPagePolozkyNavrhu.ImageOptions.Image = My.Resources.Resources.list
        Me.BXtraTabPagePolozkyNavrhu.Name = "BXtraTabPagePolozkyNavrhu"
        Me.BXtraTabPagePolozkyNavrhu.PageVisibleByUser = True
        Me.BXtraTabPagePolozkyNavrhu.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePolozkyNavrhu.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePolozkyNavrhu.Size = New System.Drawing.Size(656, 265)
        Me.BXtraTabPagePolozkyNavrhu.Text = resources.GetString("BXtraTabPagePolozkyNavrhu.Text")
        Me.BXtraTabPagePolozkyNavrhu.Visibility = True
        '
        'BXtraTabPagePredmety
        '
        Me.BXtraTabPagePredmety.ImageOptions.Image = My.Resources.Resources.procedure_edit
        Me.BXtraTabPagePredmety.Name = "BXtraTabPagePredmety"
        Me.BXtraTabPagePredmety.PageVisibleByUser = True
        Me.BXtraTabPagePredmety.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePredmety.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePredmety.Size = New System.Drawing.Size(656, 265)
        Me.BXtraTabPagePredmety.Text = resources.GetString("BXtraTabPagePredmety.Text")
        Me.BXtraTabPagePredmety.Visibility = True
        '
        'BXtraTabPageKontakty
        '
        Me.BXtraTabPageKontakty.ImageOptions.Image = My.Resources.Resources.user_id1
        Me.BXtraTabPageKontakty.Name = "BXtraTabPageKontakty"
        Me.BXtraTabPageKontakty.PageVisibleByUser = True
        Me.BXtraTabPageKontakty.PageVisibleOnFirstStart = True
        Me.BXtraTabPageKontakty.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageKontakty.Size = New System.Drawing.Size(656, 265)
        Me.BXtraTabPageKontakty.Text = resources.GetString("BXtraTabPageKontakty.Text")
        Me.BXtraTabPageKontakty.Visibility = True
        '
        'BXtraTabPageZlucene
        '
        Me.BXtraTabPageZlucene.ImageOptions.Image = My.Resources.Resources.contract
        Me.BXtraTabPageZlucene.Name = "BXtraTabPageZlucene"
        Me.BXtraTabPageZlucene.PageVisibleByUser = True
        Me.BXtraTabPageZlucene.PageVisibleOnFirstStart = True
        Me.BXtraTabPageZlucene.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageZlucene.Size = New System.Drawing.Size(656, 265)
        Me.BXtraTabPageZlucene.Text = resources.GetString("BXtraTabPageZlucene.Text")
        Me.BXtraTabPageZlucene.Visibility = True
        '
        'BXtraTabPagePoznamka
        '
        Me.BXtraTabPagePoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.BXtraTabPagePoznamka.Name = "BXtraTabPagePoznamka"
        Me.BXtraTabPagePoznamka.PageVisibleByUser = True
        Me.BXtraTabPagePoznamka.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamka.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoznamka.Size = New System.Drawing.Size(656, 265)
        Me.BXtraTabPagePoznamka.Text = resources.GetString("BXtraTabPagePoznamka.Text")
        Me.BXtraTabPagePoznamka.Visibility = True
        '
        'BXtraTabPageFa
        '
        Me.BXtraTabPageFa.ImageOptions.Image = My.Resources.Resources.pfv
        Me.BXtraTabPageFa.Name = "BXtraTabPageFa"
        Me.BXtraTabPageFa.PageVisibleByUser = True
        Me.BXtraTabPageFa.PageVisibleOnFirstStart = True
        Me.BXtraTabPageFa.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageFa.Size = New System.Drawing.Size(656, 265)
        Me.BXtraTabPageFa.Text = resources.GetString("BXtraTabPageFa.Text")
        Me.BXtraTabPageFa.Visibility = True
        '
        'BXtraTabPageTexty
        '
        Me.BXtraTabPageTexty.ImageOptions.Image = My.Resources.Resources.richtext_16x16
        Me.BXtraTabPageTexty.Name = "BXtraTabPageTexty"
        Me.BXtraTabPageTexty.PageVisibleByUser = True
        Me.BXtraTabPageTexty.PageVisibleOnFirstStart = True
        Me.BXtraTabPageTexty.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageTexty.Size = New System.Drawing.Size(656, 265)
        Me.BXtraTabPageTexty.Text = resources.GetString("BXtraTabPageTexty.Text")
        Me.BXtraTabPageTexty.Visibility = True
        '
        'BXtraTabPagePocitadla
        '
        Me.BXtraTabPagePocitadla.ImageOptions.Image = My.Resources.Resources.linenumbering_16x16
        Me.BXtraTabPagePocitadla.Name = "BXtraTabPagePocitadla"
        Me.BXtraTabPagePocitadla.PageVisibleByUser = True
        Me.BXtraTabPagePocitadla.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePocitadla.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePocitadla.Size = New System.Drawing.Size(656, 265)
        Me.BXtraTabPagePocitadla.Text = resources.GetString("BXtraTabPagePocitadla.Text")
        Me.BXtraTabPagePocitadla.Visibility = True
        '
        'BXtraTabPageDodatky
        '
        Me.BXtraTabPageDodatky.ImageOptions.Image = My.Resources.Resources.contract_attach
        Me.BXtraTabPageDodatky.Name = "BXtraTabPageDodatky"
        Me.BXtraTabPageDodatky.PageVisibleByUser = True
        Me.BXtraTabPageDodatky.PageVisibleOnFirstStart = True
        Me.BXtraTabPageDodatky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageDodatky.Size = New System.Drawing.Size(656, 265)
        Me.BXtraTabPageDodatky.Text = resources.GetString("BXtraTabPageDodatky.Text")
        Me.BXtraTabPageDodatky.Visibility = True
        '
        'BXtraTabPageTextyDodatkov
        '
        Me.BXtraTabPageTextyDodatkov.ImageOptions.Image = My.Resources.Resources.document_text_image_info
        Me.BXtraTabPageTextyDodatkov.Name = "BXtraTabPageTextyDodatkov"
        Me.BXtraTabPageTextyDodatkov.PageVisibleByUser = True
        Me.BXtraTabPageTextyDodatkov.PageVisibleOnFirstStart = True
        Me.BXtraTabPageTextyDodatkov.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageTextyDodatkov.Size = New System.Drawing.Size(656, 265)
        Me.BXtraTabPageTextyDodatkov.Text = resources.GetString("BXtraTabPageTextyDodatkov.Text")
        Me.BXtraTabPageTextyDodatkov.Visibility = True
        '
        'BXtraTabPagePrilohy
        '
        Me.BXtraTabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        Me.BXtraTabPagePrilohy.PageVisibleByUser = True
        Me.BXtraTabPagePrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrilohy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrilohy.Size = New System.Drawing.Size(656, 265)
        Me.BXtraTabPagePrilohy.Text = resources.GetString("BXtraTabPagePrilohy.Text")
        Me.BXtraTabPagePrilohy.Visibility = True
        '
        'BTextEditCasOpravy
        '
        Me.BTextEditCasOpravy.EnterIndex = 0
        Me.BTextEditCasOpravy.EnterStop = False
        Me.BTextEditCasOpravy.HodnotaAutomatickyPamatat = False
        Me.BTextEditCasOpravy.Location = New System.Drawing.Point(114, 71)
        Me.BTextEditCasOpravy.Name = "BTextEditCasOpravy"
        Me.BTextEditCasOpravy.NoUpAndDown = True
        Me.BTextEditCasOpravy.ReadOnlyKeepNormalColors = True
        Me.BTextEditCasOpravy.Size = New System.Drawing.Size(212, 20)
        Me.BTextEditCasOpravy.StyleController = Me.BLayoutControlMain
        Me.BTextEditCasOpravy.TabIndex = 157
        '
        'BTextEditDobaPlatnosti
        '
        Me.BTextEditDobaPlatnosti.EnterIndex = 0
        Me.BTextEditDobaPlatnosti.EnterStop = False
        Me.BTextEditDobaPlatnosti.HodnotaAutomatickyPamatat = False
        Me.BTextEditDobaPlatnosti.Location = New System.Drawing.Point(114, 47)
        Me.BTextEditDobaPlatnosti.Name = "BTextEditDobaPlatnosti"
        Me.BTextEditDobaPlatnosti.NoUpAndDown = True
        Me.BTextEditDobaPlatnosti.ReadOnlyKeepNormalColors = True
        Me.BTextEditDobaPlatnosti.Size = New System.Drawing.Size(212, 20)
        Me.BTextEditDobaPlatnosti.StyleController = Me.BLayoutControlMain
        Me.BTextEditDobaPlatnosti.TabIndex = 157
        '
        'BImageComboBoxEditFaktObdobie
        '
        Me.BImageComboBoxEditFaktObdobie.EnterIndex = 0
        Me.BImageComboBoxEditFaktObdobie.EnterStop = False
        Me.BImageComboBoxEditFaktObdobie.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditFaktObdobie.Location = New System.Drawing.Point(114, 47)
        Me.BImageComboBoxEditFaktObdobie.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditFaktObdobie.Name = "BImageComboBoxEditFaktObdobie"
        Me.BImageComboBoxEditFaktObdobie.NoUpAndDown = True
        Me.BImageComboBoxEditFaktObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditFaktObdobie.Size = New System.Drawing.Size(144, 20)
        Me.BImageComboBoxEditFaktObdobie.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditFaktObdobie.TabIndex = 154
        '
        'BCalcEditDobaSplatnosti
        '
        Me.BCalcEditDobaSplatnosti.EnterIndex = 0
        Me.BCalcEditDobaSplatnosti.EnterStop = False
        Me.BCalcEditDobaSplatnosti.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDobaSplatnosti.Location = New System.Drawing.Point(114, 71)
        Me.BCalcEditDobaSplatnosti.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDobaSplatnosti.Name = "BCalcEditDobaSplatnosti"
        Me.BCalcEditDobaSplatnosti.NemenitDisabledColor = False
        Me.BCalcEditDobaSplatnosti.NezobrazovatKalkulacku = True
        Me.BCalcEditDobaSplatnosti.NezobrazovatNulu = False
        Me.BCalcEditDobaSplatnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDobaSplatnosti.Size = New System.Drawing.Size(144, 20)
        Me.BCalcEditDobaSplatnosti.StyleController = Me.BLayoutControlMain
        Me.BCalcEditDobaSplatnosti.TabIndex = 153
        Me.BCalcEditDobaSplatnosti.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(335, 47)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(323, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControlMain
        Me.BTextEditNazov.TabIndex = 152
        '
        'BDateEditPlatnaDo
        '
        Me.BDateEditPlatnaDo.EditValue = Nothing
        Me.BDateEditPlatnaDo.EnterIndex = 0
        Me.BDateEditPlatnaDo.EnterStop = False
        Me.BDateEditPlatnaDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnaDo.Location = New System.Drawing.Point(335, 129)
        Me.BDateEditPlatnaDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlatnaDo.Name = "BDateEditPlatnaDo"
        Me.BDateEditPlatnaDo.NoUpAndDown = True
        Me.BDateEditPlatnaDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnaDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnaDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnaDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnaDo.Size = New System.Drawing.Size(105, 20)
        Me.BDateEditPlatnaDo.StyleController = Me.BLayoutControlMain
        Me.BDateEditPlatnaDo.TabIndex = 137
        '
        'BDateEditPlatnaOD
        '
        Me.BDateEditPlatnaOD.EditValue = Nothing
        Me.BDateEditPlatnaOD.EnterIndex = 0
        Me.BDateEditPlatnaOD.EnterStop = False
        Me.BDateEditPlatnaOD.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnaOD.Location = New System.Drawing.Point(114, 129)
        Me.BDateEditPlatnaOD.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlatnaOD.Name = "BDateEditPlatnaOD"
        Me.BDateEditPlatnaOD.NoUpAndDown = True
        Me.BDateEditPlatnaOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnaOD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnaOD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnaOD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnaOD.Size = New System.Drawing.Size(117, 20)
        Me.BDateEditPlatnaOD.StyleController = Me.BLayoutControlMain
        Me.BDateEditPlatnaOD.TabIndex = 136
        '
        'BSearchLookUpEditZakazka
        '
        Me.BSearchLookUpEditZakazka.Location = New System.Drawing.Point(114, 119)
        Me.BSearchLookUpEditZakazka.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditZakazka.Name = "BSearchLookUpEditZakazka"
        Me.BSearchLookUpEditZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditZakazka.Properties.NullText = "-"
        Me.BSearchLookUpEditZakazka.Properties.PopupView = Me.GridViewZakazka
        Me.BSearchLookUpEditZakazka.Size = New System.Drawing.Size(544, 20)
        Me.BSearchLookUpEditZakazka.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditZakazka.TabIndex = 170
        Me.BSearchLookUpEditZakazka.VypniEditTlacitka = False
        Me.BSearchLookUpEditZakazka.VzdyVyberatTypPripadu = True
        '
        'GridViewZakazka
        '
        Me.GridViewZakazka.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewZakazka.Name = "GridViewZakazka"
        Me.GridViewZakazka.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewZakazka.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditOrganizacia
        '
        Me.BSearchLookUpEditOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditOrganizacia.EnterIndex = 10
        Me.BSearchLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditOrganizacia.EnterStop = True
        Me.BSearchLookUpEditOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditOrganizacia.LinqIFSource = Nothing
        Me.BSearchLookUpEditOrganizacia.Location = New System.Drawing.Point(335, 71)
        Me.BSearchLookUpEditOrganizacia.Name = "BSearchLookUpEditOrganizacia"
        Me.BSearchLookUpEditOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditOrganizacia.OknoZVonka = False
        Me.BSearchLookUpEditOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditOrganizacia.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditOrganizacia.Properties.NullText = "-"
        Me.BSearchLookUpEditOrganizacia.Properties.PopupView = Me.GridView5
        Me.BSearchLookUpEditOrganizacia.Size = New System.Drawing.Size(323, 20)
        Me.BSearchLookUpEditOrganizacia.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditOrganizacia.TabIndex = 135
        Me.BSearchLookUpEditOrganizacia.View = Nothing
        Me.BSearchLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditZodpovedny
        '
        Me.BLookUpEditZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditZodpovedny.EnterIndex = 0
        Me.BLookUpEditZodpovedny.EnterMoveNextControl = True
        Me.BLookUpEditZodpovedny.EnterStop = False
        Me.BLookUpEditZodpovedny.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditZodpovedny.Location = New System.Drawing.Point(114, 153)
        Me.BLookUpEditZodpovedny.Name = "BLookUpEditZodpovedny"
        Me.BLookUpEditZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZodpovedny.NoUpAndDown = True
        Me.BLookUpEditZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZodpovedny.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditZodpovedny.Properties.NullText = "-"
        Me.BLookUpEditZodpovedny.Size = New System.Drawing.Size(117, 20)
        Me.BLookUpEditZodpovedny.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditZodpovedny.TabIndex = 149
        Me.BLookUpEditZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditVlBankovyUcet
        '
        Me.BLookUpEditVlBankovyUcet.DajLenPrezeranie = False
        Me.BLookUpEditVlBankovyUcet.DetailMember = Nothing
        Me.BLookUpEditVlBankovyUcet.EditValue = "-"
        Me.BLookUpEditVlBankovyUcet.EditValueObject = Nothing
        Me.BLookUpEditVlBankovyUcet.EnterIndex = 0
        Me.BLookUpEditVlBankovyUcet.EnterMoveNextControl = True
        Me.BLookUpEditVlBankovyUcet.EnterStop = False
        Me.BLookUpEditVlBankovyUcet.Funkcie = Nothing
        Me.BLookUpEditVlBankovyUcet.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditVlBankovyUcet.Location = New System.Drawing.Point(362, 71)
        Me.BLookUpEditVlBankovyUcet.Name = "BLookUpEditVlBankovyUcet"
        Me.BLookUpEditVlBankovyUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditVlBankovyUcet.NoUpAndDown = True
        Me.BLookUpEditVlBankovyUcet.ParentObject = Nothing
        Me.BLookUpEditVlBankovyUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditVlBankovyUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditVlBankovyUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditVlBankovyUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditVlBankovyUcet.Properties.ImmediatePopup = True
        Me.BLookUpEditVlBankovyUcet.Properties.NullText = "-"
        Me.BLookUpEditVlBankovyUcet.Size = New System.Drawing.Size(296, 20)
        Me.BLookUpEditVlBankovyUcet.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditVlBankovyUcet.TabIndex = 32
        Me.BLookUpEditVlBankovyUcet.VypniEditTlacitka = False
        Me.BLookUpEditVlBankovyUcet.VypniGridTlacitko = False
        Me.BLookUpEditVlBankovyUcet.VypniNovy = False
        Me.BLookUpEditVlBankovyUcet.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditAdresaDorucenia
        '
        Me.BLookUpEditAdresaDorucenia.DajLenPrezeranie = False
        Me.BLookUpEditAdresaDorucenia.DetailMember = Nothing
        Me.BLookUpEditAdresaDorucenia.EditValue = "-"
        Me.BLookUpEditAdresaDorucenia.EditValueObject = Nothing
        Me.BLookUpEditAdresaDorucenia.EnterIndex = 0
        Me.BLookUpEditAdresaDorucenia.EnterMoveNextControl = True
        Me.BLookUpEditAdresaDorucenia.EnterStop = False
        Me.BLookUpEditAdresaDorucenia.Funkcie = Nothing
        Me.BLookUpEditAdresaDorucenia.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditAdresaDorucenia.Location = New System.Drawing.Point(335, 95)
        Me.BLookUpEditAdresaDorucenia.Name = "BLookUpEditAdresaDorucenia"
        Me.BLookUpEditAdresaDorucenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditAdresaDorucenia.NoUpAndDown = True
        Me.BLookUpEditAdresaDorucenia.ParentObject = Nothing
        Me.BLookUpEditAdresaDorucenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditAdresaDorucenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditAdresaDorucenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditAdresaDorucenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditAdresaDorucenia.Properties.ImmediatePopup = True
        Me.BLookUpEditAdresaDorucenia.Properties.NullText = "-"
        Me.BLookUpEditAdresaDorucenia.Size = New System.Drawing.Size(323, 20)
        Me.BLookUpEditAdresaDorucenia.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditAdresaDorucenia.TabIndex = 30
        Me.BLookUpEditAdresaDorucenia.VypniEditTlacitka = False
        Me.BLookUpEditAdresaDorucenia.VypniGridTlacitko = False
        Me.BLookUpEditAdresaDorucenia.VypniNovy = False
        Me.BLookUpEditAdresaDorucenia.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditZastupenyOd
        '
        Me.BLookUpEditZastupenyOd.DajLenPrezeranie = False
        Me.BLookUpEditZastupenyOd.EditValueObject = Nothing
        Me.BLookUpEditZastupenyOd.EnterIndex = 0
        Me.BLookUpEditZastupenyOd.EnterMoveNextControl = True
        Me.BLookUpEditZastupenyOd.EnterStop = False
        Me.BLookUpEditZastupenyOd.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditZastupenyOd.Location = New System.Drawing.Point(430, 105)
        Me.BLookUpEditZastupenyOd.Name = "BLookUpEditZastupenyOd"
        Me.BLookUpEditZastupenyOd.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZastupenyOd.NoUpAndDown = True
        Me.BLookUpEditZastupenyOd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditZastupenyOd.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditZastupenyOd.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZastupenyOd.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditZastupenyOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditZastupenyOd.Properties.NullText = "-"
        Me.BLookUpEditZastupenyOd.Size = New System.Drawing.Size(228, 20)
        Me.BLookUpEditZastupenyOd.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditZastupenyOd.TabIndex = 149
        Me.BLookUpEditZastupenyOd.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcZodpovednyOD
        '
        Me.BLookUpEditXpcZodpovednyOD.DajLenPrezeranie = False
        Me.BLookUpEditXpcZodpovednyOD.EditValueObject = Nothing
        Me.BLookUpEditXpcZodpovednyOD.EnterIndex = 0
        Me.BLookUpEditXpcZodpovednyOD.EnterStop = False
        Me.BLookUpEditXpcZodpovednyOD.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcZodpovednyOD.Location = New System.Drawing.Point(114, 129)
        Me.BLookUpEditXpcZodpovednyOD.Name = "BLookUpEditXpcZodpovednyOD"
        Me.BLookUpEditXpcZodpovednyOD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcZodpovednyOD.NoUpAndDown = True
        Me.BLookUpEditXpcZodpovednyOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcZodpovednyOD.Size = New System.Drawing.Size(212, 20)
        Me.BLookUpEditXpcZodpovednyOD.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXpcZodpovednyOD.TabIndex = 164
        Me.BLookUpEditXpcZodpovednyOD.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditZastupenyDod
        '
        Me.BLookUpEditZastupenyDod.DajLenPrezeranie = False
        Me.BLookUpEditZastupenyDod.EditValueObject = Nothing
        Me.BLookUpEditZastupenyDod.EnterIndex = 0
        Me.BLookUpEditZastupenyDod.EnterMoveNextControl = True
        Me.BLookUpEditZastupenyDod.EnterStop = False
        Me.BLookUpEditZastupenyDod.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditZastupenyDod.Location = New System.Drawing.Point(114, 105)
        Me.BLookUpEditZastupenyDod.Name = "BLookUpEditZastupenyDod"
        Me.BLookUpEditZastupenyDod.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZastupenyDod.NoUpAndDown = True
        Me.BLookUpEditZastupenyDod.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditZastupenyDod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditZastupenyDod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZastupenyDod.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditZastupenyDod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditZastupenyDod.Properties.NullText = "-"
        Me.BLookUpEditZastupenyDod.Size = New System.Drawing.Size(212, 20)
        Me.BLookUpEditZastupenyDod.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditZastupenyDod.TabIndex = 149
        Me.BLookUpEditZastupenyDod.VypniTriBodkyTlacitka = False
        '
        'BCheckedComboBoxEditXpc11
        '
        Me.BCheckedComboBoxEditXpc11.DajLenPrezeranie = False
        Me.BCheckedComboBoxEditXpc11.EditValueObject = Nothing
        Me.BCheckedComboBoxEditXpc11.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditXpc11.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditXpc11.Location = New System.Drawing.Point(445, 129)
        Me.BCheckedComboBoxEditXpc11.Name = "BCheckedComboBoxEditXpc11"
        Me.BCheckedComboBoxEditXpc11.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditXpc11.NoUpAndDown = False
        Me.BCheckedComboBoxEditXpc11.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditXpc11.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditXpc11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditXpc11.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditXpc11.Size = New System.Drawing.Size(213, 20)
        Me.BCheckedComboBoxEditXpc11.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxEditXpc11.TabIndex = 165
        Me.BCheckedComboBoxEditXpc11.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BTabbedGroup1})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(682, 494)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BXtraTabControl1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 177)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(662, 297)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroupZaklad
        Me.BTabbedGroup1.Size = New System.Drawing.Size(662, 177)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroupZaklad, Me.BLayoutControlGroupFakturacne, Me.BLayoutControlGroupDalsie})
        '
        'BLayoutControlGroupZaklad
        '
        Me.BLayoutControlGroupZaklad.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemNazov, Me.BLayoutControlItem2PlatnaDo, Me.BLayoutControlItemCislo, Me.BLayoutControlItemKontrakt, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.BLayoutControlItemPlatnaOD, Me.BLayoutControlItemUkoncena, Me.LayoutControlItem12, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutOrganizacia, Me.BLayoutControlItemTyp, Me.LayoutAdresaDorucenia})
        Me.BLayoutControlGroupZaklad.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroupZaklad.Name = "BLayoutControlGroupZaklad"
        Me.BLayoutControlGroupZaklad.Size = New System.Drawing.Size(638, 130)
        Me.BLayoutControlGroupZaklad.Text = resources.GetString("BLayoutControlGroupZaklad.Text")
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(221, 0)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(417, 24)
        Me.BLayoutControlItemNazov.Text = resources.GetString("BLayoutControlItemNazov.Text")
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(85, 13)
        '
        'BLayoutControlItem2PlatnaDo
        '
        Me.BLayoutControlItem2PlatnaDo.Control = Me.BDateEditPlatnaDo
        Me.BLayoutControlItem2PlatnaDo.Location = New System.Drawing.Point(221, 82)
        Me.BLayoutControlItem2PlatnaDo.Name = "BLayoutControlItem2PlatnaDo"
        Me.BLayoutControlItem2PlatnaDo.Size = New System.Drawing.Size(199, 24)
        Me.BLayoutControlItem2PlatnaDo.Text = resources.GetString("BLayoutControlItem2PlatnaDo.Text")
        Me.BLayoutControlItem2PlatnaDo.TextSize = New System.Drawing.Size(85, 13)
        '
        'BLayoutControlItemCislo
        '
        Me.BLayoutControlItemCislo.Control = Me.BTextEditCislo
        Me.BLayoutControlItemCislo.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemCislo.Name = "BLayoutControlItemCislo"
        Me.BLayoutControlItemCislo.Size = New System.Drawing.Size(211, 24)
        Me.BLayoutControlItemCislo.Text = resources.GetString("BLayoutControlItemCislo.Text")
        Me.BLayoutControlItemCislo.TextSize = New System.Drawing.Size(85, 13)
        '
        'BLayoutControlItemKontrakt
        '
        Me.BLayoutControlItemKontrakt.Control = Me.BTextEditKontrakt
        Me.BLayoutControlItemKontrakt.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemKontrakt.Name = "BLayoutControlItemKontrakt"
        Me.BLayoutControlItemKontrakt.Size = New System.Drawing.Size(211, 24)
        Me.BLayoutControlItemKontrakt.Text = resources.GetString("BLayoutControlItemKontrakt.Text")
        Me.BLayoutControlItemKontrakt.TextSize = New System.Drawing.Size(85, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(211, 0)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 72)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(211, 82)
        Me.BEmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(10, 48)
        Me.BEmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPlatnaOD
        '
        Me.BLayoutControlItemPlatnaOD.Control = Me.BDateEditPlatnaOD
        Me.BLayoutControlItemPlatnaOD.Location = New System.Drawing.Point(0, 82)
        Me.BLayoutControlItemPlatnaOD.Name = "BLayoutControlItemPlatnaOD"
        Me.BLayoutControlItemPlatnaOD.Size = New System.Drawing.Size(211, 24)
        Me.BLayoutControlItemPlatnaOD.Text = resources.GetString("BLayoutControlItemPlatnaOD.Text")
        Me.BLayoutControlItemPlatnaOD.TextSize = New System.Drawing.Size(85, 13)
        '
        'BLayoutControlItemUkoncena
        '
        Me.BLayoutControlItemUkoncena.Control = Me.BCheckEditUkoncena
        Me.BLayoutControlItemUkoncena.Location = New System.Drawing.Point(221, 106)
        Me.BLayoutControlItemUkoncena.Name = "BLayoutControlItemUkoncena"
        Me.BLayoutControlItemUkoncena.Size = New System.Drawing.Size(417, 24)
        Me.BLayoutControlItemUkoncena.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemUkoncena.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpEditZodpovedny
        Me.LayoutControlItem12.CustomizationFormText = "Zodpovedný"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem12.Text = resources.GetString("LayoutControlItem12.Text")
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(85, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(420, 82)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(218, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(638, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutOrganizacia
        '
        Me.LayoutOrganizacia.Control = Me.BSearchLookUpEditOrganizacia
        Me.LayoutOrganizacia.CustomizationFormText = "Odberateľ"
        Me.LayoutOrganizacia.Location = New System.Drawing.Point(221, 24)
        Me.LayoutOrganizacia.Name = "LayoutOrganizacia"
        Me.LayoutOrganizacia.Size = New System.Drawing.Size(417, 24)
        Me.LayoutOrganizacia.Text = resources.GetString("LayoutOrganizacia.Text")
        Me.LayoutOrganizacia.TextSize = New System.Drawing.Size(85, 13)
        '
        'BLayoutControlItemTyp
        '
        Me.BLayoutControlItemTyp.Control = Me.BGridLookUpEditXnoTyp
        Me.BLayoutControlItemTyp.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemTyp.Name = "BLayoutControlItemTyp"
        Me.BLayoutControlItemTyp.Size = New System.Drawing.Size(211, 24)
        Me.BLayoutControlItemTyp.Text = resources.GetString("BLayoutControlItemTyp.Text")
        Me.BLayoutControlItemTyp.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutAdresaDorucenia
        '
        Me.LayoutAdresaDorucenia.Control = Me.BLookUpEditAdresaDorucenia
        Me.LayoutAdresaDorucenia.CustomizationFormText = "Príjemca"
        Me.LayoutAdresaDorucenia.Location = New System.Drawing.Point(221, 48)
        Me.LayoutAdresaDorucenia.Name = "LayoutAdresaDorucenia"
        Me.LayoutAdresaDorucenia.Size = New System.Drawing.Size(417, 24)
        Me.LayoutAdresaDorucenia.Text = resources.GetString("LayoutAdresaDorucenia.Text")
        Me.LayoutAdresaDorucenia.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutZakazka
        '
        Me.LayoutZakazka.Control = Me.BSearchLookUpEditZakazka
        Me.LayoutZakazka.Location = New System.Drawing.Point(0, 72)
        Me.LayoutZakazka.Name = "LayoutZakazka"
        Me.LayoutZakazka.Size = New System.Drawing.Size(638, 24)
        Me.LayoutZakazka.Text = resources.GetString("LayoutZakazka.Text")
        Me.LayoutZakazka.TextSize = New System.Drawing.Size(85, 13)
        '
        'BLayoutControlGroupFakturacne
        '
        Me.BLayoutControlGroupFakturacne.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutVlBankovyUcet, Me.BEmptySpaceItem4, Me.EmptySpaceItem1, Me.BLayoutControlItemFaktObdobie, Me.BLayoutControlItemTypFa, Me.BLayoutControlItemDobaSplatnosti, Me.EmptySpaceItem2, Me.BLayoutControlItem2, Me.BLayoutControlItem4, Me.LayoutZakazka})
        Me.BLayoutControlGroupFakturacne.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroupFakturacne.Name = "BLayoutControlGroupFakturacne"
        Me.BLayoutControlGroupFakturacne.Size = New System.Drawing.Size(638, 130)
        Me.BLayoutControlGroupFakturacne.Text = resources.GetString("BLayoutControlGroupFakturacne.Text")
        '
        'LayoutVlBankovyUcet
        '
        Me.LayoutVlBankovyUcet.Control = Me.BLookUpEditVlBankovyUcet
        Me.LayoutVlBankovyUcet.CustomizationFormText = "Vlastný BÚ"
        Me.LayoutVlBankovyUcet.Location = New System.Drawing.Point(248, 24)
        Me.LayoutVlBankovyUcet.Name = "LayoutVlBankovyUcet"
        Me.LayoutVlBankovyUcet.Size = New System.Drawing.Size(390, 24)
        Me.LayoutVlBankovyUcet.Text = resources.GetString("LayoutVlBankovyUcet.Text")
        Me.LayoutVlBankovyUcet.TextSize = New System.Drawing.Size(85, 13)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(238, 0)
        Me.BEmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(10, 48)
        Me.BEmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(638, 34)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemFaktObdobie
        '
        Me.BLayoutControlItemFaktObdobie.Control = Me.BImageComboBoxEditFaktObdobie
        Me.BLayoutControlItemFaktObdobie.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemFaktObdobie.Name = "BLayoutControlItemFaktObdobie"
        Me.BLayoutControlItemFaktObdobie.Size = New System.Drawing.Size(238, 24)
        Me.BLayoutControlItemFaktObdobie.Text = resources.GetString("BLayoutControlItemFaktObdobie.Text")
        Me.BLayoutControlItemFaktObdobie.TextSize = New System.Drawing.Size(85, 13)
        '
        'BLayoutControlItemTypFa
        '
        Me.BLayoutControlItemTypFa.Control = Me.BLookUpEditXpcTypFa
        Me.BLayoutControlItemTypFa.Location = New System.Drawing.Point(248, 0)
        Me.BLayoutControlItemTypFa.Name = "BLayoutControlItemTypFa"
        Me.BLayoutControlItemTypFa.Size = New System.Drawing.Size(390, 24)
        Me.BLayoutControlItemTypFa.Text = resources.GetString("BLayoutControlItemTypFa.Text")
        Me.BLayoutControlItemTypFa.TextSize = New System.Drawing.Size(85, 13)
        '
        'BLayoutControlItemDobaSplatnosti
        '
        Me.BLayoutControlItemDobaSplatnosti.Control = Me.BCalcEditDobaSplatnosti
        Me.BLayoutControlItemDobaSplatnosti.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemDobaSplatnosti.Name = "BLayoutControlItemDobaSplatnosti"
        Me.BLayoutControlItemDobaSplatnosti.Size = New System.Drawing.Size(238, 24)
        Me.BLayoutControlItemDobaSplatnosti.Text = resources.GetString("BLayoutControlItemDobaSplatnosti.Text")
        Me.BLayoutControlItemDobaSplatnosti.TextSize = New System.Drawing.Size(85, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(470, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(168, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditZlucit
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(248, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditAkoVsPouzitCisloZmluvy
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(248, 48)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(222, 24)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlGroupDalsie
        '
        Me.BLayoutControlGroupDalsie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BEmptySpaceItem3, Me.BLayoutControlItemZodpovednyOdb, Me.LayoutControlItem1, Me.BEmptySpaceItem6, Me.BEmptySpaceItem8, Me.BLayoutControlItemPodpisanyDodatok, Me.BLayoutControlItemDobaPlatnosti, Me.BLayoutControlItemCasOpravy, Me.BLayoutControlItemCasOdozvy, Me.LayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem5, Me.BEmptySpaceItem9, Me.BLayoutControlItemNavysit, Me.BEmptySpaceItem7})
        Me.BLayoutControlGroupDalsie.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroupDalsie.Name = "BLayoutControlGroupDalsie"
        Me.BLayoutControlGroupDalsie.Size = New System.Drawing.Size(638, 130)
        Me.BLayoutControlGroupDalsie.Text = resources.GetString("BLayoutControlGroupDalsie.Text")
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 48)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(638, 10)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemZodpovednyOdb
        '
        Me.BLayoutControlItemZodpovednyOdb.Control = Me.BLookUpEditXpcZodpovednyOD
        Me.BLayoutControlItemZodpovednyOdb.CustomizationFormText = "Odb. zodpovený"
        Me.BLayoutControlItemZodpovednyOdb.Location = New System.Drawing.Point(0, 82)
        Me.BLayoutControlItemZodpovednyOdb.Name = "BLayoutControlItemZodpovednyOdb"
        Me.BLayoutControlItemZodpovednyOdb.Size = New System.Drawing.Size(306, 24)
        Me.BLayoutControlItemZodpovednyOdb.Text = resources.GetString("BLayoutControlItemZodpovednyOdb.Text")
        Me.BLayoutControlItemZodpovednyOdb.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditZastupenyDod
        Me.LayoutControlItem1.CustomizationFormText = "Dod. zastúpený"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(306, 24)
        Me.LayoutControlItem1.Text = resources.GetString("LayoutControlItem1.Text")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(85, 13)
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.AllowHotTrack = False
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(306, 58)
        Me.BEmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(10, 48)
        Me.BEmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem8
        '
        Me.BEmptySpaceItem8.AllowHotTrack = False
        Me.BEmptySpaceItem8.Location = New System.Drawing.Point(306, 24)
        Me.BEmptySpaceItem8.Name = "BEmptySpaceItem8"
        Me.BEmptySpaceItem8.Size = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPodpisanyDodatok
        '
        Me.BLayoutControlItemPodpisanyDodatok.Control = Me.BCheckEditPodpisanyDodatok
        Me.BLayoutControlItemPodpisanyDodatok.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItemPodpisanyDodatok.Name = "BLayoutControlItemPodpisanyDodatok"
        Me.BLayoutControlItemPodpisanyDodatok.Size = New System.Drawing.Size(306, 24)
        Me.BLayoutControlItemPodpisanyDodatok.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPodpisanyDodatok.TextVisible = False
        '
        'BLayoutControlItemDobaPlatnosti
        '
        Me.BLayoutControlItemDobaPlatnosti.Control = Me.BTextEditDobaPlatnosti
        Me.BLayoutControlItemDobaPlatnosti.CustomizationFormText = "Doba platnosti"
        Me.BLayoutControlItemDobaPlatnosti.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemDobaPlatnosti.Name = "BLayoutControlItemDobaPlatnosti"
        Me.BLayoutControlItemDobaPlatnosti.Size = New System.Drawing.Size(306, 24)
        Me.BLayoutControlItemDobaPlatnosti.Text = resources.GetString("BLayoutControlItemDobaPlatnosti.Text")
        Me.BLayoutControlItemDobaPlatnosti.TextSize = New System.Drawing.Size(85, 13)
        '
        'BLayoutControlItemCasOpravy
        '
        Me.BLayoutControlItemCasOpravy.Control = Me.BTextEditCasOpravy
        Me.BLayoutControlItemCasOpravy.CustomizationFormText = "Čas opravy"
        Me.BLayoutControlItemCasOpravy.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemCasOpravy.Name = "BLayoutControlItemCasOpravy"
        Me.BLayoutControlItemCasOpravy.Size = New System.Drawing.Size(306, 24)
        Me.BLayoutControlItemCasOpravy.Text = resources.GetString("BLayoutControlItemCasOpravy.Text")
        Me.BLayoutControlItemCasOpravy.TextSize = New System.Drawing.Size(85, 13)
        '
        'BLayoutControlItemCasOdozvy
        '
        Me.BLayoutControlItemCasOdozvy.Control = Me.BTextEditCasOdozvy
        Me.BLayoutControlItemCasOdozvy.Location = New System.Drawing.Point(316, 24)
        Me.BLayoutControlItemCasOdozvy.Name = "BLayoutControlItemCasOdozvy"
        Me.BLayoutControlItemCasOdozvy.Size = New System.Drawing.Size(322, 24)
        Me.BLayoutControlItemCasOdozvy.Text = resources.GetString("BLayoutControlItemCasOdozvy.Text")
        Me.BLayoutControlItemCasOdozvy.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditZastupenyOd
        Me.LayoutControlItem2.CustomizationFormText = "Odb. zastúpený"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(316, 58)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(322, 24)
        Me.LayoutControlItem2.Text = resources.GetString("LayoutControlItem2.Text")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(85, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckedComboBoxEditXpc11
        Me.BLayoutControlItem3.CustomizationFormText = "Odb. ďalší zastúpení"
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(316, 82)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(322, 24)
        Me.BLayoutControlItem3.Text = resources.GetString("BLayoutControlItem3.Text")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(100, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditPredlzitO
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(316, 0)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(322, 24)
        Me.BLayoutControlItem5.Text = resources.GetString("BLayoutControlItem5.Text")
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(141, 13)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        '
        'BEmptySpaceItem9
        '
        Me.BEmptySpaceItem9.AllowHotTrack = False
        Me.BEmptySpaceItem9.Location = New System.Drawing.Point(306, 0)
        Me.BEmptySpaceItem9.Name = "BEmptySpaceItem9"
        Me.BEmptySpaceItem9.Size = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemNavysit
        '
        Me.BLayoutControlItemNavysit.Control = Me.BCheckEditNavysit
        Me.BLayoutControlItemNavysit.Location = New System.Drawing.Point(316, 106)
        Me.BLayoutControlItemNavysit.Name = "BLayoutControlItemNavysit"
        Me.BLayoutControlItemNavysit.Size = New System.Drawing.Size(322, 24)
        Me.BLayoutControlItemNavysit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemNavysit.TextVisible = False
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.AllowHotTrack = False
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(306, 106)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditZmluva
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(682, 562)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.IconOptions.Image = My.Resources.Resources.BO_Contract
        Me.Name = "EditZmluva"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditNavysit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPredlzitO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAkoVsPouzitCisloZmluvy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCasOdozvy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPodpisanyDodatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZlucit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcTypFa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUkoncena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKontrakt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.BTextEditCasOpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDobaPlatnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditFaktObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDobaSplatnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnaDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnaDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnaOD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnaOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewZakazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditVlBankovyUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditAdresaDorucenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZastupenyOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcZodpovednyOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZastupenyDod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditXpc11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupZaklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2PlatnaDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKontrakt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPlatnaOD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUkoncena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZakazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutAdresaDorucenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupFakturacne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutVlBankovyUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemFaktObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypFa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDobaSplatnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupDalsie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZodpovednyOdb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPodpisanyDodatok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDobaPlatnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCasOpravy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCasOdozvy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNavysit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
