Namespace EcoSun.Win.Pam
Partial Class TlacakELDP

    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'Poznámka Návrhár formulárov vyžaduje nasledujúcu deklaráciu procedúry
    'Môžete ju upraviť pomocou návrhára formulárov.
    'Pri použití Návrhára formulárov nemôžete upravovať tento kód pomocou editora kódu
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditUlozitPrilohu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPriloha = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.CheckedComboBoxEditPracovnyPomer = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.CheckedComboBoxEditRok = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CheckedComboBoxEditStredisko = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CheckedComboBoxEditMesiac = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.ComboBoxEditMesiac = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BCalcEditDanoveNedoplatky = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutRok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutMesiac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItemRokMesiac = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutMesiac2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupMesiac = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemDruhVykazu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEnumGridLookUpEditDruhVykazu = New ObneDor.Fw.Win.bEnumGridLookUpEdit()
        Me.BEnumGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItem52 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem51 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleButtonHistoria = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItemVytvoritXML = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditVytvoritXML = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItemOpravnyDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditOpravnyDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LCSkupinaZamestnancov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEnumGridLookUpEditSkupinaZam = New ObneDor.Fw.Win.bEnumGridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LCGroupObdobie = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem55 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditObdobieOd = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlItem56 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditObdobieDo = New ObneDor.Fw.Win.bDateEdit()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroupRokMesiac = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LCBradford12Mes = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditBradfor12Mes = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutGroupRekreacia = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutRekreacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BRadioGroupRekreacia = New ObneDor.Fw.Win.bRadioGroup()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem31 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciDanPoSadzbach = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCheckEditRozpisDane = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLCExportXLS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditExportXLS = New ObneDor.Fw.Win.bCheckEdit()
        Me.esiDanPoPolozkach = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.esiPoslednych12Mes = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.esiExportXLS = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcgPotvrdenieOTrvaniPP = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D01 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D10 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D12 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D07 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D03 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D09 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D11 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D13 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D02 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D06 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D04 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D05 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D08 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D14 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D15 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D16 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D17 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D18 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem38 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D19 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D20 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem40 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D21 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem41 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D22 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem42 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D23 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem43 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D24 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem44 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D25 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem45 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D26 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem46 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D27 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem47 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D28 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem48 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D29 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem49 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D30 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem50 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.D31 = New ObneDor.Fw.Win.bCheckEdit()
        Me.EmptySpaceItem22 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem20 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem51 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditOdpracVoFirme = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem52 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditOdpracMimoFirmu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem53 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditNeodpracvoval = New ObneDor.Fw.Win.bCalcEdit()
        Me.EmptySpaceItem23 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem24 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem54 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditSUbytovanim = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem55 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDoPrace = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItem56 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDomov = New ObneDor.Fw.Win.bDateEdit()
        Me.lcgKtoreELDP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BRadioGroupKtoreELDP = New ObneDor.Fw.Win.bRadioGroup()
        Me.emptyKtoreELDP = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLCitemPoslatElektronicky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditPoslatElektronicky = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutStredisko = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutPracovnyPomer = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditZrazene = New ObneDor.Fw.Win.bDateEdit()
        Me.B8 = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditPoukazanieBonusu = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditBonusZaStvrtrok = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditBonusSuma = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BRadioGroupSposobPoukazaniaDanovehoBonusu = New ObneDor.Fw.Win.bRadioGroup()
        Me.LayoutControlItemBonusUcet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditXpcBonusUcet = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditZamPremia = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditZamPremiaSuma = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditXpcZamPremiaUcet = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BRadioGroupSposobPoukazaniaZamPremie = New ObneDor.Fw.Win.bRadioGroup()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditZamPremiaZaStvrtrok = New ObneDor.Fw.Win.bCalcEdit()
        Me.B7 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BC = New ObneDor.Fw.Win.bCalcEdit()
        Me.BD = New ObneDor.Fw.Win.bCalcEdit()
        Me.B0 = New ObneDor.Fw.Win.bCalcEdit()
        Me.B1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.B2 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit5 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit6 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit9 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit10 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit11 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit12 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit13 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit14 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit15 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit16 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit17 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit18 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit19 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit20 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit21 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEdit1 = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEdit8 = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEdit3 = New ObneDor.Fw.Win.bDateEdit()
        Me.B4 = New ObneDor.Fw.Win.bCalcEdit()
        Me.B5 = New ObneDor.Fw.Win.bCalcEdit()
        Me.B6 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BA = New ObneDor.Fw.Win.bCalcEdit()
        Me.BB = New ObneDor.Fw.Win.bCalcEdit()
        Me.BE = New ObneDor.Fw.Win.bCalcEdit()
        Me.BF = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroupNastav = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPreplatokBonus = New ObneDor.Fw.Win.bCalcEdit()
        Me.TabbedControlGroupPrehl2019 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem54 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.B0_2019 = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem57 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.B1_2019 = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem58 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCalcEditrocne2019 = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem59 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.B2_2019 = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItemNedoplatky1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.B3_2019 = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem60 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.B4_2019 = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem61 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.B5_2019 = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem62 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.B6_2019 = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem63 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.B7_2019 = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem64 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.B8_2019 = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem65 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BA_2019 = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem66 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BB_2019 = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem67 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BC_2019 = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem68 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BD_2019 = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem69 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BE_2019 = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem70 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BF_2019 = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem71 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BDateEditZrazene2019 = New ObneDor.Fw.Win.bDateEdit()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcgPrehl2019_1a_Mesiac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditObdobieB1a = New ObneDor.Fw.Win.bTextEdit()
        Me.lcgPrehl2019_1a_Ciastka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.B1a_2019 = New ObneDor.Fw.Win.bCalcEdit()
        Me.lcgPrehl2019_8b_par40 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.B8_2019PostupPar40 = New ObneDor.Fw.Win.bCheckEdit()
        Me.lciPrehladDuI1b2019 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.B1b_2019 = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItemMesiace1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabControlMesiace2019 = New System.Windows.Forms.TabControl()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.TabPage16 = New System.Windows.Forms.TabPage()
        Me.TabPage17 = New System.Windows.Forms.TabPage()
        Me.TabPage18 = New System.Windows.Forms.TabPage()
        Me.TabPage19 = New System.Windows.Forms.TabPage()
        Me.TabPage20 = New System.Windows.Forms.TabPage()
        Me.TabPage21 = New System.Windows.Forms.TabPage()
        Me.TabPage22 = New System.Windows.Forms.TabPage()
        Me.TabPage23 = New System.Windows.Forms.TabPage()
        Me.TabPage24 = New System.Windows.Forms.TabPage()
        Me.LayoutControlItem73 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.B0hist = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem74 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.B1hist = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem75 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BRZDhist = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem76 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.B2hist = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem77 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.B3hist = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem78 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.B4hist = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem79 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.B5hist = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem80 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.B6hist = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem81 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.B7hist = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem82 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.B8hist = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem83 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BAhist = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem84 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BBhist = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem85 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BChist = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem86 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BDhist = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem87 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEhist = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem88 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BFhist = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem89 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BDateEdit4 = New ObneDor.Fw.Win.bDateEdit()
        Me.lcgPrehl2019_1a_Mesiac1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.B1aObdobieHist = New ObneDor.Fw.Win.bTextEdit()
        Me.lcgPrehl2019_1a_Ciastka1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.B1aHist = New ObneDor.Fw.Win.bCalcEdit()
        Me.lcgPrehl2019_8b_par1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.B8HistPostupPar401 = New ObneDor.Fw.Win.bCheckEdit()
        Me.lciPrehladDuI1b2019Hist = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.B1bHist = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem47 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPreplatokPremia = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem50 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCalcEditPreplatokBonusUroky = New ObneDor.Fw.Win.bCalcEdit()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem72 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCheckEditBonusUroky = New ObneDor.Fw.Win.bCheckEdit()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem53 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCalcEditVratitBonusUroky = New ObneDor.Fw.Win.bCalcEdit()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem33 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem34 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem35 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroupZamPremia = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroupPrehl = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup16 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem48 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRocne = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNedoplatky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup17 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemMesiace = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabControlMesiace = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem49 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRocnePrehl = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem38 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem40 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem41 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem42 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem43 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem44 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem46 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem45 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckEditZaCeluOrganizaciu = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutZaCeluOrganizaciu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditSCiastkami = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutSCiastkami = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatumTlace = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlItemDatumTlace = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItemDatumTlace = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LCGroupKontrolnaZostava = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BRadioGroupZakazka = New ObneDor.Fw.Win.bRadioGroup()
        Me.LayoutZakazky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupZakazky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem19 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEditPoStrediskach = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutZaStrediska = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditPodlaDruhuZamestnania = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlPodlaDruhu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditSkupinyHS = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLCSkupinyHS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditP2P_Ico = New ObneDor.Fw.Win.bTextEdit()
        Me.lciPrijimatelICO = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCGroupPrijimatel2p = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.lciPrijimatelSupisneOrientacne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditP2P_Supisne = New ObneDor.Fw.Win.bTextEdit()
        Me.lciPrijimatelObec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditP2P_Obec = New ObneDor.Fw.Win.bTextEdit()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciPrijimatelPSC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditP2P_PSC = New ObneDor.Fw.Win.bTextEdit()
        Me.lciPrijimatelPravnaForma = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditP2P_PravnaForma = New ObneDor.Fw.Win.bTextEdit()
        Me.lciPrijimatelObchodneMeno = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditP2P_ObchodneMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.lciPrijimatelUlica = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditP2P_Ulica = New ObneDor.Fw.Win.bTextEdit()
        Me.lciPrijimatelSuhlas = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditPrijimatelSuhlas = New ObneDor.Fw.Win.bCheckEdit()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem32 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcgUdajeRodicia = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem57 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditRC2Perc1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem58 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditPriezvisko2Perc1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem59 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditMeno2Perc1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem62 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditMeno2Perc2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem61 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditPriezvisko2Perc2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem60 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditRC2Perc2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem63 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditZverenaStarostlivost = New ObneDor.Fw.Win.bCheckEdit()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEditRekapMzdovePolozky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLControlItemMzdovePolozky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BImageComboBoxEditTriedenie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLCTriedenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditSobota = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditNedela = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLGroupSoNe = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem27 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEditPoZamestnancoch = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlPoZamestnancoch = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditVyrovnanieDane = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcgVyrovnanieDane = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEditMincFPsVyplNaUcet = New ObneDor.Fw.Win.bCheckEdit()
        Me.lciMincovkaFinPrispevkuHotovost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.medzeraObdobieODDO = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.medzeraObdobieODDO2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BImageComboBoxEditMesOD = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.lciObdobieOD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BImageComboBoxEditMesDO = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.lciObdobieDO = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.esiZaCeluOraganizaciu = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.textPotvrdenia = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.esiTlacMzdovychPoloziek = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.esiZaSkupinyHS = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.esiPoZamestnancoch = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.esiCenaPracePodlaDruhu = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.esiPoStrediskach = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.esiZaslatElektronicky = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.esiTlacSVyplNaUcet = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.esiMincovkaSciastkami = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem21 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEdit17 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEdit21 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEdit141 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEdit121 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEdit41 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEdit81 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEdit111 = New ObneDor.Fw.Win.bCheckEdit()
        Me.D011 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEdit61 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEdit91 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEdit131 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEdit151 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEdit101 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEdit31 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEdit71 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEdit51 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BRadioGroupFinPrispevok_GK = New ObneDor.Fw.Win.bRadioGroup()
        Me.lciZostavaPreFP_GK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.esiZostavaPreFP_GK = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEditUvazkyHS = New ObneDor.Fw.Win.bCheckEdit()
        Me.lciRekapPoUvazkoch = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditIbaCenaPrace = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutIbaCenaPrace = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.esiPotrediskach01 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.BLayoutControl1.SuspendLayout
        CType(Me.LayoutControlGroup1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCheckEditUlozitPrilohu.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControl2,System.ComponentModel.ISupportInitialize).BeginInit
        Me.BLayoutControl2.SuspendLayout
        CType(Me.Root,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItemPriloha,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CheckedComboBoxEditPracovnyPomer.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CheckedComboBoxEditRok.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CheckedComboBoxEditStredisko.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CheckedComboBoxEditMesiac.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ComboBoxEditMesiac.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEditDanoveNedoplatky.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutRok,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutMesiac,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EmptySpaceItemRokMesiac,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutMesiac2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlGroupMesiac,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItemDruhVykazu,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BEnumGridLookUpEditDruhVykazu.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BEnumGridLookUpEdit1View,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem52,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem51,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItemVytvoritXML,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCheckEditVytvoritXML.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItemOpravnyDatum,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BDateEditOpravnyDatum.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BDateEditOpravnyDatum.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EmptySpaceItem2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EmptySpaceItem3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EmptySpaceItem11,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LCSkupinaZamestnancov,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BEnumGridLookUpEditSkupinaZam.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.GridView1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LCGroupObdobie,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem55,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BDateEditObdobieOd.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BDateEditObdobieOd.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem56,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BDateEditObdobieDo.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BDateEditObdobieDo.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EmptySpaceItem10,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EmptySpaceItem1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlGroupRokMesiac,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LCBradford12Mes,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCheckEditBradfor12Mes.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutGroupRekreacia,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutRekreacia,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BRadioGroupRekreacia.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EmptySpaceItem5,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EmptySpaceItem31,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lciDanPoSadzbach,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCheckEditRozpisDane.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLCExportXLS,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCheckEditExportXLS.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.esiDanPoPolozkach,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.esiPoslednych12Mes,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.esiExportXLS,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lcgPotvrdenieOTrvaniPP,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D01.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D10.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D12.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem4,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D07.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem5,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D03.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem6,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D09.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem7,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D11.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem11,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D13.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem12,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D02.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem13,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D06.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem14,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D04.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem15,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D05.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem16,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D08.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem17,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D14.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem18,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D15.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem19,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D16.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem36,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D17.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem37,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D18.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem38,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D19.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem39,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D20.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem40,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D21.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem41,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D22.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem42,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D23.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem43,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D24.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem44,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D25.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem45,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D26.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem46,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D27.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem47,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D28.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem48,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D29.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem49,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D30.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem50,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.D31.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EmptySpaceItem22,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EmptySpaceItem20,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem51,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEditOdpracVoFirme.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem52,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEditOdpracMimoFirmu.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem53,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEditNeodpracvoval.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EmptySpaceItem23,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EmptySpaceItem24,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem54,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEditSUbytovanim.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem55,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BDateEditDoPrace.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BDateEditDoPrace.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLayoutControlItem56,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BDateEditDomov.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BDateEditDomov.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lcgKtoreELDP,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BRadioGroupKtoreELDP.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.emptyKtoreELDP,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLCitemPoslatElektronicky,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCheckEditPoslatElektronicky.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutStredisko,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutPracovnyPomer,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BDateEditZrazene.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BDateEditZrazene.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.B8.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem6,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCheckEditPoukazanieBonusu.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem8,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEditBonusZaStvrtrok.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem7,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEditBonusSuma.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem9,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BRadioGroupSposobPoukazaniaDanovehoBonusu.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItemBonusUcet,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLookUpEditXpcBonusUcet.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem10,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCheckEditZamPremia.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem11,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEditZamPremiaSuma.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem13,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BLookUpEditXpcZamPremiaUcet.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem14,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BRadioGroupSposobPoukazaniaZamPremie.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem12,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEditZamPremiaZaStvrtrok.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.B7.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BC.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BD.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.B0.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.B1.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.B2.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEdit5.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEdit6.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEdit9.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEdit10.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEdit11.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEdit12.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEdit13.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEdit14.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEdit15.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEdit16.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEdit17.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEdit18.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEdit19.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEdit20.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BCalcEdit21.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.InitializeComponentPart2
        Me.InitializeComponentPart3
        Me.InitializeComponentPart4
        Me.InitializeComponentPart5
        Me.InitializeComponentPart6
        Me.InitializeComponentPart7
        Me.InitializeComponentPart8
        Me.InitializeComponentPart9
        Me.InitializeComponentPart10
        Me.InitializeComponentPart11
        Me.InitializeComponentPart12
        Me.InitializeComponentPart13
    End Sub

End Class
End Namespace
