Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports DevExpress.Drawing
Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    <DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As ComponentResourceManager = New ComponentResourceManager(GetType(EditDanovePriznanieVykaz2024))
        CType(BCs05tabAr09.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs05tabAr08.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs05tabAr07.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs05tabAr06.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs05tabAr05.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r1170.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs05tabAr04.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs05tabAr03.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs05tabAr02.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs05tabAr01.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs05dic.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl4.SuspendLayout()
        CType(BCs04r1000.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r920.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r910.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r900.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r840.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r830.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r820.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r810.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r1110.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r1101.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r1100.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r1090.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r1080.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r1070.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r1062.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r1061.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r1060.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r1050.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r1040.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r1030.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r1020.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs04r1010.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs04DIC.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(BCs03r502.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs03r610text.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r1000.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r920.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r910.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r900.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r800.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r710.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r700.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r610.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r600.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r560.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r550.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r510.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r501.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r500.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r410.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r400.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r330.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r320.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r310.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r308.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r307.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r306.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs03dic.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs03r305.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(BCs02r304.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r303.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r302.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r301.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r300.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r290.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r280.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r270.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r260.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r250.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r240.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r230.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r220.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r210.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r200.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r180.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r170.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r150.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r140.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r130.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs02r110.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs02dic.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCS02r100.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(BChs01_neplatitMinDan.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BChs01_zapocitanieMinDan.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BChs01_polMinDan.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BChs01_uplatOslobodenia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BChs01_polLicencie.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BChs01_obrat500tis.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BChs01_somPlatitel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BChs01_prepojenie.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BChs01_zapocitanieLicencie.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BChs01_obmedzenie.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BChs01_ukoncujemPar17.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BChs01_uplatnujemPar17.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r15psc.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01R14supis.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01R16obec.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r13ulica.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r04cinnost.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r12email.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r11telefon.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01R08psc.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01R07supis.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r10stat.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r09obec.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r06ulica.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs01r05obchodneMeno.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEdit04sknace.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEdit02ico.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEdit03forma2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEdit03forma1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCheckEditDruhDPdod.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCheckEditDruhDPopr.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditDatumDpDo.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditDatumDpDo.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs01R17pocet.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditB01DIC.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditDatumDpOd.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditDatumDpOd.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCheckEditDruhDP1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCheckEditZamknuty.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPopis.Properties, ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl101.SuspendLayout()
        CType(BCs10par17Fr231.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr221.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr211.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr201.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr19s21.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr19s11.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr18s21.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr18s11.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr17s21.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr17s11.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr16s21.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr16s11.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr15s21.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr15s11.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr14s21.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr14s11.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr131.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr121.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr111.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr101.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr091.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr081.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr071.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr06s21.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr06s11.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr05s21.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr05s11.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr04s21.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr04s11.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr03s21.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr03s11.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr02s21.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17fr02s11.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr01s21.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCs10par17Fr01s11.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTs10dic1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox101, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup10, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Strana1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Strana2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Strana4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup8, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup16, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup18, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup9, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup11, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup12, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup13, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup14, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup15, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl101)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(925, 250, 426, 486)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'XtraScrollableControl17
        '
        Me.XtraScrollableControl17.Controls.Add(Me.BTs17dic)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel3meno)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel3cislo)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel3ulica)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel3obec)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel3psc)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel3forma)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel3ico)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs16prijimatel3suma)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs16prijimatel3poradie)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel2obec)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel2psc)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel2cislo)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel2ulica)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel2meno)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel2forma)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel2ico)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs16prijimatel2suma)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs16prijimatel2poradie)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel1obec)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel1psc)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel1cislo)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel1ulica)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel1meno)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel1forma)
        Me.XtraScrollableControl17.Controls.Add(Me.BTs16prijimatel1ico)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs16prijimatel1suma)
        Me.XtraScrollableControl17.Controls.Add(Me.BCs16prijimatel1poradie)
        Me.XtraScrollableControl17.Controls.Add(Me.PictureBox17)
        resources.ApplyResources(Me.XtraScrollableControl17, "XtraScrollableControl17")
        Me.XtraScrollableControl17.Name = "XtraScrollableControl17"
        '
        'BTs17dic
        '
        resources.ApplyResources(Me.BTs17dic, "BTs17dic")
        Me.BTs17dic.EnterIndex = 0
        Me.BTs17dic.EnterStop = False
        Me.BTs17dic.HodnotaAutomatickyPamatat = False
        Me.BTs17dic.MenuManager = Me.BarManagerEdit
        Me.BTs17dic.Name = "BTs17dic"
        Me.BTs17dic.NoUpAndDown = True
        Me.BTs17dic.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel3meno
        '
        Me.BTs16prijimatel3meno.EnterIndex = 0
        Me.BTs16prijimatel3meno.EnterStop = False
        Me.BTs16prijimatel3meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel3meno, "BTs16prijimatel3meno")
        Me.BTs16prijimatel3meno.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel3meno.Name = "BTs16prijimatel3meno"
        Me.BTs16prijimatel3meno.NoUpAndDown = True
        Me.BTs16prijimatel3meno.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel3cislo
        '
        Me.BTs16prijimatel3cislo.EnterIndex = 0
        Me.BTs16prijimatel3cislo.EnterStop = False
        Me.BTs16prijimatel3cislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel3cislo, "BTs16prijimatel3cislo")
        Me.BTs16prijimatel3cislo.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel3cislo.Name = "BTs16prijimatel3cislo"
        Me.BTs16prijimatel3cislo.NoUpAndDown = True
        Me.BTs16prijimatel3cislo.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel3ulica
        '
        Me.BTs16prijimatel3ulica.EnterIndex = 0
        Me.BTs16prijimatel3ulica.EnterStop = False
        Me.BTs16prijimatel3ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel3ulica, "BTs16prijimatel3ulica")
        Me.BTs16prijimatel3ulica.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel3ulica.Name = "BTs16prijimatel3ulica"
        Me.BTs16prijimatel3ulica.NoUpAndDown = True
        Me.BTs16prijimatel3ulica.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel3obec
        '
        Me.BTs16prijimatel3obec.EnterIndex = 0
        Me.BTs16prijimatel3obec.EnterStop = False
        Me.BTs16prijimatel3obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel3obec, "BTs16prijimatel3obec")
        Me.BTs16prijimatel3obec.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel3obec.Name = "BTs16prijimatel3obec"
        Me.BTs16prijimatel3obec.NoUpAndDown = True
        Me.BTs16prijimatel3obec.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel3psc
        '
        Me.BTs16prijimatel3psc.EnterIndex = 0
        Me.BTs16prijimatel3psc.EnterStop = False
        Me.BTs16prijimatel3psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel3psc, "BTs16prijimatel3psc")
        Me.BTs16prijimatel3psc.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel3psc.Name = "BTs16prijimatel3psc"
        Me.BTs16prijimatel3psc.NoUpAndDown = True
        Me.BTs16prijimatel3psc.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel3forma
        '
        Me.BTs16prijimatel3forma.EnterIndex = 0
        Me.BTs16prijimatel3forma.EnterStop = False
        Me.BTs16prijimatel3forma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel3forma, "BTs16prijimatel3forma")
        Me.BTs16prijimatel3forma.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel3forma.Name = "BTs16prijimatel3forma"
        Me.BTs16prijimatel3forma.NoUpAndDown = True
        Me.BTs16prijimatel3forma.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel3ico
        '
        Me.BTs16prijimatel3ico.EnterIndex = 0
        Me.BTs16prijimatel3ico.EnterStop = False
        Me.BTs16prijimatel3ico.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel3ico, "BTs16prijimatel3ico")
        Me.BTs16prijimatel3ico.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel3ico.Name = "BTs16prijimatel3ico"
        Me.BTs16prijimatel3ico.NoUpAndDown = True
        Me.BTs16prijimatel3ico.ReadOnlyKeepNormalColors = True
        '
        'BCs16prijimatel3suma
        '
        Me.BCs16prijimatel3suma.EnterIndex = 0
        Me.BCs16prijimatel3suma.EnterStop = False
        Me.BCs16prijimatel3suma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16prijimatel3suma, "BCs16prijimatel3suma")
        Me.BCs16prijimatel3suma.MenuManager = Me.BarManagerEdit
        Me.BCs16prijimatel3suma.Name = "BCs16prijimatel3suma"
        Me.BCs16prijimatel3suma.NemenitDisabledColor = False
        Me.BCs16prijimatel3suma.NezobrazovatKalkulacku = True
        Me.BCs16prijimatel3suma.NezobrazovatNulu = False
        Me.BCs16prijimatel3suma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16prijimatel3suma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16prijimatel3suma.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16prijimatel3poradie
        '
        Me.BCs16prijimatel3poradie.EnterIndex = 0
        Me.BCs16prijimatel3poradie.EnterStop = False
        Me.BCs16prijimatel3poradie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16prijimatel3poradie, "BCs16prijimatel3poradie")
        Me.BCs16prijimatel3poradie.MenuManager = Me.BarManagerEdit
        Me.BCs16prijimatel3poradie.Name = "BCs16prijimatel3poradie"
        Me.BCs16prijimatel3poradie.NemenitDisabledColor = False
        Me.BCs16prijimatel3poradie.NezobrazovatKalkulacku = True
        Me.BCs16prijimatel3poradie.NezobrazovatNulu = False
        Me.BCs16prijimatel3poradie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16prijimatel3poradie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16prijimatel3poradie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs16prijimatel2obec
        '
        Me.BTs16prijimatel2obec.EnterIndex = 0
        Me.BTs16prijimatel2obec.EnterStop = False
        Me.BTs16prijimatel2obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel2obec, "BTs16prijimatel2obec")
        Me.BTs16prijimatel2obec.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel2obec.Name = "BTs16prijimatel2obec"
        Me.BTs16prijimatel2obec.NoUpAndDown = True
        Me.BTs16prijimatel2obec.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel2psc
        '
        Me.BTs16prijimatel2psc.EnterIndex = 0
        Me.BTs16prijimatel2psc.EnterStop = False
        Me.BTs16prijimatel2psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel2psc, "BTs16prijimatel2psc")
        Me.BTs16prijimatel2psc.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel2psc.Name = "BTs16prijimatel2psc"
        Me.BTs16prijimatel2psc.NoUpAndDown = True
        Me.BTs16prijimatel2psc.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel2cislo
        '
        Me.BTs16prijimatel2cislo.EnterIndex = 0
        Me.BTs16prijimatel2cislo.EnterStop = False
        Me.BTs16prijimatel2cislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel2cislo, "BTs16prijimatel2cislo")
        Me.BTs16prijimatel2cislo.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel2cislo.Name = "BTs16prijimatel2cislo"
        Me.BTs16prijimatel2cislo.NoUpAndDown = True
        Me.BTs16prijimatel2cislo.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel2ulica
        '
        Me.BTs16prijimatel2ulica.EnterIndex = 0
        Me.BTs16prijimatel2ulica.EnterStop = False
        Me.BTs16prijimatel2ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel2ulica, "BTs16prijimatel2ulica")
        Me.BTs16prijimatel2ulica.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel2ulica.Name = "BTs16prijimatel2ulica"
        Me.BTs16prijimatel2ulica.NoUpAndDown = True
        Me.BTs16prijimatel2ulica.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel2meno
        '
        Me.BTs16prijimatel2meno.EnterIndex = 0
        Me.BTs16prijimatel2meno.EnterStop = False
        Me.BTs16prijimatel2meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel2meno, "BTs16prijimatel2meno")
        Me.BTs16prijimatel2meno.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel2meno.Name = "BTs16prijimatel2meno"
        Me.BTs16prijimatel2meno.NoUpAndDown = True
        Me.BTs16prijimatel2meno.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel2forma
        '
        Me.BTs16prijimatel2forma.EnterIndex = 0
        Me.BTs16prijimatel2forma.EnterStop = False
        Me.BTs16prijimatel2forma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel2forma, "BTs16prijimatel2forma")
        Me.BTs16prijimatel2forma.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel2forma.Name = "BTs16prijimatel2forma"
        Me.BTs16prijimatel2forma.NoUpAndDown = True
        Me.BTs16prijimatel2forma.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel2ico
        '
        Me.BTs16prijimatel2ico.EnterIndex = 0
        Me.BTs16prijimatel2ico.EnterStop = False
        Me.BTs16prijimatel2ico.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel2ico, "BTs16prijimatel2ico")
        Me.BTs16prijimatel2ico.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel2ico.Name = "BTs16prijimatel2ico"
        Me.BTs16prijimatel2ico.NoUpAndDown = True
        Me.BTs16prijimatel2ico.ReadOnlyKeepNormalColors = True
        '
        'BCs16prijimatel2suma
        '
        Me.BCs16prijimatel2suma.EnterIndex = 0
        Me.BCs16prijimatel2suma.EnterStop = False
        Me.BCs16prijimatel2suma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16prijimatel2suma, "BCs16prijimatel2suma")
        Me.BCs16prijimatel2suma.MenuManager = Me.BarManagerEdit
        Me.BCs16prijimatel2suma.Name = "BCs16prijimatel2suma"
        Me.BCs16prijimatel2suma.NemenitDisabledColor = False
        Me.BCs16prijimatel2suma.NezobrazovatKalkulacku = True
        Me.BCs16prijimatel2suma.NezobrazovatNulu = False
        Me.BCs16prijimatel2suma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16prijimatel2suma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16prijimatel2suma.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16prijimatel2poradie
        '
        Me.BCs16prijimatel2poradie.EnterIndex = 0
        Me.BCs16prijimatel2poradie.EnterStop = False
        Me.BCs16prijimatel2poradie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16prijimatel2poradie, "BCs16prijimatel2poradie")
        Me.BCs16prijimatel2poradie.MenuManager = Me.BarManagerEdit
        Me.BCs16prijimatel2poradie.Name = "BCs16prijimatel2poradie"
        Me.BCs16prijimatel2poradie.NemenitDisabledColor = False
        Me.BCs16prijimatel2poradie.NezobrazovatKalkulacku = True
        Me.BCs16prijimatel2poradie.NezobrazovatNulu = False
        Me.BCs16prijimatel2poradie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16prijimatel2poradie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16prijimatel2poradie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs16prijimatel1obec
        '
        Me.BTs16prijimatel1obec.EnterIndex = 0
        Me.BTs16prijimatel1obec.EnterStop = False
        Me.BTs16prijimatel1obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel1obec, "BTs16prijimatel1obec")
        Me.BTs16prijimatel1obec.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel1obec.Name = "BTs16prijimatel1obec"
        Me.BTs16prijimatel1obec.NoUpAndDown = True
        Me.BTs16prijimatel1obec.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel1psc
        '
        Me.BTs16prijimatel1psc.EnterIndex = 0
        Me.BTs16prijimatel1psc.EnterStop = False
        Me.BTs16prijimatel1psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel1psc, "BTs16prijimatel1psc")
        Me.BTs16prijimatel1psc.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel1psc.Name = "BTs16prijimatel1psc"
        Me.BTs16prijimatel1psc.NoUpAndDown = True
        Me.BTs16prijimatel1psc.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel1cislo
        '
        Me.BTs16prijimatel1cislo.EnterIndex = 0
        Me.BTs16prijimatel1cislo.EnterStop = False
        Me.BTs16prijimatel1cislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel1cislo, "BTs16prijimatel1cislo")
        Me.BTs16prijimatel1cislo.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel1cislo.Name = "BTs16prijimatel1cislo"
        Me.BTs16prijimatel1cislo.NoUpAndDown = True
        Me.BTs16prijimatel1cislo.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel1ulica
        '
        Me.BTs16prijimatel1ulica.EnterIndex = 0
        Me.BTs16prijimatel1ulica.EnterStop = False
        Me.BTs16prijimatel1ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel1ulica, "BTs16prijimatel1ulica")
        Me.BTs16prijimatel1ulica.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel1ulica.Name = "BTs16prijimatel1ulica"
        Me.BTs16prijimatel1ulica.NoUpAndDown = True
        Me.BTs16prijimatel1ulica.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel1meno
        '
        Me.BTs16prijimatel1meno.EnterIndex = 0
        Me.BTs16prijimatel1meno.EnterStop = False
        Me.BTs16prijimatel1meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel1meno, "BTs16prijimatel1meno")
        Me.BTs16prijimatel1meno.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel1meno.Name = "BTs16prijimatel1meno"
        Me.BTs16prijimatel1meno.NoUpAndDown = True
        Me.BTs16prijimatel1meno.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel1forma
        '
        Me.BTs16prijimatel1forma.EnterIndex = 0
        Me.BTs16prijimatel1forma.EnterStop = False
        Me.BTs16prijimatel1forma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel1forma, "BTs16prijimatel1forma")
        Me.BTs16prijimatel1forma.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel1forma.Name = "BTs16prijimatel1forma"
        Me.BTs16prijimatel1forma.NoUpAndDown = True
        Me.BTs16prijimatel1forma.ReadOnlyKeepNormalColors = True
        '
        'BTs16prijimatel1ico
        '
        Me.BTs16prijimatel1ico.EnterIndex = 0
        Me.BTs16prijimatel1ico.EnterStop = False
        Me.BTs16prijimatel1ico.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16prijimatel1ico, "BTs16prijimatel1ico")
        Me.BTs16prijimatel1ico.MenuManager = Me.BarManagerEdit
        Me.BTs16prijimatel1ico.Name = "BTs16prijimatel1ico"
        Me.BTs16prijimatel1ico.NoUpAndDown = True
        Me.BTs16prijimatel1ico.ReadOnlyKeepNormalColors = True
        '
        'BCs16prijimatel1suma
        '
        Me.BCs16prijimatel1suma.EnterIndex = 0
        Me.BCs16prijimatel1suma.EnterStop = False
        Me.BCs16prijimatel1suma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16prijimatel1suma, "BCs16prijimatel1suma")
        Me.BCs16prijimatel1suma.MenuManager = Me.BarManagerEdit
        Me.BCs16prijimatel1suma.Name = "BCs16prijimatel1suma"
        Me.BCs16prijimatel1suma.NemenitDisabledColor = False
        Me.BCs16prijimatel1suma.NezobrazovatKalkulacku = True
        Me.BCs16prijimatel1suma.NezobrazovatNulu = False
        Me.BCs16prijimatel1suma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16prijimatel1suma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16prijimatel1suma.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16prijimatel1poradie
        '
        Me.BCs16prijimatel1poradie.EnterIndex = 0
        Me.BCs16prijimatel1poradie.EnterStop = False
        Me.BCs16prijimatel1poradie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16prijimatel1poradie, "BCs16prijimatel1poradie")
    End Sub

End Class
End Namespace
