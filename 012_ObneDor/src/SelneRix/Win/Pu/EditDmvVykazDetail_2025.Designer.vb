Option Strict On
Option Explicit On

Namespace EcoSun.Win.Pu
Partial Class EditDmvVykazDetail_2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDmvVykazDetail_2025))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditNazovVozidla = New ObneDor.Fw.Win.bTextEdit()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.BCheckEditElektrickyPohon = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditSadzbaZakladna = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoSadzba = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BImageComboBoxEditDanovnik = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditVoz12O60 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVoz2N20 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVoz2N10 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVoz1N20 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVoz1N10 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVoz2L15 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVoz2L20 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVoz2L25 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVoz1L15 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVoz1L20 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVoz1L25 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVoz2M10 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVoz2M20 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVoz2M30 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVoz2M40 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVoz2M50 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVoz1M10 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVoz1M20 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVoz1M30 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVoz1M40 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BComboBoxEditKategoriaVozidla = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditNaves = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTahac = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCeleObdobie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVoz1M50 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BComboBoxEditOslobodene = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditKombinovanaDoprava = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPohonHybrid = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPohonPlyn = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPohonVodik = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditDDPuhrada = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDDPdodatocne = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDDPdan = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVyslednaDan = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVoz2dan = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVoz1dan = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVoz2dni = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVoz1dni = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVoz2mesiace = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVoz1Mesiace = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVoz2rocna18 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVoz1rocna18 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVoz2Rocna16 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVoz1rocna16 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVoz2rocna14 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVoz1rocna14 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocetNaprav = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditHmotnost = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVykonMotora = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditObjemMotora = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditZanikPovinnosti = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditVznikPovinnosti = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditPrvaEvidencia = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditSpzVozidla = New ObneDor.Fw.Win.bTextEdit()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.BLookUpVozidlo = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemVek1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemVek6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblVekText1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblVekText2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblVekText3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblVekText4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblVekText5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblSkupina1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblSkupina2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.lblVekSkupina21 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblVekSkupina11 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblVekSkupina12 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblVekSkupina22 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblVekSkupina13 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblVekSkupina23 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblVekSkupina14 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblVekSkupina24 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblVekSkupina15 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblVekSkupina25 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemVek8 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemVek15 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemVek20 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemVek19 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemVek3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemVek17 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemVek2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemVek4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemVek5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemVek16 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemVek18 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemVek21 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemVek22 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemVek24 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemVek23 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemVek25 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemVek26 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemVek27 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblVekText6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblVekSkupina16 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblVekSkupina26 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemVozidlo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem21 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem20 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BCheckEditVzduchPruzenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditInePruzenie = New ObneDor.Fw.Win.bCheckEdit()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditNazovVozidla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.BCheckEditElektrickyPohon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSadzbaZakladna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSadzba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDanovnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz12O60.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz2N20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz2N10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz1N20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz1N10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz2L15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz2L20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz2L25.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz1L15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz1L20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz1L25.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz2M10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz2M20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz2M30.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz2M40.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz2M50.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz1M10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz1M20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz1M30.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz1M40.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditKategoriaVozidla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNaves.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTahac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCeleObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVoz1M50.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditOslobodene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKombinovanaDoprava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPohonHybrid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPohonPlyn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPohonVodik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDDPuhrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDDPdodatocne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDDPdan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVyslednaDan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVoz2dan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVoz1dan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVoz2dni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVoz1dni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVoz2mesiace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVoz1Mesiace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVoz2rocna18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVoz1rocna18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVoz2Rocna16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVoz1rocna16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVoz2rocna14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVoz1rocna14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetNaprav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVykonMotora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditObjemMotora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZanikPovinnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZanikPovinnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVznikPovinnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVznikPovinnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPrvaEvidencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPrvaEvidencia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSpzVozidla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpVozidlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVek1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVek6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVekText1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVekText2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVekText3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVekText4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVekText5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSkupina1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSkupina2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVekSkupina21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVekSkupina11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVekSkupina12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVekSkupina22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVekSkupina13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVekSkupina23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVekSkupina14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVekSkupina24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVekSkupina15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVekSkupina25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVek8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVek15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVek20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVek19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVek3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVek17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVek2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVek4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVek5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVek16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVek18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVek21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVek22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVek24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVek23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVek25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVek26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVek27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVekText6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVekSkupina16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVekSkupina26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVozidlo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVzduchPruzenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditInePruzenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazovVozidla)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpVozidlo)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(89, 452, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditNazovVozidla
        '
        Me.BTextEditNazovVozidla.EnterIndex = 0
        Me.BTextEditNazovVozidla.EnterStop = False
        Me.BTextEditNazovVozidla.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazovVozidla, "BTextEditNazovVozidla")
        Me.BTextEditNazovVozidla.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazovVozidla.Name = "BTextEditNazovVozidla"
        Me.BTextEditNazovVozidla.NoUpAndDown = True
        Me.BTextEditNazovVozidla.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazovVozidla.StyleController = Me.BLayoutControl1
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditInePruzenie)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVzduchPruzenie)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditElektrickyPohon)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditSadzbaZakladna)
        Me.XtraScrollableControl1.Controls.Add(Me.BLookUpEditXnoSadzba)
        Me.XtraScrollableControl1.Controls.Add(Me.BImageComboBoxEditDanovnik)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz12O60)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz2N20)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz2N10)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz1N20)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz1N10)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz2L15)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz2L20)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz2L25)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz1L15)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz1L20)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz1L25)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz2M10)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz2M20)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz2M30)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz2M40)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz2M50)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz1M10)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz1M20)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz1M30)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz1M40)
        Me.XtraScrollableControl1.Controls.Add(Me.BComboBoxEditKategoriaVozidla)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditNaves)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditTahac)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditCeleObdobie)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditVoz1M50)
        Me.XtraScrollableControl1.Controls.Add(Me.BComboBoxEditOslobodene)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditKombinovanaDoprava)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditPohonHybrid)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditPohonPlyn)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditPohonVodik)
        Me.XtraScrollableControl1.Controls.Add(Me.BCalcEditDDPuhrada)
        Me.XtraScrollableControl1.Controls.Add(Me.BCalcEditDDPdodatocne)
        Me.XtraScrollableControl1.Controls.Add(Me.BCalcEditDDPdan)
        Me.XtraScrollableControl1.Controls.Add(Me.BCalcEditVyslednaDan)
        Me.XtraScrollableControl1.Controls.Add(Me.BCalcEditVoz2dan)
        Me.XtraScrollableControl1.Controls.Add(Me.BCalcEditVoz1dan)
        Me.XtraScrollableControl1.Controls.Add(Me.BCalcEditVoz2dni)
        Me.XtraScrollableControl1.Controls.Add(Me.BCalcEditVoz1dni)
        Me.XtraScrollableControl1.Controls.Add(Me.BCalcEditVoz2mesiace)
        Me.XtraScrollableControl1.Controls.Add(Me.BCalcEditVoz1Mesiace)
        Me.XtraScrollableControl1.Controls.Add(Me.BCalcEditVoz2rocna18)
        Me.XtraScrollableControl1.Controls.Add(Me.BCalcEditVoz1rocna18)
        Me.XtraScrollableControl1.Controls.Add(Me.BCalcEditVoz2Rocna16)
        Me.XtraScrollableControl1.Controls.Add(Me.BCalcEditVoz1rocna16)
        Me.XtraScrollableControl1.Controls.Add(Me.BCalcEditVoz2rocna14)
        Me.XtraScrollableControl1.Controls.Add(Me.BCalcEditVoz1rocna14)
        Me.XtraScrollableControl1.Controls.Add(Me.BCalcEditPocetNaprav)
        Me.XtraScrollableControl1.Controls.Add(Me.BCalcEditHmotnost)
        Me.XtraScrollableControl1.Controls.Add(Me.BCalcEditVykonMotora)
        Me.XtraScrollableControl1.Controls.Add(Me.BCalcEditObjemMotora)
        Me.XtraScrollableControl1.Controls.Add(Me.BDateEditZanikPovinnosti)
        Me.XtraScrollableControl1.Controls.Add(Me.BDateEditVznikPovinnosti)
        Me.XtraScrollableControl1.Controls.Add(Me.BDateEditPrvaEvidencia)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditSpzVozidla)
        Me.XtraScrollableControl1.Controls.Add(Me.PictureBox1)
        resources.ApplyResources(Me.XtraScrollableControl1, "XtraScrollableControl1")
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        '
        'BCheckEditElektrickyPohon
        '
        Me.BCheckEditElektrickyPohon.EnterIndex = 0
        Me.BCheckEditElektrickyPohon.EnterStop = False
        Me.BCheckEditElektrickyPohon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditElektrickyPohon, "BCheckEditElektrickyPohon")
        Me.BCheckEditElektrickyPohon.MenuManager = Me.BarManagerEdit
        Me.BCheckEditElektrickyPohon.Name = "BCheckEditElektrickyPohon"
        Me.BCheckEditElektrickyPohon.Properties.Caption = resources.GetString("BCheckEditElektrickyPohon.Properties.Caption")
        '
        'BTextEditSadzbaZakladna
        '
        Me.BTextEditSadzbaZakladna.EnterIndex = 0
        Me.BTextEditSadzbaZakladna.EnterStop = False
        Me.BTextEditSadzbaZakladna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSadzbaZakladna, "BTextEditSadzbaZakladna")
        Me.BTextEditSadzbaZakladna.MenuManager = Me.BarManagerEdit
        Me.BTextEditSadzbaZakladna.Name = "BTextEditSadzbaZakladna"
        Me.BTextEditSadzbaZakladna.NoUpAndDown = True
        Me.BTextEditSadzbaZakladna.ReadOnlyKeepNormalColors = True
        '
        'BLookUpEditXnoSadzba
        '
        Me.BLookUpEditXnoSadzba.DajLenPrezeranie = False
        Me.BLookUpEditXnoSadzba.DetailMember = Nothing
        Me.BLookUpEditXnoSadzba.EditValueObject = Nothing
        resources.ApplyResources(Me.BLookUpEditXnoSadzba, "BLookUpEditXnoSadzba")
        Me.BLookUpEditXnoSadzba.EnterIndex = 0
        Me.BLookUpEditXnoSadzba.EnterStop = False
        Me.BLookUpEditXnoSadzba.Funkcie = Nothing
        Me.BLookUpEditXnoSadzba.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoSadzba.Name = "BLookUpEditXnoSadzba"
        Me.BLookUpEditXnoSadzba.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoSadzba.NoUpAndDown = True
        Me.BLookUpEditXnoSadzba.ParentObject = Nothing
        Me.BLookUpEditXnoSadzba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoSadzba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoSadzba.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSadzba.VypniEditTlacitka = False
        Me.BLookUpEditXnoSadzba.VypniGridTlacitko = False
        Me.BLookUpEditXnoSadzba.VypniNovy = False
        Me.BLookUpEditXnoSadzba.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditDanovnik
        '
        Me.BImageComboBoxEditDanovnik.EnterIndex = 0
        Me.BImageComboBoxEditDanovnik.EnterStop = False
        Me.BImageComboBoxEditDanovnik.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditDanovnik, "BImageComboBoxEditDanovnik")
        Me.BImageComboBoxEditDanovnik.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditDanovnik.Name = "BImageComboBoxEditDanovnik"
        Me.BImageComboBoxEditDanovnik.NoUpAndDown = True
        Me.BImageComboBoxEditDanovnik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditDanovnik.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        '
        'BCheckEditVoz12O60
        '
        Me.BCheckEditVoz12O60.EnterIndex = 0
        Me.BCheckEditVoz12O60.EnterStop = False
        Me.BCheckEditVoz12O60.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz12O60, "BCheckEditVoz12O60")
        Me.BCheckEditVoz12O60.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz12O60.Name = "BCheckEditVoz12O60"
        Me.BCheckEditVoz12O60.Properties.Caption = resources.GetString("BCheckEditVoz12O60.Properties.Caption")
        '
        'BCheckEditVoz2N20
        '
        Me.BCheckEditVoz2N20.EnterIndex = 0
        Me.BCheckEditVoz2N20.EnterStop = False
        Me.BCheckEditVoz2N20.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz2N20, "BCheckEditVoz2N20")
        Me.BCheckEditVoz2N20.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz2N20.Name = "BCheckEditVoz2N20"
        Me.BCheckEditVoz2N20.Properties.Caption = resources.GetString("BCheckEditVoz2N20.Properties.Caption")
        '
        'BCheckEditVoz2N10
        '
        Me.BCheckEditVoz2N10.EnterIndex = 0
        Me.BCheckEditVoz2N10.EnterStop = False
        Me.BCheckEditVoz2N10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz2N10, "BCheckEditVoz2N10")
        Me.BCheckEditVoz2N10.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz2N10.Name = "BCheckEditVoz2N10"
        Me.BCheckEditVoz2N10.Properties.Caption = resources.GetString("BCheckEditVoz2N10.Properties.Caption")
        '
        'BCheckEditVoz1N20
        '
        Me.BCheckEditVoz1N20.EnterIndex = 0
        Me.BCheckEditVoz1N20.EnterStop = False
        Me.BCheckEditVoz1N20.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz1N20, "BCheckEditVoz1N20")
        Me.BCheckEditVoz1N20.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz1N20.Name = "BCheckEditVoz1N20"
        Me.BCheckEditVoz1N20.Properties.Caption = resources.GetString("BCheckEditVoz1N20.Properties.Caption")
        '
        'BCheckEditVoz1N10
        '
        Me.BCheckEditVoz1N10.EnterIndex = 0
        Me.BCheckEditVoz1N10.EnterStop = False
        Me.BCheckEditVoz1N10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz1N10, "BCheckEditVoz1N10")
        Me.BCheckEditVoz1N10.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz1N10.Name = "BCheckEditVoz1N10"
        Me.BCheckEditVoz1N10.Properties.Caption = resources.GetString("BCheckEditVoz1N10.Properties.Caption")
        '
        'BCheckEditVoz2L15
        '
        Me.BCheckEditVoz2L15.EnterIndex = 0
        Me.BCheckEditVoz2L15.EnterStop = False
        Me.BCheckEditVoz2L15.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz2L15, "BCheckEditVoz2L15")
        Me.BCheckEditVoz2L15.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz2L15.Name = "BCheckEditVoz2L15"
        Me.BCheckEditVoz2L15.Properties.Caption = resources.GetString("BCheckEditVoz2L15.Properties.Caption")
        '
        'BCheckEditVoz2L20
        '
        Me.BCheckEditVoz2L20.EnterIndex = 0
        Me.BCheckEditVoz2L20.EnterStop = False
        Me.BCheckEditVoz2L20.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz2L20, "BCheckEditVoz2L20")
        Me.BCheckEditVoz2L20.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz2L20.Name = "BCheckEditVoz2L20"
        Me.BCheckEditVoz2L20.Properties.Caption = resources.GetString("BCheckEditVoz2L20.Properties.Caption")
        '
        'BCheckEditVoz2L25
        '
        Me.BCheckEditVoz2L25.EnterIndex = 0
        Me.BCheckEditVoz2L25.EnterStop = False
        Me.BCheckEditVoz2L25.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz2L25, "BCheckEditVoz2L25")
        Me.BCheckEditVoz2L25.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz2L25.Name = "BCheckEditVoz2L25"
        Me.BCheckEditVoz2L25.Properties.Caption = resources.GetString("BCheckEditVoz2L25.Properties.Caption")
        '
        'BCheckEditVoz1L15
        '
        Me.BCheckEditVoz1L15.EnterIndex = 0
        Me.BCheckEditVoz1L15.EnterStop = False
        Me.BCheckEditVoz1L15.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz1L15, "BCheckEditVoz1L15")
        Me.BCheckEditVoz1L15.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz1L15.Name = "BCheckEditVoz1L15"
        Me.BCheckEditVoz1L15.Properties.Caption = resources.GetString("BCheckEditVoz1L15.Properties.Caption")
        '
        'BCheckEditVoz1L20
        '
        Me.BCheckEditVoz1L20.EnterIndex = 0
        Me.BCheckEditVoz1L20.EnterStop = False
        Me.BCheckEditVoz1L20.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz1L20, "BCheckEditVoz1L20")
        Me.BCheckEditVoz1L20.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz1L20.Name = "BCheckEditVoz1L20"
        Me.BCheckEditVoz1L20.Properties.Caption = resources.GetString("BCheckEditVoz1L20.Properties.Caption")
        '
        'BCheckEditVoz1L25
        '
        Me.BCheckEditVoz1L25.EnterIndex = 0
        Me.BCheckEditVoz1L25.EnterStop = False
        Me.BCheckEditVoz1L25.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz1L25, "BCheckEditVoz1L25")
        Me.BCheckEditVoz1L25.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz1L25.Name = "BCheckEditVoz1L25"
        Me.BCheckEditVoz1L25.Properties.Caption = resources.GetString("BCheckEditVoz1L25.Properties.Caption")
        '
        'BCheckEditVoz2M10
        '
        Me.BCheckEditVoz2M10.EnterIndex = 0
        Me.BCheckEditVoz2M10.EnterStop = False
        Me.BCheckEditVoz2M10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz2M10, "BCheckEditVoz2M10")
        Me.BCheckEditVoz2M10.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz2M10.Name = "BCheckEditVoz2M10"
        Me.BCheckEditVoz2M10.Properties.Caption = resources.GetString("BCheckEditVoz2M10.Properties.Caption")
        '
        'BCheckEditVoz2M20
        '
        Me.BCheckEditVoz2M20.EnterIndex = 0
        Me.BCheckEditVoz2M20.EnterStop = False
        Me.BCheckEditVoz2M20.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz2M20, "BCheckEditVoz2M20")
        Me.BCheckEditVoz2M20.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz2M20.Name = "BCheckEditVoz2M20"
        Me.BCheckEditVoz2M20.Properties.Caption = resources.GetString("BCheckEditVoz2M20.Properties.Caption")
        '
        'BCheckEditVoz2M30
        '
        Me.BCheckEditVoz2M30.EnterIndex = 0
        Me.BCheckEditVoz2M30.EnterStop = False
        Me.BCheckEditVoz2M30.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz2M30, "BCheckEditVoz2M30")
        Me.BCheckEditVoz2M30.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz2M30.Name = "BCheckEditVoz2M30"
        Me.BCheckEditVoz2M30.Properties.Caption = resources.GetString("BCheckEditVoz2M30.Properties.Caption")
        '
        'BCheckEditVoz2M40
        '
        Me.BCheckEditVoz2M40.EnterIndex = 0
        Me.BCheckEditVoz2M40.EnterStop = False
        Me.BCheckEditVoz2M40.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz2M40, "BCheckEditVoz2M40")
        Me.BCheckEditVoz2M40.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz2M40.Name = "BCheckEditVoz2M40"
        Me.BCheckEditVoz2M40.Properties.Caption = resources.GetString("BCheckEditVoz2M40.Properties.Caption")
        '
        'BCheckEditVoz2M50
        '
        Me.BCheckEditVoz2M50.EnterIndex = 0
        Me.BCheckEditVoz2M50.EnterStop = False
        Me.BCheckEditVoz2M50.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz2M50, "BCheckEditVoz2M50")
        Me.BCheckEditVoz2M50.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz2M50.Name = "BCheckEditVoz2M50"
        Me.BCheckEditVoz2M50.Properties.Caption = resources.GetString("BCheckEditVoz2M50.Properties.Caption")
        '
        'BCheckEditVoz1M10
        '
        Me.BCheckEditVoz1M10.EnterIndex = 0
        Me.BCheckEditVoz1M10.EnterStop = False
        Me.BCheckEditVoz1M10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz1M10, "BCheckEditVoz1M10")
        Me.BCheckEditVoz1M10.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz1M10.Name = "BCheckEditVoz1M10"
        Me.BCheckEditVoz1M10.Properties.Caption = resources.GetString("BCheckEditVoz1M10.Properties.Caption")
        '
        'BCheckEditVoz1M20
        '
        Me.BCheckEditVoz1M20.EnterIndex = 0
        Me.BCheckEditVoz1M20.EnterStop = False
        Me.BCheckEditVoz1M20.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz1M20, "BCheckEditVoz1M20")
        Me.BCheckEditVoz1M20.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz1M20.Name = "BCheckEditVoz1M20"
        Me.BCheckEditVoz1M20.Properties.Caption = resources.GetString("BCheckEditVoz1M20.Properties.Caption")
        '
        'BCheckEditVoz1M30
        '
        Me.BCheckEditVoz1M30.EnterIndex = 0
        Me.BCheckEditVoz1M30.EnterStop = False
        Me.BCheckEditVoz1M30.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz1M30, "BCheckEditVoz1M30")
        Me.BCheckEditVoz1M30.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz1M30.Name = "BCheckEditVoz1M30"
        Me.BCheckEditVoz1M30.Properties.Caption = resources.GetString("BCheckEditVoz1M30.Properties.Caption")
        '
        'BCheckEditVoz1M40
        '
        Me.BCheckEditVoz1M40.EnterIndex = 0
        Me.BCheckEditVoz1M40.EnterStop = False
        Me.BCheckEditVoz1M40.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz1M40, "BCheckEditVoz1M40")
        Me.BCheckEditVoz1M40.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz1M40.Name = "BCheckEditVoz1M40"
        Me.BCheckEditVoz1M40.Properties.Caption = resources.GetString("BCheckEditVoz1M40.Properties.Caption")
        '
        'BComboBoxEditKategoriaVozidla
        '
        Me.BComboBoxEditKategoriaVozidla.EnterIndex = 0
        Me.BComboBoxEditKategoriaVozidla.EnterStop = False
        Me.BComboBoxEditKategoriaVozidla.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BComboBoxEditKategoriaVozidla, "BComboBoxEditKategoriaVozidla")
        Me.BComboBoxEditKategoriaVozidla.MenuManager = Me.BarManagerEdit
        Me.BComboBoxEditKategoriaVozidla.Name = "BComboBoxEditKategoriaVozidla"
        Me.BComboBoxEditKategoriaVozidla.NoUpAndDown = False
        Me.BComboBoxEditKategoriaVozidla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditKategoriaVozidla.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        '
        'BCheckEditNaves
        '
        Me.BCheckEditNaves.EnterIndex = 0
        Me.BCheckEditNaves.EnterStop = False
        Me.BCheckEditNaves.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNaves, "BCheckEditNaves")
        Me.BCheckEditNaves.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNaves.Name = "BCheckEditNaves"
        Me.BCheckEditNaves.Properties.Caption = resources.GetString("BCheckEditNaves.Properties.Caption")
        '
        'BCheckEditTahac
        '
        Me.BCheckEditTahac.EnterIndex = 0
        Me.BCheckEditTahac.EnterStop = False
        Me.BCheckEditTahac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTahac, "BCheckEditTahac")
        Me.BCheckEditTahac.MenuManager = Me.BarManagerEdit
        Me.BCheckEditTahac.Name = "BCheckEditTahac"
        Me.BCheckEditTahac.Properties.Caption = resources.GetString("BCheckEditTahac.Properties.Caption")
        '
        'BCheckEditCeleObdobie
        '
        Me.BCheckEditCeleObdobie.EnterIndex = 0
        Me.BCheckEditCeleObdobie.EnterStop = False
        Me.BCheckEditCeleObdobie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditCeleObdobie, "BCheckEditCeleObdobie")
        Me.BCheckEditCeleObdobie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditCeleObdobie.Name = "BCheckEditCeleObdobie"
        Me.BCheckEditCeleObdobie.Properties.Caption = resources.GetString("BCheckEditCeleObdobie.Properties.Caption")
        '
        'BCheckEditVoz1M50
        '
        Me.BCheckEditVoz1M50.EnterIndex = 0
        Me.BCheckEditVoz1M50.EnterStop = False
        Me.BCheckEditVoz1M50.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVoz1M50, "BCheckEditVoz1M50")
        Me.BCheckEditVoz1M50.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVoz1M50.Name = "BCheckEditVoz1M50"
        Me.BCheckEditVoz1M50.Properties.Caption = resources.GetString("BCheckEditVoz1M50.Properties.Caption")
        '
        'BComboBoxEditOslobodene
        '
        Me.BComboBoxEditOslobodene.EnterIndex = 0
        Me.BComboBoxEditOslobodene.EnterStop = False
        Me.BComboBoxEditOslobodene.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BComboBoxEditOslobodene, "BComboBoxEditOslobodene")
        Me.BComboBoxEditOslobodene.MenuManager = Me.BarManagerEdit
        Me.BComboBoxEditOslobodene.Name = "BComboBoxEditOslobodene"
        Me.BComboBoxEditOslobodene.NoUpAndDown = False
        Me.BComboBoxEditOslobodene.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditOslobodene.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        '
        'BCheckEditKombinovanaDoprava
        '
        Me.BCheckEditKombinovanaDoprava.EnterIndex = 0
        Me.BCheckEditKombinovanaDoprava.EnterStop = False
        Me.BCheckEditKombinovanaDoprava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKombinovanaDoprava, "BCheckEditKombinovanaDoprava")
        Me.BCheckEditKombinovanaDoprava.MenuManager = Me.BarManagerEdit
        Me.BCheckEditKombinovanaDoprava.Name = "BCheckEditKombinovanaDoprava"
        Me.BCheckEditKombinovanaDoprava.Properties.Caption = resources.GetString("BCheckEditKombinovanaDoprava.Properties.Caption")
        '
        'BCheckEditPohonHybrid
        '
        Me.BCheckEditPohonHybrid.EnterIndex = 0
        Me.BCheckEditPohonHybrid.EnterStop = False
        Me.BCheckEditPohonHybrid.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPohonHybrid, "BCheckEditPohonHybrid")
        Me.BCheckEditPohonHybrid.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPohonHybrid.Name = "BCheckEditPohonHybrid"
        Me.BCheckEditPohonHybrid.Properties.Caption = resources.GetString("BCheckEditPohonHybrid.Properties.Caption")
        '
        'BCheckEditPohonPlyn
        '
        Me.BCheckEditPohonPlyn.EnterIndex = 0
        Me.BCheckEditPohonPlyn.EnterStop = False
        Me.BCheckEditPohonPlyn.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPohonPlyn, "BCheckEditPohonPlyn")
        Me.BCheckEditPohonPlyn.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPohonPlyn.Name = "BCheckEditPohonPlyn"
        Me.BCheckEditPohonPlyn.Properties.Caption = resources.GetString("BCheckEditPohonPlyn.Properties.Caption")
        '
        'BCheckEditPohonVodik
        '
        Me.BCheckEditPohonVodik.EnterIndex = 0
        Me.BCheckEditPohonVodik.EnterStop = False
        Me.BCheckEditPohonVodik.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPohonVodik, "BCheckEditPohonVodik")
        Me.BCheckEditPohonVodik.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPohonVodik.Name = "BCheckEditPohonVodik"
        Me.BCheckEditPohonVodik.Properties.Caption = resources.GetString("BCheckEditPohonVodik.Properties.Caption")
        '
        'BCalcEditDDPuhrada
        '
        Me.BCalcEditDDPuhrada.EnterIndex = 0
        Me.BCalcEditDDPuhrada.EnterStop = False
        Me.BCalcEditDDPuhrada.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDDPuhrada, "BCalcEditDDPuhrada")
        Me.BCalcEditDDPuhrada.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDDPuhrada.Name = "BCalcEditDDPuhrada"
        Me.BCalcEditDDPuhrada.NemenitDisabledColor = False
        Me.BCalcEditDDPuhrada.NezobrazovatKalkulacku = True
        Me.BCalcEditDDPuhrada.NezobrazovatNulu = False
        Me.BCalcEditDDPuhrada.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDDPuhrada.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDDPuhrada.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDDPdodatocne
        '
        Me.BCalcEditDDPdodatocne.EnterIndex = 0
        Me.BCalcEditDDPdodatocne.EnterStop = False
        Me.BCalcEditDDPdodatocne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDDPdodatocne, "BCalcEditDDPdodatocne")
        Me.BCalcEditDDPdodatocne.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDDPdodatocne.Name = "BCalcEditDDPdodatocne"
        Me.BCalcEditDDPdodatocne.NemenitDisabledColor = False
        Me.BCalcEditDDPdodatocne.NezobrazovatKalkulacku = True
        Me.BCalcEditDDPdodatocne.NezobrazovatNulu = False
        Me.BCalcEditDDPdodatocne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDDPdodatocne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDDPdodatocne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDDPdan
        '
        Me.BCalcEditDDPdan.EnterIndex = 0
        Me.BCalcEditDDPdan.EnterStop = False
        Me.BCalcEditDDPdan.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDDPdan, "BCalcEditDDPdan")
        Me.BCalcEditDDPdan.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDDPdan.Name = "BCalcEditDDPdan"
        Me.BCalcEditDDPdan.NemenitDisabledColor = False
        Me.BCalcEditDDPdan.NezobrazovatKalkulacku = True
        Me.BCalcEditDDPdan.NezobrazovatNulu = False
        Me.BCalcEditDDPdan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDDPdan.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDDPdan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVyslednaDan
        '
        Me.BCalcEditVyslednaDan.EnterIndex = 0
        Me.BCalcEditVyslednaDan.EnterStop = False
        Me.BCalcEditVyslednaDan.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVyslednaDan, "BCalcEditVyslednaDan")
        Me.BCalcEditVyslednaDan.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVyslednaDan.Name = "BCalcEditVyslednaDan"
        Me.BCalcEditVyslednaDan.NemenitDisabledColor = False
        Me.BCalcEditVyslednaDan.NezobrazovatKalkulacku = True
        Me.BCalcEditVyslednaDan.NezobrazovatNulu = False
        Me.BCalcEditVyslednaDan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVyslednaDan.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVyslednaDan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVoz2dan
        '
        Me.BCalcEditVoz2dan.EnterIndex = 0
        Me.BCalcEditVoz2dan.EnterStop = False
        Me.BCalcEditVoz2dan.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVoz2dan, "BCalcEditVoz2dan")
        Me.BCalcEditVoz2dan.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVoz2dan.Name = "BCalcEditVoz2dan"
        Me.BCalcEditVoz2dan.NemenitDisabledColor = False
        Me.BCalcEditVoz2dan.NezobrazovatKalkulacku = True
        Me.BCalcEditVoz2dan.NezobrazovatNulu = False
        Me.BCalcEditVoz2dan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVoz2dan.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVoz2dan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVoz1dan
        '
        Me.BCalcEditVoz1dan.EnterIndex = 0
        Me.BCalcEditVoz1dan.EnterStop = False
        Me.BCalcEditVoz1dan.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVoz1dan, "BCalcEditVoz1dan")
        Me.BCalcEditVoz1dan.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVoz1dan.Name = "BCalcEditVoz1dan"
        Me.BCalcEditVoz1dan.NemenitDisabledColor = False
        Me.BCalcEditVoz1dan.NezobrazovatKalkulacku = True
        Me.BCalcEditVoz1dan.NezobrazovatNulu = False
        Me.BCalcEditVoz1dan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVoz1dan.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVoz1dan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVoz2dni
        '
        Me.BCalcEditVoz2dni.EnterIndex = 0
        Me.BCalcEditVoz2dni.EnterStop = False
        Me.BCalcEditVoz2dni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVoz2dni, "BCalcEditVoz2dni")
        Me.BCalcEditVoz2dni.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVoz2dni.Name = "BCalcEditVoz2dni"
        Me.BCalcEditVoz2dni.NemenitDisabledColor = False
        Me.BCalcEditVoz2dni.NezobrazovatKalkulacku = True
        Me.BCalcEditVoz2dni.NezobrazovatNulu = False
        Me.BCalcEditVoz2dni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVoz2dni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVoz2dni.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVoz1dni
        '
        Me.BCalcEditVoz1dni.EnterIndex = 0
        Me.BCalcEditVoz1dni.EnterStop = False
        Me.BCalcEditVoz1dni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVoz1dni, "BCalcEditVoz1dni")
        Me.BCalcEditVoz1dni.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVoz1dni.Name = "BCalcEditVoz1dni"
        Me.BCalcEditVoz1dni.NemenitDisabledColor = False
        Me.BCalcEditVoz1dni.NezobrazovatKalkulacku = True
        Me.BCalcEditVoz1dni.NezobrazovatNulu = False
        Me.BCalcEditVoz1dni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVoz1dni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVoz1dni.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVoz2mesiace
        '
        Me.BCalcEditVoz2mesiace.EnterIndex = 0
        Me.BCalcEditVoz2mesiace.EnterStop = False
        Me.BCalcEditVoz2mesiace.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVoz2mesiace, "BCalcEditVoz2mesiace")
        Me.BCalcEditVoz2mesiace.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVoz2mesiace.Name = "BCalcEditVoz2mesiace"
        Me.BCalcEditVoz2mesiace.NemenitDisabledColor = False
        Me.BCalcEditVoz2mesiace.NezobrazovatKalkulacku = True
        Me.BCalcEditVoz2mesiace.NezobrazovatNulu = False
        Me.BCalcEditVoz2mesiace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVoz2mesiace.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVoz2mesiace.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVoz1Mesiace
        '
        Me.BCalcEditVoz1Mesiace.EnterIndex = 0
        Me.BCalcEditVoz1Mesiace.EnterStop = False
        Me.BCalcEditVoz1Mesiace.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVoz1Mesiace, "BCalcEditVoz1Mesiace")
        Me.BCalcEditVoz1Mesiace.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVoz1Mesiace.Name = "BCalcEditVoz1Mesiace"
        Me.BCalcEditVoz1Mesiace.NemenitDisabledColor = False
        Me.BCalcEditVoz1Mesiace.NezobrazovatKalkulacku = True
        Me.BCalcEditVoz1Mesiace.NezobrazovatNulu = False
        Me.BCalcEditVoz1Mesiace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVoz1Mesiace.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVoz1Mesiace.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVoz2rocna18
        '
        Me.BCalcEditVoz2rocna18.EnterIndex = 0
        Me.BCalcEditVoz2rocna18.EnterStop = False
        Me.BCalcEditVoz2rocna18.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVoz2rocna18, "BCalcEditVoz2rocna18")
        Me.BCalcEditVoz2rocna18.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVoz2rocna18.Name = "BCalcEditVoz2rocna18"
        Me.BCalcEditVoz2rocna18.NemenitDisabledColor = False
        Me.BCalcEditVoz2rocna18.NezobrazovatKalkulacku = True
        Me.BCalcEditVoz2rocna18.NezobrazovatNulu = False
        Me.BCalcEditVoz2rocna18.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVoz2rocna18.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVoz2rocna18.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVoz1rocna18
        '
        Me.BCalcEditVoz1rocna18.EnterIndex = 0
        Me.BCalcEditVoz1rocna18.EnterStop = False
        Me.BCalcEditVoz1rocna18.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVoz1rocna18, "BCalcEditVoz1rocna18")
        Me.BCalcEditVoz1rocna18.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVoz1rocna18.Name = "BCalcEditVoz1rocna18"
        Me.BCalcEditVoz1rocna18.NemenitDisabledColor = False
        Me.BCalcEditVoz1rocna18.NezobrazovatKalkulacku = True
        Me.BCalcEditVoz1rocna18.NezobrazovatNulu = False
        Me.BCalcEditVoz1rocna18.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVoz1rocna18.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVoz1rocna18.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVoz2Rocna16
        '
        Me.BCalcEditVoz2Rocna16.EnterIndex = 0
        Me.BCalcEditVoz2Rocna16.EnterStop = False
        Me.BCalcEditVoz2Rocna16.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVoz2Rocna16, "BCalcEditVoz2Rocna16")
        Me.BCalcEditVoz2Rocna16.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVoz2Rocna16.Name = "BCalcEditVoz2Rocna16"
        Me.BCalcEditVoz2Rocna16.NemenitDisabledColor = False
        Me.BCalcEditVoz2Rocna16.NezobrazovatKalkulacku = True
        Me.BCalcEditVoz2Rocna16.NezobrazovatNulu = False
        Me.BCalcEditVoz2Rocna16.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVoz2Rocna16.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVoz2Rocna16.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVoz1rocna16
        '
        Me.BCalcEditVoz1rocna16.EnterIndex = 0
        Me.BCalcEditVoz1rocna16.EnterStop = False
        Me.BCalcEditVoz1rocna16.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVoz1rocna16, "BCalcEditVoz1rocna16")
        Me.BCalcEditVoz1rocna16.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVoz1rocna16.Name = "BCalcEditVoz1rocna16"
        Me.BCalcEditVoz1rocna16.NemenitDisabledColor = False
        Me.BCalcEditVoz1rocna16.NezobrazovatKalkulacku = True
        Me.BCalcEditVoz1rocna16.NezobrazovatNulu = False
        Me.BCalcEditVoz1rocna16.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVoz1rocna16.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVoz1rocna16.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVoz2rocna14
        '
        Me.BCalcEditVoz2rocna14.EnterIndex = 0
        Me.BCalcEditVoz2rocna14.EnterStop = False
        Me.BCalcEditVoz2rocna14.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVoz2rocna14, "BCalcEditVoz2rocna14")
        Me.BCalcEditVoz2rocna14.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVoz2rocna14.Name = "BCalcEditVoz2rocna14"
        Me.BCalcEditVoz2rocna14.NemenitDisabledColor = False
        Me.BCalcEditVoz2rocna14.NezobrazovatKalkulacku = True
        Me.BCalcEditVoz2rocna14.NezobrazovatNulu = False
        Me.BCalcEditVoz2rocna14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVoz2rocna14.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVoz2rocna14.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVoz1rocna14
        '
        Me.BCalcEditVoz1rocna14.EnterIndex = 0
        Me.BCalcEditVoz1rocna14.EnterStop = False
        Me.BCalcEditVoz1rocna14.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVoz1rocna14, "BCalcEditVoz1rocna14")
        Me.BCalcEditVoz1rocna14.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVoz1rocna14.Name = "BCalcEditVoz1rocna14"
        Me.BCalcEditVoz1rocna14.NemenitDisabledColor = False
        Me.BCalcEditVoz1rocna14.NezobrazovatKalkulacku = True
        Me.BCalcEditVoz1rocna14.NezobrazovatNulu = False
        Me.BCalcEditVoz1rocna14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVoz1rocna14.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVoz1rocna14.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocetNaprav
        '
        Me.BCalcEditPocetNaprav.EnterIndex = 0
        Me.BCalcEditPocetNaprav.EnterStop = False
        Me.BCalcEditPocetNaprav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPocetNaprav, "BCalcEditPocetNaprav")
        Me.BCalcEditPocetNaprav.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetNaprav.Name = "BCalcEditPocetNaprav"
        Me.BCalcEditPocetNaprav.NemenitDisabledColor = False
        Me.BCalcEditPocetNaprav.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetNaprav.NezobrazovatNulu = False
        Me.BCalcEditPocetNaprav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocetNaprav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPocetNaprav.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditHmotnost
        '
        Me.BCalcEditHmotnost.EnterIndex = 0
        Me.BCalcEditHmotnost.EnterStop = False
        Me.BCalcEditHmotnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditHmotnost, "BCalcEditHmotnost")
        Me.BCalcEditHmotnost.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHmotnost.Name = "BCalcEditHmotnost"
        Me.BCalcEditHmotnost.NemenitDisabledColor = False
        Me.BCalcEditHmotnost.NezobrazovatKalkulacku = True
        Me.BCalcEditHmotnost.NezobrazovatNulu = False
        Me.BCalcEditHmotnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditHmotnost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditHmotnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVykonMotora
        '
        Me.BCalcEditVykonMotora.EnterIndex = 0
        Me.BCalcEditVykonMotora.EnterStop = False
        Me.BCalcEditVykonMotora.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVykonMotora, "BCalcEditVykonMotora")
        Me.BCalcEditVykonMotora.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVykonMotora.Name = "BCalcEditVykonMotora"
        Me.BCalcEditVykonMotora.NemenitDisabledColor = False
        Me.BCalcEditVykonMotora.NezobrazovatKalkulacku = True
        Me.BCalcEditVykonMotora.NezobrazovatNulu = False
        Me.BCalcEditVykonMotora.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVykonMotora.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVykonMotora.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditObjemMotora
        '
        Me.BCalcEditObjemMotora.EnterIndex = 0
        Me.BCalcEditObjemMotora.EnterStop = False
        Me.BCalcEditObjemMotora.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditObjemMotora, "BCalcEditObjemMotora")
        Me.BCalcEditObjemMotora.MenuManager = Me.BarManagerEdit
        Me.BCalcEditObjemMotora.Name = "BCalcEditObjemMotora"
        Me.BCalcEditObjemMotora.NemenitDisabledColor = False
        Me.BCalcEditObjemMotora.NezobrazovatKalkulacku = True
        Me.BCalcEditObjemMotora.NezobrazovatNulu = False
        Me.BCalcEditObjemMotora.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditObjemMotora.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditObjemMotora.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditZanikPovinnosti
        '
        resources.ApplyResources(Me.BDateEditZanikPovinnosti, "BDateEditZanikPovinnosti")
        Me.BDateEditZanikPovinnosti.EnterIndex = 0
        Me.BDateEditZanikPovinnosti.EnterStop = False
        Me.BDateEditZanikPovinnosti.HodnotaAutomatickyPamatat = False
        Me.BDateEditZanikPovinnosti.MenuManager = Me.BarManagerEdit
        Me.BDateEditZanikPovinnosti.Name = "BDateEditZanikPovinnosti"
        Me.BDateEditZanikPovinnosti.NoUpAndDown = True
        Me.BDateEditZanikPovinnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZanikPovinnosti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZanikPovinnosti.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZanikPovinnosti.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZanikPovinnosti.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZanikPovinnosti.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDateEditVznikPovinnosti
        '
        resources.ApplyResources(Me.BDateEditVznikPovinnosti, "BDateEditVznikPovinnosti")
        Me.BDateEditVznikPovinnosti.EnterIndex = 0
        Me.BDateEditVznikPovinnosti.EnterStop = False
        Me.BDateEditVznikPovinnosti.HodnotaAutomatickyPamatat = False
        Me.BDateEditVznikPovinnosti.MenuManager = Me.BarManagerEdit
        Me.BDateEditVznikPovinnosti.Name = "BDateEditVznikPovinnosti"
        Me.BDateEditVznikPovinnosti.NoUpAndDown = True
        Me.BDateEditVznikPovinnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditVznikPovinnosti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditVznikPovinnosti.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditVznikPovinnosti.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditVznikPovinnosti.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditVznikPovinnosti.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDateEditPrvaEvidencia
        '
        resources.ApplyResources(Me.BDateEditPrvaEvidencia, "BDateEditPrvaEvidencia")
        Me.BDateEditPrvaEvidencia.EnterIndex = 0
        Me.BDateEditPrvaEvidencia.EnterStop = False
        Me.BDateEditPrvaEvidencia.HodnotaAutomatickyPamatat = False
        Me.BDateEditPrvaEvidencia.MenuManager = Me.BarManagerEdit
        Me.BDateEditPrvaEvidencia.Name = "BDateEditPrvaEvidencia"
        Me.BDateEditPrvaEvidencia.NoUpAndDown = True
        Me.BDateEditPrvaEvidencia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPrvaEvidencia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPrvaEvidencia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPrvaEvidencia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPrvaEvidencia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPrvaEvidencia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BTextEditSpzVozidla
        '
        Me.BTextEditSpzVozidla.EnterIndex = 0
        Me.BTextEditSpzVozidla.EnterStop = False
        Me.BTextEditSpzVozidla.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSpzVozidla, "BTextEditSpzVozidla")
        Me.BTextEditSpzVozidla.MenuManager = Me.BarManagerEdit
        Me.BTextEditSpzVozidla.Name = "BTextEditSpzVozidla"
        Me.BTextEditSpzVozidla.NoUpAndDown = True
        Me.BTextEditSpzVozidla.ReadOnlyKeepNormalColors = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.MV_31
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'BLookUpVozidlo
        '
        Me.BLookUpVozidlo.DajLenPrezeranie = False
        Me.BLookUpVozidlo.DetailMember = Nothing
        Me.BLookUpVozidlo.EditValueObject = Nothing
        Me.BLookUpVozidlo.EnterIndex = 0
        Me.BLookUpVozidlo.EnterStop = False
        Me.BLookUpVozidlo.Funkcie = Nothing
        Me.BLookUpVozidlo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpVozidlo, "BLookUpVozidlo")
        Me.BLookUpVozidlo.Name = "BLookUpVozidlo"
        Me.BLookUpVozidlo.NoCriteriaAutoHodnota = False
        Me.BLookUpVozidlo.NoUpAndDown = True
        Me.BLookUpVozidlo.ParentObject = Nothing
        Me.BLookUpVozidlo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpVozidlo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpVozidlo.StyleController = Me.BLayoutControl1
        Me.BLookUpVozidlo.VypniEditTlacitka = False
        Me.BLookUpVozidlo.VypniGridTlacitko = False
        Me.BLookUpVozidlo.VypniNovy = False
        Me.BLookUpVozidlo.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem5, Me.BLayoutControlItemNazov, Me.SimpleLabelItemVek1, Me.SimpleLabelItemVek6, Me.lblVekText1, Me.lblVekText2, Me.lblVekText3, Me.lblVekText4, Me.lblVekText5, Me.lblSkupina1, Me.lblSkupina2, Me.BEmptySpaceItem3, Me.lblVekSkupina21, Me.lblVekSkupina11, Me.lblVekSkupina12, Me.lblVekSkupina22, Me.lblVekSkupina13, Me.lblVekSkupina23, Me.lblVekSkupina14, Me.lblVekSkupina24, Me.lblVekSkupina15, Me.lblVekSkupina25, Me.BEmptySpaceItem2, Me.SimpleLabelItemVek8, Me.SimpleLabelItemVek15, Me.BEmptySpaceItem1, Me.SimpleLabelItemVek20, Me.SimpleLabelItemVek19, Me.SimpleLabelItemVek3, Me.SimpleLabelItemVek17, Me.SimpleLabelItemVek2, Me.SimpleLabelItemVek4, Me.SimpleLabelItemVek5, Me.SimpleLabelItemVek16, Me.SimpleLabelItemVek18, Me.SimpleLabelItemVek21, Me.SimpleLabelItemVek22, Me.SimpleLabelItemVek24, Me.SimpleLabelItemVek23, Me.SimpleLabelItemVek25, Me.SimpleLabelItemVek26, Me.SimpleLabelItemVek27, Me.lblVekText6, Me.lblVekSkupina16, Me.lblVekSkupina26, Me.EmptySpaceItem1, Me.LayoutControlItemVozidlo, Me.SimpleLabelItem21})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(813, 527)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.XtraScrollableControl1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(512, 507)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(783, 0)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 507)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazovVozidla
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(522, 24)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(261, 24)
        resources.ApplyResources(Me.BLayoutControlItemNazov, "BLayoutControlItemNazov")
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(68, 13)
        Me.BLayoutControlItemNazov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'SimpleLabelItemVek1
        '
        Me.SimpleLabelItemVek1.Location = New System.Drawing.Point(522, 48)
        Me.SimpleLabelItemVek1.Name = "SimpleLabelItemVek1"
        Me.SimpleLabelItemVek1.Size = New System.Drawing.Size(120, 17)
        resources.ApplyResources(Me.SimpleLabelItemVek1, "SimpleLabelItemVek1")
        Me.SimpleLabelItemVek1.TextSize = New System.Drawing.Size(68, 13)
        '
        'SimpleLabelItemVek6
        '
        resources.ApplyResources(Me.SimpleLabelItemVek6, "SimpleLabelItemVek6")
        Me.SimpleLabelItemVek6.Location = New System.Drawing.Point(642, 82)
        Me.SimpleLabelItemVek6.Name = "SimpleLabelItemVek6"
        Me.SimpleLabelItemVek6.Size = New System.Drawing.Size(141, 17)
        Me.SimpleLabelItemVek6.TextSize = New System.Drawing.Size(68, 13)
        '
        'lblVekText1
        '
        resources.ApplyResources(Me.lblVekText1, "lblVekText1")
        Me.lblVekText1.Location = New System.Drawing.Point(522, 405)
        Me.lblVekText1.Name = "lblVekText1"
        Me.lblVekText1.Size = New System.Drawing.Size(87, 17)
        Me.lblVekText1.TextSize = New System.Drawing.Size(68, 13)
        '
        'lblVekText2
        '
        resources.ApplyResources(Me.lblVekText2, "lblVekText2")
        Me.lblVekText2.Location = New System.Drawing.Point(522, 422)
        Me.lblVekText2.Name = "lblVekText2"
        Me.lblVekText2.Size = New System.Drawing.Size(87, 17)
        Me.lblVekText2.TextSize = New System.Drawing.Size(68, 13)
        '
        'lblVekText3
        '
        Me.lblVekText3.Location = New System.Drawing.Point(522, 439)
        Me.lblVekText3.Name = "lblVekText3"
        Me.lblVekText3.Size = New System.Drawing.Size(87, 17)
        resources.ApplyResources(Me.lblVekText3, "lblVekText3")
        Me.lblVekText3.TextSize = New System.Drawing.Size(68, 13)
        '
        'lblVekText4
        '
        Me.lblVekText4.Location = New System.Drawing.Point(522, 456)
        Me.lblVekText4.Name = "lblVekText4"
        Me.lblVekText4.Size = New System.Drawing.Size(87, 17)
        resources.ApplyResources(Me.lblVekText4, "lblVekText4")
        Me.lblVekText4.TextSize = New System.Drawing.Size(68, 13)
        '
        'lblVekText5
        '
        Me.lblVekText5.Location = New System.Drawing.Point(522, 473)
        Me.lblVekText5.Name = "lblVekText5"
        Me.lblVekText5.Size = New System.Drawing.Size(87, 17)
        resources.ApplyResources(Me.lblVekText5, "lblVekText5")
        Me.lblVekText5.TextSize = New System.Drawing.Size(68, 13)
        '
        'lblSkupina1
        '
        Me.lblSkupina1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblSkupina1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblSkupina1.Location = New System.Drawing.Point(609, 388)
        Me.lblSkupina1.Name = "lblSkupina1"
        Me.lblSkupina1.Size = New System.Drawing.Size(87, 17)
        resources.ApplyResources(Me.lblSkupina1, "lblSkupina1")
        Me.lblSkupina1.TextSize = New System.Drawing.Size(68, 13)
        '
        'lblSkupina2
        '
        Me.lblSkupina2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblSkupina2.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblSkupina2.Location = New System.Drawing.Point(696, 388)
        Me.lblSkupina2.Name = "lblSkupina2"
        Me.lblSkupina2.Size = New System.Drawing.Size(87, 17)
        resources.ApplyResources(Me.lblSkupina2, "lblSkupina2")
        Me.lblSkupina2.TextSize = New System.Drawing.Size(68, 13)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(522, 388)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(87, 17)
        resources.ApplyResources(Me.BEmptySpaceItem3, "BEmptySpaceItem3")
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(68, 0)
        Me.BEmptySpaceItem3.TextVisible = True
        '
        'lblVekSkupina21
        '
        Me.lblVekSkupina21.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblVekSkupina21.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblVekSkupina21.Location = New System.Drawing.Point(696, 405)
        Me.lblVekSkupina21.Name = "lblVekSkupina21"
        Me.lblVekSkupina21.Size = New System.Drawing.Size(87, 17)
        resources.ApplyResources(Me.lblVekSkupina21, "lblVekSkupina21")
        Me.lblVekSkupina21.TextSize = New System.Drawing.Size(68, 13)
        '
        'lblVekSkupina11
        '
        Me.lblVekSkupina11.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblVekSkupina11.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblVekSkupina11.Location = New System.Drawing.Point(609, 405)
        Me.lblVekSkupina11.Name = "lblVekSkupina11"
        Me.lblVekSkupina11.Size = New System.Drawing.Size(87, 17)
        resources.ApplyResources(Me.lblVekSkupina11, "lblVekSkupina11")
        Me.lblVekSkupina11.TextSize = New System.Drawing.Size(68, 13)
        '
        'lblVekSkupina12
        '
        Me.lblVekSkupina12.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblVekSkupina12.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblVekSkupina12.Location = New System.Drawing.Point(609, 422)
        Me.lblVekSkupina12.Name = "lblVekSkupina12"
        Me.lblVekSkupina12.Size = New System.Drawing.Size(87, 17)
        resources.ApplyResources(Me.lblVekSkupina12, "lblVekSkupina12")
        Me.lblVekSkupina12.TextSize = New System.Drawing.Size(68, 13)
        '
        'lblVekSkupina22
        '
        Me.lblVekSkupina22.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblVekSkupina22.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblVekSkupina22.Location = New System.Drawing.Point(696, 422)
        Me.lblVekSkupina22.Name = "lblVekSkupina22"
        Me.lblVekSkupina22.Size = New System.Drawing.Size(87, 17)
        resources.ApplyResources(Me.lblVekSkupina22, "lblVekSkupina22")
        Me.lblVekSkupina22.TextSize = New System.Drawing.Size(68, 13)
        '
        'lblVekSkupina13
        '
        Me.lblVekSkupina13.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblVekSkupina13.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblVekSkupina13.Location = New System.Drawing.Point(609, 439)
        Me.lblVekSkupina13.Name = "lblVekSkupina13"
        Me.lblVekSkupina13.Size = New System.Drawing.Size(87, 17)
        resources.ApplyResources(Me.lblVekSkupina13, "lblVekSkupina13")
        Me.lblVekSkupina13.TextSize = New System.Drawing.Size(68, 13)
        '
        'lblVekSkupina23
        '
        Me.lblVekSkupina23.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblVekSkupina23.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblVekSkupina23.Location = New System.Drawing.Point(696, 439)
        Me.lblVekSkupina23.Name = "lblVekSkupina23"
        Me.lblVekSkupina23.Size = New System.Drawing.Size(87, 17)
        resources.ApplyResources(Me.lblVekSkupina23, "lblVekSkupina23")
        Me.lblVekSkupina23.TextSize = New System.Drawing.Size(68, 13)
        '
        'lblVekSkupina14
        '
        Me.lblVekSkupina14.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblVekSkupina14.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblVekSkupina14.Location = New System.Drawing.Point(609, 456)
        Me.lblVekSkupina14.Name = "lblVekSkupina14"
        Me.lblVekSkupina14.Size = New System.Drawing.Size(87, 17)
        resources.ApplyResources(Me.lblVekSkupina14, "lblVekSkupina14")
        Me.lblVekSkupina14.TextSize = New System.Drawing.Size(68, 13)
        '
        'lblVekSkupina24
        '
        Me.lblVekSkupina24.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblVekSkupina24.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblVekSkupina24.Location = New System.Drawing.Point(696, 456)
        Me.lblVekSkupina24.Name = "lblVekSkupina24"
        Me.lblVekSkupina24.Size = New System.Drawing.Size(87, 17)
        resources.ApplyResources(Me.lblVekSkupina24, "lblVekSkupina24")
        Me.lblVekSkupina24.TextSize = New System.Drawing.Size(68, 13)
        '
        'lblVekSkupina15
        '
        Me.lblVekSkupina15.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblVekSkupina15.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblVekSkupina15.Location = New System.Drawing.Point(609, 473)
        Me.lblVekSkupina15.Name = "lblVekSkupina15"
        Me.lblVekSkupina15.Size = New System.Drawing.Size(87, 17)
        resources.ApplyResources(Me.lblVekSkupina15, "lblVekSkupina15")
        Me.lblVekSkupina15.TextSize = New System.Drawing.Size(68, 13)
        '
        'lblVekSkupina25
        '
        Me.lblVekSkupina25.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblVekSkupina25.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblVekSkupina25.Location = New System.Drawing.Point(696, 473)
        Me.lblVekSkupina25.Name = "lblVekSkupina25"
        Me.lblVekSkupina25.Size = New System.Drawing.Size(87, 17)
        resources.ApplyResources(Me.lblVekSkupina25, "lblVekSkupina25")
        Me.lblVekSkupina25.TextSize = New System.Drawing.Size(68, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(522, 99)
        Me.BEmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(261, 10)
        Me.BEmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemVek8
        '
        resources.ApplyResources(Me.SimpleLabelItemVek8, "SimpleLabelItemVek8")
        Me.SimpleLabelItemVek8.Location = New System.Drawing.Point(522, 109)
        Me.SimpleLabelItemVek8.Name = "SimpleLabelItemVek8"
        Me.SimpleLabelItemVek8.Size = New System.Drawing.Size(123, 17)
        Me.SimpleLabelItemVek8.TextSize = New System.Drawing.Size(68, 13)
        '
        'SimpleLabelItemVek15
        '
        Me.SimpleLabelItemVek15.Location = New System.Drawing.Point(522, 126)
        Me.SimpleLabelItemVek15.Name = "SimpleLabelItemVek15"
        Me.SimpleLabelItemVek15.Size = New System.Drawing.Size(123, 17)
        resources.ApplyResources(Me.SimpleLabelItemVek15, "SimpleLabelItemVek15")
        Me.SimpleLabelItemVek15.TextSize = New System.Drawing.Size(68, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(522, 245)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(261, 143)
        '
        'SimpleLabelItemVek20
        '
        Me.SimpleLabelItemVek20.Location = New System.Drawing.Point(645, 160)
        Me.SimpleLabelItemVek20.Name = "SimpleLabelItemVek20"
        Me.SimpleLabelItemVek20.Size = New System.Drawing.Size(138, 17)
        resources.ApplyResources(Me.SimpleLabelItemVek20, "SimpleLabelItemVek20")
        Me.SimpleLabelItemVek20.TextSize = New System.Drawing.Size(68, 13)
        '
        'SimpleLabelItemVek19
        '
        Me.SimpleLabelItemVek19.Location = New System.Drawing.Point(645, 143)
        Me.SimpleLabelItemVek19.Name = "SimpleLabelItemVek19"
        Me.SimpleLabelItemVek19.Size = New System.Drawing.Size(138, 17)
        resources.ApplyResources(Me.SimpleLabelItemVek19, "SimpleLabelItemVek19")
        Me.SimpleLabelItemVek19.TextSize = New System.Drawing.Size(68, 13)
        '
        'SimpleLabelItemVek3
        '
        resources.ApplyResources(Me.SimpleLabelItemVek3, "SimpleLabelItemVek3")
        Me.SimpleLabelItemVek3.Location = New System.Drawing.Point(522, 82)
        Me.SimpleLabelItemVek3.Name = "SimpleLabelItemVek3"
        Me.SimpleLabelItemVek3.Size = New System.Drawing.Size(120, 17)
        Me.SimpleLabelItemVek3.TextSize = New System.Drawing.Size(68, 13)
        '
        'SimpleLabelItemVek17
        '
        Me.SimpleLabelItemVek17.Location = New System.Drawing.Point(522, 160)
        Me.SimpleLabelItemVek17.Name = "SimpleLabelItemVek17"
        Me.SimpleLabelItemVek17.Size = New System.Drawing.Size(123, 17)
        resources.ApplyResources(Me.SimpleLabelItemVek17, "SimpleLabelItemVek17")
        Me.SimpleLabelItemVek17.TextSize = New System.Drawing.Size(68, 13)
        '
        'SimpleLabelItemVek2
        '
        Me.SimpleLabelItemVek2.Location = New System.Drawing.Point(522, 65)
        Me.SimpleLabelItemVek2.Name = "SimpleLabelItemVek2"
        Me.SimpleLabelItemVek2.Size = New System.Drawing.Size(120, 17)
        resources.ApplyResources(Me.SimpleLabelItemVek2, "SimpleLabelItemVek2")
        Me.SimpleLabelItemVek2.TextSize = New System.Drawing.Size(68, 13)
        '
        'SimpleLabelItemVek4
        '
        resources.ApplyResources(Me.SimpleLabelItemVek4, "SimpleLabelItemVek4")
        Me.SimpleLabelItemVek4.Location = New System.Drawing.Point(642, 48)
        Me.SimpleLabelItemVek4.Name = "SimpleLabelItemVek4"
        Me.SimpleLabelItemVek4.Size = New System.Drawing.Size(141, 17)
        Me.SimpleLabelItemVek4.TextSize = New System.Drawing.Size(68, 13)
        '
        'SimpleLabelItemVek5
        '
        resources.ApplyResources(Me.SimpleLabelItemVek5, "SimpleLabelItemVek5")
        Me.SimpleLabelItemVek5.Location = New System.Drawing.Point(642, 65)
        Me.SimpleLabelItemVek5.Name = "SimpleLabelItemVek5"
        Me.SimpleLabelItemVek5.Size = New System.Drawing.Size(141, 17)
        Me.SimpleLabelItemVek5.TextSize = New System.Drawing.Size(68, 13)
        '
        'SimpleLabelItemVek16
        '
        Me.SimpleLabelItemVek16.Location = New System.Drawing.Point(522, 143)
        Me.SimpleLabelItemVek16.Name = "SimpleLabelItemVek16"
        Me.SimpleLabelItemVek16.Size = New System.Drawing.Size(123, 17)
        resources.ApplyResources(Me.SimpleLabelItemVek16, "SimpleLabelItemVek16")
        Me.SimpleLabelItemVek16.TextSize = New System.Drawing.Size(68, 13)
        '
        'SimpleLabelItemVek18
        '
        Me.SimpleLabelItemVek18.Location = New System.Drawing.Point(645, 126)
        Me.SimpleLabelItemVek18.Name = "SimpleLabelItemVek18"
        Me.SimpleLabelItemVek18.Size = New System.Drawing.Size(138, 17)
        resources.ApplyResources(Me.SimpleLabelItemVek18, "SimpleLabelItemVek18")
        Me.SimpleLabelItemVek18.TextSize = New System.Drawing.Size(68, 13)
        '
        'SimpleLabelItemVek21
        '
        Me.SimpleLabelItemVek21.Location = New System.Drawing.Point(522, 177)
        Me.SimpleLabelItemVek21.Name = "SimpleLabelItemVek21"
        Me.SimpleLabelItemVek21.Size = New System.Drawing.Size(123, 17)
        resources.ApplyResources(Me.SimpleLabelItemVek21, "SimpleLabelItemVek21")
        Me.SimpleLabelItemVek21.TextSize = New System.Drawing.Size(68, 13)
        '
        'SimpleLabelItemVek22
        '
        Me.SimpleLabelItemVek22.Location = New System.Drawing.Point(645, 177)
        Me.SimpleLabelItemVek22.Name = "SimpleLabelItemVek22"
        Me.SimpleLabelItemVek22.Size = New System.Drawing.Size(138, 17)
        resources.ApplyResources(Me.SimpleLabelItemVek22, "SimpleLabelItemVek22")
        Me.SimpleLabelItemVek22.TextSize = New System.Drawing.Size(68, 13)
        '
        'SimpleLabelItemVek24
        '
        Me.SimpleLabelItemVek24.Location = New System.Drawing.Point(645, 194)
        Me.SimpleLabelItemVek24.Name = "SimpleLabelItemVek24"
        Me.SimpleLabelItemVek24.Size = New System.Drawing.Size(138, 17)
        resources.ApplyResources(Me.SimpleLabelItemVek24, "SimpleLabelItemVek24")
        Me.SimpleLabelItemVek24.TextSize = New System.Drawing.Size(68, 13)
        '
        'SimpleLabelItemVek23
        '
        Me.SimpleLabelItemVek23.Location = New System.Drawing.Point(522, 194)
        Me.SimpleLabelItemVek23.Name = "SimpleLabelItemVek23"
        Me.SimpleLabelItemVek23.Size = New System.Drawing.Size(123, 17)
        resources.ApplyResources(Me.SimpleLabelItemVek23, "SimpleLabelItemVek23")
        Me.SimpleLabelItemVek23.TextSize = New System.Drawing.Size(68, 13)
        '
        'SimpleLabelItemVek25
        '
        Me.SimpleLabelItemVek25.Location = New System.Drawing.Point(522, 211)
        Me.SimpleLabelItemVek25.Name = "SimpleLabelItemVek25"
        Me.SimpleLabelItemVek25.Size = New System.Drawing.Size(123, 17)
        resources.ApplyResources(Me.SimpleLabelItemVek25, "SimpleLabelItemVek25")
        Me.SimpleLabelItemVek25.TextSize = New System.Drawing.Size(68, 13)
        '
        'SimpleLabelItemVek26
        '
        Me.SimpleLabelItemVek26.Location = New System.Drawing.Point(645, 211)
        Me.SimpleLabelItemVek26.Name = "SimpleLabelItemVek26"
        Me.SimpleLabelItemVek26.Size = New System.Drawing.Size(138, 17)
        resources.ApplyResources(Me.SimpleLabelItemVek26, "SimpleLabelItemVek26")
        Me.SimpleLabelItemVek26.TextSize = New System.Drawing.Size(68, 13)
        '
        'SimpleLabelItemVek27
        '
        Me.SimpleLabelItemVek27.Location = New System.Drawing.Point(522, 228)
        Me.SimpleLabelItemVek27.Name = "SimpleLabelItemVek27"
        Me.SimpleLabelItemVek27.Size = New System.Drawing.Size(261, 17)
        resources.ApplyResources(Me.SimpleLabelItemVek27, "SimpleLabelItemVek27")
        Me.SimpleLabelItemVek27.TextSize = New System.Drawing.Size(68, 13)
        '
        'lblVekText6
        '
        Me.lblVekText6.Location = New System.Drawing.Point(522, 490)
        Me.lblVekText6.Name = "lblVekText6"
        Me.lblVekText6.Size = New System.Drawing.Size(87, 17)
        resources.ApplyResources(Me.lblVekText6, "lblVekText6")
        Me.lblVekText6.TextSize = New System.Drawing.Size(68, 13)
        '
        'lblVekSkupina16
        '
        Me.lblVekSkupina16.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblVekSkupina16.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblVekSkupina16.Location = New System.Drawing.Point(609, 490)
        Me.lblVekSkupina16.Name = "lblVekSkupina16"
        Me.lblVekSkupina16.Size = New System.Drawing.Size(87, 17)
        resources.ApplyResources(Me.lblVekSkupina16, "lblVekSkupina16")
        Me.lblVekSkupina16.TextSize = New System.Drawing.Size(68, 13)
        '
        'lblVekSkupina26
        '
        Me.lblVekSkupina26.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblVekSkupina26.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblVekSkupina26.Location = New System.Drawing.Point(696, 490)
        Me.lblVekSkupina26.Name = "lblVekSkupina26"
        Me.lblVekSkupina26.Size = New System.Drawing.Size(87, 17)
        resources.ApplyResources(Me.lblVekSkupina26, "lblVekSkupina26")
        Me.lblVekSkupina26.TextSize = New System.Drawing.Size(68, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(512, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 507)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemVozidlo
        '
        Me.LayoutControlItemVozidlo.Control = Me.BLookUpVozidlo
        resources.ApplyResources(Me.LayoutControlItemVozidlo, "LayoutControlItemVozidlo")
        Me.LayoutControlItemVozidlo.Enabled = False
        Me.LayoutControlItemVozidlo.Location = New System.Drawing.Point(522, 0)
        Me.LayoutControlItemVozidlo.Name = "LayoutControlItemVozidlo"
        Me.LayoutControlItemVozidlo.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItemVozidlo.TextSize = New System.Drawing.Size(68, 13)
        '
        'SimpleLabelItem21
        '
        Me.SimpleLabelItem21.Location = New System.Drawing.Point(645, 109)
        Me.SimpleLabelItem21.Name = "SimpleLabelItem21"
        Me.SimpleLabelItem21.Size = New System.Drawing.Size(138, 17)
        resources.ApplyResources(Me.SimpleLabelItem21, "SimpleLabelItem21")
        Me.SimpleLabelItem21.TextSize = New System.Drawing.Size(68, 13)
        '
        'SimpleLabelItem20
        '
        Me.SimpleLabelItem20.Location = New System.Drawing.Point(432, 296)
        Me.SimpleLabelItem20.Name = "SimpleLabelItem20"
        Me.SimpleLabelItem20.Size = New System.Drawing.Size(225, 17)
        resources.ApplyResources(Me.SimpleLabelItem20, "SimpleLabelItem20")
        Me.SimpleLabelItem20.TextSize = New System.Drawing.Size(57, 13)
        '
        'BCheckEditVzduchPruzenie
        '
        Me.BCheckEditVzduchPruzenie.EnterIndex = 0
        Me.BCheckEditVzduchPruzenie.EnterStop = False
        Me.BCheckEditVzduchPruzenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVzduchPruzenie, "BCheckEditVzduchPruzenie")
        Me.BCheckEditVzduchPruzenie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVzduchPruzenie.Name = "BCheckEditVzduchPruzenie"
        Me.BCheckEditVzduchPruzenie.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        '
        'BCheckEditInePruzenie
        '
        Me.BCheckEditInePruzenie.EnterIndex = 0
        Me.BCheckEditInePruzenie.EnterStop = False
        Me.BCheckEditInePruzenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditInePruzenie, "BCheckEditInePruzenie")
        Me.BCheckEditInePruzenie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditInePruzenie.Name = "BCheckEditInePruzenie"
        Me.BCheckEditInePruzenie.Properties.Caption = resources.GetString("BCheckEdit2.Properties.Caption")
        '
        'EditDmvVykazDetail_2025
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.LayNewPouzit = False
        Me.Name = "EditDmvVykazDetail_2025"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditNazovVozidla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.BCheckEditElektrickyPohon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSadzbaZakladna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSadzba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDanovnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz12O60.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz2N20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz2N10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz1N20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz1N10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz2L15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz2L20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz2L25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz1L15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz1L20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz1L25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz2M10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz2M20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz2M30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz2M40.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz2M50.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz1M10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz1M20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz1M30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz1M40.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditKategoriaVozidla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNaves.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTahac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCeleObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVoz1M50.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditOslobodene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKombinovanaDoprava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPohonHybrid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPohonPlyn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPohonVodik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDDPuhrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDDPdodatocne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDDPdan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVyslednaDan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVoz2dan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVoz1dan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVoz2dni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVoz1dni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVoz2mesiace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVoz1Mesiace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVoz2rocna18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVoz1rocna18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVoz2Rocna16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVoz1rocna16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVoz2rocna14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVoz1rocna14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetNaprav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVykonMotora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditObjemMotora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZanikPovinnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZanikPovinnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVznikPovinnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVznikPovinnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPrvaEvidencia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPrvaEvidencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSpzVozidla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpVozidlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVek1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVek6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVekText1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVekText2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVekText3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVekText4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVekText5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSkupina1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSkupina2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVekSkupina21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVekSkupina11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVekSkupina12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVekSkupina22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVekSkupina13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVekSkupina23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVekSkupina14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVekSkupina24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVekSkupina15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVekSkupina25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVek8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVek15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVek20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVek19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVek3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVek17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVek2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVek4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVek5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVek16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVek18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVek21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVek22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVek24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVek23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVek25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVek26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVek27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVekText6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVekSkupina16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVekSkupina26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVozidlo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVzduchPruzenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditInePruzenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
