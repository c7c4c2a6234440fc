Namespace EcoSun.Win.Pu
Partial Class EditDmvVykaz_2025
    Inherits Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDmvVykaz_2025))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.BCheckEditZiadamPreplatok = New Fw.Win.bCheckEdit()
        Me.BCheckEditNaUcet = New Fw.Win.bCheckEdit()
        Me.BCheckEditPostPoukazka = New Fw.Win.bCheckEdit()
        Me.BDateEditDatumVyhlasenia = New Fw.Win.bDateEdit()
        Me.BDateEditDatumPreplatku = New Fw.Win.bDateEdit()
        Me.BTextEditBankaIban = New Fw.Win.bTextEdit()
        Me.BTextEditBankaKod = New Fw.Win.bTextEdit()
        Me.BTextEditBankaUcet = New Fw.Win.bTextEdit()
        Me.BCalcEditB45Pocetstran3 = New Fw.Win.bCalcEdit()
        Me.BCalcEditB44DanDP = New Fw.Win.bCalcEdit()
        Me.BCalcEditB43CelkovaDanDP = New Fw.Win.bCalcEdit()
        Me.BCalcEditB42PocetVozidielDP = New Fw.Win.bCalcEdit()
        Me.BCalcEditB41PocetStran3 = New Fw.Win.bCalcEdit()
        Me.BCalcEditB40PredpokladanaDan = New Fw.Win.bCalcEdit()
        Me.BCalcEditB39Preplatok = New Fw.Win.bCalcEdit()
        Me.BCalcEditB38DanNaUhradu = New Fw.Win.bCalcEdit()
        Me.BCalcEditB37ZaplatenePreddavky = New Fw.Win.bCalcEdit()
        Me.BCalcEditB36CelkovaDan = New Fw.Win.bCalcEdit()
        Me.BCalcEditB35PocetVozidiel = New Fw.Win.bCalcEdit()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.BCheckEditPodavaNastupca = New Fw.Win.bCheckEdit()
        Me.BCheckEditPodavaStatutar = New Fw.Win.bCheckEdit()
        Me.BCheckEditPodavaLikvidator = New Fw.Win.bCheckEdit()
        Me.BCheckEditPodavaSpravca = New Fw.Win.bCheckEdit()
        Me.BCheckEditPodavaDedic = New Fw.Win.bCheckEdit()
        Me.BCheckEditPodavaZastupca = New Fw.Win.bCheckEdit()
        Me.BDateEditB25DatumNarodenia = New Fw.Win.bDateEdit()
        Me.BTextEditB34TelefCislo = New Fw.Win.bTextEdit()
        Me.BTextEditB33TelefCislo = New Fw.Win.bTextEdit()
        Me.BTextEditB31Obec = New Fw.Win.bTextEdit()
        Me.BTextEditB30PSC = New Fw.Win.bTextEdit()
        Me.BTextEditB32Stat = New Fw.Win.bTextEdit()
        Me.BTextEditB29SupisneCislo = New Fw.Win.bTextEdit()
        Me.BTextEditB28Ulica = New Fw.Win.bTextEdit()
        Me.BTextEditB27ObchodneMeno = New Fw.Win.bTextEdit()
        Me.BTextEditB24RodneCisloZa = New Fw.Win.bTextEdit()
        Me.BTextEditB24RodneCisloPred = New Fw.Win.bTextEdit()
        Me.BTextEditB23TitulZa = New Fw.Win.bTextEdit()
        Me.BTextEditB26Dic = New Fw.Win.bTextEdit()
        Me.BTextEditB23TitulPred = New Fw.Win.bTextEdit()
        Me.BTextEditB22Meno = New Fw.Win.bTextEdit()
        Me.BTextEditB21Priezvisko = New Fw.Win.bTextEdit()
        Me.BTextEditB20email = New Fw.Win.bTextEdit()
        Me.BTextEditB19TelefCislo = New Fw.Win.bTextEdit()
        Me.BTextEditB18Obec = New Fw.Win.bTextEdit()
        Me.BTextEditB17PSC = New Fw.Win.bTextEdit()
        Me.BTextEditB16SupisneCislo = New Fw.Win.bTextEdit()
        Me.BTextEditB15Ulica = New Fw.Win.bTextEdit()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.BCheckEditDruhDPdodatocne = New Fw.Win.bCheckEdit()
        Me.BCheckEditDruhDPopravne = New Fw.Win.bCheckEdit()
        Me.BCheckEditDruhDPpriznanie = New Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditParagraf9 = New Fw.Win.bImageComboBoxEdit()
        Me.BTextEditB14email = New Fw.Win.bTextEdit()
        Me.BTextEditB13TelefCislo = New Fw.Win.bTextEdit()
        Me.BTextEditB11Obec = New Fw.Win.bTextEdit()
        Me.BTextEditB10PSC = New Fw.Win.bTextEdit()
        Me.BTextEditB09SupisneCislo = New Fw.Win.bTextEdit()
        Me.BTextEditB08Ulica = New Fw.Win.bTextEdit()
        Me.BTextEditB07ObchodneMeno = New Fw.Win.bTextEdit()
        Me.BTextEditB06ObchodneMeno = New Fw.Win.bTextEdit()
        Me.BTextEditB05TitulZa = New Fw.Win.bTextEdit()
        Me.BTextEditB05TitulPred = New Fw.Win.bTextEdit()
        Me.BTextEditB04Meno = New Fw.Win.bTextEdit()
        Me.BTextEditB03Priezvisko = New Fw.Win.bTextEdit()
        Me.BTextEditB01DIC = New Fw.Win.bTextEdit()
        Me.BDateEditDatumDpDodatocne = New Fw.Win.bDateEdit()
        Me.BDateEditDatumDpDo = New Fw.Win.bDateEdit()
        Me.BDateEditDatumDpOd = New Fw.Win.bDateEdit()
        Me.BCheckEditB01ZO = New Fw.Win.bCheckEdit()
        Me.BCheckEditB01PO = New Fw.Win.bCheckEdit()
        Me.BCheckEditB01FO = New Fw.Win.bCheckEdit()
        Me.BDateEditB02DatumNarodenia = New Fw.Win.bDateEdit()
        Me.BTextEditB12Stat = New Fw.Win.bTextEdit()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.BCheckEditZamknuty = New Fw.Win.bCheckEdit()
        Me.BTextEditPopis = New Fw.Win.bTextEdit()
        Me.ButtonEditCestaNaUlozenieXML = New Fw.Win.bButtonEdit()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.BTabbedGroup1 = New Fw.Win.bTabbedGroup()
        Me.Strana4 = New Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.LayCestanaUlozenieDanPrehladov = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem6 = New Fw.Win.bLayoutControlItem()
        Me.Strana1 = New Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.Strana2 = New Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.BCheckEditZiadamPreplatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNaUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPostPoukazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyhlasenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyhlasenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPreplatku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPreplatku.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditBankaIban.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditBankaKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditBankaUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditB45Pocetstran3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditB44DanDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditB43CelkovaDanDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditB42PocetVozidielDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditB41PocetStran3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditB40PredpokladanaDan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditB39Preplatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditB38DanNaUhradu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditB37ZaplatenePreddavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditB36CelkovaDan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditB35PocetVozidiel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.BCheckEditPodavaNastupca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPodavaStatutar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPodavaLikvidator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPodavaSpravca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPodavaDedic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPodavaZastupca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditB25DatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditB25DatumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB34TelefCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB33TelefCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB31Obec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB30PSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB32Stat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB29SupisneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB28Ulica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB27ObchodneMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB24RodneCisloZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB24RodneCisloPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB23TitulZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB26Dic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB23TitulPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB22Meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB21Priezvisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB20email.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB19TelefCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB18Obec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB17PSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB16SupisneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB15Ulica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.BCheckEditDruhDPdodatocne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDruhDPopravne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDruhDPpriznanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditParagraf9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB14email.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB13TelefCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB11Obec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB10PSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB09SupisneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB08Ulica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB07ObchodneMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB06ObchodneMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB05TitulZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB05TitulPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB04Meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB03Priezvisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB01DIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDpDodatocne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDpDodatocne.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDpDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDpDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDpOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDpOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditB01ZO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditB01PO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditB01FO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditB02DatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditB02DatumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditB12Stat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZamknuty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEditCestaNaUlozenieXML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Strana4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayCestanaUlozenieDanPrehladov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Strana1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Strana2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl2)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZamknuty)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.ButtonEditCestaNaUlozenieXML)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(925, 250, 426, 486))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Controls.Add(Me.BCheckEditZiadamPreplatok)
        Me.XtraScrollableControl3.Controls.Add(Me.BCheckEditNaUcet)
        Me.XtraScrollableControl3.Controls.Add(Me.BCheckEditPostPoukazka)
        Me.XtraScrollableControl3.Controls.Add(Me.BDateEditDatumVyhlasenia)
        Me.XtraScrollableControl3.Controls.Add(Me.BDateEditDatumPreplatku)
        Me.XtraScrollableControl3.Controls.Add(Me.BTextEditBankaIban)
        Me.XtraScrollableControl3.Controls.Add(Me.BTextEditBankaKod)
        Me.XtraScrollableControl3.Controls.Add(Me.BTextEditBankaUcet)
        Me.XtraScrollableControl3.Controls.Add(Me.BCalcEditB45Pocetstran3)
        Me.XtraScrollableControl3.Controls.Add(Me.BCalcEditB44DanDP)
        Me.XtraScrollableControl3.Controls.Add(Me.BCalcEditB43CelkovaDanDP)
        Me.XtraScrollableControl3.Controls.Add(Me.BCalcEditB42PocetVozidielDP)
        Me.XtraScrollableControl3.Controls.Add(Me.BCalcEditB41PocetStran3)
        Me.XtraScrollableControl3.Controls.Add(Me.BCalcEditB40PredpokladanaDan)
        Me.XtraScrollableControl3.Controls.Add(Me.BCalcEditB39Preplatok)
        Me.XtraScrollableControl3.Controls.Add(Me.BCalcEditB38DanNaUhradu)
        Me.XtraScrollableControl3.Controls.Add(Me.BCalcEditB37ZaplatenePreddavky)
        Me.XtraScrollableControl3.Controls.Add(Me.BCalcEditB36CelkovaDan)
        Me.XtraScrollableControl3.Controls.Add(Me.BCalcEditB35PocetVozidiel)
        Me.XtraScrollableControl3.Controls.Add(Me.PictureBox3)
        resources.ApplyResources(Me.XtraScrollableControl3, "XtraScrollableControl3")
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        '
        'BCheckEditZiadamPreplatok
        '
        Me.BCheckEditZiadamPreplatok.EnterIndex = 0
        Me.BCheckEditZiadamPreplatok.EnterStop = False
        Me.BCheckEditZiadamPreplatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZiadamPreplatok, "BCheckEditZiadamPreplatok")
        Me.BCheckEditZiadamPreplatok.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZiadamPreplatok.Name = "BCheckEditZiadamPreplatok"
        Me.BCheckEditZiadamPreplatok.Properties.Caption = resources.GetString("BCheckEditZiadamPreplatok.Properties.Caption")
        '
        'BCheckEditNaUcet
        '
        Me.BCheckEditNaUcet.EnterIndex = 0
        Me.BCheckEditNaUcet.EnterStop = False
        Me.BCheckEditNaUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNaUcet, "BCheckEditNaUcet")
        Me.BCheckEditNaUcet.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNaUcet.Name = "BCheckEditNaUcet"
        Me.BCheckEditNaUcet.Properties.Caption = resources.GetString("BCheckEditNaUcet.Properties.Caption")
        '
        'BCheckEditPostPoukazka
        '
        Me.BCheckEditPostPoukazka.EnterIndex = 0
        Me.BCheckEditPostPoukazka.EnterStop = False
        Me.BCheckEditPostPoukazka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPostPoukazka, "BCheckEditPostPoukazka")
        Me.BCheckEditPostPoukazka.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPostPoukazka.Name = "BCheckEditPostPoukazka"
        Me.BCheckEditPostPoukazka.Properties.Caption = resources.GetString("BCheckEditPostPoukazka.Properties.Caption")
        '
        'BDateEditDatumVyhlasenia
        '
        resources.ApplyResources(Me.BDateEditDatumVyhlasenia, "BDateEditDatumVyhlasenia")
        Me.BDateEditDatumVyhlasenia.EnterIndex = 0
        Me.BDateEditDatumVyhlasenia.EnterStop = False
        Me.BDateEditDatumVyhlasenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVyhlasenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumVyhlasenia.Name = "BDateEditDatumVyhlasenia"
        Me.BDateEditDatumVyhlasenia.NoUpAndDown = True
        Me.BDateEditDatumVyhlasenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVyhlasenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVyhlasenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVyhlasenia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVyhlasenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVyhlasenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDateEditDatumPreplatku
        '
        resources.ApplyResources(Me.BDateEditDatumPreplatku, "BDateEditDatumPreplatku")
        Me.BDateEditDatumPreplatku.EnterIndex = 0
        Me.BDateEditDatumPreplatku.EnterStop = False
        Me.BDateEditDatumPreplatku.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumPreplatku.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumPreplatku.Name = "BDateEditDatumPreplatku"
        Me.BDateEditDatumPreplatku.NoUpAndDown = True
        Me.BDateEditDatumPreplatku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPreplatku.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPreplatku.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPreplatku.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPreplatku.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumPreplatku.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BTextEditBankaIban
        '
        Me.BTextEditBankaIban.EnterIndex = 0
        Me.BTextEditBankaIban.EnterStop = False
        Me.BTextEditBankaIban.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditBankaIban, "BTextEditBankaIban")
        Me.BTextEditBankaIban.MenuManager = Me.BarManagerEdit
        Me.BTextEditBankaIban.Name = "BTextEditBankaIban"
        Me.BTextEditBankaIban.NoUpAndDown = True
        Me.BTextEditBankaIban.ReadOnlyKeepNormalColors = True
        '
        'BTextEditBankaKod
        '
        Me.BTextEditBankaKod.EnterIndex = 0
        Me.BTextEditBankaKod.EnterStop = False
        Me.BTextEditBankaKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditBankaKod, "BTextEditBankaKod")
        Me.BTextEditBankaKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditBankaKod.Name = "BTextEditBankaKod"
        Me.BTextEditBankaKod.NoUpAndDown = True
        Me.BTextEditBankaKod.ReadOnlyKeepNormalColors = True
        '
        'BTextEditBankaUcet
        '
        Me.BTextEditBankaUcet.EnterIndex = 0
        Me.BTextEditBankaUcet.EnterStop = False
        Me.BTextEditBankaUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditBankaUcet, "BTextEditBankaUcet")
        Me.BTextEditBankaUcet.MenuManager = Me.BarManagerEdit
        Me.BTextEditBankaUcet.Name = "BTextEditBankaUcet"
        Me.BTextEditBankaUcet.NoUpAndDown = True
        Me.BTextEditBankaUcet.ReadOnlyKeepNormalColors = True
        '
        'BCalcEditB45Pocetstran3
        '
        Me.BCalcEditB45Pocetstran3.EnterIndex = 0
        Me.BCalcEditB45Pocetstran3.EnterStop = False
        Me.BCalcEditB45Pocetstran3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditB45Pocetstran3, "BCalcEditB45Pocetstran3")
        Me.BCalcEditB45Pocetstran3.MenuManager = Me.BarManagerEdit
        Me.BCalcEditB45Pocetstran3.Name = "BCalcEditB45Pocetstran3"
        Me.BCalcEditB45Pocetstran3.NemenitDisabledColor = False
        Me.BCalcEditB45Pocetstran3.NezobrazovatKalkulacku = True
        Me.BCalcEditB45Pocetstran3.NezobrazovatNulu = False
        Me.BCalcEditB45Pocetstran3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditB45Pocetstran3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditB45Pocetstran3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditB44DanDP
        '
        Me.BCalcEditB44DanDP.EnterIndex = 0
        Me.BCalcEditB44DanDP.EnterStop = False
        Me.BCalcEditB44DanDP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditB44DanDP, "BCalcEditB44DanDP")
        Me.BCalcEditB44DanDP.MenuManager = Me.BarManagerEdit
        Me.BCalcEditB44DanDP.Name = "BCalcEditB44DanDP"
        Me.BCalcEditB44DanDP.NemenitDisabledColor = False
        Me.BCalcEditB44DanDP.NezobrazovatKalkulacku = True
        Me.BCalcEditB44DanDP.NezobrazovatNulu = False
        Me.BCalcEditB44DanDP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditB44DanDP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditB44DanDP.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditB43CelkovaDanDP
        '
        Me.BCalcEditB43CelkovaDanDP.EnterIndex = 0
        Me.BCalcEditB43CelkovaDanDP.EnterStop = False
        Me.BCalcEditB43CelkovaDanDP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditB43CelkovaDanDP, "BCalcEditB43CelkovaDanDP")
        Me.BCalcEditB43CelkovaDanDP.MenuManager = Me.BarManagerEdit
        Me.BCalcEditB43CelkovaDanDP.Name = "BCalcEditB43CelkovaDanDP"
        Me.BCalcEditB43CelkovaDanDP.NemenitDisabledColor = False
        Me.BCalcEditB43CelkovaDanDP.NezobrazovatKalkulacku = True
        Me.BCalcEditB43CelkovaDanDP.NezobrazovatNulu = False
        Me.BCalcEditB43CelkovaDanDP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditB43CelkovaDanDP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditB43CelkovaDanDP.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditB42PocetVozidielDP
        '
        Me.BCalcEditB42PocetVozidielDP.EnterIndex = 0
        Me.BCalcEditB42PocetVozidielDP.EnterStop = False
        Me.BCalcEditB42PocetVozidielDP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditB42PocetVozidielDP, "BCalcEditB42PocetVozidielDP")
        Me.BCalcEditB42PocetVozidielDP.MenuManager = Me.BarManagerEdit
        Me.BCalcEditB42PocetVozidielDP.Name = "BCalcEditB42PocetVozidielDP"
        Me.BCalcEditB42PocetVozidielDP.NemenitDisabledColor = False
        Me.BCalcEditB42PocetVozidielDP.NezobrazovatKalkulacku = True
        Me.BCalcEditB42PocetVozidielDP.NezobrazovatNulu = False
        Me.BCalcEditB42PocetVozidielDP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditB42PocetVozidielDP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditB42PocetVozidielDP.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditB41PocetStran3
        '
        Me.BCalcEditB41PocetStran3.EnterIndex = 0
        Me.BCalcEditB41PocetStran3.EnterStop = False
        Me.BCalcEditB41PocetStran3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditB41PocetStran3, "BCalcEditB41PocetStran3")
        Me.BCalcEditB41PocetStran3.MenuManager = Me.BarManagerEdit
        Me.BCalcEditB41PocetStran3.Name = "BCalcEditB41PocetStran3"
        Me.BCalcEditB41PocetStran3.NemenitDisabledColor = False
        Me.BCalcEditB41PocetStran3.NezobrazovatKalkulacku = True
        Me.BCalcEditB41PocetStran3.NezobrazovatNulu = False
        Me.BCalcEditB41PocetStran3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditB41PocetStran3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditB41PocetStran3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditB40PredpokladanaDan
        '
        Me.BCalcEditB40PredpokladanaDan.EnterIndex = 0
        Me.BCalcEditB40PredpokladanaDan.EnterStop = False
        Me.BCalcEditB40PredpokladanaDan.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditB40PredpokladanaDan, "BCalcEditB40PredpokladanaDan")
        Me.BCalcEditB40PredpokladanaDan.MenuManager = Me.BarManagerEdit
        Me.BCalcEditB40PredpokladanaDan.Name = "BCalcEditB40PredpokladanaDan"
        Me.BCalcEditB40PredpokladanaDan.NemenitDisabledColor = False
        Me.BCalcEditB40PredpokladanaDan.NezobrazovatKalkulacku = True
        Me.BCalcEditB40PredpokladanaDan.NezobrazovatNulu = False
        Me.BCalcEditB40PredpokladanaDan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditB40PredpokladanaDan.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditB40PredpokladanaDan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditB39Preplatok
        '
        Me.BCalcEditB39Preplatok.EnterIndex = 0
        Me.BCalcEditB39Preplatok.EnterStop = False
        Me.BCalcEditB39Preplatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditB39Preplatok, "BCalcEditB39Preplatok")
        Me.BCalcEditB39Preplatok.MenuManager = Me.BarManagerEdit
        Me.BCalcEditB39Preplatok.Name = "BCalcEditB39Preplatok"
        Me.BCalcEditB39Preplatok.NemenitDisabledColor = False
        Me.BCalcEditB39Preplatok.NezobrazovatKalkulacku = True
        Me.BCalcEditB39Preplatok.NezobrazovatNulu = False
        Me.BCalcEditB39Preplatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditB39Preplatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditB39Preplatok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditB38DanNaUhradu
        '
        Me.BCalcEditB38DanNaUhradu.EnterIndex = 0
        Me.BCalcEditB38DanNaUhradu.EnterStop = False
        Me.BCalcEditB38DanNaUhradu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditB38DanNaUhradu, "BCalcEditB38DanNaUhradu")
        Me.BCalcEditB38DanNaUhradu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditB38DanNaUhradu.Name = "BCalcEditB38DanNaUhradu"
        Me.BCalcEditB38DanNaUhradu.NemenitDisabledColor = False
        Me.BCalcEditB38DanNaUhradu.NezobrazovatKalkulacku = True
        Me.BCalcEditB38DanNaUhradu.NezobrazovatNulu = False
        Me.BCalcEditB38DanNaUhradu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditB38DanNaUhradu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditB38DanNaUhradu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditB37ZaplatenePreddavky
        '
        Me.BCalcEditB37ZaplatenePreddavky.EnterIndex = 0
        Me.BCalcEditB37ZaplatenePreddavky.EnterStop = False
        Me.BCalcEditB37ZaplatenePreddavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditB37ZaplatenePreddavky, "BCalcEditB37ZaplatenePreddavky")
        Me.BCalcEditB37ZaplatenePreddavky.MenuManager = Me.BarManagerEdit
        Me.BCalcEditB37ZaplatenePreddavky.Name = "BCalcEditB37ZaplatenePreddavky"
        Me.BCalcEditB37ZaplatenePreddavky.NemenitDisabledColor = False
        Me.BCalcEditB37ZaplatenePreddavky.NezobrazovatKalkulacku = True
        Me.BCalcEditB37ZaplatenePreddavky.NezobrazovatNulu = False
        Me.BCalcEditB37ZaplatenePreddavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditB37ZaplatenePreddavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditB37ZaplatenePreddavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditB36CelkovaDan
        '
        Me.BCalcEditB36CelkovaDan.EnterIndex = 0
        Me.BCalcEditB36CelkovaDan.EnterStop = False
        Me.BCalcEditB36CelkovaDan.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditB36CelkovaDan, "BCalcEditB36CelkovaDan")
        Me.BCalcEditB36CelkovaDan.MenuManager = Me.BarManagerEdit
        Me.BCalcEditB36CelkovaDan.Name = "BCalcEditB36CelkovaDan"
        Me.BCalcEditB36CelkovaDan.NemenitDisabledColor = False
        Me.BCalcEditB36CelkovaDan.NezobrazovatKalkulacku = True
        Me.BCalcEditB36CelkovaDan.NezobrazovatNulu = False
        Me.BCalcEditB36CelkovaDan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditB36CelkovaDan.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditB36CelkovaDan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditB35PocetVozidiel
        '
        Me.BCalcEditB35PocetVozidiel.EnterIndex = 0
        Me.BCalcEditB35PocetVozidiel.EnterStop = False
        Me.BCalcEditB35PocetVozidiel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditB35PocetVozidiel, "BCalcEditB35PocetVozidiel")
        Me.BCalcEditB35PocetVozidiel.MenuManager = Me.BarManagerEdit
        Me.BCalcEditB35PocetVozidiel.Name = "BCalcEditB35PocetVozidiel"
        Me.BCalcEditB35PocetVozidiel.NemenitDisabledColor = False
        Me.BCalcEditB35PocetVozidiel.NezobrazovatKalkulacku = True
        Me.BCalcEditB35PocetVozidiel.NezobrazovatNulu = False
        Me.BCalcEditB35PocetVozidiel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditB35PocetVozidiel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditB35PocetVozidiel.ZobrazovatNulyZaDesCiarkou = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = Global.ObneDor.My.Resources.Resources.MV_4
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Controls.Add(Me.BCheckEditPodavaNastupca)
        Me.XtraScrollableControl2.Controls.Add(Me.BCheckEditPodavaStatutar)
        Me.XtraScrollableControl2.Controls.Add(Me.BCheckEditPodavaLikvidator)
        Me.XtraScrollableControl2.Controls.Add(Me.BCheckEditPodavaSpravca)
        Me.XtraScrollableControl2.Controls.Add(Me.BCheckEditPodavaDedic)
        Me.XtraScrollableControl2.Controls.Add(Me.BCheckEditPodavaZastupca)
        Me.XtraScrollableControl2.Controls.Add(Me.BDateEditB25DatumNarodenia)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB34TelefCislo)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB33TelefCislo)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB31Obec)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB30PSC)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB32Stat)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB29SupisneCislo)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB28Ulica)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB27ObchodneMeno)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB24RodneCisloZa)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB24RodneCisloPred)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB23TitulZa)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB26Dic)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB23TitulPred)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB22Meno)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB21Priezvisko)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB20email)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB19TelefCislo)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB18Obec)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB17PSC)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB16SupisneCislo)
        Me.XtraScrollableControl2.Controls.Add(Me.BTextEditB15Ulica)
        Me.XtraScrollableControl2.Controls.Add(Me.PictureBox2)
        resources.ApplyResources(Me.XtraScrollableControl2, "XtraScrollableControl2")
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        '
        'BCheckEditPodavaNastupca
        '
        Me.BCheckEditPodavaNastupca.EnterIndex = 0
        Me.BCheckEditPodavaNastupca.EnterStop = False
        Me.BCheckEditPodavaNastupca.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPodavaNastupca, "BCheckEditPodavaNastupca")
        Me.BCheckEditPodavaNastupca.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPodavaNastupca.Name = "BCheckEditPodavaNastupca"
        Me.BCheckEditPodavaNastupca.Properties.Caption = resources.GetString("BCheckEditPodavaNastupca.Properties.Caption")
        '
        'BCheckEditPodavaStatutar
        '
        Me.BCheckEditPodavaStatutar.EnterIndex = 0
        Me.BCheckEditPodavaStatutar.EnterStop = False
        Me.BCheckEditPodavaStatutar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPodavaStatutar, "BCheckEditPodavaStatutar")
        Me.BCheckEditPodavaStatutar.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPodavaStatutar.Name = "BCheckEditPodavaStatutar"
        Me.BCheckEditPodavaStatutar.Properties.Caption = resources.GetString("BCheckEditPodavaStatutar.Properties.Caption")
        '
        'BCheckEditPodavaLikvidator
        '
        Me.BCheckEditPodavaLikvidator.EnterIndex = 0
        Me.BCheckEditPodavaLikvidator.EnterStop = False
        Me.BCheckEditPodavaLikvidator.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPodavaLikvidator, "BCheckEditPodavaLikvidator")
        Me.BCheckEditPodavaLikvidator.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPodavaLikvidator.Name = "BCheckEditPodavaLikvidator"
        Me.BCheckEditPodavaLikvidator.Properties.Caption = resources.GetString("BCheckEditPodavaLikvidator.Properties.Caption")
        '
        'BCheckEditPodavaSpravca
        '
        Me.BCheckEditPodavaSpravca.EnterIndex = 0
        Me.BCheckEditPodavaSpravca.EnterStop = False
        Me.BCheckEditPodavaSpravca.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPodavaSpravca, "BCheckEditPodavaSpravca")
        Me.BCheckEditPodavaSpravca.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPodavaSpravca.Name = "BCheckEditPodavaSpravca"
        Me.BCheckEditPodavaSpravca.Properties.Caption = resources.GetString("BCheckEditPodavaSpravca.Properties.Caption")
        '
        'BCheckEditPodavaDedic
        '
        Me.BCheckEditPodavaDedic.EnterIndex = 0
        Me.BCheckEditPodavaDedic.EnterStop = False
        Me.BCheckEditPodavaDedic.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPodavaDedic, "BCheckEditPodavaDedic")
        Me.BCheckEditPodavaDedic.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPodavaDedic.Name = "BCheckEditPodavaDedic"
        Me.BCheckEditPodavaDedic.Properties.Caption = resources.GetString("BCheckEditPodavaDedic.Properties.Caption")
        '
        'BCheckEditPodavaZastupca
        '
        Me.BCheckEditPodavaZastupca.EnterIndex = 0
        Me.BCheckEditPodavaZastupca.EnterStop = False
        Me.BCheckEditPodavaZastupca.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPodavaZastupca, "BCheckEditPodavaZastupca")
        Me.BCheckEditPodavaZastupca.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPodavaZastupca.Name = "BCheckEditPodavaZastupca"
        Me.BCheckEditPodavaZastupca.Properties.Caption = resources.GetString("BCheckEditPodavaZastupca.Properties.Caption")
        '
        'BDateEditB25DatumNarodenia
        '
        resources.ApplyResources(Me.BDateEditB25DatumNarodenia, "BDateEditB25DatumNarodenia")
        Me.BDateEditB25DatumNarodenia.EnterIndex = 0
        Me.BDateEditB25DatumNarodenia.EnterStop = False
        Me.BDateEditB25DatumNarodenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditB25DatumNarodenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditB25DatumNarodenia.Name = "BDateEditB25DatumNarodenia"
        Me.BDateEditB25DatumNarodenia.NoUpAndDown = True
        Me.BDateEditB25DatumNarodenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditB25DatumNarodenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditB25DatumNarodenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditB25DatumNarodenia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditB25DatumNarodenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditB25DatumNarodenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BTextEditB34TelefCislo
        '
        Me.BTextEditB34TelefCislo.EnterIndex = 0
        Me.BTextEditB34TelefCislo.EnterStop = False
        Me.BTextEditB34TelefCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB34TelefCislo, "BTextEditB34TelefCislo")
        Me.BTextEditB34TelefCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditB34TelefCislo.Name = "BTextEditB34TelefCislo"
        Me.BTextEditB34TelefCislo.NoUpAndDown = True
        Me.BTextEditB34TelefCislo.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB33TelefCislo
        '
        Me.BTextEditB33TelefCislo.EnterIndex = 0
        Me.BTextEditB33TelefCislo.EnterStop = False
        Me.BTextEditB33TelefCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB33TelefCislo, "BTextEditB33TelefCislo")
        Me.BTextEditB33TelefCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditB33TelefCislo.Name = "BTextEditB33TelefCislo"
        Me.BTextEditB33TelefCislo.NoUpAndDown = True
        Me.BTextEditB33TelefCislo.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB31Obec
        '
        Me.BTextEditB31Obec.EnterIndex = 0
        Me.BTextEditB31Obec.EnterStop = False
        Me.BTextEditB31Obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB31Obec, "BTextEditB31Obec")
        Me.BTextEditB31Obec.MenuManager = Me.BarManagerEdit
        Me.BTextEditB31Obec.Name = "BTextEditB31Obec"
        Me.BTextEditB31Obec.NoUpAndDown = True
        Me.BTextEditB31Obec.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB30PSC
        '
        Me.BTextEditB30PSC.EnterIndex = 0
        Me.BTextEditB30PSC.EnterStop = False
        Me.BTextEditB30PSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB30PSC, "BTextEditB30PSC")
        Me.BTextEditB30PSC.MenuManager = Me.BarManagerEdit
        Me.BTextEditB30PSC.Name = "BTextEditB30PSC"
        Me.BTextEditB30PSC.NoUpAndDown = True
        Me.BTextEditB30PSC.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB32Stat
        '
        Me.BTextEditB32Stat.EnterIndex = 0
        Me.BTextEditB32Stat.EnterStop = False
        Me.BTextEditB32Stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB32Stat, "BTextEditB32Stat")
        Me.BTextEditB32Stat.MenuManager = Me.BarManagerEdit
        Me.BTextEditB32Stat.Name = "BTextEditB32Stat"
        Me.BTextEditB32Stat.NoUpAndDown = True
        Me.BTextEditB32Stat.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB29SupisneCislo
        '
        Me.BTextEditB29SupisneCislo.EnterIndex = 0
        Me.BTextEditB29SupisneCislo.EnterStop = False
        Me.BTextEditB29SupisneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB29SupisneCislo, "BTextEditB29SupisneCislo")
        Me.BTextEditB29SupisneCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditB29SupisneCislo.Name = "BTextEditB29SupisneCislo"
        Me.BTextEditB29SupisneCislo.NoUpAndDown = True
        Me.BTextEditB29SupisneCislo.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB28Ulica
        '
        Me.BTextEditB28Ulica.EnterIndex = 0
        Me.BTextEditB28Ulica.EnterStop = False
        Me.BTextEditB28Ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB28Ulica, "BTextEditB28Ulica")
        Me.BTextEditB28Ulica.MenuManager = Me.BarManagerEdit
        Me.BTextEditB28Ulica.Name = "BTextEditB28Ulica"
        Me.BTextEditB28Ulica.NoUpAndDown = True
        Me.BTextEditB28Ulica.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB27ObchodneMeno
        '
        Me.BTextEditB27ObchodneMeno.EnterIndex = 0
        Me.BTextEditB27ObchodneMeno.EnterStop = False
        Me.BTextEditB27ObchodneMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB27ObchodneMeno, "BTextEditB27ObchodneMeno")
        Me.BTextEditB27ObchodneMeno.MenuManager = Me.BarManagerEdit
        Me.BTextEditB27ObchodneMeno.Name = "BTextEditB27ObchodneMeno"
        Me.BTextEditB27ObchodneMeno.NoUpAndDown = True
        Me.BTextEditB27ObchodneMeno.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB24RodneCisloZa
        '
        Me.BTextEditB24RodneCisloZa.EnterIndex = 0
        Me.BTextEditB24RodneCisloZa.EnterStop = False
        Me.BTextEditB24RodneCisloZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB24RodneCisloZa, "BTextEditB24RodneCisloZa")
        Me.BTextEditB24RodneCisloZa.MenuManager = Me.BarManagerEdit
        Me.BTextEditB24RodneCisloZa.Name = "BTextEditB24RodneCisloZa"
        Me.BTextEditB24RodneCisloZa.NoUpAndDown = True
        Me.BTextEditB24RodneCisloZa.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB24RodneCisloPred
        '
        Me.BTextEditB24RodneCisloPred.EnterIndex = 0
        Me.BTextEditB24RodneCisloPred.EnterStop = False
        Me.BTextEditB24RodneCisloPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB24RodneCisloPred, "BTextEditB24RodneCisloPred")
        Me.BTextEditB24RodneCisloPred.MenuManager = Me.BarManagerEdit
        Me.BTextEditB24RodneCisloPred.Name = "BTextEditB24RodneCisloPred"
        Me.BTextEditB24RodneCisloPred.NoUpAndDown = True
        Me.BTextEditB24RodneCisloPred.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB23TitulZa
        '
        Me.BTextEditB23TitulZa.EnterIndex = 0
        Me.BTextEditB23TitulZa.EnterStop = False
        Me.BTextEditB23TitulZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB23TitulZa, "BTextEditB23TitulZa")
        Me.BTextEditB23TitulZa.MenuManager = Me.BarManagerEdit
        Me.BTextEditB23TitulZa.Name = "BTextEditB23TitulZa"
        Me.BTextEditB23TitulZa.NoUpAndDown = True
        Me.BTextEditB23TitulZa.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB26Dic
        '
        Me.BTextEditB26Dic.EnterIndex = 0
        Me.BTextEditB26Dic.EnterStop = False
        Me.BTextEditB26Dic.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB26Dic, "BTextEditB26Dic")
        Me.BTextEditB26Dic.MenuManager = Me.BarManagerEdit
        Me.BTextEditB26Dic.Name = "BTextEditB26Dic"
        Me.BTextEditB26Dic.NoUpAndDown = True
        Me.BTextEditB26Dic.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB23TitulPred
        '
        Me.BTextEditB23TitulPred.EnterIndex = 0
        Me.BTextEditB23TitulPred.EnterStop = False
        Me.BTextEditB23TitulPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB23TitulPred, "BTextEditB23TitulPred")
        Me.BTextEditB23TitulPred.MenuManager = Me.BarManagerEdit
        Me.BTextEditB23TitulPred.Name = "BTextEditB23TitulPred"
        Me.BTextEditB23TitulPred.NoUpAndDown = True
        Me.BTextEditB23TitulPred.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB22Meno
        '
        Me.BTextEditB22Meno.EnterIndex = 0
        Me.BTextEditB22Meno.EnterStop = False
        Me.BTextEditB22Meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB22Meno, "BTextEditB22Meno")
        Me.BTextEditB22Meno.MenuManager = Me.BarManagerEdit
        Me.BTextEditB22Meno.Name = "BTextEditB22Meno"
        Me.BTextEditB22Meno.NoUpAndDown = True
        Me.BTextEditB22Meno.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB21Priezvisko
        '
        Me.BTextEditB21Priezvisko.EnterIndex = 0
        Me.BTextEditB21Priezvisko.EnterStop = False
        Me.BTextEditB21Priezvisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB21Priezvisko, "BTextEditB21Priezvisko")
        Me.BTextEditB21Priezvisko.MenuManager = Me.BarManagerEdit
        Me.BTextEditB21Priezvisko.Name = "BTextEditB21Priezvisko"
        Me.BTextEditB21Priezvisko.NoUpAndDown = True
        Me.BTextEditB21Priezvisko.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB20email
        '
        Me.BTextEditB20email.EnterIndex = 0
        Me.BTextEditB20email.EnterStop = False
        Me.BTextEditB20email.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB20email, "BTextEditB20email")
        Me.BTextEditB20email.MenuManager = Me.BarManagerEdit
        Me.BTextEditB20email.Name = "BTextEditB20email"
        Me.BTextEditB20email.NoUpAndDown = True
        Me.BTextEditB20email.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB19TelefCislo
        '
        Me.BTextEditB19TelefCislo.EnterIndex = 0
        Me.BTextEditB19TelefCislo.EnterStop = False
        Me.BTextEditB19TelefCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB19TelefCislo, "BTextEditB19TelefCislo")
        Me.BTextEditB19TelefCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditB19TelefCislo.Name = "BTextEditB19TelefCislo"
        Me.BTextEditB19TelefCislo.NoUpAndDown = True
        Me.BTextEditB19TelefCislo.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB18Obec
        '
        Me.BTextEditB18Obec.EnterIndex = 0
        Me.BTextEditB18Obec.EnterStop = False
        Me.BTextEditB18Obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB18Obec, "BTextEditB18Obec")
        Me.BTextEditB18Obec.MenuManager = Me.BarManagerEdit
        Me.BTextEditB18Obec.Name = "BTextEditB18Obec"
        Me.BTextEditB18Obec.NoUpAndDown = True
        Me.BTextEditB18Obec.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB17PSC
        '
        Me.BTextEditB17PSC.EnterIndex = 0
        Me.BTextEditB17PSC.EnterStop = False
        Me.BTextEditB17PSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB17PSC, "BTextEditB17PSC")
        Me.BTextEditB17PSC.MenuManager = Me.BarManagerEdit
        Me.BTextEditB17PSC.Name = "BTextEditB17PSC"
        Me.BTextEditB17PSC.NoUpAndDown = True
        Me.BTextEditB17PSC.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB16SupisneCislo
        '
        Me.BTextEditB16SupisneCislo.EnterIndex = 0
        Me.BTextEditB16SupisneCislo.EnterStop = False
        Me.BTextEditB16SupisneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB16SupisneCislo, "BTextEditB16SupisneCislo")
        Me.BTextEditB16SupisneCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditB16SupisneCislo.Name = "BTextEditB16SupisneCislo"
        Me.BTextEditB16SupisneCislo.NoUpAndDown = True
        Me.BTextEditB16SupisneCislo.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB15Ulica
        '
        Me.BTextEditB15Ulica.EnterIndex = 0
        Me.BTextEditB15Ulica.EnterStop = False
        Me.BTextEditB15Ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB15Ulica, "BTextEditB15Ulica")
        Me.BTextEditB15Ulica.MenuManager = Me.BarManagerEdit
        Me.BTextEditB15Ulica.Name = "BTextEditB15Ulica"
        Me.BTextEditB15Ulica.NoUpAndDown = True
        Me.BTextEditB15Ulica.ReadOnlyKeepNormalColors = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.ObneDor.My.Resources.Resources.MV_2
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditDruhDPdodatocne)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditDruhDPopravne)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditDruhDPpriznanie)
        Me.XtraScrollableControl1.Controls.Add(Me.BImageComboBoxEditParagraf9)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditB14email)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditB13TelefCislo)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditB11Obec)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditB10PSC)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditB09SupisneCislo)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditB08Ulica)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditB07ObchodneMeno)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditB06ObchodneMeno)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditB05TitulZa)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditB05TitulPred)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditB04Meno)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditB03Priezvisko)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditB01DIC)
        Me.XtraScrollableControl1.Controls.Add(Me.BDateEditDatumDpDodatocne)
        Me.XtraScrollableControl1.Controls.Add(Me.BDateEditDatumDpDo)
        Me.XtraScrollableControl1.Controls.Add(Me.BDateEditDatumDpOd)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditB01ZO)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditB01PO)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditB01FO)
        Me.XtraScrollableControl1.Controls.Add(Me.BDateEditB02DatumNarodenia)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditB12Stat)
        Me.XtraScrollableControl1.Controls.Add(Me.PictureBox1)
        resources.ApplyResources(Me.XtraScrollableControl1, "XtraScrollableControl1")
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        '
        'BCheckEditDruhDPdodatocne
        '
        Me.BCheckEditDruhDPdodatocne.EnterIndex = 0
        Me.BCheckEditDruhDPdodatocne.EnterStop = False
        Me.BCheckEditDruhDPdodatocne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDruhDPdodatocne, "BCheckEditDruhDPdodatocne")
        Me.BCheckEditDruhDPdodatocne.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDruhDPdodatocne.Name = "BCheckEditDruhDPdodatocne"
        Me.BCheckEditDruhDPdodatocne.Properties.Caption = resources.GetString("BCheckEditDruhDPdodatocne.Properties.Caption")
        '
        'BCheckEditDruhDPopravne
        '
        Me.BCheckEditDruhDPopravne.EnterIndex = 0
        Me.BCheckEditDruhDPopravne.EnterStop = False
        Me.BCheckEditDruhDPopravne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDruhDPopravne, "BCheckEditDruhDPopravne")
        Me.BCheckEditDruhDPopravne.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDruhDPopravne.Name = "BCheckEditDruhDPopravne"
        Me.BCheckEditDruhDPopravne.Properties.Caption = resources.GetString("BCheckEditDruhDPopravne.Properties.Caption")
        '
        'BCheckEditDruhDPpriznanie
        '
        Me.BCheckEditDruhDPpriznanie.EnterIndex = 0
        Me.BCheckEditDruhDPpriznanie.EnterStop = False
        Me.BCheckEditDruhDPpriznanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDruhDPpriznanie, "BCheckEditDruhDPpriznanie")
        Me.BCheckEditDruhDPpriznanie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDruhDPpriznanie.Name = "BCheckEditDruhDPpriznanie"
        Me.BCheckEditDruhDPpriznanie.Properties.Caption = resources.GetString("BCheckEditDruhDPpriznanie.Properties.Caption")
        '
        'BImageComboBoxEditParagraf9
        '
        Me.BImageComboBoxEditParagraf9.EnterIndex = 0
        Me.BImageComboBoxEditParagraf9.EnterStop = False
        Me.BImageComboBoxEditParagraf9.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditParagraf9, "BImageComboBoxEditParagraf9")
        Me.BImageComboBoxEditParagraf9.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditParagraf9.Name = "BImageComboBoxEditParagraf9"
        Me.BImageComboBoxEditParagraf9.NoUpAndDown = True
        Me.BImageComboBoxEditParagraf9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditParagraf9.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        '
        'BTextEditB14email
        '
        Me.BTextEditB14email.EnterIndex = 0
        Me.BTextEditB14email.EnterStop = False
        Me.BTextEditB14email.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB14email, "BTextEditB14email")
        Me.BTextEditB14email.MenuManager = Me.BarManagerEdit
        Me.BTextEditB14email.Name = "BTextEditB14email"
        Me.BTextEditB14email.NoUpAndDown = True
        Me.BTextEditB14email.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB13TelefCislo
        '
        Me.BTextEditB13TelefCislo.EnterIndex = 0
        Me.BTextEditB13TelefCislo.EnterStop = False
        Me.BTextEditB13TelefCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB13TelefCislo, "BTextEditB13TelefCislo")
        Me.BTextEditB13TelefCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditB13TelefCislo.Name = "BTextEditB13TelefCislo"
        Me.BTextEditB13TelefCislo.NoUpAndDown = True
        Me.BTextEditB13TelefCislo.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB11Obec
        '
        Me.BTextEditB11Obec.EnterIndex = 0
        Me.BTextEditB11Obec.EnterStop = False
        Me.BTextEditB11Obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB11Obec, "BTextEditB11Obec")
        Me.BTextEditB11Obec.MenuManager = Me.BarManagerEdit
        Me.BTextEditB11Obec.Name = "BTextEditB11Obec"
        Me.BTextEditB11Obec.NoUpAndDown = True
        Me.BTextEditB11Obec.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB10PSC
        '
        Me.BTextEditB10PSC.EnterIndex = 0
        Me.BTextEditB10PSC.EnterStop = False
        Me.BTextEditB10PSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB10PSC, "BTextEditB10PSC")
        Me.BTextEditB10PSC.MenuManager = Me.BarManagerEdit
        Me.BTextEditB10PSC.Name = "BTextEditB10PSC"
        Me.BTextEditB10PSC.NoUpAndDown = True
        Me.BTextEditB10PSC.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB09SupisneCislo
        '
        Me.BTextEditB09SupisneCislo.EnterIndex = 0
        Me.BTextEditB09SupisneCislo.EnterStop = False
        Me.BTextEditB09SupisneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB09SupisneCislo, "BTextEditB09SupisneCislo")
        Me.BTextEditB09SupisneCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditB09SupisneCislo.Name = "BTextEditB09SupisneCislo"
        Me.BTextEditB09SupisneCislo.NoUpAndDown = True
        Me.BTextEditB09SupisneCislo.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB08Ulica
        '
        Me.BTextEditB08Ulica.EnterIndex = 0
        Me.BTextEditB08Ulica.EnterStop = False
        Me.BTextEditB08Ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB08Ulica, "BTextEditB08Ulica")
        Me.BTextEditB08Ulica.MenuManager = Me.BarManagerEdit
        Me.BTextEditB08Ulica.Name = "BTextEditB08Ulica"
        Me.BTextEditB08Ulica.NoUpAndDown = True
        Me.BTextEditB08Ulica.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB07ObchodneMeno
        '
        Me.BTextEditB07ObchodneMeno.EnterIndex = 0
        Me.BTextEditB07ObchodneMeno.EnterStop = False
        Me.BTextEditB07ObchodneMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB07ObchodneMeno, "BTextEditB07ObchodneMeno")
        Me.BTextEditB07ObchodneMeno.MenuManager = Me.BarManagerEdit
        Me.BTextEditB07ObchodneMeno.Name = "BTextEditB07ObchodneMeno"
        Me.BTextEditB07ObchodneMeno.NoUpAndDown = True
        Me.BTextEditB07ObchodneMeno.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB06ObchodneMeno
        '
        Me.BTextEditB06ObchodneMeno.EnterIndex = 0
        Me.BTextEditB06ObchodneMeno.EnterStop = False
        Me.BTextEditB06ObchodneMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB06ObchodneMeno, "BTextEditB06ObchodneMeno")
        Me.BTextEditB06ObchodneMeno.MenuManager = Me.BarManagerEdit
        Me.BTextEditB06ObchodneMeno.Name = "BTextEditB06ObchodneMeno"
        Me.BTextEditB06ObchodneMeno.NoUpAndDown = True
        Me.BTextEditB06ObchodneMeno.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB05TitulZa
        '
        Me.BTextEditB05TitulZa.EnterIndex = 0
        Me.BTextEditB05TitulZa.EnterStop = False
        Me.BTextEditB05TitulZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB05TitulZa, "BTextEditB05TitulZa")
        Me.BTextEditB05TitulZa.MenuManager = Me.BarManagerEdit
        Me.BTextEditB05TitulZa.Name = "BTextEditB05TitulZa"
        Me.BTextEditB05TitulZa.NoUpAndDown = True
        Me.BTextEditB05TitulZa.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB05TitulPred
        '
        Me.BTextEditB05TitulPred.EnterIndex = 0
        Me.BTextEditB05TitulPred.EnterStop = False
        Me.BTextEditB05TitulPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB05TitulPred, "BTextEditB05TitulPred")
        Me.BTextEditB05TitulPred.MenuManager = Me.BarManagerEdit
        Me.BTextEditB05TitulPred.Name = "BTextEditB05TitulPred"
        Me.BTextEditB05TitulPred.NoUpAndDown = True
        Me.BTextEditB05TitulPred.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB04Meno
        '
        Me.BTextEditB04Meno.EnterIndex = 0
        Me.BTextEditB04Meno.EnterStop = False
        Me.BTextEditB04Meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB04Meno, "BTextEditB04Meno")
        Me.BTextEditB04Meno.MenuManager = Me.BarManagerEdit
        Me.BTextEditB04Meno.Name = "BTextEditB04Meno"
        Me.BTextEditB04Meno.NoUpAndDown = True
        Me.BTextEditB04Meno.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB03Priezvisko
        '
        Me.BTextEditB03Priezvisko.EnterIndex = 0
        Me.BTextEditB03Priezvisko.EnterStop = False
        Me.BTextEditB03Priezvisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB03Priezvisko, "BTextEditB03Priezvisko")
        Me.BTextEditB03Priezvisko.MenuManager = Me.BarManagerEdit
        Me.BTextEditB03Priezvisko.Name = "BTextEditB03Priezvisko"
        Me.BTextEditB03Priezvisko.NoUpAndDown = True
        Me.BTextEditB03Priezvisko.ReadOnlyKeepNormalColors = True
        '
        'BTextEditB01DIC
        '
        Me.BTextEditB01DIC.EnterIndex = 0
        Me.BTextEditB01DIC.EnterStop = False
        Me.BTextEditB01DIC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB01DIC, "BTextEditB01DIC")
        Me.BTextEditB01DIC.MenuManager = Me.BarManagerEdit
        Me.BTextEditB01DIC.Name = "BTextEditB01DIC"
        Me.BTextEditB01DIC.NoUpAndDown = True
        Me.BTextEditB01DIC.ReadOnlyKeepNormalColors = True
        '
        'BDateEditDatumDpDodatocne
        '
        resources.ApplyResources(Me.BDateEditDatumDpDodatocne, "BDateEditDatumDpDodatocne")
        Me.BDateEditDatumDpDodatocne.EnterIndex = 0
        Me.BDateEditDatumDpDodatocne.EnterStop = False
        Me.BDateEditDatumDpDodatocne.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDpDodatocne.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumDpDodatocne.Name = "BDateEditDatumDpDodatocne"
        Me.BDateEditDatumDpDodatocne.NoUpAndDown = True
        Me.BDateEditDatumDpDodatocne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpDodatocne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDpDodatocne.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpDodatocne.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDpDodatocne.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDpDodatocne.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDateEditDatumDpDo
        '
        resources.ApplyResources(Me.BDateEditDatumDpDo, "BDateEditDatumDpDo")
        Me.BDateEditDatumDpDo.EnterIndex = 0
        Me.BDateEditDatumDpDo.EnterStop = False
        Me.BDateEditDatumDpDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDpDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumDpDo.Name = "BDateEditDatumDpDo"
        Me.BDateEditDatumDpDo.NoUpAndDown = True
        Me.BDateEditDatumDpDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDpDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDpDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDpDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDateEditDatumDpOd
        '
        resources.ApplyResources(Me.BDateEditDatumDpOd, "BDateEditDatumDpOd")
        Me.BDateEditDatumDpOd.EnterIndex = 0
        Me.BDateEditDatumDpOd.EnterStop = False
        Me.BDateEditDatumDpOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDpOd.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumDpOd.Name = "BDateEditDatumDpOd"
        Me.BDateEditDatumDpOd.NoUpAndDown = True
        Me.BDateEditDatumDpOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDpOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDpOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDpOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCheckEditB01ZO
        '
        Me.BCheckEditB01ZO.EnterIndex = 0
        Me.BCheckEditB01ZO.EnterStop = False
        Me.BCheckEditB01ZO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditB01ZO, "BCheckEditB01ZO")
        Me.BCheckEditB01ZO.MenuManager = Me.BarManagerEdit
        Me.BCheckEditB01ZO.Name = "BCheckEditB01ZO"
        Me.BCheckEditB01ZO.Properties.Caption = resources.GetString("BCheckEditB01ZO.Properties.Caption")
        '
        'BCheckEditB01PO
        '
        Me.BCheckEditB01PO.EnterIndex = 0
        Me.BCheckEditB01PO.EnterStop = False
        Me.BCheckEditB01PO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditB01PO, "BCheckEditB01PO")
        Me.BCheckEditB01PO.MenuManager = Me.BarManagerEdit
        Me.BCheckEditB01PO.Name = "BCheckEditB01PO"
        Me.BCheckEditB01PO.Properties.Caption = resources.GetString("BCheckEditB01PO.Properties.Caption")
        '
        'BCheckEditB01FO
        '
        Me.BCheckEditB01FO.EnterIndex = 0
        Me.BCheckEditB01FO.EnterStop = False
        Me.BCheckEditB01FO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditB01FO, "BCheckEditB01FO")
        Me.BCheckEditB01FO.MenuManager = Me.BarManagerEdit
        Me.BCheckEditB01FO.Name = "BCheckEditB01FO"
        Me.BCheckEditB01FO.Properties.Caption = resources.GetString("BCheckEditB01FO.Properties.Caption")
        '
        'BDateEditB02DatumNarodenia
        '
        resources.ApplyResources(Me.BDateEditB02DatumNarodenia, "BDateEditB02DatumNarodenia")
        Me.BDateEditB02DatumNarodenia.EnterIndex = 0
        Me.BDateEditB02DatumNarodenia.EnterStop = False
        Me.BDateEditB02DatumNarodenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditB02DatumNarodenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditB02DatumNarodenia.Name = "BDateEditB02DatumNarodenia"
        Me.BDateEditB02DatumNarodenia.NoUpAndDown = True
        Me.BDateEditB02DatumNarodenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditB02DatumNarodenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditB02DatumNarodenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditB02DatumNarodenia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditB02DatumNarodenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditB02DatumNarodenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BTextEditB12Stat
        '
        Me.BTextEditB12Stat.EnterIndex = 0
        Me.BTextEditB12Stat.EnterStop = False
        Me.BTextEditB12Stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB12Stat, "BTextEditB12Stat")
        Me.BTextEditB12Stat.MenuManager = Me.BarManagerEdit
        Me.BTextEditB12Stat.Name = "BTextEditB12Stat"
        Me.BTextEditB12Stat.NoUpAndDown = True
        Me.BTextEditB12Stat.ReadOnlyKeepNormalColors = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.ObneDor.My.Resources.Resources.MV_11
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
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'ButtonEditCestaNaUlozenieXML
        '
        Me.ButtonEditCestaNaUlozenieXML.EnterIndex = 0
        Me.ButtonEditCestaNaUlozenieXML.EnterStop = False
        Me.ButtonEditCestaNaUlozenieXML.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.ButtonEditCestaNaUlozenieXML, "ButtonEditCestaNaUlozenieXML")
        Me.ButtonEditCestaNaUlozenieXML.Name = "ButtonEditCestaNaUlozenieXML"
        Me.ButtonEditCestaNaUlozenieXML.NoUpAndDown = True
        Me.ButtonEditCestaNaUlozenieXML.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ButtonEditCestaNaUlozenieXML.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ButtonEditCestaNaUlozenieXML.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(696, 453)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.Strana4
        Me.BTabbedGroup1.Size = New System.Drawing.Size(676, 433)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.Strana1, Me.Strana2, Me.Strana4})
        '
        'Strana4
        '
        Me.Strana4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3})
        Me.Strana4.Location = New System.Drawing.Point(0, 0)
        Me.Strana4.Name = "Strana4"
        Me.Strana4.Size = New System.Drawing.Size(652, 386)
        resources.ApplyResources(Me.Strana4, "Strana4")
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.XtraScrollableControl3
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(652, 386)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayCestanaUlozenieDanPrehladov, Me.SimpleLabelItem1, Me.LayoutControlItem6})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(652, 386)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(652, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(25, 13)
        '
        'LayCestanaUlozenieDanPrehladov
        '
        Me.LayCestanaUlozenieDanPrehladov.Control = Me.ButtonEditCestaNaUlozenieXML
        resources.ApplyResources(Me.LayCestanaUlozenieDanPrehladov, "LayCestanaUlozenieDanPrehladov")
        Me.LayCestanaUlozenieDanPrehladov.Location = New System.Drawing.Point(0, 24)
        Me.LayCestanaUlozenieDanPrehladov.Name = "LayCestanaUlozenieDanPrehladov"
        Me.LayCestanaUlozenieDanPrehladov.Size = New System.Drawing.Size(652, 24)
        Me.LayCestanaUlozenieDanPrehladov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayCestanaUlozenieDanPrehladov.TextSize = New System.Drawing.Size(143, 13)
        Me.LayCestanaUlozenieDanPrehladov.TextToControlDistance = 5
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 48)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(652, 28)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(70, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditZamknuty
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(652, 310)
        Me.LayoutControlItem6.TextVisible = False
        '
        'Strana1
        '
        Me.Strana1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Strana1.Location = New System.Drawing.Point(0, 0)
        Me.Strana1.Name = "Strana1"
        Me.Strana1.Size = New System.Drawing.Size(652, 386)
        resources.ApplyResources(Me.Strana1, "Strana1")
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.XtraScrollableControl1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(652, 386)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'Strana2
        '
        Me.Strana2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2})
        Me.Strana2.Location = New System.Drawing.Point(0, 0)
        Me.Strana2.Name = "Strana2"
        Me.Strana2.Size = New System.Drawing.Size(652, 386)
        resources.ApplyResources(Me.Strana2, "Strana2")
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.XtraScrollableControl2
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(652, 386)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'EditDmvVykaz_2025
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDmvVykaz_2025"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        CType(Me.BCheckEditZiadamPreplatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNaUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPostPoukazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyhlasenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyhlasenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPreplatku.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPreplatku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditBankaIban.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditBankaKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditBankaUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditB45Pocetstran3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditB44DanDP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditB43CelkovaDanDP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditB42PocetVozidielDP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditB41PocetStran3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditB40PredpokladanaDan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditB39Preplatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditB38DanNaUhradu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditB37ZaplatenePreddavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditB36CelkovaDan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditB35PocetVozidiel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl2.ResumeLayout(False)
        CType(Me.BCheckEditPodavaNastupca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPodavaStatutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPodavaLikvidator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPodavaSpravca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPodavaDedic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPodavaZastupca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditB25DatumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditB25DatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB34TelefCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB33TelefCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB31Obec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB30PSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB32Stat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB29SupisneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB28Ulica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB27ObchodneMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB24RodneCisloZa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB24RodneCisloPred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB23TitulZa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB26Dic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB23TitulPred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB22Meno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB21Priezvisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB20email.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB19TelefCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB18Obec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB17PSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB16SupisneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB15Ulica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.BCheckEditDruhDPdodatocne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDruhDPopravne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDruhDPpriznanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditParagraf9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB14email.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB13TelefCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB11Obec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB10PSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB09SupisneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB08Ulica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB07ObchodneMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB06ObchodneMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB05TitulZa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB05TitulPred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB04Meno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB03Priezvisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB01DIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDpDodatocne.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDpDodatocne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDpDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDpDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDpOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDpOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditB01ZO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditB01PO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditB01FO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditB02DatumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditB02DatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditB12Stat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZamknuty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditCestaNaUlozenieXML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Strana4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayCestanaUlozenieDanPrehladov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Strana1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Strana2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
