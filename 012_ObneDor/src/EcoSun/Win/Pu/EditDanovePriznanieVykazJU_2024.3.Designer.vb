Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykazJU_2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2024))
        CType(Me.BCs03tab1r04prijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r03prijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r02prijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r01prijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03tab1r01vydavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r38.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r37.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r36a.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r36.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r35zaplateneUroky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs03dic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.BTs02r28email.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r27telefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34zakladDane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34rocneZuctovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34podalaDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34r01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34Rok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r34meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r34RcZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r34RcPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_uplatnujem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_a.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4r02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4R01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_4rok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_4meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_4RcZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_4RcPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3r01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_3rok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_3meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_3RcZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_3RcPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2r02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2R01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_2rok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_2meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_2RcZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_2RcPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1r02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1R01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r33_1rok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_1meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_1RcZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r33_1RcPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r31manzelRCza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r31manzelRC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02r31manzelMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r32manzelUplatnujem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r29poberalDochodok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r30sumaDochodku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r34azakladDane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r32manzelMesiace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r32manzelPrijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02dic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.BD_s01_r12_tin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BT_s01_r12_do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BT_s01_r12_do.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BT_s01_r12_od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BT_s01_r12_od.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r21rodneCisloZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r26stat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r22ulica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r21rodneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r20titulZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r20titulPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r19meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r16psc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r17obec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BChs01_nerezident.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r06TitulZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r06TitulPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r05Meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BChs01_prepojenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r24psc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01R23supisneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01R25obec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r18priezvisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r03HlavnaCinnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r15supisneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r14ulica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01R09psc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01R08supisneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r11stat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r10obecDanovnika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r07ulica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r04priezvisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditS01R03SkNaceStr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRokPriznania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDruhDPdod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDruhDPopr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPriznaniaDodat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPriznaniaDodat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditS01R01DIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditS01r02datumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditS01r02datumNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDruhDP1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZamknuty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Strana1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Strana2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDieta1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDieta2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDieta3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDieta4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDietaSpolu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZakladDanovnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZakladDruhaOsoba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPocetDeti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPercentoZoZakladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPrepocitanyZaklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZdenníka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemss014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemss015, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemss016, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemss018, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSS019, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSS020, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSS021, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSs022, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSS023, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSSprijmy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSSvydavky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Strana4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemNapocetzHK, Me.BarButtonItemNapocetVlOrg})
        Me.BarManagerEdit.MaxItemId = 21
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
        Me.BarHlavny.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemNapocetVlOrg, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemNapocetzHK, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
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
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl11)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl8)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl18)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl17)
        Me.BLayoutControl1.Controls.Add(Me.ButtonEditCestaNaUlozenieXML)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl16)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl15)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl14)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl13)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl12)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl10)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl9)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl7)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl6)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl5)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl4)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl3)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl2)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZamknuty)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(925, 250, 426, 486)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'XtraScrollableControl11
        '
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r144)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r143)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r142)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r141)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r138)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r140)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r137)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r139)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r136)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r135)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r134)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r133)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r132)
        Me.XtraScrollableControl11.Controls.Add(Me.BTs11dic)
        Me.XtraScrollableControl11.Controls.Add(Me.PictureBox11)
        resources.ApplyResources(Me.XtraScrollableControl11, "XtraScrollableControl11")
        Me.XtraScrollableControl11.Name = "XtraScrollableControl11"
        '
        'BCs11r144
        '
        Me.BCs11r144.EnterIndex = 0
        Me.BCs11r144.EnterStop = False
        Me.BCs11r144.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r144, "BCs11r144")
        Me.BCs11r144.MenuManager = Me.BarManagerEdit
        Me.BCs11r144.Name = "BCs11r144"
        Me.BCs11r144.NemenitDisabledColor = False
        Me.BCs11r144.NezobrazovatKalkulacku = True
        Me.BCs11r144.NezobrazovatNulu = False
        Me.BCs11r144.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r144.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r144.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r143
        '
        Me.BCs11r143.EnterIndex = 0
        Me.BCs11r143.EnterStop = False
        Me.BCs11r143.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r143, "BCs11r143")
        Me.BCs11r143.MenuManager = Me.BarManagerEdit
        Me.BCs11r143.Name = "BCs11r143"
        Me.BCs11r143.NemenitDisabledColor = False
        Me.BCs11r143.NezobrazovatKalkulacku = True
        Me.BCs11r143.NezobrazovatNulu = False
        Me.BCs11r143.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r143.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r143.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r142
        '
        Me.BCs11r142.EnterIndex = 0
        Me.BCs11r142.EnterStop = False
        Me.BCs11r142.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r142, "BCs11r142")
        Me.BCs11r142.MenuManager = Me.BarManagerEdit
        Me.BCs11r142.Name = "BCs11r142"
        Me.BCs11r142.NemenitDisabledColor = False
        Me.BCs11r142.NezobrazovatKalkulacku = True
        Me.BCs11r142.NezobrazovatNulu = False
        Me.BCs11r142.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r142.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r142.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r141
        '
        Me.BCs11r141.EnterIndex = 0
        Me.BCs11r141.EnterStop = False
        Me.BCs11r141.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r141, "BCs11r141")
        Me.BCs11r141.MenuManager = Me.BarManagerEdit
        Me.BCs11r141.Name = "BCs11r141"
        Me.BCs11r141.NemenitDisabledColor = False
        Me.BCs11r141.NezobrazovatKalkulacku = True
        Me.BCs11r141.NezobrazovatNulu = False
        Me.BCs11r141.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r141.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r141.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r138
        '
        Me.BCs11r138.EnterIndex = 0
        Me.BCs11r138.EnterStop = False
        Me.BCs11r138.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r138, "BCs11r138")
        Me.BCs11r138.MenuManager = Me.BarManagerEdit
        Me.BCs11r138.Name = "BCs11r138"
        Me.BCs11r138.NemenitDisabledColor = False
        Me.BCs11r138.NezobrazovatKalkulacku = True
        Me.BCs11r138.NezobrazovatNulu = False
        Me.BCs11r138.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r138.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r138.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r140
        '
        Me.BCs11r140.EnterIndex = 0
        Me.BCs11r140.EnterStop = False
        Me.BCs11r140.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r140, "BCs11r140")
        Me.BCs11r140.MenuManager = Me.BarManagerEdit
        Me.BCs11r140.Name = "BCs11r140"
        Me.BCs11r140.NemenitDisabledColor = False
        Me.BCs11r140.NezobrazovatKalkulacku = True
        Me.BCs11r140.NezobrazovatNulu = False
        Me.BCs11r140.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r140.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r140.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r137
        '
        Me.BCs11r137.EnterIndex = 0
        Me.BCs11r137.EnterStop = False
        Me.BCs11r137.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r137, "BCs11r137")
        Me.BCs11r137.MenuManager = Me.BarManagerEdit
        Me.BCs11r137.Name = "BCs11r137"
        Me.BCs11r137.NemenitDisabledColor = False
        Me.BCs11r137.NezobrazovatKalkulacku = True
        Me.BCs11r137.NezobrazovatNulu = False
        Me.BCs11r137.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r137.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r137.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r139
        '
        Me.BCs11r139.EnterIndex = 0
        Me.BCs11r139.EnterStop = False
        Me.BCs11r139.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r139, "BCs11r139")
        Me.BCs11r139.MenuManager = Me.BarManagerEdit
        Me.BCs11r139.Name = "BCs11r139"
        Me.BCs11r139.NemenitDisabledColor = False
        Me.BCs11r139.NezobrazovatKalkulacku = True
        Me.BCs11r139.NezobrazovatNulu = False
        Me.BCs11r139.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r139.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r139.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r136
        '
        Me.BCs11r136.EnterIndex = 0
        Me.BCs11r136.EnterStop = False
        Me.BCs11r136.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r136, "BCs11r136")
        Me.BCs11r136.MenuManager = Me.BarManagerEdit
        Me.BCs11r136.Name = "BCs11r136"
        Me.BCs11r136.NemenitDisabledColor = False
        Me.BCs11r136.NezobrazovatKalkulacku = True
        Me.BCs11r136.NezobrazovatNulu = False
        Me.BCs11r136.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r136.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r136.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r135
        '
        Me.BCs11r135.EnterIndex = 0
        Me.BCs11r135.EnterStop = False
        Me.BCs11r135.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r135, "BCs11r135")
        Me.BCs11r135.MenuManager = Me.BarManagerEdit
        Me.BCs11r135.Name = "BCs11r135"
        Me.BCs11r135.NemenitDisabledColor = False
        Me.BCs11r135.NezobrazovatKalkulacku = True
        Me.BCs11r135.NezobrazovatNulu = False
        Me.BCs11r135.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r135.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r135.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r134
        '
        Me.BCs11r134.EnterIndex = 0
        Me.BCs11r134.EnterStop = False
        Me.BCs11r134.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r134, "BCs11r134")
        Me.BCs11r134.MenuManager = Me.BarManagerEdit
        Me.BCs11r134.Name = "BCs11r134"
        Me.BCs11r134.NemenitDisabledColor = False
        Me.BCs11r134.NezobrazovatKalkulacku = True
        Me.BCs11r134.NezobrazovatNulu = False
        Me.BCs11r134.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r134.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r134.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r133
        '
        Me.BCs11r133.EnterIndex = 0
        Me.BCs11r133.EnterStop = False
        Me.BCs11r133.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r133, "BCs11r133")
        Me.BCs11r133.MenuManager = Me.BarManagerEdit
        Me.BCs11r133.Name = "BCs11r133"
        Me.BCs11r133.NemenitDisabledColor = False
        Me.BCs11r133.NezobrazovatKalkulacku = True
        Me.BCs11r133.NezobrazovatNulu = False
        Me.BCs11r133.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r133.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r133.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r132
        '
        Me.BCs11r132.EnterIndex = 0
        Me.BCs11r132.EnterStop = False
        Me.BCs11r132.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r132, "BCs11r132")
        Me.BCs11r132.MenuManager = Me.BarManagerEdit
        Me.BCs11r132.Name = "BCs11r132"
        Me.BCs11r132.NemenitDisabledColor = False
        Me.BCs11r132.NezobrazovatKalkulacku = True
        Me.BCs11r132.NezobrazovatNulu = False
        Me.BCs11r132.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r132.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r132.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs11dic
        '
        resources.ApplyResources(Me.BTs11dic, "BTs11dic")
        Me.BTs11dic.EnterIndex = 0
        Me.BTs11dic.EnterStop = False
        Me.BTs11dic.HodnotaAutomatickyPamatat = False
        Me.BTs11dic.MenuManager = Me.BarManagerEdit
        Me.BTs11dic.Name = "BTs11dic"
        Me.BTs11dic.NoUpAndDown = True
        Me.BTs11dic.ReadOnlyKeepNormalColors = True
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = My.Resources.Resources._11
        resources.ApplyResources(Me.PictureBox11, "PictureBox11")
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.TabStop = False
        '
        'XtraScrollableControl8
        '
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r19vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r17vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r16vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r15vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r14vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r13vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r12vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r11vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r10vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r19prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08r080)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08r079)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08r078)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08r077)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08r075)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08r074)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08r073)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08r072)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08r071)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08r070)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08r069)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r18prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r17prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r16prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r15prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r14prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r13prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r12prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r11prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs07tab3r10prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BTs08dic)
        Me.XtraScrollableControl8.Controls.Add(Me.PictureBox8)
        resources.ApplyResources(Me.XtraScrollableControl8, "XtraScrollableControl8")
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        '
        'BCs07tab3r19vydavky
        '
        Me.BCs07tab3r19vydavky.EnterIndex = 0
        Me.BCs07tab3r19vydavky.EnterStop = False
        Me.BCs07tab3r19vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r19vydavky, "BCs07tab3r19vydavky")
        Me.BCs07tab3r19vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r19vydavky.Name = "BCs07tab3r19vydavky"
        Me.BCs07tab3r19vydavky.NemenitDisabledColor = False
        Me.BCs07tab3r19vydavky.NezobrazovatKalkulacku = True
        Me.BCs07tab3r19vydavky.NezobrazovatNulu = False
        Me.BCs07tab3r19vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tab3r19vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tab3r19vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tab3r17vydavky
        '
        Me.BCs07tab3r17vydavky.EnterIndex = 0
        Me.BCs07tab3r17vydavky.EnterStop = False
        Me.BCs07tab3r17vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tab3r17vydavky, "BCs07tab3r17vydavky")
        Me.BCs07tab3r17vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs07tab3r17vydavky.Name = "BCs07tab3r17vydavky"
        Me.BCs07tab3r17vydavky.NemenitDisabledColor = False
        Me.BCs07tab3r17vydavky.NezobrazovatKalkulacku = True
        Me.BCs07tab3r17vydavky.NezobrazovatNulu = False
    End Sub

End Class
End Namespace
