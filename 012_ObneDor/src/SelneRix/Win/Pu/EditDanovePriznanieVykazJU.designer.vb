Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykazJU
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU))
        CType(BCs02r34rocneZuctovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r34podalaDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r34r12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r34r11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r34r10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r34r09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r34r08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r34r07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r34r06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r34r05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r34r04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r34r03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r34r02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r34r01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r34Rok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs02r34meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs02r34RcZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs02r34RcPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_uplatnujem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_a.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_4r12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_4r11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_4r10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_4r09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_4r08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_4r07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_4r06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_4r05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_4r04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_4r03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_4r02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_4R01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_4rok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs02r33_4meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs02r33_4RcZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs02r33_4RcPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_3r12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_3r11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_3r10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_3r09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_3r08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_3r07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_3r06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_3r05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_3r04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_3r03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_3r02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_3r01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_3rok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs02r33_3meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs02r33_3RcZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs02r33_3RcPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_2r12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_2r11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_2r10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_2r09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_2r08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_2r07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_2r06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_2r05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_2r04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_2r03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_2r02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_2R01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_2rok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs02r33_2meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs02r33_2RcZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs02r33_2RcPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_1r12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_1r11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_1r10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_1r09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_1r08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_1r07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_1r06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_1r05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_1r04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_1r03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_1r02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_1R01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r33_1rok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs02r33_1meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs02r33_1RcZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs02r33_1RcPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs02r31manzelRCza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs02r31manzelRC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs02r31manzelMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r32manzelUplatnujem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r29poberalDochodok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r30sumaDochodku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r34azakladDane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r32manzelMesiace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r32manzelPrijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs02dic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        XtraScrollableControl1.SuspendLayout()
        CType(BTs01r28email.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r27telefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r21rodneCisloZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r26stat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r22ulica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r21rodneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r20titulZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r20titulPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r19meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r16psc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r17obec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BChs01_nerezident.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r06TitulZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r06TitulPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r05Meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BChs01_prepojenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r24psc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01R23supisneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01R25obec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r18priezvisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r03HlavnaCinnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r15supisneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r14ulica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01R09psc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01R08supisneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r11stat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r10obecDanovnika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r07ulica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r04priezvisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditS01R03SkNaceStr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditRokPriznania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCheckEditDruhDPdod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCheckEditDruhDPopr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditDatumPriznaniaDodat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditDatumPriznaniaDodat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditS01R01DIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditS01r02datumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditS01r02datumNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCheckEditDruhDP1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BCheckEditZamknuty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Strana1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Strana2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemDieta1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemDieta2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemDieta3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemDieta4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemDietaSpolu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemZakladDanovnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemZakladDruhaOsoba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemPocetDeti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemPercentoZoZakladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemPrepocitanyZaklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemZdenníka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemss014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemss015, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemss016, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemss018, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemSS019, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemSS020, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemSS021, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemSs022, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemSS023, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemSSprijmy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemSSvydavky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Strana4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlGroup16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarHlavny.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemNapocetVlOrg, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemNapocetzHK, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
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
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl18)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl17)
        Me.BLayoutControl1.Controls.Add(Me.ButtonEditCestaNaUlozenieXML)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl16)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl15)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl14)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl13)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl12)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl11)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl10)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl9)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl8)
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
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(925, 250, 426, 486))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'XtraScrollableControl18
        '
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18vediemPU)
        Me.XtraScrollableControl18.Controls.Add(Me.BDs18datum)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r15)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r14)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r13)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r12)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r11)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r10)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r09)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r08)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r07)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r06)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r05)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r04)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r03)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r02)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r01naklad)
        Me.XtraScrollableControl18.Controls.Add(Me.BTs18dic)
        Me.XtraScrollableControl18.Controls.Add(Me.BCs18r01vynos)
        Me.XtraScrollableControl18.Controls.Add(Me.PictureBox18)
        resources.ApplyResources(Me.XtraScrollableControl18, "XtraScrollableControl18")
        Me.XtraScrollableControl18.Name = "XtraScrollableControl18"
        '
        'BCs18vediemPU
        '
        Me.BCs18vediemPU.EnterIndex = 0
        Me.BCs18vediemPU.EnterStop = False
        Me.BCs18vediemPU.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18vediemPU, "BCs18vediemPU")
        Me.BCs18vediemPU.MenuManager = Me.BarManagerEdit
        Me.BCs18vediemPU.Name = "BCs18vediemPU"
        Me.BCs18vediemPU.Properties.Caption = resources.GetString("BCs18vediemPU.Properties.Caption")
        '
        'BDs18datum
        '
        resources.ApplyResources(Me.BDs18datum, "BDs18datum")
        Me.BDs18datum.EnterIndex = 0
        Me.BDs18datum.EnterStop = False
        Me.BDs18datum.HodnotaAutomatickyPamatat = False
        Me.BDs18datum.MenuManager = Me.BarManagerEdit
        Me.BDs18datum.Name = "BDs18datum"
        Me.BDs18datum.NoUpAndDown = True
        Me.BDs18datum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18datum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18datum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18datum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18datum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs18datum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs18r15
        '
        Me.BCs18r15.EnterIndex = 0
        Me.BCs18r15.EnterStop = False
        Me.BCs18r15.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r15, "BCs18r15")
        Me.BCs18r15.MenuManager = Me.BarManagerEdit
        Me.BCs18r15.Name = "BCs18r15"
        Me.BCs18r15.NemenitDisabledColor = False
        Me.BCs18r15.NezobrazovatKalkulacku = True
        Me.BCs18r15.NezobrazovatNulu = False
        Me.BCs18r15.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r15.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r15.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r14
        '
        Me.BCs18r14.EnterIndex = 0
        Me.BCs18r14.EnterStop = False
        Me.BCs18r14.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r14, "BCs18r14")
        Me.BCs18r14.MenuManager = Me.BarManagerEdit
        Me.BCs18r14.Name = "BCs18r14"
        Me.BCs18r14.NemenitDisabledColor = False
        Me.BCs18r14.NezobrazovatKalkulacku = True
        Me.BCs18r14.NezobrazovatNulu = False
        Me.BCs18r14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r14.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r14.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r13
        '
        Me.BCs18r13.EnterIndex = 0
        Me.BCs18r13.EnterStop = False
        Me.BCs18r13.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r13, "BCs18r13")
        Me.BCs18r13.MenuManager = Me.BarManagerEdit
        Me.BCs18r13.Name = "BCs18r13"
        Me.BCs18r13.NemenitDisabledColor = False
        Me.BCs18r13.NezobrazovatKalkulacku = True
        Me.BCs18r13.NezobrazovatNulu = False
        Me.BCs18r13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r13.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r13.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r12
        '
        Me.BCs18r12.EnterIndex = 0
        Me.BCs18r12.EnterStop = False
        Me.BCs18r12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r12, "BCs18r12")
        Me.BCs18r12.MenuManager = Me.BarManagerEdit
        Me.BCs18r12.Name = "BCs18r12"
        Me.BCs18r12.NemenitDisabledColor = False
        Me.BCs18r12.NezobrazovatKalkulacku = True
        Me.BCs18r12.NezobrazovatNulu = False
        Me.BCs18r12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r12.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r12.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r11
        '
        Me.BCs18r11.EnterIndex = 0
        Me.BCs18r11.EnterStop = False
        Me.BCs18r11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r11, "BCs18r11")
        Me.BCs18r11.MenuManager = Me.BarManagerEdit
        Me.BCs18r11.Name = "BCs18r11"
        Me.BCs18r11.NemenitDisabledColor = False
        Me.BCs18r11.NezobrazovatKalkulacku = True
        Me.BCs18r11.NezobrazovatNulu = False
        Me.BCs18r11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r11.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r10
        '
        Me.BCs18r10.EnterIndex = 0
        Me.BCs18r10.EnterStop = False
        Me.BCs18r10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r10, "BCs18r10")
        Me.BCs18r10.MenuManager = Me.BarManagerEdit
        Me.BCs18r10.Name = "BCs18r10"
        Me.BCs18r10.NemenitDisabledColor = False
        Me.BCs18r10.NezobrazovatKalkulacku = True
        Me.BCs18r10.NezobrazovatNulu = False
        Me.BCs18r10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r10.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r10.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r09
        '
        Me.BCs18r09.EnterIndex = 0
        Me.BCs18r09.EnterStop = False
        Me.BCs18r09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r09, "BCs18r09")
        Me.BCs18r09.MenuManager = Me.BarManagerEdit
        Me.BCs18r09.Name = "BCs18r09"
        Me.BCs18r09.NemenitDisabledColor = False
        Me.BCs18r09.NezobrazovatKalkulacku = True
        Me.BCs18r09.NezobrazovatNulu = False
        Me.BCs18r09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r09.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r09.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r08
        '
        Me.BCs18r08.EnterIndex = 0
        Me.BCs18r08.EnterStop = False
        Me.BCs18r08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r08, "BCs18r08")
        Me.BCs18r08.MenuManager = Me.BarManagerEdit
        Me.BCs18r08.Name = "BCs18r08"
        Me.BCs18r08.NemenitDisabledColor = False
        Me.BCs18r08.NezobrazovatKalkulacku = True
        Me.BCs18r08.NezobrazovatNulu = False
        Me.BCs18r08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r08.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r08.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r07
        '
        Me.BCs18r07.EnterIndex = 0
        Me.BCs18r07.EnterStop = False
        Me.BCs18r07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r07, "BCs18r07")
        Me.BCs18r07.MenuManager = Me.BarManagerEdit
        Me.BCs18r07.Name = "BCs18r07"
        Me.BCs18r07.NemenitDisabledColor = False
        Me.BCs18r07.NezobrazovatKalkulacku = True
        Me.BCs18r07.NezobrazovatNulu = False
        Me.BCs18r07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r07.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r07.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r06
        '
        Me.BCs18r06.EnterIndex = 0
        Me.BCs18r06.EnterStop = False
        Me.BCs18r06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r06, "BCs18r06")
        Me.BCs18r06.MenuManager = Me.BarManagerEdit
        Me.BCs18r06.Name = "BCs18r06"
        Me.BCs18r06.NemenitDisabledColor = False
        Me.BCs18r06.NezobrazovatKalkulacku = True
        Me.BCs18r06.NezobrazovatNulu = False
        Me.BCs18r06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r06.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r06.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r05
        '
        Me.BCs18r05.EnterIndex = 0
        Me.BCs18r05.EnterStop = False
        Me.BCs18r05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r05, "BCs18r05")
        Me.BCs18r05.MenuManager = Me.BarManagerEdit
        Me.BCs18r05.Name = "BCs18r05"
        Me.BCs18r05.NemenitDisabledColor = False
        Me.BCs18r05.NezobrazovatKalkulacku = True
        Me.BCs18r05.NezobrazovatNulu = False
        Me.BCs18r05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r05.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r04
        '
        Me.BCs18r04.EnterIndex = 0
        Me.BCs18r04.EnterStop = False
        Me.BCs18r04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r04, "BCs18r04")
        Me.BCs18r04.MenuManager = Me.BarManagerEdit
        Me.BCs18r04.Name = "BCs18r04"
        Me.BCs18r04.NemenitDisabledColor = False
        Me.BCs18r04.NezobrazovatKalkulacku = True
        Me.BCs18r04.NezobrazovatNulu = False
        Me.BCs18r04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r03
        '
        Me.BCs18r03.EnterIndex = 0
        Me.BCs18r03.EnterStop = False
        Me.BCs18r03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r03, "BCs18r03")
        Me.BCs18r03.MenuManager = Me.BarManagerEdit
        Me.BCs18r03.Name = "BCs18r03"
        Me.BCs18r03.NemenitDisabledColor = False
        Me.BCs18r03.NezobrazovatKalkulacku = True
        Me.BCs18r03.NezobrazovatNulu = False
        Me.BCs18r03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r02
        '
        Me.BCs18r02.EnterIndex = 0
        Me.BCs18r02.EnterStop = False
        Me.BCs18r02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r02, "BCs18r02")
        Me.BCs18r02.MenuManager = Me.BarManagerEdit
        Me.BCs18r02.Name = "BCs18r02"
        Me.BCs18r02.NemenitDisabledColor = False
        Me.BCs18r02.NezobrazovatKalkulacku = True
        Me.BCs18r02.NezobrazovatNulu = False
        Me.BCs18r02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r01naklad
        '
        Me.BCs18r01naklad.EnterIndex = 0
        Me.BCs18r01naklad.EnterStop = False
        Me.BCs18r01naklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r01naklad, "BCs18r01naklad")
        Me.BCs18r01naklad.MenuManager = Me.BarManagerEdit
        Me.BCs18r01naklad.Name = "BCs18r01naklad"
        Me.BCs18r01naklad.NemenitDisabledColor = False
        Me.BCs18r01naklad.NezobrazovatKalkulacku = True
        Me.BCs18r01naklad.NezobrazovatNulu = False
        Me.BCs18r01naklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r01naklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r01naklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs18dic
        '
        resources.ApplyResources(Me.BTs18dic, "BTs18dic")
        Me.BTs18dic.EnterIndex = 0
        Me.BTs18dic.EnterStop = False
        Me.BTs18dic.HodnotaAutomatickyPamatat = False
        Me.BTs18dic.MenuManager = Me.BarManagerEdit
        Me.BTs18dic.Name = "BTs18dic"
        Me.BTs18dic.NoUpAndDown = True
        Me.BTs18dic.ReadOnlyKeepNormalColors = True
        '
        'BCs18r01vynos
        '
        Me.BCs18r01vynos.EnterIndex = 0
        Me.BCs18r01vynos.EnterStop = False
        Me.BCs18r01vynos.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r01vynos, "BCs18r01vynos")
        Me.BCs18r01vynos.MenuManager = Me.BarManagerEdit
        Me.BCs18r01vynos.Name = "BCs18r01vynos"
        Me.BCs18r01vynos.NemenitDisabledColor = False
        Me.BCs18r01vynos.NezobrazovatKalkulacku = True
        Me.BCs18r01vynos.NezobrazovatNulu = False
        Me.BCs18r01vynos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r01vynos.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r01vynos.ZobrazovatNulyZaDesCiarkou = False
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = My.Resources.Resources.dpfob23_18
        resources.ApplyResources(Me.PictureBox18, "PictureBox18")
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.TabStop = False
        '
        'XtraScrollableControl17
        '
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r28)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r27)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r25)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r24naklad)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r24vynos)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r23naklad)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r23vynos)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r22naklad)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r22vynos)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r21vynos)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r20vynos)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r19vynos)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r18)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs17dic)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs17r17)
        Me.XtraScrollableControl17.Controls.Add(Me.PictureBox17)
        resources.ApplyResources(Me.XtraScrollableControl17, "XtraScrollableControl17")
        Me.XtraScrollableControl17.Name = "XtraScrollableControl17"
        '
        'BCs17r28
        '
        Me.BCs17r28.EnterIndex = 0
        Me.BCs17r28.EnterStop = False
        Me.BCs17r28.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs17r28, "BCs17r28")
        Me.BCs17r28.MenuManager = Me.BarManagerEdit
        Me.BCs17r28.Name = "BCs17r28"
        Me.BCs17r28.NemenitDisabledColor = False
        Me.BCs17r28.NezobrazovatKalkulacku = True
        Me.BCs17r28.NezobrazovatNulu = False
    End Sub
End Class
End Namespace
