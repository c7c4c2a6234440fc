Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Pu
Partial Class EditUctZavVykazJU
    Inherits _frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUctZavVykazJU))
        Me.BLayoutControl1 = New bLayoutControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.BCs03r21bRozdielMZ = New bCalcEdit()
        Me.BCs03r21pRozdielMZ = New bCalcEdit()
        Me.BCs03r20bZavazky = New bCalcEdit()
        Me.BCs03r20pZavazky = New bCalcEdit()
        Me.BCs03r19bOpravne = New bCalcEdit()
        Me.BCs03r19pOpravne = New bCalcEdit()
        Me.BCs03r18bUvery = New bCalcEdit()
        Me.BCs03r18pUvery = New bCalcEdit()
        Me.BCs03r17bZavazky = New bCalcEdit()
        Me.BCs03r17pZavazky = New bCalcEdit()
        Me.BCs03r16bRezervy = New bCalcEdit()
        Me.BCs03r16pRezervy = New bCalcEdit()
        Me.BCs03r15bMajetok = New bCalcEdit()
        Me.BCs03r15pMajetok = New bCalcEdit()
        Me.BCs03r14bOpravne = New bCalcEdit()
        Me.BCs03r14pOpravne = New bCalcEdit()
        Me.BCs03r13bPriebezne = New bCalcEdit()
        Me.BCs03r13pPriebezne = New bCalcEdit()
        Me.BCs03r12bKratky = New bCalcEdit()
        Me.BCs03r12pKratky = New bCalcEdit()
        Me.BCs03r11bBanky = New bCalcEdit()
        Me.BCs03r11pBanky = New bCalcEdit()
        Me.BCs03r10bPeniaze = New bCalcEdit()
        Me.BCs03r10pPeniaze = New bCalcEdit()
        Me.BCs03r09bKratky = New bCalcEdit()
        Me.BCs03r09pKratky = New bCalcEdit()
        Me.BCs03r08bPohladavky = New bCalcEdit()
        Me.BCs03r08pPohladavky = New bCalcEdit()
        Me.BCs03r07bVyrobky = New bCalcEdit()
        Me.BCs03r07pVyrobky = New bCalcEdit()
        Me.BCs03r06bTovar = New bCalcEdit()
        Me.BCs03r06pTovar = New bCalcEdit()
        Me.BCs03r05bMaterial = New bCalcEdit()
        Me.BCs03r05pMaterial = New bCalcEdit()
        Me.BCs03r04bZasoby = New bCalcEdit()
        Me.BCs03r04pZasoby = New bCalcEdit()
        Me.BCs03r03bFinancny = New bCalcEdit()
        Me.BCs03r03pFinancny = New bCalcEdit()
        Me.BCs03r02bHmotny = New bCalcEdit()
        Me.BCs03r02pHmotny = New bCalcEdit()
        Me.BCs03r01bNehmotny = New bCalcEdit()
        Me.BCs03r01pNehmotny = New bCalcEdit()
        Me.BTs03ico = New bTextEdit()
        Me.BTs03DIC = New bTextEdit()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.ButtonEditCestaNaUlozenieXML = New bButtonEditPriecinok()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.BCs02r12rozdielPV = New bCalcEdit()
        Me.BCs02r11vydavkyCelkom = New bCalcEdit()
        Me.BCs02r10vydavky = New bCalcEdit()
        Me.BCs02r09socFond = New bCalcEdit()
        Me.BCs02r08poistne = New bCalcEdit()
        Me.BCs02r07mzdy = New bCalcEdit()
        Me.BCs02r06sluzby = New bCalcEdit()
        Me.BCs02r05zasoby = New bCalcEdit()
        Me.BCs02r04prijmyCelkom = New bCalcEdit()
        Me.BCs02r03ostatnePrijmy = New bCalcEdit()
        Me.BCs02r02predajVyrobkov = New bCalcEdit()
        Me.BTs02ICO = New bTextEdit()
        Me.BCs02r01predajTovaru = New bCalcEdit()
        Me.BTs02dic = New bTextEdit()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.BDs01DatumZostavena = New bDateEdit()
        Me.BTrokDOp = New bTextEdit()
        Me.BTmesDOp = New bTextEdit()
        Me.BTrokODp = New bTextEdit()
        Me.BTmesODp = New bTextEdit()
        Me.BTrokDO = New bTextEdit()
        Me.BTmesDO = New bTextEdit()
        Me.BTrokOD = New bTextEdit()
        Me.BTMesOD = New bTextEdit()
        Me.BTS01ico = New bTextEdit()
        Me.BTs01Nazov = New bTextEdit()
        Me.BTs01r28email = New bTextEdit()
        Me.BTs01r27telefon = New bTextEdit()
        Me.BTs01R09psc = New bTextEdit()
        Me.BTs01R08supisneCislo = New bTextEdit()
        Me.BTs01r10obecDanovnika = New bTextEdit()
        Me.BTs01r07ulica = New bTextEdit()
        Me.BTextEditS01R03SkNaceStr = New bTextEdit()
        Me.BTextEditRokPriznania = New bTextEdit()
        Me.BCheckEditDruhDPdod = New bCheckEdit()
        Me.BCheckEditDruhDPopr = New bCheckEdit()
        Me.BDateEditDatumPriznaniaDodat = New bDateEdit()
        Me.BTextEditS01R01DIC = New bTextEdit()
        Me.BCheckEditDruhDP1 = New bCheckEdit()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.BCheckEditZamknuty = New bCheckEdit()
        Me.BTextEditPopis = New bTextEdit()
        Me.LayoutControlGroup1 = New bLayoutControlGroup()
        Me.BTabbedGroup1 = New bTabbedGroup()
        Me.Strana1 = New bLayoutControlGroup()
        Me.BLayoutControlItem1 = New bLayoutControlItem()
        Me.BLayoutControlGroup1 = New bLayoutControlGroup()
        Me.LayoutControlItem1 = New bLayoutControlItem()
        Me.SimpleLabelItem1 = New SimpleLabelItem()
        Me.LayoutControlItem6 = New bLayoutControlItem()
        Me.BLayoutControlItem17 = New bLayoutControlItem()
        Me.Strana2 = New bLayoutControlGroup()
        Me.BLayoutControlItem2 = New bLayoutControlItem()
        Me.Strana4 = New bLayoutControlGroup()
        Me.BLayoutControlItem3 = New bLayoutControlItem()
        Me.BarButtonItemNapocetzHK = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNapocetVlOrg = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.BCs03r21bRozdielMZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r21pRozdielMZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r20bZavazky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r20pZavazky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r19bOpravne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r19pOpravne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r18bUvery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r18pUvery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r17bZavazky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r17pZavazky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r16bRezervy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r16pRezervy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r15bMajetok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r15pMajetok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r14bOpravne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r14pOpravne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r13bPriebezne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r13pPriebezne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r12bKratky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r12pKratky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r11bBanky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r11pBanky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r10bPeniaze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r10pPeniaze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r09bKratky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r09pKratky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r08bPohladavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r08pPohladavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r07bVyrobky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r07pVyrobky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r06bTovar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r06pTovar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r05bMaterial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r05pMaterial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r04bZasoby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r04pZasoby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r03bFinancny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r03pFinancny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r02bHmotny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r02pHmotny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r01bNehmotny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs03r01pNehmotny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs03ico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs03DIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEditCestaNaUlozenieXML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.BCs02r12rozdielPV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r11vydavkyCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r10vydavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r09socFond.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r08poistne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r07mzdy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r06sluzby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r05zasoby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r04prijmyCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r03ostatnePrijmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r02predajVyrobkov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02ICO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCs02r01predajTovaru.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs02dic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.BDs01DatumZostavena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDs01DatumZostavena.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTrokDOp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTmesDOp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTrokODp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTmesODp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTrokDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTmesDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTrokOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTMesOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTS01ico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01Nazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r28email.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r27telefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01R09psc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01R08supisneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r10obecDanovnika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTs01r07ulica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditS01R03SkNaceStr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRokPriznania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDruhDPdod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDruhDPopr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPriznaniaDodat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPriznaniaDodat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditS01R01DIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDruhDP1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZamknuty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Strana1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Strana2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Strana4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl3)
        Me.BLayoutControl1.Controls.Add(Me.ButtonEditCestaNaUlozenieXML)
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
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r21bRozdielMZ)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r21pRozdielMZ)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r20bZavazky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r20pZavazky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r19bOpravne)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r19pOpravne)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r18bUvery)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r18pUvery)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r17bZavazky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r17pZavazky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r16bRezervy)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r16pRezervy)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r15bMajetok)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r15pMajetok)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r14bOpravne)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r14pOpravne)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r13bPriebezne)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r13pPriebezne)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r12bKratky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r12pKratky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r11bBanky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r11pBanky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r10bPeniaze)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r10pPeniaze)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r09bKratky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r09pKratky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r08bPohladavky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r08pPohladavky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r07bVyrobky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r07pVyrobky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r06bTovar)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r06pTovar)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r05bMaterial)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r05pMaterial)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r04bZasoby)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r04pZasoby)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r03bFinancny)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r03pFinancny)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r02bHmotny)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r02pHmotny)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r01bNehmotny)
        Me.XtraScrollableControl3.Controls.Add(Me.BCs03r01pNehmotny)
        Me.XtraScrollableControl3.Controls.Add(Me.BTs03ico)
        Me.XtraScrollableControl3.Controls.Add(Me.BTs03DIC)
        Me.XtraScrollableControl3.Controls.Add(Me.PictureBox3)
        resources.ApplyResources(Me.XtraScrollableControl3, "XtraScrollableControl3")
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        '
        'BCs03r21bRozdielMZ
        '
        Me.BCs03r21bRozdielMZ.EnterIndex = 0
        Me.BCs03r21bRozdielMZ.EnterStop = False
        Me.BCs03r21bRozdielMZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r21bRozdielMZ, "BCs03r21bRozdielMZ")
        Me.BCs03r21bRozdielMZ.MenuManager = Me.BarManagerEdit
        Me.BCs03r21bRozdielMZ.Name = "BCs03r21bRozdielMZ"
        Me.BCs03r21bRozdielMZ.NemenitDisabledColor = False
        Me.BCs03r21bRozdielMZ.NezobrazovatKalkulacku = True
        Me.BCs03r21bRozdielMZ.NezobrazovatNulu = False
        Me.BCs03r21bRozdielMZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r21bRozdielMZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r21bRozdielMZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r21pRozdielMZ
        '
        Me.BCs03r21pRozdielMZ.EnterIndex = 0
        Me.BCs03r21pRozdielMZ.EnterStop = False
        Me.BCs03r21pRozdielMZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r21pRozdielMZ, "BCs03r21pRozdielMZ")
        Me.BCs03r21pRozdielMZ.MenuManager = Me.BarManagerEdit
        Me.BCs03r21pRozdielMZ.Name = "BCs03r21pRozdielMZ"
        Me.BCs03r21pRozdielMZ.NemenitDisabledColor = False
        Me.BCs03r21pRozdielMZ.NezobrazovatKalkulacku = True
        Me.BCs03r21pRozdielMZ.NezobrazovatNulu = False
        Me.BCs03r21pRozdielMZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r21pRozdielMZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r21pRozdielMZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r20bZavazky
        '
        Me.BCs03r20bZavazky.EnterIndex = 0
        Me.BCs03r20bZavazky.EnterStop = False
        Me.BCs03r20bZavazky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r20bZavazky, "BCs03r20bZavazky")
        Me.BCs03r20bZavazky.MenuManager = Me.BarManagerEdit
        Me.BCs03r20bZavazky.Name = "BCs03r20bZavazky"
        Me.BCs03r20bZavazky.NemenitDisabledColor = False
        Me.BCs03r20bZavazky.NezobrazovatKalkulacku = True
        Me.BCs03r20bZavazky.NezobrazovatNulu = False
        Me.BCs03r20bZavazky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r20bZavazky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r20bZavazky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r20pZavazky
        '
        Me.BCs03r20pZavazky.EnterIndex = 0
        Me.BCs03r20pZavazky.EnterStop = False
        Me.BCs03r20pZavazky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r20pZavazky, "BCs03r20pZavazky")
        Me.BCs03r20pZavazky.MenuManager = Me.BarManagerEdit
        Me.BCs03r20pZavazky.Name = "BCs03r20pZavazky"
        Me.BCs03r20pZavazky.NemenitDisabledColor = False
        Me.BCs03r20pZavazky.NezobrazovatKalkulacku = True
        Me.BCs03r20pZavazky.NezobrazovatNulu = False
        Me.BCs03r20pZavazky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r20pZavazky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r20pZavazky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r19bOpravne
        '
        Me.BCs03r19bOpravne.EnterIndex = 0
        Me.BCs03r19bOpravne.EnterStop = False
        Me.BCs03r19bOpravne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r19bOpravne, "BCs03r19bOpravne")
        Me.BCs03r19bOpravne.MenuManager = Me.BarManagerEdit
        Me.BCs03r19bOpravne.Name = "BCs03r19bOpravne"
        Me.BCs03r19bOpravne.NemenitDisabledColor = False
        Me.BCs03r19bOpravne.NezobrazovatKalkulacku = True
        Me.BCs03r19bOpravne.NezobrazovatNulu = False
        Me.BCs03r19bOpravne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r19bOpravne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r19bOpravne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r19pOpravne
        '
        Me.BCs03r19pOpravne.EnterIndex = 0
        Me.BCs03r19pOpravne.EnterStop = False
        Me.BCs03r19pOpravne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r19pOpravne, "BCs03r19pOpravne")
        Me.BCs03r19pOpravne.MenuManager = Me.BarManagerEdit
        Me.BCs03r19pOpravne.Name = "BCs03r19pOpravne"
        Me.BCs03r19pOpravne.NemenitDisabledColor = False
        Me.BCs03r19pOpravne.NezobrazovatKalkulacku = True
        Me.BCs03r19pOpravne.NezobrazovatNulu = False
        Me.BCs03r19pOpravne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r19pOpravne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r19pOpravne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r18bUvery
        '
        Me.BCs03r18bUvery.EnterIndex = 0
        Me.BCs03r18bUvery.EnterStop = False
        Me.BCs03r18bUvery.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r18bUvery, "BCs03r18bUvery")
        Me.BCs03r18bUvery.MenuManager = Me.BarManagerEdit
        Me.BCs03r18bUvery.Name = "BCs03r18bUvery"
        Me.BCs03r18bUvery.NemenitDisabledColor = False
        Me.BCs03r18bUvery.NezobrazovatKalkulacku = True
        Me.BCs03r18bUvery.NezobrazovatNulu = False
        Me.BCs03r18bUvery.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r18bUvery.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r18bUvery.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r18pUvery
        '
        Me.BCs03r18pUvery.EnterIndex = 0
        Me.BCs03r18pUvery.EnterStop = False
        Me.BCs03r18pUvery.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r18pUvery, "BCs03r18pUvery")
        Me.BCs03r18pUvery.MenuManager = Me.BarManagerEdit
        Me.BCs03r18pUvery.Name = "BCs03r18pUvery"
        Me.BCs03r18pUvery.NemenitDisabledColor = False
        Me.BCs03r18pUvery.NezobrazovatKalkulacku = True
        Me.BCs03r18pUvery.NezobrazovatNulu = False
        Me.BCs03r18pUvery.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r18pUvery.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r18pUvery.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r17bZavazky
        '
        Me.BCs03r17bZavazky.EnterIndex = 0
        Me.BCs03r17bZavazky.EnterStop = False
        Me.BCs03r17bZavazky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r17bZavazky, "BCs03r17bZavazky")
        Me.BCs03r17bZavazky.MenuManager = Me.BarManagerEdit
        Me.BCs03r17bZavazky.Name = "BCs03r17bZavazky"
        Me.BCs03r17bZavazky.NemenitDisabledColor = False
        Me.BCs03r17bZavazky.NezobrazovatKalkulacku = True
        Me.BCs03r17bZavazky.NezobrazovatNulu = False
        Me.BCs03r17bZavazky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r17bZavazky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r17bZavazky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r17pZavazky
        '
        Me.BCs03r17pZavazky.EnterIndex = 0
        Me.BCs03r17pZavazky.EnterStop = False
        Me.BCs03r17pZavazky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r17pZavazky, "BCs03r17pZavazky")
        Me.BCs03r17pZavazky.MenuManager = Me.BarManagerEdit
        Me.BCs03r17pZavazky.Name = "BCs03r17pZavazky"
        Me.BCs03r17pZavazky.NemenitDisabledColor = False
        Me.BCs03r17pZavazky.NezobrazovatKalkulacku = True
        Me.BCs03r17pZavazky.NezobrazovatNulu = False
        Me.BCs03r17pZavazky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r17pZavazky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r17pZavazky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r16bRezervy
        '
        Me.BCs03r16bRezervy.EnterIndex = 0
        Me.BCs03r16bRezervy.EnterStop = False
        Me.BCs03r16bRezervy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r16bRezervy, "BCs03r16bRezervy")
        Me.BCs03r16bRezervy.MenuManager = Me.BarManagerEdit
        Me.BCs03r16bRezervy.Name = "BCs03r16bRezervy"
        Me.BCs03r16bRezervy.NemenitDisabledColor = False
        Me.BCs03r16bRezervy.NezobrazovatKalkulacku = True
        Me.BCs03r16bRezervy.NezobrazovatNulu = False
        Me.BCs03r16bRezervy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r16bRezervy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r16bRezervy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r16pRezervy
        '
        Me.BCs03r16pRezervy.EnterIndex = 0
        Me.BCs03r16pRezervy.EnterStop = False
        Me.BCs03r16pRezervy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r16pRezervy, "BCs03r16pRezervy")
        Me.BCs03r16pRezervy.MenuManager = Me.BarManagerEdit
        Me.BCs03r16pRezervy.Name = "BCs03r16pRezervy"
        Me.BCs03r16pRezervy.NemenitDisabledColor = False
        Me.BCs03r16pRezervy.NezobrazovatKalkulacku = True
        Me.BCs03r16pRezervy.NezobrazovatNulu = False
        Me.BCs03r16pRezervy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r16pRezervy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r16pRezervy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r15bMajetok
        '
        Me.BCs03r15bMajetok.EnterIndex = 0
        Me.BCs03r15bMajetok.EnterStop = False
        Me.BCs03r15bMajetok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r15bMajetok, "BCs03r15bMajetok")
        Me.BCs03r15bMajetok.MenuManager = Me.BarManagerEdit
        Me.BCs03r15bMajetok.Name = "BCs03r15bMajetok"
        Me.BCs03r15bMajetok.NemenitDisabledColor = False
        Me.BCs03r15bMajetok.NezobrazovatKalkulacku = True
        Me.BCs03r15bMajetok.NezobrazovatNulu = False
        Me.BCs03r15bMajetok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r15bMajetok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r15bMajetok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r15pMajetok
        '
        Me.BCs03r15pMajetok.EnterIndex = 0
        Me.BCs03r15pMajetok.EnterStop = False
        Me.BCs03r15pMajetok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r15pMajetok, "BCs03r15pMajetok")
        Me.BCs03r15pMajetok.MenuManager = Me.BarManagerEdit
        Me.BCs03r15pMajetok.Name = "BCs03r15pMajetok"
        Me.BCs03r15pMajetok.NemenitDisabledColor = False
        Me.BCs03r15pMajetok.NezobrazovatKalkulacku = True
        Me.BCs03r15pMajetok.NezobrazovatNulu = False
        Me.BCs03r15pMajetok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r15pMajetok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r15pMajetok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r14bOpravne
        '
        Me.BCs03r14bOpravne.EnterIndex = 0
        Me.BCs03r14bOpravne.EnterStop = False
        Me.BCs03r14bOpravne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r14bOpravne, "BCs03r14bOpravne")
        Me.BCs03r14bOpravne.MenuManager = Me.BarManagerEdit
        Me.BCs03r14bOpravne.Name = "BCs03r14bOpravne"
        Me.BCs03r14bOpravne.NemenitDisabledColor = False
        Me.BCs03r14bOpravne.NezobrazovatKalkulacku = True
        Me.BCs03r14bOpravne.NezobrazovatNulu = False
        Me.BCs03r14bOpravne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r14bOpravne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r14bOpravne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r14pOpravne
        '
        Me.BCs03r14pOpravne.EnterIndex = 0
        Me.BCs03r14pOpravne.EnterStop = False
        Me.BCs03r14pOpravne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r14pOpravne, "BCs03r14pOpravne")
        Me.BCs03r14pOpravne.MenuManager = Me.BarManagerEdit
        Me.BCs03r14pOpravne.Name = "BCs03r14pOpravne"
        Me.BCs03r14pOpravne.NemenitDisabledColor = False
        Me.BCs03r14pOpravne.NezobrazovatKalkulacku = True
        Me.BCs03r14pOpravne.NezobrazovatNulu = False
        Me.BCs03r14pOpravne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r14pOpravne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r14pOpravne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r13bPriebezne
        '
        Me.BCs03r13bPriebezne.EnterIndex = 0
        Me.BCs03r13bPriebezne.EnterStop = False
        Me.BCs03r13bPriebezne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r13bPriebezne, "BCs03r13bPriebezne")
        Me.BCs03r13bPriebezne.MenuManager = Me.BarManagerEdit
        Me.BCs03r13bPriebezne.Name = "BCs03r13bPriebezne"
        Me.BCs03r13bPriebezne.NemenitDisabledColor = False
        Me.BCs03r13bPriebezne.NezobrazovatKalkulacku = True
        Me.BCs03r13bPriebezne.NezobrazovatNulu = False
        Me.BCs03r13bPriebezne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r13bPriebezne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r13bPriebezne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r13pPriebezne
        '
        Me.BCs03r13pPriebezne.EnterIndex = 0
        Me.BCs03r13pPriebezne.EnterStop = False
        Me.BCs03r13pPriebezne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r13pPriebezne, "BCs03r13pPriebezne")
        Me.BCs03r13pPriebezne.MenuManager = Me.BarManagerEdit
        Me.BCs03r13pPriebezne.Name = "BCs03r13pPriebezne"
        Me.BCs03r13pPriebezne.NemenitDisabledColor = False
        Me.BCs03r13pPriebezne.NezobrazovatKalkulacku = True
        Me.BCs03r13pPriebezne.NezobrazovatNulu = False
        Me.BCs03r13pPriebezne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r13pPriebezne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r13pPriebezne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r12bKratky
        '
        Me.BCs03r12bKratky.EnterIndex = 0
        Me.BCs03r12bKratky.EnterStop = False
        Me.BCs03r12bKratky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r12bKratky, "BCs03r12bKratky")
        Me.BCs03r12bKratky.MenuManager = Me.BarManagerEdit
        Me.BCs03r12bKratky.Name = "BCs03r12bKratky"
        Me.BCs03r12bKratky.NemenitDisabledColor = False
        Me.BCs03r12bKratky.NezobrazovatKalkulacku = True
        Me.BCs03r12bKratky.NezobrazovatNulu = False
        Me.BCs03r12bKratky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r12bKratky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r12bKratky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r12pKratky
        '
        Me.BCs03r12pKratky.EnterIndex = 0
        Me.BCs03r12pKratky.EnterStop = False
        Me.BCs03r12pKratky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r12pKratky, "BCs03r12pKratky")
        Me.BCs03r12pKratky.MenuManager = Me.BarManagerEdit
        Me.BCs03r12pKratky.Name = "BCs03r12pKratky"
        Me.BCs03r12pKratky.NemenitDisabledColor = False
        Me.BCs03r12pKratky.NezobrazovatKalkulacku = True
        Me.BCs03r12pKratky.NezobrazovatNulu = False
        Me.BCs03r12pKratky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r12pKratky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r12pKratky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r11bBanky
        '
        Me.BCs03r11bBanky.EnterIndex = 0
        Me.BCs03r11bBanky.EnterStop = False
        Me.BCs03r11bBanky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r11bBanky, "BCs03r11bBanky")
        Me.BCs03r11bBanky.MenuManager = Me.BarManagerEdit
        Me.BCs03r11bBanky.Name = "BCs03r11bBanky"
        Me.BCs03r11bBanky.NemenitDisabledColor = False
        Me.BCs03r11bBanky.NezobrazovatKalkulacku = True
        Me.BCs03r11bBanky.NezobrazovatNulu = False
        Me.BCs03r11bBanky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r11bBanky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r11bBanky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r11pBanky
        '
        Me.BCs03r11pBanky.EnterIndex = 0
        Me.BCs03r11pBanky.EnterStop = False
        Me.BCs03r11pBanky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r11pBanky, "BCs03r11pBanky")
        Me.BCs03r11pBanky.MenuManager = Me.BarManagerEdit
        Me.BCs03r11pBanky.Name = "BCs03r11pBanky"
        Me.BCs03r11pBanky.NemenitDisabledColor = False
        Me.BCs03r11pBanky.NezobrazovatKalkulacku = True
        Me.BCs03r11pBanky.NezobrazovatNulu = False
        Me.BCs03r11pBanky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r11pBanky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r11pBanky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r10bPeniaze
        '
        Me.BCs03r10bPeniaze.EnterIndex = 0
        Me.BCs03r10bPeniaze.EnterStop = False
        Me.BCs03r10bPeniaze.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r10bPeniaze, "BCs03r10bPeniaze")
        Me.BCs03r10bPeniaze.MenuManager = Me.BarManagerEdit
        Me.BCs03r10bPeniaze.Name = "BCs03r10bPeniaze"
        Me.BCs03r10bPeniaze.NemenitDisabledColor = False
        Me.BCs03r10bPeniaze.NezobrazovatKalkulacku = True
        Me.BCs03r10bPeniaze.NezobrazovatNulu = False
        Me.BCs03r10bPeniaze.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r10bPeniaze.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r10bPeniaze.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r10pPeniaze
        '
        Me.BCs03r10pPeniaze.EnterIndex = 0
        Me.BCs03r10pPeniaze.EnterStop = False
        Me.BCs03r10pPeniaze.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r10pPeniaze, "BCs03r10pPeniaze")
        Me.BCs03r10pPeniaze.MenuManager = Me.BarManagerEdit
        Me.BCs03r10pPeniaze.Name = "BCs03r10pPeniaze"
        Me.BCs03r10pPeniaze.NemenitDisabledColor = False
        Me.BCs03r10pPeniaze.NezobrazovatKalkulacku = True
        Me.BCs03r10pPeniaze.NezobrazovatNulu = False
        Me.BCs03r10pPeniaze.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r10pPeniaze.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r10pPeniaze.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r09bKratky
        '
        Me.BCs03r09bKratky.EnterIndex = 0
        Me.BCs03r09bKratky.EnterStop = False
        Me.BCs03r09bKratky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r09bKratky, "BCs03r09bKratky")
        Me.BCs03r09bKratky.MenuManager = Me.BarManagerEdit
        Me.BCs03r09bKratky.Name = "BCs03r09bKratky"
        Me.BCs03r09bKratky.NemenitDisabledColor = False
        Me.BCs03r09bKratky.NezobrazovatKalkulacku = True
        Me.BCs03r09bKratky.NezobrazovatNulu = False
        Me.BCs03r09bKratky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r09bKratky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r09bKratky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r09pKratky
        '
        Me.BCs03r09pKratky.EnterIndex = 0
        Me.BCs03r09pKratky.EnterStop = False
        Me.BCs03r09pKratky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r09pKratky, "BCs03r09pKratky")
        Me.BCs03r09pKratky.MenuManager = Me.BarManagerEdit
        Me.BCs03r09pKratky.Name = "BCs03r09pKratky"
        Me.BCs03r09pKratky.NemenitDisabledColor = False
        Me.BCs03r09pKratky.NezobrazovatKalkulacku = True
        Me.BCs03r09pKratky.NezobrazovatNulu = False
        Me.BCs03r09pKratky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r09pKratky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r09pKratky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r08bPohladavky
        '
        Me.BCs03r08bPohladavky.EnterIndex = 0
        Me.BCs03r08bPohladavky.EnterStop = False
        Me.BCs03r08bPohladavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r08bPohladavky, "BCs03r08bPohladavky")
        Me.BCs03r08bPohladavky.MenuManager = Me.BarManagerEdit
        Me.BCs03r08bPohladavky.Name = "BCs03r08bPohladavky"
        Me.BCs03r08bPohladavky.NemenitDisabledColor = False
        Me.BCs03r08bPohladavky.NezobrazovatKalkulacku = True
        Me.BCs03r08bPohladavky.NezobrazovatNulu = False
        Me.BCs03r08bPohladavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r08bPohladavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r08bPohladavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r08pPohladavky
        '
        Me.BCs03r08pPohladavky.EnterIndex = 0
        Me.BCs03r08pPohladavky.EnterStop = False
        Me.BCs03r08pPohladavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r08pPohladavky, "BCs03r08pPohladavky")
        Me.BCs03r08pPohladavky.MenuManager = Me.BarManagerEdit
        Me.BCs03r08pPohladavky.Name = "BCs03r08pPohladavky"
        Me.BCs03r08pPohladavky.NemenitDisabledColor = False
        Me.BCs03r08pPohladavky.NezobrazovatKalkulacku = True
        Me.BCs03r08pPohladavky.NezobrazovatNulu = False
        Me.BCs03r08pPohladavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r08pPohladavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r08pPohladavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r07bVyrobky
        '
        Me.BCs03r07bVyrobky.EnterIndex = 0
        Me.BCs03r07bVyrobky.EnterStop = False
        Me.BCs03r07bVyrobky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r07bVyrobky, "BCs03r07bVyrobky")
        Me.BCs03r07bVyrobky.MenuManager = Me.BarManagerEdit
        Me.BCs03r07bVyrobky.Name = "BCs03r07bVyrobky"
        Me.BCs03r07bVyrobky.NemenitDisabledColor = False
        Me.BCs03r07bVyrobky.NezobrazovatKalkulacku = True
        Me.BCs03r07bVyrobky.NezobrazovatNulu = False
        Me.BCs03r07bVyrobky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r07bVyrobky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r07bVyrobky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r07pVyrobky
        '
        Me.BCs03r07pVyrobky.EnterIndex = 0
        Me.BCs03r07pVyrobky.EnterStop = False
        Me.BCs03r07pVyrobky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r07pVyrobky, "BCs03r07pVyrobky")
        Me.BCs03r07pVyrobky.MenuManager = Me.BarManagerEdit
        Me.BCs03r07pVyrobky.Name = "BCs03r07pVyrobky"
        Me.BCs03r07pVyrobky.NemenitDisabledColor = False
        Me.BCs03r07pVyrobky.NezobrazovatKalkulacku = True
        Me.BCs03r07pVyrobky.NezobrazovatNulu = False
        Me.BCs03r07pVyrobky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r07pVyrobky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r07pVyrobky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r06bTovar
        '
        Me.BCs03r06bTovar.EnterIndex = 0
        Me.BCs03r06bTovar.EnterStop = False
        Me.BCs03r06bTovar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r06bTovar, "BCs03r06bTovar")
        Me.BCs03r06bTovar.MenuManager = Me.BarManagerEdit
        Me.BCs03r06bTovar.Name = "BCs03r06bTovar"
        Me.BCs03r06bTovar.NemenitDisabledColor = False
        Me.BCs03r06bTovar.NezobrazovatKalkulacku = True
        Me.BCs03r06bTovar.NezobrazovatNulu = False
        Me.BCs03r06bTovar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r06bTovar.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r06bTovar.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r06pTovar
        '
        Me.BCs03r06pTovar.EnterIndex = 0
        Me.BCs03r06pTovar.EnterStop = False
        Me.BCs03r06pTovar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r06pTovar, "BCs03r06pTovar")
        Me.BCs03r06pTovar.MenuManager = Me.BarManagerEdit
        Me.BCs03r06pTovar.Name = "BCs03r06pTovar"
        Me.BCs03r06pTovar.NemenitDisabledColor = False
        Me.BCs03r06pTovar.NezobrazovatKalkulacku = True
        Me.BCs03r06pTovar.NezobrazovatNulu = False
        Me.BCs03r06pTovar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r06pTovar.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r06pTovar.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r05bMaterial
        '
        Me.BCs03r05bMaterial.EnterIndex = 0
        Me.BCs03r05bMaterial.EnterStop = False
        Me.BCs03r05bMaterial.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r05bMaterial, "BCs03r05bMaterial")
        Me.BCs03r05bMaterial.MenuManager = Me.BarManagerEdit
        Me.BCs03r05bMaterial.Name = "BCs03r05bMaterial"
        Me.BCs03r05bMaterial.NemenitDisabledColor = False
        Me.BCs03r05bMaterial.NezobrazovatKalkulacku = True
        Me.BCs03r05bMaterial.NezobrazovatNulu = False
        Me.BCs03r05bMaterial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r05bMaterial.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r05bMaterial.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r05pMaterial
        '
        Me.BCs03r05pMaterial.EnterIndex = 0
        Me.BCs03r05pMaterial.EnterStop = False
        Me.BCs03r05pMaterial.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r05pMaterial, "BCs03r05pMaterial")
        Me.BCs03r05pMaterial.MenuManager = Me.BarManagerEdit
        Me.BCs03r05pMaterial.Name = "BCs03r05pMaterial"
        Me.BCs03r05pMaterial.NemenitDisabledColor = False
        Me.BCs03r05pMaterial.NezobrazovatKalkulacku = True
        Me.BCs03r05pMaterial.NezobrazovatNulu = False
        Me.BCs03r05pMaterial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r05pMaterial.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r05pMaterial.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r04bZasoby
        '
        Me.BCs03r04bZasoby.EnterIndex = 0
        Me.BCs03r04bZasoby.EnterStop = False
        Me.BCs03r04bZasoby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r04bZasoby, "BCs03r04bZasoby")
        Me.BCs03r04bZasoby.MenuManager = Me.BarManagerEdit
        Me.BCs03r04bZasoby.Name = "BCs03r04bZasoby"
        Me.BCs03r04bZasoby.NemenitDisabledColor = False
        Me.BCs03r04bZasoby.NezobrazovatKalkulacku = True
        Me.BCs03r04bZasoby.NezobrazovatNulu = False
        Me.BCs03r04bZasoby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r04bZasoby.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r04bZasoby.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r04pZasoby
        '
        Me.BCs03r04pZasoby.EnterIndex = 0
        Me.BCs03r04pZasoby.EnterStop = False
        Me.BCs03r04pZasoby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r04pZasoby, "BCs03r04pZasoby")
        Me.BCs03r04pZasoby.MenuManager = Me.BarManagerEdit
        Me.BCs03r04pZasoby.Name = "BCs03r04pZasoby"
        Me.BCs03r04pZasoby.NemenitDisabledColor = False
        Me.BCs03r04pZasoby.NezobrazovatKalkulacku = True
        Me.BCs03r04pZasoby.NezobrazovatNulu = False
        Me.BCs03r04pZasoby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r04pZasoby.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r04pZasoby.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r03bFinancny
        '
        Me.BCs03r03bFinancny.EnterIndex = 0
        Me.BCs03r03bFinancny.EnterStop = False
        Me.BCs03r03bFinancny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r03bFinancny, "BCs03r03bFinancny")
        Me.BCs03r03bFinancny.MenuManager = Me.BarManagerEdit
        Me.BCs03r03bFinancny.Name = "BCs03r03bFinancny"
        Me.BCs03r03bFinancny.NemenitDisabledColor = False
        Me.BCs03r03bFinancny.NezobrazovatKalkulacku = True
        Me.BCs03r03bFinancny.NezobrazovatNulu = False
        Me.BCs03r03bFinancny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r03bFinancny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r03bFinancny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r03pFinancny
        '
        Me.BCs03r03pFinancny.EnterIndex = 0
        Me.BCs03r03pFinancny.EnterStop = False
        Me.BCs03r03pFinancny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r03pFinancny, "BCs03r03pFinancny")
        Me.BCs03r03pFinancny.MenuManager = Me.BarManagerEdit
        Me.BCs03r03pFinancny.Name = "BCs03r03pFinancny"
        Me.BCs03r03pFinancny.NemenitDisabledColor = False
        Me.BCs03r03pFinancny.NezobrazovatKalkulacku = True
        Me.BCs03r03pFinancny.NezobrazovatNulu = False
        Me.BCs03r03pFinancny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r03pFinancny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r03pFinancny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r02bHmotny
        '
        Me.BCs03r02bHmotny.EnterIndex = 0
        Me.BCs03r02bHmotny.EnterStop = False
        Me.BCs03r02bHmotny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r02bHmotny, "BCs03r02bHmotny")
        Me.BCs03r02bHmotny.MenuManager = Me.BarManagerEdit
        Me.BCs03r02bHmotny.Name = "BCs03r02bHmotny"
        Me.BCs03r02bHmotny.NemenitDisabledColor = False
        Me.BCs03r02bHmotny.NezobrazovatKalkulacku = True
        Me.BCs03r02bHmotny.NezobrazovatNulu = False
        Me.BCs03r02bHmotny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r02bHmotny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r02bHmotny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r02pHmotny
        '
        Me.BCs03r02pHmotny.EnterIndex = 0
        Me.BCs03r02pHmotny.EnterStop = False
        Me.BCs03r02pHmotny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r02pHmotny, "BCs03r02pHmotny")
        Me.BCs03r02pHmotny.MenuManager = Me.BarManagerEdit
        Me.BCs03r02pHmotny.Name = "BCs03r02pHmotny"
        Me.BCs03r02pHmotny.NemenitDisabledColor = False
        Me.BCs03r02pHmotny.NezobrazovatKalkulacku = True
        Me.BCs03r02pHmotny.NezobrazovatNulu = False
        Me.BCs03r02pHmotny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r02pHmotny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r02pHmotny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r01bNehmotny
        '
        Me.BCs03r01bNehmotny.EnterIndex = 0
        Me.BCs03r01bNehmotny.EnterStop = False
        Me.BCs03r01bNehmotny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r01bNehmotny, "BCs03r01bNehmotny")
        Me.BCs03r01bNehmotny.MenuManager = Me.BarManagerEdit
        Me.BCs03r01bNehmotny.Name = "BCs03r01bNehmotny"
        Me.BCs03r01bNehmotny.NemenitDisabledColor = False
        Me.BCs03r01bNehmotny.NezobrazovatKalkulacku = True
        Me.BCs03r01bNehmotny.NezobrazovatNulu = False
        Me.BCs03r01bNehmotny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r01bNehmotny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r01bNehmotny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs03r01pNehmotny
        '
        Me.BCs03r01pNehmotny.EnterIndex = 0
        Me.BCs03r01pNehmotny.EnterStop = False
        Me.BCs03r01pNehmotny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r01pNehmotny, "BCs03r01pNehmotny")
        Me.BCs03r01pNehmotny.MenuManager = Me.BarManagerEdit
        Me.BCs03r01pNehmotny.Name = "BCs03r01pNehmotny"
        Me.BCs03r01pNehmotny.NemenitDisabledColor = False
        Me.BCs03r01pNehmotny.NezobrazovatKalkulacku = True
        Me.BCs03r01pNehmotny.NezobrazovatNulu = False
        Me.BCs03r01pNehmotny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r01pNehmotny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r01pNehmotny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs03ico
        '
        Me.BTs03ico.EnterIndex = 0
        Me.BTs03ico.EnterStop = False
        Me.BTs03ico.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs03ico, "BTs03ico")
        Me.BTs03ico.MenuManager = Me.BarManagerEdit
        Me.BTs03ico.Name = "BTs03ico"
        Me.BTs03ico.NoUpAndDown = True
        Me.BTs03ico.ReadOnlyKeepNormalColors = True
        '
        'BTs03DIC
        '
        Me.BTs03DIC.EnterIndex = 0
        Me.BTs03DIC.EnterStop = False
        Me.BTs03DIC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs03DIC, "BTs03DIC")
        Me.BTs03DIC.MenuManager = Me.BarManagerEdit
        Me.BTs03DIC.Name = "BTs03DIC"
        Me.BTs03DIC.NoUpAndDown = True
        Me.BTs03DIC.ReadOnlyKeepNormalColors = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.uzfo14_03
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'ButtonEditCestaNaUlozenieXML
        '
        Me.ButtonEditCestaNaUlozenieXML.EnterIndex = 0
        Me.ButtonEditCestaNaUlozenieXML.EnterStop = False
        Me.ButtonEditCestaNaUlozenieXML.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.ButtonEditCestaNaUlozenieXML, "ButtonEditCestaNaUlozenieXML")
        Me.ButtonEditCestaNaUlozenieXML.MenuManager = Me.BarManagerEdit
        Me.ButtonEditCestaNaUlozenieXML.Name = "ButtonEditCestaNaUlozenieXML"
        Me.ButtonEditCestaNaUlozenieXML.NoUpAndDown = True
        Me.ButtonEditCestaNaUlozenieXML.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditCestaNaUlozenieXML.StyleController = Me.BLayoutControl1
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r12rozdielPV)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r11vydavkyCelkom)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r10vydavky)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r09socFond)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r08poistne)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r07mzdy)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r06sluzby)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r05zasoby)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r04prijmyCelkom)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r03ostatnePrijmy)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r02predajVyrobkov)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02ICO)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r01predajTovaru)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02dic)
        Me.XtraScrollableControl2.Controls.Add(Me.PictureBox2)
        resources.ApplyResources(Me.XtraScrollableControl2, "XtraScrollableControl2")
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        '
        'BCs02r12rozdielPV
        '
        Me.BCs02r12rozdielPV.EnterIndex = 0
        Me.BCs02r12rozdielPV.EnterStop = False
        Me.BCs02r12rozdielPV.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r12rozdielPV, "BCs02r12rozdielPV")
        Me.BCs02r12rozdielPV.MenuManager = Me.BarManagerEdit
        Me.BCs02r12rozdielPV.Name = "BCs02r12rozdielPV"
        Me.BCs02r12rozdielPV.NemenitDisabledColor = False
        Me.BCs02r12rozdielPV.NezobrazovatKalkulacku = True
        Me.BCs02r12rozdielPV.NezobrazovatNulu = False
        Me.BCs02r12rozdielPV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r12rozdielPV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r12rozdielPV.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs02r11vydavkyCelkom
        '
        Me.BCs02r11vydavkyCelkom.EnterIndex = 0
        Me.BCs02r11vydavkyCelkom.EnterStop = False
        Me.BCs02r11vydavkyCelkom.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r11vydavkyCelkom, "BCs02r11vydavkyCelkom")
        Me.BCs02r11vydavkyCelkom.MenuManager = Me.BarManagerEdit
        Me.BCs02r11vydavkyCelkom.Name = "BCs02r11vydavkyCelkom"
        Me.BCs02r11vydavkyCelkom.NemenitDisabledColor = False
        Me.BCs02r11vydavkyCelkom.NezobrazovatKalkulacku = True
        Me.BCs02r11vydavkyCelkom.NezobrazovatNulu = False
        Me.BCs02r11vydavkyCelkom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r11vydavkyCelkom.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r11vydavkyCelkom.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs02r10vydavky
        '
        Me.BCs02r10vydavky.EnterIndex = 0
        Me.BCs02r10vydavky.EnterStop = False
        Me.BCs02r10vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r10vydavky, "BCs02r10vydavky")
        Me.BCs02r10vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs02r10vydavky.Name = "BCs02r10vydavky"
        Me.BCs02r10vydavky.NemenitDisabledColor = False
        Me.BCs02r10vydavky.NezobrazovatKalkulacku = True
        Me.BCs02r10vydavky.NezobrazovatNulu = False
        Me.BCs02r10vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r10vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r10vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs02r09socFond
        '
        Me.BCs02r09socFond.EnterIndex = 0
        Me.BCs02r09socFond.EnterStop = False
        Me.BCs02r09socFond.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r09socFond, "BCs02r09socFond")
        Me.BCs02r09socFond.MenuManager = Me.BarManagerEdit
        Me.BCs02r09socFond.Name = "BCs02r09socFond"
        Me.BCs02r09socFond.NemenitDisabledColor = False
        Me.BCs02r09socFond.NezobrazovatKalkulacku = True
        Me.BCs02r09socFond.NezobrazovatNulu = False
        Me.BCs02r09socFond.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r09socFond.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r09socFond.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs02r08poistne
        '
        Me.BCs02r08poistne.EnterIndex = 0
        Me.BCs02r08poistne.EnterStop = False
        Me.BCs02r08poistne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r08poistne, "BCs02r08poistne")
        Me.BCs02r08poistne.MenuManager = Me.BarManagerEdit
        Me.BCs02r08poistne.Name = "BCs02r08poistne"
        Me.BCs02r08poistne.NemenitDisabledColor = False
        Me.BCs02r08poistne.NezobrazovatKalkulacku = True
        Me.BCs02r08poistne.NezobrazovatNulu = False
        Me.BCs02r08poistne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r08poistne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r08poistne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs02r07mzdy
        '
        Me.BCs02r07mzdy.EnterIndex = 0
        Me.BCs02r07mzdy.EnterStop = False
        Me.BCs02r07mzdy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r07mzdy, "BCs02r07mzdy")
        Me.BCs02r07mzdy.MenuManager = Me.BarManagerEdit
        Me.BCs02r07mzdy.Name = "BCs02r07mzdy"
        Me.BCs02r07mzdy.NemenitDisabledColor = False
        Me.BCs02r07mzdy.NezobrazovatKalkulacku = True
        Me.BCs02r07mzdy.NezobrazovatNulu = False
        Me.BCs02r07mzdy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r07mzdy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r07mzdy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs02r06sluzby
        '
        Me.BCs02r06sluzby.EnterIndex = 0
        Me.BCs02r06sluzby.EnterStop = False
        Me.BCs02r06sluzby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r06sluzby, "BCs02r06sluzby")
        Me.BCs02r06sluzby.MenuManager = Me.BarManagerEdit
        Me.BCs02r06sluzby.Name = "BCs02r06sluzby"
        Me.BCs02r06sluzby.NemenitDisabledColor = False
        Me.BCs02r06sluzby.NezobrazovatKalkulacku = True
        Me.BCs02r06sluzby.NezobrazovatNulu = False
        Me.BCs02r06sluzby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r06sluzby.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r06sluzby.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs02r05zasoby
        '
        Me.BCs02r05zasoby.EnterIndex = 0
        Me.BCs02r05zasoby.EnterStop = False
        Me.BCs02r05zasoby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r05zasoby, "BCs02r05zasoby")
        Me.BCs02r05zasoby.MenuManager = Me.BarManagerEdit
        Me.BCs02r05zasoby.Name = "BCs02r05zasoby"
        Me.BCs02r05zasoby.NemenitDisabledColor = False
        Me.BCs02r05zasoby.NezobrazovatKalkulacku = True
        Me.BCs02r05zasoby.NezobrazovatNulu = False
        Me.BCs02r05zasoby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r05zasoby.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r05zasoby.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs02r04prijmyCelkom
        '
        Me.BCs02r04prijmyCelkom.EnterIndex = 0
        Me.BCs02r04prijmyCelkom.EnterStop = False
        Me.BCs02r04prijmyCelkom.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r04prijmyCelkom, "BCs02r04prijmyCelkom")
        Me.BCs02r04prijmyCelkom.MenuManager = Me.BarManagerEdit
        Me.BCs02r04prijmyCelkom.Name = "BCs02r04prijmyCelkom"
        Me.BCs02r04prijmyCelkom.NemenitDisabledColor = False
        Me.BCs02r04prijmyCelkom.NezobrazovatKalkulacku = True
        Me.BCs02r04prijmyCelkom.NezobrazovatNulu = False
        Me.BCs02r04prijmyCelkom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r04prijmyCelkom.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r04prijmyCelkom.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs02r03ostatnePrijmy
        '
        Me.BCs02r03ostatnePrijmy.EnterIndex = 0
        Me.BCs02r03ostatnePrijmy.EnterStop = False
        Me.BCs02r03ostatnePrijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r03ostatnePrijmy, "BCs02r03ostatnePrijmy")
        Me.BCs02r03ostatnePrijmy.MenuManager = Me.BarManagerEdit
        Me.BCs02r03ostatnePrijmy.Name = "BCs02r03ostatnePrijmy"
        Me.BCs02r03ostatnePrijmy.NemenitDisabledColor = False
        Me.BCs02r03ostatnePrijmy.NezobrazovatKalkulacku = True
        Me.BCs02r03ostatnePrijmy.NezobrazovatNulu = False
        Me.BCs02r03ostatnePrijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r03ostatnePrijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r03ostatnePrijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs02r02predajVyrobkov
        '
        Me.BCs02r02predajVyrobkov.EnterIndex = 0
        Me.BCs02r02predajVyrobkov.EnterStop = False
        Me.BCs02r02predajVyrobkov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r02predajVyrobkov, "BCs02r02predajVyrobkov")
        Me.BCs02r02predajVyrobkov.MenuManager = Me.BarManagerEdit
        Me.BCs02r02predajVyrobkov.Name = "BCs02r02predajVyrobkov"
        Me.BCs02r02predajVyrobkov.NemenitDisabledColor = False
        Me.BCs02r02predajVyrobkov.NezobrazovatKalkulacku = True
        Me.BCs02r02predajVyrobkov.NezobrazovatNulu = False
        Me.BCs02r02predajVyrobkov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r02predajVyrobkov.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r02predajVyrobkov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs02ICO
        '
        Me.BTs02ICO.EnterIndex = 0
        Me.BTs02ICO.EnterStop = False
        Me.BTs02ICO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02ICO, "BTs02ICO")
        Me.BTs02ICO.MenuManager = Me.BarManagerEdit
        Me.BTs02ICO.Name = "BTs02ICO"
        Me.BTs02ICO.NoUpAndDown = True
        Me.BTs02ICO.ReadOnlyKeepNormalColors = True
        '
        'BCs02r01predajTovaru
        '
        Me.BCs02r01predajTovaru.EnterIndex = 0
        Me.BCs02r01predajTovaru.EnterStop = False
        Me.BCs02r01predajTovaru.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r01predajTovaru, "BCs02r01predajTovaru")
        Me.BCs02r01predajTovaru.MenuManager = Me.BarManagerEdit
        Me.BCs02r01predajTovaru.Name = "BCs02r01predajTovaru"
        Me.BCs02r01predajTovaru.NemenitDisabledColor = False
        Me.BCs02r01predajTovaru.NezobrazovatKalkulacku = True
        Me.BCs02r01predajTovaru.NezobrazovatNulu = False
        Me.BCs02r01predajTovaru.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r01predajTovaru.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r01predajTovaru.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs02dic
        '
        Me.BTs02dic.EnterIndex = 0
        Me.BTs02dic.EnterStop = False
        Me.BTs02dic.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02dic, "BTs02dic")
        Me.BTs02dic.MenuManager = Me.BarManagerEdit
        Me.BTs02dic.Name = "BTs02dic"
        Me.BTs02dic.NoUpAndDown = True
        Me.BTs02dic.ReadOnlyKeepNormalColors = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.uzfo14_02
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.BDs01DatumZostavena)
        Me.XtraScrollableControl1.Controls.Add(Me.BTrokDOp)
        Me.XtraScrollableControl1.Controls.Add(Me.BTmesDOp)
        Me.XtraScrollableControl1.Controls.Add(Me.BTrokODp)
        Me.XtraScrollableControl1.Controls.Add(Me.BTmesODp)
        Me.XtraScrollableControl1.Controls.Add(Me.BTrokDO)
        Me.XtraScrollableControl1.Controls.Add(Me.BTmesDO)
        Me.XtraScrollableControl1.Controls.Add(Me.BTrokOD)
        Me.XtraScrollableControl1.Controls.Add(Me.BTMesOD)
        Me.XtraScrollableControl1.Controls.Add(Me.BTS01ico)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01Nazov)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r28email)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r27telefon)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01R09psc)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01R08supisneCislo)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r10obecDanovnika)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r07ulica)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditS01R03SkNaceStr)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditRokPriznania)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditDruhDPdod)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditDruhDPopr)
        Me.XtraScrollableControl1.Controls.Add(Me.BDateEditDatumPriznaniaDodat)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditS01R01DIC)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditDruhDP1)
        Me.XtraScrollableControl1.Controls.Add(Me.PictureBox1)
        resources.ApplyResources(Me.XtraScrollableControl1, "XtraScrollableControl1")
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        '
        'BDs01DatumZostavena
        '
        resources.ApplyResources(Me.BDs01DatumZostavena, "BDs01DatumZostavena")
        Me.BDs01DatumZostavena.EnterIndex = 0
        Me.BDs01DatumZostavena.EnterStop = False
        Me.BDs01DatumZostavena.HodnotaAutomatickyPamatat = False
        Me.BDs01DatumZostavena.MenuManager = Me.BarManagerEdit
        Me.BDs01DatumZostavena.Name = "BDs01DatumZostavena"
        Me.BDs01DatumZostavena.NoUpAndDown = True
        Me.BDs01DatumZostavena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs01DatumZostavena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs01DatumZostavena.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs01DatumZostavena.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs01DatumZostavena.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs01DatumZostavena.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BTrokDOp
        '
        Me.BTrokDOp.EnterIndex = 0
        Me.BTrokDOp.EnterStop = False
        Me.BTrokDOp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTrokDOp, "BTrokDOp")
        Me.BTrokDOp.MenuManager = Me.BarManagerEdit
        Me.BTrokDOp.Name = "BTrokDOp"
        Me.BTrokDOp.NoUpAndDown = True
        CType(Me.BTrokDOp.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = True
        Me.BTrokDOp.ReadOnlyKeepNormalColors = True
        '
        'BTmesDOp
        '
        Me.BTmesDOp.EnterIndex = 0
        Me.BTmesDOp.EnterStop = False
        Me.BTmesDOp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTmesDOp, "BTmesDOp")
        Me.BTmesDOp.MenuManager = Me.BarManagerEdit
        Me.BTmesDOp.Name = "BTmesDOp"
        Me.BTmesDOp.NoUpAndDown = True
        Me.BTmesDOp.ReadOnlyKeepNormalColors = True
        '
        'BTrokODp
        '
        Me.BTrokODp.EnterIndex = 0
        Me.BTrokODp.EnterStop = False
        Me.BTrokODp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTrokODp, "BTrokODp")
        Me.BTrokODp.MenuManager = Me.BarManagerEdit
        Me.BTrokODp.Name = "BTrokODp"
        Me.BTrokODp.NoUpAndDown = True
        CType(Me.BTrokODp.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = True
        Me.BTrokODp.ReadOnlyKeepNormalColors = True
        '
        'BTmesODp
        '
        Me.BTmesODp.EnterIndex = 0
        Me.BTmesODp.EnterStop = False
        Me.BTmesODp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTmesODp, "BTmesODp")
        Me.BTmesODp.MenuManager = Me.BarManagerEdit
        Me.BTmesODp.Name = "BTmesODp"
        Me.BTmesODp.NoUpAndDown = True
        Me.BTmesODp.ReadOnlyKeepNormalColors = True
        '
        'BTrokDO
        '
        Me.BTrokDO.EnterIndex = 0
        Me.BTrokDO.EnterStop = False
        Me.BTrokDO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTrokDO, "BTrokDO")
        Me.BTrokDO.MenuManager = Me.BarManagerEdit
        Me.BTrokDO.Name = "BTrokDO"
        Me.BTrokDO.NoUpAndDown = True
        CType(Me.BTrokDO.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = True
        Me.BTrokDO.ReadOnlyKeepNormalColors = True
        '
        'BTmesDO
        '
        Me.BTmesDO.EnterIndex = 0
        Me.BTmesDO.EnterStop = False
        Me.BTmesDO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTmesDO, "BTmesDO")
        Me.BTmesDO.MenuManager = Me.BarManagerEdit
        Me.BTmesDO.Name = "BTmesDO"
        Me.BTmesDO.NoUpAndDown = True
        Me.BTmesDO.ReadOnlyKeepNormalColors = True
        '
        'BTrokOD
        '
        Me.BTrokOD.EnterIndex = 0
        Me.BTrokOD.EnterStop = False
        Me.BTrokOD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTrokOD, "BTrokOD")
        Me.BTrokOD.MenuManager = Me.BarManagerEdit
        Me.BTrokOD.Name = "BTrokOD"
        Me.BTrokOD.NoUpAndDown = True
        CType(Me.BTrokOD.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = True
        Me.BTrokOD.ReadOnlyKeepNormalColors = True
        '
        'BTMesOD
        '
        Me.BTMesOD.EnterIndex = 0
        Me.BTMesOD.EnterStop = False
        Me.BTMesOD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTMesOD, "BTMesOD")
        Me.BTMesOD.MenuManager = Me.BarManagerEdit
        Me.BTMesOD.Name = "BTMesOD"
        Me.BTMesOD.NoUpAndDown = True
        Me.BTMesOD.ReadOnlyKeepNormalColors = True
        '
        'BTS01ico
        '
        Me.BTS01ico.EnterIndex = 0
        Me.BTS01ico.EnterStop = False
        Me.BTS01ico.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTS01ico, "BTS01ico")
        Me.BTS01ico.MenuManager = Me.BarManagerEdit
        Me.BTS01ico.Name = "BTS01ico"
        Me.BTS01ico.NoUpAndDown = True
        Me.BTS01ico.ReadOnlyKeepNormalColors = True
        '
        'BTs01Nazov
        '
        Me.BTs01Nazov.EnterIndex = 0
        Me.BTs01Nazov.EnterStop = False
        Me.BTs01Nazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01Nazov, "BTs01Nazov")
        Me.BTs01Nazov.MenuManager = Me.BarManagerEdit
        Me.BTs01Nazov.Name = "BTs01Nazov"
        Me.BTs01Nazov.NoUpAndDown = True
        Me.BTs01Nazov.ReadOnlyKeepNormalColors = True
        '
        'BTs01r28email
        '
        Me.BTs01r28email.EnterIndex = 0
        Me.BTs01r28email.EnterStop = False
        Me.BTs01r28email.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r28email, "BTs01r28email")
        Me.BTs01r28email.MenuManager = Me.BarManagerEdit
        Me.BTs01r28email.Name = "BTs01r28email"
        Me.BTs01r28email.NoUpAndDown = True
        Me.BTs01r28email.ReadOnlyKeepNormalColors = True
        '
        'BTs01r27telefon
        '
        Me.BTs01r27telefon.EnterIndex = 0
        Me.BTs01r27telefon.EnterStop = False
        Me.BTs01r27telefon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r27telefon, "BTs01r27telefon")
        Me.BTs01r27telefon.MenuManager = Me.BarManagerEdit
        Me.BTs01r27telefon.Name = "BTs01r27telefon"
        Me.BTs01r27telefon.NoUpAndDown = True
        Me.BTs01r27telefon.ReadOnlyKeepNormalColors = True
        '
        'BTs01R09psc
        '
        Me.BTs01R09psc.EnterIndex = 0
        Me.BTs01R09psc.EnterStop = False
        Me.BTs01R09psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01R09psc, "BTs01R09psc")
        Me.BTs01R09psc.MenuManager = Me.BarManagerEdit
        Me.BTs01R09psc.Name = "BTs01R09psc"
        Me.BTs01R09psc.NoUpAndDown = True
        Me.BTs01R09psc.ReadOnlyKeepNormalColors = True
        '
        'BTs01R08supisneCislo
        '
        Me.BTs01R08supisneCislo.EnterIndex = 0
        Me.BTs01R08supisneCislo.EnterStop = False
        Me.BTs01R08supisneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01R08supisneCislo, "BTs01R08supisneCislo")
        Me.BTs01R08supisneCislo.MenuManager = Me.BarManagerEdit
        Me.BTs01R08supisneCislo.Name = "BTs01R08supisneCislo"
        Me.BTs01R08supisneCislo.NoUpAndDown = True
        Me.BTs01R08supisneCislo.ReadOnlyKeepNormalColors = True
        '
        'BTs01r10obecDanovnika
        '
        Me.BTs01r10obecDanovnika.EnterIndex = 0
        Me.BTs01r10obecDanovnika.EnterStop = False
        Me.BTs01r10obecDanovnika.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r10obecDanovnika, "BTs01r10obecDanovnika")
        Me.BTs01r10obecDanovnika.MenuManager = Me.BarManagerEdit
        Me.BTs01r10obecDanovnika.Name = "BTs01r10obecDanovnika"
        Me.BTs01r10obecDanovnika.NoUpAndDown = True
        Me.BTs01r10obecDanovnika.ReadOnlyKeepNormalColors = True
        '
        'BTs01r07ulica
        '
        Me.BTs01r07ulica.EnterIndex = 0
        Me.BTs01r07ulica.EnterStop = False
        Me.BTs01r07ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r07ulica, "BTs01r07ulica")
        Me.BTs01r07ulica.MenuManager = Me.BarManagerEdit
        Me.BTs01r07ulica.Name = "BTs01r07ulica"
        Me.BTs01r07ulica.NoUpAndDown = True
        Me.BTs01r07ulica.ReadOnlyKeepNormalColors = True
        '
        'BTextEditS01R03SkNaceStr
        '
        Me.BTextEditS01R03SkNaceStr.EnterIndex = 0
        Me.BTextEditS01R03SkNaceStr.EnterStop = False
        Me.BTextEditS01R03SkNaceStr.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditS01R03SkNaceStr, "BTextEditS01R03SkNaceStr")
        Me.BTextEditS01R03SkNaceStr.MenuManager = Me.BarManagerEdit
        Me.BTextEditS01R03SkNaceStr.Name = "BTextEditS01R03SkNaceStr"
        Me.BTextEditS01R03SkNaceStr.NoUpAndDown = True
        Me.BTextEditS01R03SkNaceStr.ReadOnlyKeepNormalColors = True
        '
        'BTextEditRokPriznania
        '
        Me.BTextEditRokPriznania.EnterIndex = 0
        Me.BTextEditRokPriznania.EnterStop = False
        Me.BTextEditRokPriznania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRokPriznania, "BTextEditRokPriznania")
        Me.BTextEditRokPriznania.MenuManager = Me.BarManagerEdit
        Me.BTextEditRokPriznania.Name = "BTextEditRokPriznania"
        Me.BTextEditRokPriznania.NoUpAndDown = True
        Me.BTextEditRokPriznania.ReadOnlyKeepNormalColors = True
        '
        'BCheckEditDruhDPdod
        '
        Me.BCheckEditDruhDPdod.EnterIndex = 0
        Me.BCheckEditDruhDPdod.EnterStop = False
        Me.BCheckEditDruhDPdod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDruhDPdod, "BCheckEditDruhDPdod")
        Me.BCheckEditDruhDPdod.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDruhDPdod.Name = "BCheckEditDruhDPdod"
        Me.BCheckEditDruhDPdod.Properties.Caption = resources.GetString("BCheckEditDruhDPdod.Properties.Caption")
        '
        'BCheckEditDruhDPopr
        '
        Me.BCheckEditDruhDPopr.EnterIndex = 0
        Me.BCheckEditDruhDPopr.EnterStop = False
        Me.BCheckEditDruhDPopr.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDruhDPopr, "BCheckEditDruhDPopr")
        Me.BCheckEditDruhDPopr.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDruhDPopr.Name = "BCheckEditDruhDPopr"
        Me.BCheckEditDruhDPopr.Properties.Caption = resources.GetString("BCheckEditDruhDPopr.Properties.Caption")
        '
        'BDateEditDatumPriznaniaDodat
        '
        resources.ApplyResources(Me.BDateEditDatumPriznaniaDodat, "BDateEditDatumPriznaniaDodat")
        Me.BDateEditDatumPriznaniaDodat.EnterIndex = 0
        Me.BDateEditDatumPriznaniaDodat.EnterStop = False
        Me.BDateEditDatumPriznaniaDodat.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumPriznaniaDodat.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumPriznaniaDodat.Name = "BDateEditDatumPriznaniaDodat"
        Me.BDateEditDatumPriznaniaDodat.NoUpAndDown = True
        Me.BDateEditDatumPriznaniaDodat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPriznaniaDodat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPriznaniaDodat.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPriznaniaDodat.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPriznaniaDodat.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumPriznaniaDodat.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BTextEditS01R01DIC
        '
        Me.BTextEditS01R01DIC.EnterIndex = 0
        Me.BTextEditS01R01DIC.EnterStop = False
        Me.BTextEditS01R01DIC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditS01R01DIC, "BTextEditS01R01DIC")
        Me.BTextEditS01R01DIC.MenuManager = Me.BarManagerEdit
        Me.BTextEditS01R01DIC.Name = "BTextEditS01R01DIC"
        Me.BTextEditS01R01DIC.NoUpAndDown = True
        Me.BTextEditS01R01DIC.ReadOnlyKeepNormalColors = True
        '
        'BCheckEditDruhDP1
        '
        Me.BCheckEditDruhDP1.EnterIndex = 0
        Me.BCheckEditDruhDP1.EnterStop = False
        Me.BCheckEditDruhDP1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDruhDP1, "BCheckEditDruhDP1")
        Me.BCheckEditDruhDP1.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDruhDP1.Name = "BCheckEditDruhDP1"
        Me.BCheckEditDruhDP1.Properties.Caption = resources.GetString("BCheckEditDruhDP1.Properties.Caption")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.uzfo14_01
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'BCheckEditZamknuty
        '
        Me.BCheckEditZamknuty.EnterIndex = 0
        Me.BCheckEditZamknuty.EnterStop = False
        Me.BCheckEditZamknuty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZamknuty, "BCheckEditZamknuty")
        Me.BCheckEditZamknuty.Name = "BCheckEditZamknuty"
        Me.BCheckEditZamknuty.Properties.Caption = resources.GetString("BCheckEditZamknuty.Properties.Caption")
        Me.BCheckEditZamknuty.StyleController = Me.BLayoutControl1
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
        CType(Me.BTextEditPopis.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(775, 659)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(755, 639)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.Strana1, Me.Strana2, Me.Strana4})
        '
        'Strana1
        '
        Me.Strana1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Strana1.Location = New System.Drawing.Point(0, 0)
        Me.Strana1.Name = "Strana1"
        Me.Strana1.Size = New System.Drawing.Size(731, 592)
        resources.ApplyResources(Me.Strana1, "Strana1")
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.XtraScrollableControl1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(731, 592)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SimpleLabelItem1, Me.LayoutControlItem6, Me.BLayoutControlItem17})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(731, 592)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(731, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(143, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 48)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(731, 28)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(70, 13)
        Me.SimpleLabelItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditZamknuty
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(731, 516)
        Me.LayoutControlItem6.TextVisible = False
        Me.LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.ButtonEditCestaNaUlozenieXML
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(731, 24)
        resources.ApplyResources(Me.BLayoutControlItem17, "BLayoutControlItem17")
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(143, 13)
        '
        'Strana2
        '
        Me.Strana2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2})
        Me.Strana2.Location = New System.Drawing.Point(0, 0)
        Me.Strana2.Name = "Strana2"
        Me.Strana2.Size = New System.Drawing.Size(731, 592)
        resources.ApplyResources(Me.Strana2, "Strana2")
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.XtraScrollableControl2
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(731, 592)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'Strana4
        '
        Me.Strana4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3})
        Me.Strana4.Location = New System.Drawing.Point(0, 0)
        Me.Strana4.Name = "Strana4"
        Me.Strana4.Size = New System.Drawing.Size(731, 592)
        resources.ApplyResources(Me.Strana4, "Strana4")
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.XtraScrollableControl3
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(731, 592)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BarButtonItemNapocetzHK
        '
        resources.ApplyResources(Me.BarButtonItemNapocetzHK, "BarButtonItemNapocetzHK")
        Me.BarButtonItemNapocetzHK.Id = 19
        Me.BarButtonItemNapocetzHK.ImageOptions.Image = My.Resources.Resources.autosum_16x16
        Me.BarButtonItemNapocetzHK.Name = "BarButtonItemNapocetzHK"
        '
        'BarButtonItemNapocetVlOrg
        '
        resources.ApplyResources(Me.BarButtonItemNapocetVlOrg, "BarButtonItemNapocetVlOrg")
        Me.BarButtonItemNapocetVlOrg.Id = 20
        Me.BarButtonItemNapocetVlOrg.ImageOptions.Image = My.Resources.Resources.BO_Organization
        Me.BarButtonItemNapocetVlOrg.Name = "BarButtonItemNapocetVlOrg"
        '
        'EditUctZavVykazJU
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditUctZavVykazJU"
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.PerformLayout()
        CType(Me.BCs03r21bRozdielMZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r21pRozdielMZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r20bZavazky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r20pZavazky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r19bOpravne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r19pOpravne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r18bUvery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r18pUvery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r17bZavazky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r17pZavazky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r16bRezervy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r16pRezervy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r15bMajetok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r15pMajetok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r14bOpravne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r14pOpravne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r13bPriebezne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r13pPriebezne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r12bKratky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r12pKratky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r11bBanky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r11pBanky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r10bPeniaze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r10pPeniaze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r09bKratky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r09pKratky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r08bPohladavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r08pPohladavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r07bVyrobky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r07pVyrobky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r06bTovar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r06pTovar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r05bMaterial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r05pMaterial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r04bZasoby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r04pZasoby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r03bFinancny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r03pFinancny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r02bHmotny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r02pHmotny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r01bNehmotny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs03r01pNehmotny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs03ico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs03DIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditCestaNaUlozenieXML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.PerformLayout()
        CType(Me.BCs02r12rozdielPV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs02r11vydavkyCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs02r10vydavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs02r09socFond.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs02r08poistne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs02r07mzdy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs02r06sluzby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs02r05zasoby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs02r04prijmyCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs02r03ostatnePrijmy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs02r02predajVyrobkov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs02ICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCs02r01predajTovaru.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs02dic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.BDs01DatumZostavena.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDs01DatumZostavena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTrokDOp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTmesDOp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTrokODp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTmesODp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTrokDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTmesDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTrokOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTMesOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTS01ico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs01Nazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs01r28email.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs01r27telefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs01R09psc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs01R08supisneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs01r10obecDanovnika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTs01r07ulica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditS01R03SkNaceStr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRokPriznania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDruhDPdod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDruhDPopr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPriznaniaDodat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPriznaniaDodat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditS01R01DIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDruhDP1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZamknuty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Strana1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Strana2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Strana4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
