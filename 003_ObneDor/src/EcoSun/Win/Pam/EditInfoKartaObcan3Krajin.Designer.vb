Namespace EcoSun.Win.Pam
Partial Class EditInfoKartaObcan3Krajin
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Vyzaduje sa pre Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditInfoKartaObcan3Krajin))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditTypUcelPobytu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCisloPovolenia = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditPismA4 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismAK = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismAJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismAI = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismAH2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismAH1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismAG3 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismAG2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismAG1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismAF = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismAE = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismAD = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismAC = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismAB = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismAA2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismAA1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismZ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismY = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismX = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismW = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismV = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismU = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismT = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismS = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismR = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismO = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismN = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismM = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismL2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismL1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismK = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismI = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismH = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismG = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismF2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismF1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismE = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismD = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismC4 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismC3 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismC2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismC1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismB = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPismA = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSearchLookUpEditXnoVydanyVstate = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditDovodSkoncenia = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCisloKarty = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDoplInfoMiestVykonu = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpEditXnoKontaktnaOsoba = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditInfoVykonVyslanie = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVykonSidlo = New ObneDor.Fw.Win.bTextEdit()
        Me.PanelAdresaPamVykonAdresaMiesta = New ObneDor.EcoSun.Win.uPanelAdresaPam()
        Me.BSearchLookUpEditXnoVykonZamtel = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditXnoVykonSkNace = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditVykonIcoZamtel = New ObneDor.Fw.Win.bTextEdit()
        Me.panelAdresaPamAdresaMiestaVykonu = New ObneDor.EcoSun.Win.uPanelAdresaPam()
        Me.BTextEditSidloVlastna = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditOranizaciaVlastna = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditICO = New ObneDor.Fw.Win.bTextEdit()
        Me.BRadioGroupFormaPP = New ObneDor.Fw.Win.bRadioGroup()
        Me.BTextEditProfesiaText = New ObneDor.Fw.Win.bTextEdit()
        Me.BMemoEditSKISCO08 = New ObneDor.Fw.Win.bMemoEdit()
        Me.BDateEditDobaUrcita = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditZaciatok = New ObneDor.Fw.Win.bDateEdit()
        Me.BRadioGroupNajvyssieVzdelanie = New ObneDor.Fw.Win.bRadioGroup()
        Me.panelAdresaTrvalyPobytZahranicie = New ObneDor.EcoSun.Win.uPanelAdresaPamZahr()
        Me.panelAdresaPobytuSR = New ObneDor.EcoSun.Win.uPanelAdresaPam()
        Me.BTextEditCisloCestovnehoPasu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditZamestnanec = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.lciZamestnanec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciCisloCestovnehoPasu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcgAdresaPobytuSR = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcgTrvalyPobytZahranicie = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcgNajvyssieVzdelanie = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcgInfoOzamestnaniNaSR = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.lciDenNastupu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciPredpokladanyKoniec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciSkISCO08 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciProfesiaText = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcgInfoOZamestnavatelovi = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.lciPracovnyVztah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciIco = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lci = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciSidloVlastna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcgAdresaMiestaVykonu = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciDoplInfoMiestVykonu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcgFirmaPriVyslani = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.lciVykonIcoZamtel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciVykonSkNace = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciVykonZamtel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciAdresaMiestaVykonu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciVykonOrgSidlo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciDalsieInfoMiestaVykonu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciKontaktnaOsoba = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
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
        Me.BLayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem38 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem40 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem41 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem42 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem43 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem44 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem45 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem46 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem47 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem48 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem49 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem50 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem51 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem52 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem53 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem54 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditPobytSRod = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItem55 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem56 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditTypUcelPobytu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloPovolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismA4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismAK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismAJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismAI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismAH2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismAH1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismAG3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismAG2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismAG1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismAF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismAE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismAD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismAC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismAB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismAA2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismAA1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismW.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismL2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismL1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismC4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismC3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismC2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismC1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPismA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoVydanyVstate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDovodSkoncenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDoplInfoMiestVykonu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoKontaktnaOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditInfoVykonVyslanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVykonSidlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoVykonZamtel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoVykonSkNace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVykonIcoZamtel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSidloVlastna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOranizaciaVlastna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupFormaPP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditProfesiaText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditSKISCO08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDobaUrcita.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDobaUrcita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupNajvyssieVzdelanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloCestovnehoPasu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciZamestnanec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCisloCestovnehoPasu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgAdresaPobytuSR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgTrvalyPobytZahranicie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgNajvyssieVzdelanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgInfoOzamestnaniNaSR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDenNastupu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPredpokladanyKoniec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSkISCO08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProfesiaText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgInfoOZamestnavatelovi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPracovnyVztah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciIco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSidloVlastna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgAdresaMiestaVykonu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDoplInfoMiestVykonu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgFirmaPriVyslani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVykonIcoZamtel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVykonSkNace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVykonZamtel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAdresaMiestaVykonu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVykonOrgSidlo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDalsieInfoMiestaVykonu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciKontaktnaOsoba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPobytSRod.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPobytSRod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 449)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(851, 44)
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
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
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPobytSRod)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypUcelPobytu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloPovolenia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismA4)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismAK)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismAJ)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismAI)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismAH2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismAH1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismAG3)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismAG2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismAG1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismAF)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismAE)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismAD)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismAC)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismAB)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismAA2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismAA1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismZ)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismY)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismX)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismW)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismV)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismU)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismT)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismS)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismR)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismO)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismN)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismM)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismL2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismL1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismK)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismJ)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismI)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismH)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismG)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismF2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismF1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismE)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismD)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismC4)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismC3)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismC2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismC1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismB)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPismA)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoVydanyVstate)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDovodSkoncenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloKarty)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDoplInfoMiestVykonu)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoKontaktnaOsoba)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditInfoVykonVyslanie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVykonSidlo)
        Me.BLayoutControl1.Controls.Add(Me.PanelAdresaPamVykonAdresaMiesta)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoVykonZamtel)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoVykonSkNace)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVykonIcoZamtel)
        Me.BLayoutControl1.Controls.Add(Me.panelAdresaPamAdresaMiestaVykonu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSidloVlastna)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOranizaciaVlastna)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditICO)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupFormaPP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditProfesiaText)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditSKISCO08)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDobaUrcita)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupNajvyssieVzdelanie)
        Me.BLayoutControl1.Controls.Add(Me.panelAdresaTrvalyPobytZahranicie)
        Me.BLayoutControl1.Controls.Add(Me.panelAdresaPobytuSR)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloCestovnehoPasu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZamestnanec)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1202, 193, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(851, 425)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditTypUcelPobytu
        '
        Me.BTextEditTypUcelPobytu.EnterIndex = 0
        Me.BTextEditTypUcelPobytu.EnterStop = False
        Me.BTextEditTypUcelPobytu.HodnotaAutomatickyPamatat = False
        Me.BTextEditTypUcelPobytu.Location = New System.Drawing.Point(485, 681)
        Me.BTextEditTypUcelPobytu.MenuManager = Me.BarManagerEdit
        Me.BTextEditTypUcelPobytu.Name = "BTextEditTypUcelPobytu"
        Me.BTextEditTypUcelPobytu.NoUpAndDown = True
        Me.BTextEditTypUcelPobytu.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypUcelPobytu.Size = New System.Drawing.Size(315, 20)
        Me.BTextEditTypUcelPobytu.StyleController = Me.BLayoutControl1
        Me.BTextEditTypUcelPobytu.TabIndex = 125
        '
        'BTextEditCisloPovolenia
        '
        Me.BTextEditCisloPovolenia.EnterIndex = 0
        Me.BTextEditCisloPovolenia.EnterStop = False
        Me.BTextEditCisloPovolenia.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloPovolenia.Location = New System.Drawing.Point(214, 681)
        Me.BTextEditCisloPovolenia.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloPovolenia.Name = "BTextEditCisloPovolenia"
        Me.BTextEditCisloPovolenia.NoUpAndDown = True
        Me.BTextEditCisloPovolenia.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloPovolenia.Size = New System.Drawing.Size(162, 20)
        Me.BTextEditCisloPovolenia.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloPovolenia.TabIndex = 124
        '
        'BCheckEditPismA4
        '
        Me.BCheckEditPismA4.EnterIndex = 0
        Me.BCheckEditPismA4.EnterStop = False
        Me.BCheckEditPismA4.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismA4.Location = New System.Drawing.Point(648, 659)
        Me.BCheckEditPismA4.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismA4.Name = "BCheckEditPismA4"
        Me.BCheckEditPismA4.Properties.Caption = "§ 23a ods. 1 písm. a) 4."
        Me.BCheckEditPismA4.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismA4.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismA4.TabIndex = 127
        '
        'BCheckEditPismAK
        '
        Me.BCheckEditPismAK.EnterIndex = 0
        Me.BCheckEditPismAK.EnterStop = False
        Me.BCheckEditPismAK.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismAK.Location = New System.Drawing.Point(648, 639)
        Me.BCheckEditPismAK.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismAK.Name = "BCheckEditPismAK"
        Me.BCheckEditPismAK.Properties.Caption = "§ 23a ods. 1 písm. a) 3."
        Me.BCheckEditPismAK.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismAK.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismAK.TabIndex = 123
        '
        'BCheckEditPismAJ
        '
        Me.BCheckEditPismAJ.EnterIndex = 0
        Me.BCheckEditPismAJ.EnterStop = False
        Me.BCheckEditPismAJ.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismAJ.Location = New System.Drawing.Point(648, 619)
        Me.BCheckEditPismAJ.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismAJ.Name = "BCheckEditPismAJ"
        Me.BCheckEditPismAJ.Properties.Caption = "§ 23a ods. 1 písm. aj)"
        Me.BCheckEditPismAJ.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismAJ.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismAJ.TabIndex = 122
        '
        'BCheckEditPismAI
        '
        Me.BCheckEditPismAI.EnterIndex = 0
        Me.BCheckEditPismAI.EnterStop = False
        Me.BCheckEditPismAI.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismAI.Location = New System.Drawing.Point(648, 599)
        Me.BCheckEditPismAI.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismAI.Name = "BCheckEditPismAI"
        Me.BCheckEditPismAI.Properties.Caption = "§ 23a ods. 1 písm. ai)"
        Me.BCheckEditPismAI.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismAI.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismAI.TabIndex = 121
        '
        'BCheckEditPismAH2
        '
        Me.BCheckEditPismAH2.EnterIndex = 0
        Me.BCheckEditPismAH2.EnterStop = False
        Me.BCheckEditPismAH2.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismAH2.Location = New System.Drawing.Point(648, 579)
        Me.BCheckEditPismAH2.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismAH2.Name = "BCheckEditPismAH2"
        Me.BCheckEditPismAH2.Properties.Caption = "§ 23a ods. 1 písm. ah)"
        Me.BCheckEditPismAH2.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismAH2.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismAH2.TabIndex = 120
        '
        'BCheckEditPismAH1
        '
        Me.BCheckEditPismAH1.EnterIndex = 0
        Me.BCheckEditPismAH1.EnterStop = False
        Me.BCheckEditPismAH1.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismAH1.Location = New System.Drawing.Point(648, 559)
        Me.BCheckEditPismAH1.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismAH1.Name = "BCheckEditPismAH1"
        Me.BCheckEditPismAH1.Properties.Caption = "§ 23a ods. 1 písm. af) 3."
        Me.BCheckEditPismAH1.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismAH1.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismAH1.TabIndex = 119
        '
        'BCheckEditPismAG3
        '
        Me.BCheckEditPismAG3.EnterIndex = 0
        Me.BCheckEditPismAG3.EnterStop = False
        Me.BCheckEditPismAG3.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismAG3.Location = New System.Drawing.Point(648, 539)
        Me.BCheckEditPismAG3.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismAG3.Name = "BCheckEditPismAG3"
        Me.BCheckEditPismAG3.Properties.Caption = "§ 23a ods. 1 písm. af) 2."
        Me.BCheckEditPismAG3.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismAG3.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismAG3.TabIndex = 118
        '
        'BCheckEditPismAG2
        '
        Me.BCheckEditPismAG2.EnterIndex = 0
        Me.BCheckEditPismAG2.EnterStop = False
        Me.BCheckEditPismAG2.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismAG2.Location = New System.Drawing.Point(648, 519)
        Me.BCheckEditPismAG2.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismAG2.Name = "BCheckEditPismAG2"
        Me.BCheckEditPismAG2.Properties.Caption = "§ 23a ods. 1 písm. ag) 2."
        Me.BCheckEditPismAG2.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismAG2.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismAG2.TabIndex = 117
        '
        'BCheckEditPismAG1
        '
        Me.BCheckEditPismAG1.EnterIndex = 0
        Me.BCheckEditPismAG1.EnterStop = False
        Me.BCheckEditPismAG1.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismAG1.Location = New System.Drawing.Point(648, 499)
        Me.BCheckEditPismAG1.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismAG1.Name = "BCheckEditPismAG1"
        Me.BCheckEditPismAG1.Properties.Caption = "§ 23a ods. 1 písm. ag) 1."
        Me.BCheckEditPismAG1.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismAG1.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismAG1.TabIndex = 116
        '
        'BCheckEditPismAF
        '
        Me.BCheckEditPismAF.EnterIndex = 0
        Me.BCheckEditPismAF.EnterStop = False
        Me.BCheckEditPismAF.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismAF.Location = New System.Drawing.Point(648, 479)
        Me.BCheckEditPismAF.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismAF.Name = "BCheckEditPismAF"
        Me.BCheckEditPismAF.Properties.Caption = "§ 23a ods. 1 písm. af) 1."
        Me.BCheckEditPismAF.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismAF.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismAF.TabIndex = 115
        '
        'BCheckEditPismAE
        '
        Me.BCheckEditPismAE.EnterIndex = 0
        Me.BCheckEditPismAE.EnterStop = False
        Me.BCheckEditPismAE.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismAE.Location = New System.Drawing.Point(492, 639)
        Me.BCheckEditPismAE.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismAE.Name = "BCheckEditPismAE"
        Me.BCheckEditPismAE.Properties.Caption = "§ 23a ods. 1 písm. ae)"
        Me.BCheckEditPismAE.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismAE.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismAE.TabIndex = 114
        '
        'BCheckEditPismAD
        '
        Me.BCheckEditPismAD.EnterIndex = 0
        Me.BCheckEditPismAD.EnterStop = False
        Me.BCheckEditPismAD.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismAD.Location = New System.Drawing.Point(492, 619)
        Me.BCheckEditPismAD.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPismAD.Name = "BCheckEditPismAD"
        Me.BCheckEditPismAD.Properties.Caption = "§ 23a ods. 1 písm. ad)"
        Me.BCheckEditPismAD.Size = New System.Drawing.Size(152, 20)
        Me.BCheckEditPismAD.StyleController = Me.BLayoutControl1
        Me.BCheckEditPismAD.TabIndex = 113
        '
        'BCheckEditPismAC
        '
        Me.BCheckEditPismAC.EnterIndex = 0
        Me.BCheckEditPismAC.EnterStop = False
        Me.BCheckEditPismAC.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPismAC.Location = New System.Drawing.Point(492, 599)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
End Namespace
