Partial Class parPamNastavenia
    Inherits ObneDor.EcoSun.Win._parEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(parPamNastavenia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditMaxPocDniSCRDieta = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditDochadzkovaPremia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKratenieDovPriPN = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPlnyNarokDovolenky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditPercentoKurzArbeit = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPriplatokPohotovost = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPriplatokNe = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPriplatokSo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrispevokNaStravuSF = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditZahranicnaMzdaPPU = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditNahradaSviatokPercent = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditNPOdbory = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditPrispevokNaStravuZamtel = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditStazeneProstredie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMaxVyskaPreDNO = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditOPpreZP = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDenNaVyplatu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditMesMzdaPreplacatNahradouSviatok = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditDoplatokStravnyListok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPriplatokNocnaSmena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPriplatokDruhaSmena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditNeplatiGarancnyFond = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPriplatokPZaOZ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditOsobneOhodnotenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPremie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditInePriplatky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPriplatokKreditovy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPriplatokTriednehoUcitela = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditOsobitnyPriplatok = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPriplatokZaNepodnikanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPriplatokZaVedenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditOdpocitatelneMinimum = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPoveternostneVplyvy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNariadeneVolno = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMaxPocDniSCR = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMaxPocDniPlateneVolno = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditTyzdenPracUvazok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditKratenieNarokuVolna = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZapocPohotSluz = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacCislaOP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacRodnehoCisla = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPriplRozpoctOrg = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem40 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem41 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem42 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRefreshInterval = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem38 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditMaxPocDniSCRDieta.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDochadzkovaPremia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKratenieDovPriPN.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPlnyNarokDovolenky.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPercentoKurzArbeit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPriplatokPohotovost.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPriplatokNe.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPriplatokSo.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevokNaStravuSF.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZahranicnaMzdaPPU.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNahradaSviatokPercent.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNPOdbory.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevokNaStravuZamtel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditStazeneProstredie.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMaxVyskaPreDNO.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOPpreZP.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDenNaVyplatu.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMesMzdaPreplacatNahradouSviatok.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDoplatokStravnyListok.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPriplatokNocnaSmena.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPriplatokDruhaSmena.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeplatiGarancnyFond.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPriplatokPZaOZ.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOsobneOhodnotenie.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPremie.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditInePriplatky.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPriplatokKreditovy.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPriplatokTriednehoUcitela.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOsobitnyPriplatok.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPriplatokZaNepodnikanie.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPriplatokZaVedenie.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOdpocitatelneMinimum.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoveternostneVplyvy.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNariadeneVolno.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMaxPocDniSCR.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMaxPocDniPlateneVolno.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTyzdenPracUvazok.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKratenieNarokuVolna.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZapocPohotSluz.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacCislaOP.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacRodnehoCisla.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPriplRozpoctOrg.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRefreshInterval.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMaxPocDniSCRDieta)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDochadzkovaPremia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKratenieDovPriPN)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPlnyNarokDovolenky)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercentoKurzArbeit)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPriplatokPohotovost)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPriplatokNe)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPriplatokSo)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevokNaStravuSF)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZahranicnaMzdaPPU)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNahradaSviatokPercent)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNPOdbory)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevokNaStravuZamtel)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditStazeneProstredie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMaxVyskaPreDNO)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOPpreZP)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDenNaVyplatu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMesMzdaPreplacatNahradouSviatok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDoplatokStravnyListok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPriplatokNocnaSmena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPriplatokDruhaSmena)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeplatiGarancnyFond)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPriplatokPZaOZ)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOsobneOhodnotenie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPremie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditInePriplatky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPriplatokKreditovy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPriplatokTriednehoUcitela)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOsobitnyPriplatok)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPriplatokZaNepodnikanie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPriplatokZaVedenie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOdpocitatelneMinimum)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoveternostneVplyvy)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNariadeneVolno)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMaxPocDniSCR)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMaxPocDniPlateneVolno)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTyzdenPracUvazok)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKratenieNarokuVolna)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZapocPohotSluz)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacCislaOP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacRodnehoCisla)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPriplRozpoctOrg)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem39, Me.LayoutControlItem19, Me.BLayoutControlItem3})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1604, 282, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditMaxPocDniSCRDieta
        '
        Me.BCalcEditMaxPocDniSCRDieta.EnterIndex = 0
        Me.BCalcEditMaxPocDniSCRDieta.EnterStop = False
        Me.BCalcEditMaxPocDniSCRDieta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMaxPocDniSCRDieta, "BCalcEditMaxPocDniSCRDieta")
        Me.BCalcEditMaxPocDniSCRDieta.Name = "BCalcEditMaxPocDniSCRDieta"
        Me.BCalcEditMaxPocDniSCRDieta.NemenitDisabledColor = False
        Me.BCalcEditMaxPocDniSCRDieta.NezobrazovatKalkulacku = True
        Me.BCalcEditMaxPocDniSCRDieta.NezobrazovatNulu = False
        Me.BCalcEditMaxPocDniSCRDieta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMaxPocDniSCRDieta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMaxPocDniSCRDieta.StyleController = Me.BLayoutControl1
        Me.BCalcEditMaxPocDniSCRDieta.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditDochadzkovaPremia
        '
        Me.BCheckEditDochadzkovaPremia.EnterIndex = 0
        Me.BCheckEditDochadzkovaPremia.EnterStop = False
        Me.BCheckEditDochadzkovaPremia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDochadzkovaPremia, "BCheckEditDochadzkovaPremia")
        Me.BCheckEditDochadzkovaPremia.Name = "BCheckEditDochadzkovaPremia"
        Me.BCheckEditDochadzkovaPremia.Properties.Caption = resources.GetString("BCheckEditDochadzkovaPremia.Properties.Caption")
        Me.BCheckEditDochadzkovaPremia.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKratenieDovPriPN
        '
        Me.BCheckEditKratenieDovPriPN.EnterIndex = 0
        Me.BCheckEditKratenieDovPriPN.EnterStop = False
        Me.BCheckEditKratenieDovPriPN.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKratenieDovPriPN, "BCheckEditKratenieDovPriPN")
        Me.BCheckEditKratenieDovPriPN.Name = "BCheckEditKratenieDovPriPN"
        Me.BCheckEditKratenieDovPriPN.Properties.Caption = resources.GetString("BCheckEditKratenieDovPriPN.Properties.Caption")
        Me.BCheckEditKratenieDovPriPN.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPlnyNarokDovolenky
        '
        Me.BCheckEditPlnyNarokDovolenky.EnterIndex = 0
        Me.BCheckEditPlnyNarokDovolenky.EnterStop = False
        Me.BCheckEditPlnyNarokDovolenky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPlnyNarokDovolenky, "BCheckEditPlnyNarokDovolenky")
        Me.BCheckEditPlnyNarokDovolenky.Name = "BCheckEditPlnyNarokDovolenky"
        Me.BCheckEditPlnyNarokDovolenky.Properties.Caption = resources.GetString("BCheckEditPlnyNarokDovolenky.Properties.Caption")
        Me.BCheckEditPlnyNarokDovolenky.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPercentoKurzArbeit
        '
        Me.BCalcEditPercentoKurzArbeit.EnterIndex = 0
        Me.BCalcEditPercentoKurzArbeit.EnterStop = False
        Me.BCalcEditPercentoKurzArbeit.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPercentoKurzArbeit, "BCalcEditPercentoKurzArbeit")
        Me.BCalcEditPercentoKurzArbeit.Name = "BCalcEditPercentoKurzArbeit"
        Me.BCalcEditPercentoKurzArbeit.NemenitDisabledColor = False
        Me.BCalcEditPercentoKurzArbeit.NezobrazovatKalkulacku = True
        Me.BCalcEditPercentoKurzArbeit.NezobrazovatNulu = False
        Me.BCalcEditPercentoKurzArbeit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPercentoKurzArbeit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPercentoKurzArbeit.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditPercentoKurzArbeit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPercentoKurzArbeit.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditPercentoKurzArbeit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPercentoKurzArbeit.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditPercentoKurzArbeit.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercentoKurzArbeit.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPriplatokPohotovost
        '
        Me.BCalcEditPriplatokPohotovost.EnterIndex = 0
        Me.BCalcEditPriplatokPohotovost.EnterStop = False
        Me.BCalcEditPriplatokPohotovost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPriplatokPohotovost, "BCalcEditPriplatokPohotovost")
        Me.BCalcEditPriplatokPohotovost.Name = "BCalcEditPriplatokPohotovost"
        Me.BCalcEditPriplatokPohotovost.NemenitDisabledColor = False
        Me.BCalcEditPriplatokPohotovost.NezobrazovatKalkulacku = True
        Me.BCalcEditPriplatokPohotovost.NezobrazovatNulu = False
        Me.BCalcEditPriplatokPohotovost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPriplatokPohotovost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPriplatokPohotovost.StyleController = Me.BLayoutControl1
        Me.BCalcEditPriplatokPohotovost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPriplatokNe
        '
        Me.BCalcEditPriplatokNe.EnterIndex = 0
        Me.BCalcEditPriplatokNe.EnterStop = False
        Me.BCalcEditPriplatokNe.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPriplatokNe, "BCalcEditPriplatokNe")
        Me.BCalcEditPriplatokNe.Name = "BCalcEditPriplatokNe"
        Me.BCalcEditPriplatokNe.NemenitDisabledColor = False
        Me.BCalcEditPriplatokNe.NezobrazovatKalkulacku = True
        Me.BCalcEditPriplatokNe.NezobrazovatNulu = False
        Me.BCalcEditPriplatokNe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPriplatokNe.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPriplatokNe.StyleController = Me.BLayoutControl1
        Me.BCalcEditPriplatokNe.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPriplatokSo
        '
        Me.BCalcEditPriplatokSo.EnterIndex = 0
        Me.BCalcEditPriplatokSo.EnterStop = False
        Me.BCalcEditPriplatokSo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPriplatokSo, "BCalcEditPriplatokSo")
        Me.BCalcEditPriplatokSo.Name = "BCalcEditPriplatokSo"
        Me.BCalcEditPriplatokSo.NemenitDisabledColor = False
        Me.BCalcEditPriplatokSo.NezobrazovatKalkulacku = True
        Me.BCalcEditPriplatokSo.NezobrazovatNulu = False
        Me.BCalcEditPriplatokSo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPriplatokSo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPriplatokSo.StyleController = Me.BLayoutControl1
        Me.BCalcEditPriplatokSo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrispevokNaStravuSF
        '
        Me.BCalcEditPrispevokNaStravuSF.EnterIndex = 0
        Me.BCalcEditPrispevokNaStravuSF.EnterStop = False
        Me.BCalcEditPrispevokNaStravuSF.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrispevokNaStravuSF, "BCalcEditPrispevokNaStravuSF")
        Me.BCalcEditPrispevokNaStravuSF.Name = "BCalcEditPrispevokNaStravuSF"
        Me.BCalcEditPrispevokNaStravuSF.NemenitDisabledColor = False
        Me.BCalcEditPrispevokNaStravuSF.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevokNaStravuSF.NezobrazovatNulu = False
        Me.BCalcEditPrispevokNaStravuSF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrispevokNaStravuSF.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPrispevokNaStravuSF.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevokNaStravuSF.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditZahranicnaMzdaPPU
        '
        Me.BCheckEditZahranicnaMzdaPPU.EnterIndex = 0
        Me.BCheckEditZahranicnaMzdaPPU.EnterStop = False
        Me.BCheckEditZahranicnaMzdaPPU.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZahranicnaMzdaPPU, "BCheckEditZahranicnaMzdaPPU")
        Me.BCheckEditZahranicnaMzdaPPU.Name = "BCheckEditZahranicnaMzdaPPU"
        Me.BCheckEditZahranicnaMzdaPPU.Properties.Caption = resources.GetString("BCheckEditZahranicnaMzdaPPU.Properties.Caption")
        Me.BCheckEditZahranicnaMzdaPPU.StyleController = Me.BLayoutControl1
        '
        'BCalcEditNahradaSviatokPercent
        '
        Me.BCalcEditNahradaSviatokPercent.EnterIndex = 0
        Me.BCalcEditNahradaSviatokPercent.EnterStop = False
        Me.BCalcEditNahradaSviatokPercent.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNahradaSviatokPercent, "BCalcEditNahradaSviatokPercent")
        Me.BCalcEditNahradaSviatokPercent.Name = "BCalcEditNahradaSviatokPercent"
        Me.BCalcEditNahradaSviatokPercent.NemenitDisabledColor = False
        Me.BCalcEditNahradaSviatokPercent.NezobrazovatKalkulacku = True
        Me.BCalcEditNahradaSviatokPercent.NezobrazovatNulu = False
        Me.BCalcEditNahradaSviatokPercent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNahradaSviatokPercent.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNahradaSviatokPercent.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditNahradaSviatokPercent.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNahradaSviatokPercent.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditNahradaSviatokPercent.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNahradaSviatokPercent.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditNahradaSviatokPercent.StyleController = Me.BLayoutControl1
        Me.BCalcEditNahradaSviatokPercent.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditNPOdbory
        '
        Me.BCheckEditNPOdbory.EnterIndex = 0
        Me.BCheckEditNPOdbory.EnterStop = False
        Me.BCheckEditNPOdbory.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNPOdbory, "BCheckEditNPOdbory")
        Me.BCheckEditNPOdbory.Name = "BCheckEditNPOdbory"
        Me.BCheckEditNPOdbory.Properties.Caption = resources.GetString("BCheckEditNPOdbory.Properties.Caption")
        Me.BCheckEditNPOdbory.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPrispevokNaStravuZamtel
        '
        Me.BCalcEditPrispevokNaStravuZamtel.EnterIndex = 0
        Me.BCalcEditPrispevokNaStravuZamtel.EnterMoveNextControl = True
        Me.BCalcEditPrispevokNaStravuZamtel.EnterStop = False
        Me.BCalcEditPrispevokNaStravuZamtel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrispevokNaStravuZamtel, "BCalcEditPrispevokNaStravuZamtel")
        Me.BCalcEditPrispevokNaStravuZamtel.Name = "BCalcEditPrispevokNaStravuZamtel"
        Me.BCalcEditPrispevokNaStravuZamtel.NemenitDisabledColor = False
        Me.BCalcEditPrispevokNaStravuZamtel.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevokNaStravuZamtel.NezobrazovatNulu = False
        Me.BCalcEditPrispevokNaStravuZamtel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrispevokNaStravuZamtel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPrispevokNaStravuZamtel.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevokNaStravuZamtel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditStazeneProstredie
        '
        Me.BCalcEditStazeneProstredie.EnterIndex = 0
        Me.BCalcEditStazeneProstredie.EnterStop = False
        Me.BCalcEditStazeneProstredie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStazeneProstredie, "BCalcEditStazeneProstredie")
        Me.BCalcEditStazeneProstredie.Name = "BCalcEditStazeneProstredie"
        Me.BCalcEditStazeneProstredie.NemenitDisabledColor = False
        Me.BCalcEditStazeneProstredie.NezobrazovatKalkulacku = True
        Me.BCalcEditStazeneProstredie.NezobrazovatNulu = False
        Me.BCalcEditStazeneProstredie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStazeneProstredie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStazeneProstredie.StyleController = Me.BLayoutControl1
        Me.BCalcEditStazeneProstredie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMaxVyskaPreDNO
        '
        Me.BCalcEditMaxVyskaPreDNO.EnterIndex = 0
        Me.BCalcEditMaxVyskaPreDNO.EnterStop = False
        Me.BCalcEditMaxVyskaPreDNO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMaxVyskaPreDNO, "BCalcEditMaxVyskaPreDNO")
        Me.BCalcEditMaxVyskaPreDNO.Name = "BCalcEditMaxVyskaPreDNO"
        Me.BCalcEditMaxVyskaPreDNO.NemenitDisabledColor = False
        Me.BCalcEditMaxVyskaPreDNO.NezobrazovatKalkulacku = True
        Me.BCalcEditMaxVyskaPreDNO.NezobrazovatNulu = False
        Me.BCalcEditMaxVyskaPreDNO.StyleController = Me.BLayoutControl1
        Me.BCalcEditMaxVyskaPreDNO.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOPpreZP
        '
        Me.BCalcEditOPpreZP.EnterIndex = 0
        Me.BCalcEditOPpreZP.EnterStop = False
        Me.BCalcEditOPpreZP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditOPpreZP, "BCalcEditOPpreZP")
        Me.BCalcEditOPpreZP.Name = "BCalcEditOPpreZP"
        Me.BCalcEditOPpreZP.NemenitDisabledColor = False
        Me.BCalcEditOPpreZP.NezobrazovatKalkulacku = True
        Me.BCalcEditOPpreZP.NezobrazovatNulu = False
        Me.BCalcEditOPpreZP.StyleController = Me.BLayoutControl1
        Me.BCalcEditOPpreZP.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDenNaVyplatu
        '
        Me.BCalcEditDenNaVyplatu.EnterIndex = 0
        Me.BCalcEditDenNaVyplatu.EnterStop = False
        Me.BCalcEditDenNaVyplatu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDenNaVyplatu, "BCalcEditDenNaVyplatu")
        Me.BCalcEditDenNaVyplatu.Name = "BCalcEditDenNaVyplatu"
        Me.BCalcEditDenNaVyplatu.NemenitDisabledColor = False
        Me.BCalcEditDenNaVyplatu.NezobrazovatKalkulacku = True
        Me.BCalcEditDenNaVyplatu.NezobrazovatNulu = False
        Me.BCalcEditDenNaVyplatu.Properties.DisplayFormat.FormatString = "##"
        Me.BCalcEditDenNaVyplatu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDenNaVyplatu.StyleController = Me.BLayoutControl1
        Me.BCalcEditDenNaVyplatu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditMesMzdaPreplacatNahradouSviatok
        '
        Me.BCheckEditMesMzdaPreplacatNahradouSviatok.EnterIndex = 0
        Me.BCheckEditMesMzdaPreplacatNahradouSviatok.EnterMoveNextControl = True
        Me.BCheckEditMesMzdaPreplacatNahradouSviatok.EnterStop = False
        Me.BCheckEditMesMzdaPreplacatNahradouSviatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditMesMzdaPreplacatNahradouSviatok, "BCheckEditMesMzdaPreplacatNahradouSviatok")
        Me.BCheckEditMesMzdaPreplacatNahradouSviatok.Name = "BCheckEditMesMzdaPreplacatNahradouSviatok"
        Me.BCheckEditMesMzdaPreplacatNahradouSviatok.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditMesMzdaPreplacatNahradouSviatok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditMesMzdaPreplacatNahradouSviatok.Properties.Caption = resources.GetString("BCheckEditMesMzdaPreplacatNahradouSviatok.Properties.Caption")
        Me.BCheckEditMesMzdaPreplacatNahradouSviatok.StyleController = Me.BLayoutControl1
        '
        'BCalcEditDoplatokStravnyListok
        '
        Me.BCalcEditDoplatokStravnyListok.EnterIndex = 0
        Me.BCalcEditDoplatokStravnyListok.EnterMoveNextControl = True
        Me.BCalcEditDoplatokStravnyListok.EnterStop = False
        Me.BCalcEditDoplatokStravnyListok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDoplatokStravnyListok, "BCalcEditDoplatokStravnyListok")
        Me.BCalcEditDoplatokStravnyListok.Name = "BCalcEditDoplatokStravnyListok"
        Me.BCalcEditDoplatokStravnyListok.NemenitDisabledColor = False
        Me.BCalcEditDoplatokStravnyListok.NezobrazovatKalkulacku = True
        Me.BCalcEditDoplatokStravnyListok.NezobrazovatNulu = False
        Me.BCalcEditDoplatokStravnyListok.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditDoplatokStravnyListok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditDoplatokStravnyListok.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditDoplatokStravnyListok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditDoplatokStravnyListok.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditDoplatokStravnyListok.Properties.Mask.EditMask")
        Me.BCalcEditDoplatokStravnyListok.Properties.Precision = 2
        Me.BCalcEditDoplatokStravnyListok.StyleController = Me.BLayoutControl1
        Me.BCalcEditDoplatokStravnyListok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPriplatokNocnaSmena
        '
        Me.BCalcEditPriplatokNocnaSmena.EnterIndex = 0
        Me.BCalcEditPriplatokNocnaSmena.EnterMoveNextControl = True
        Me.BCalcEditPriplatokNocnaSmena.EnterStop = False
        Me.BCalcEditPriplatokNocnaSmena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPriplatokNocnaSmena, "BCalcEditPriplatokNocnaSmena")
        Me.BCalcEditPriplatokNocnaSmena.Name = "BCalcEditPriplatokNocnaSmena"
        Me.BCalcEditPriplatokNocnaSmena.NemenitDisabledColor = False
        Me.BCalcEditPriplatokNocnaSmena.NezobrazovatKalkulacku = True
        Me.BCalcEditPriplatokNocnaSmena.NezobrazovatNulu = False
        Me.BCalcEditPriplatokNocnaSmena.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPriplatokNocnaSmena.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPriplatokNocnaSmena.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPriplatokNocnaSmena.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditPriplatokNocnaSmena.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditPriplatokNocnaSmena.Properties.Mask.EditMask")
        Me.BCalcEditPriplatokNocnaSmena.Properties.Precision = 2
        Me.BCalcEditPriplatokNocnaSmena.StyleController = Me.BLayoutControl1
        Me.BCalcEditPriplatokNocnaSmena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPriplatokDruhaSmena
        '
        Me.BCalcEditPriplatokDruhaSmena.EnterIndex = 0
        Me.BCalcEditPriplatokDruhaSmena.EnterMoveNextControl = True
        Me.BCalcEditPriplatokDruhaSmena.EnterStop = False
        Me.BCalcEditPriplatokDruhaSmena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPriplatokDruhaSmena, "BCalcEditPriplatokDruhaSmena")
        Me.BCalcEditPriplatokDruhaSmena.Name = "BCalcEditPriplatokDruhaSmena"
        Me.BCalcEditPriplatokDruhaSmena.NemenitDisabledColor = False
        Me.BCalcEditPriplatokDruhaSmena.NezobrazovatKalkulacku = True
        Me.BCalcEditPriplatokDruhaSmena.NezobrazovatNulu = False
        Me.BCalcEditPriplatokDruhaSmena.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPriplatokDruhaSmena.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPriplatokDruhaSmena.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPriplatokDruhaSmena.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditPriplatokDruhaSmena.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditPriplatokDruhaSmena.Properties.Mask.EditMask")
        Me.BCalcEditPriplatokDruhaSmena.Properties.Precision = 2
        Me.BCalcEditPriplatokDruhaSmena.StyleController = Me.BLayoutControl1
        Me.BCalcEditPriplatokDruhaSmena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditNeplatiGarancnyFond
        '
        Me.BCheckEditNeplatiGarancnyFond.EnterIndex = 0
        Me.BCheckEditNeplatiGarancnyFond.EnterMoveNextControl = True
        Me.BCheckEditNeplatiGarancnyFond.EnterStop = False
        Me.BCheckEditNeplatiGarancnyFond.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeplatiGarancnyFond, "BCheckEditNeplatiGarancnyFond")
        Me.BCheckEditNeplatiGarancnyFond.Name = "BCheckEditNeplatiGarancnyFond"
        Me.BCheckEditNeplatiGarancnyFond.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditNeplatiGarancnyFond.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNeplatiGarancnyFond.Properties.Caption = resources.GetString("BCheckEditNeplatiGarancnyFond.Properties.Caption")
        Me.BCheckEditNeplatiGarancnyFond.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPriplatokPZaOZ
        '
        Me.BCheckEditPriplatokPZaOZ.EnterIndex = 0
        Me.BCheckEditPriplatokPZaOZ.EnterMoveNextControl = True
        Me.BCheckEditPriplatokPZaOZ.EnterStop = False
        Me.BCheckEditPriplatokPZaOZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPriplatokPZaOZ, "BCheckEditPriplatokPZaOZ")
        Me.BCheckEditPriplatokPZaOZ.Name = "BCheckEditPriplatokPZaOZ"
        Me.BCheckEditPriplatokPZaOZ.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPriplatokPZaOZ.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPriplatokPZaOZ.Properties.Caption = resources.GetString("BCheckEditPriplatokPZaOZ.Properties.Caption")
        Me.BCheckEditPriplatokPZaOZ.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOsobneOhodnotenie
        '
        Me.BCheckEditOsobneOhodnotenie.EnterIndex = 0
        Me.BCheckEditOsobneOhodnotenie.EnterMoveNextControl = True
        Me.BCheckEditOsobneOhodnotenie.EnterStop = False
        Me.BCheckEditOsobneOhodnotenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOsobneOhodnotenie, "BCheckEditOsobneOhodnotenie")
        Me.BCheckEditOsobneOhodnotenie.Name = "BCheckEditOsobneOhodnotenie"
        Me.BCheckEditOsobneOhodnotenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditOsobneOhodnotenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditOsobneOhodnotenie.Properties.Caption = resources.GetString("BCheckEditOsobneOhodnotenie.Properties.Caption")
        Me.BCheckEditOsobneOhodnotenie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPremie
        '
        Me.BCheckEditPremie.EnterIndex = 0
        Me.BCheckEditPremie.EnterMoveNextControl = True
        Me.BCheckEditPremie.EnterStop = False
        Me.BCheckEditPremie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPremie, "BCheckEditPremie")
        Me.BCheckEditPremie.Name = "BCheckEditPremie"
        Me.BCheckEditPremie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPremie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPremie.Properties.Caption = resources.GetString("BCheckEditPremie.Properties.Caption")
        Me.BCheckEditPremie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditInePriplatky
        '
        Me.BCheckEditInePriplatky.EnterIndex = 0
        Me.BCheckEditInePriplatky.EnterMoveNextControl = True
        Me.BCheckEditInePriplatky.EnterStop = False
        Me.BCheckEditInePriplatky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditInePriplatky, "BCheckEditInePriplatky")
        Me.BCheckEditInePriplatky.Name = "BCheckEditInePriplatky"
        Me.BCheckEditInePriplatky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditInePriplatky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditInePriplatky.Properties.Caption = resources.GetString("BCheckEditInePriplatky.Properties.Caption")
        Me.BCheckEditInePriplatky.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPriplatokKreditovy
        '
        Me.BCheckEditPriplatokKreditovy.EnterIndex = 0
        Me.BCheckEditPriplatokKreditovy.EnterMoveNextControl = True
        Me.BCheckEditPriplatokKreditovy.EnterStop = False
        Me.BCheckEditPriplatokKreditovy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPriplatokKreditovy, "BCheckEditPriplatokKreditovy")
        Me.BCheckEditPriplatokKreditovy.Name = "BCheckEditPriplatokKreditovy"
        Me.BCheckEditPriplatokKreditovy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPriplatokKreditovy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPriplatokKreditovy.Properties.Caption = resources.GetString("BCheckEditPriplatokKreditovy.Properties.Caption")
        Me.BCheckEditPriplatokKreditovy.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPriplatokTriednehoUcitela
        '
        Me.BCheckEditPriplatokTriednehoUcitela.EnterIndex = 0
        Me.BCheckEditPriplatokTriednehoUcitela.EnterMoveNextControl = True
        Me.BCheckEditPriplatokTriednehoUcitela.EnterStop = False
        Me.BCheckEditPriplatokTriednehoUcitela.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPriplatokTriednehoUcitela, "BCheckEditPriplatokTriednehoUcitela")
        Me.BCheckEditPriplatokTriednehoUcitela.Name = "BCheckEditPriplatokTriednehoUcitela"
        Me.BCheckEditPriplatokTriednehoUcitela.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPriplatokTriednehoUcitela.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPriplatokTriednehoUcitela.Properties.Caption = resources.GetString("BCheckEditPriplatokTriednehoUcitela.Properties.Caption")
        Me.BCheckEditPriplatokTriednehoUcitela.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOsobitnyPriplatok
        '
        Me.BCheckEditOsobitnyPriplatok.EnterIndex = 0
        Me.BCheckEditOsobitnyPriplatok.EnterMoveNextControl = True
        Me.BCheckEditOsobitnyPriplatok.EnterStop = False
        Me.BCheckEditOsobitnyPriplatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOsobitnyPriplatok, "BCheckEditOsobitnyPriplatok")
        Me.BCheckEditOsobitnyPriplatok.Name = "BCheckEditOsobitnyPriplatok"
        Me.BCheckEditOsobitnyPriplatok.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditOsobitnyPriplatok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditOsobitnyPriplatok.Properties.Caption = resources.GetString("BCheckEditOsobitnyPriplatok.Properties.Caption")
        Me.BCheckEditOsobitnyPriplatok.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPriplatokZaNepodnikanie
        '
        Me.BCheckEditPriplatokZaNepodnikanie.EnterIndex = 0
        Me.BCheckEditPriplatokZaNepodnikanie.EnterMoveNextControl = True
        Me.BCheckEditPriplatokZaNepodnikanie.EnterStop = False
        Me.BCheckEditPriplatokZaNepodnikanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPriplatokZaNepodnikanie, "BCheckEditPriplatokZaNepodnikanie")
        Me.BCheckEditPriplatokZaNepodnikanie.Name = "BCheckEditPriplatokZaNepodnikanie"
        Me.BCheckEditPriplatokZaNepodnikanie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPriplatokZaNepodnikanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPriplatokZaNepodnikanie.Properties.Caption = resources.GetString("BCheckEditPriplatokZaNepodnikanie.Properties.Caption")
        Me.BCheckEditPriplatokZaNepodnikanie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPriplatokZaVedenie
        '
        Me.BCheckEditPriplatokZaVedenie.EnterIndex = 0
        Me.BCheckEditPriplatokZaVedenie.EnterMoveNextControl = True
        Me.BCheckEditPriplatokZaVedenie.EnterStop = False
        Me.BCheckEditPriplatokZaVedenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPriplatokZaVedenie, "BCheckEditPriplatokZaVedenie")
        Me.BCheckEditPriplatokZaVedenie.Name = "BCheckEditPriplatokZaVedenie"
        Me.BCheckEditPriplatokZaVedenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPriplatokZaVedenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPriplatokZaVedenie.Properties.Caption = resources.GetString("BCheckEditPriplatokZaVedenie.Properties.Caption")
        Me.BCheckEditPriplatokZaVedenie.StyleController = Me.BLayoutControl1
        '
        'BCalcEditOdpocitatelneMinimum
        '
        Me.BCalcEditOdpocitatelneMinimum.EnterIndex = 0
        Me.BCalcEditOdpocitatelneMinimum.EnterMoveNextControl = True
        Me.BCalcEditOdpocitatelneMinimum.EnterStop = False
        Me.BCalcEditOdpocitatelneMinimum.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditOdpocitatelneMinimum, "BCalcEditOdpocitatelneMinimum")
        Me.BCalcEditOdpocitatelneMinimum.Name = "BCalcEditOdpocitatelneMinimum"
        Me.BCalcEditOdpocitatelneMinimum.NemenitDisabledColor = False
        Me.BCalcEditOdpocitatelneMinimum.NezobrazovatKalkulacku = True
        Me.BCalcEditOdpocitatelneMinimum.NezobrazovatNulu = False
        Me.BCalcEditOdpocitatelneMinimum.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditOdpocitatelneMinimum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditOdpocitatelneMinimum.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditOdpocitatelneMinimum.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditOdpocitatelneMinimum.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditOdpocitatelneMinimum.Properties.Mask.EditMask")
        Me.BCalcEditOdpocitatelneMinimum.Properties.Precision = 2
        Me.BCalcEditOdpocitatelneMinimum.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdpocitatelneMinimum.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPoveternostneVplyvy
        '
        Me.BCalcEditPoveternostneVplyvy.EnterIndex = 0
        Me.BCalcEditPoveternostneVplyvy.EnterMoveNextControl = True
        Me.BCalcEditPoveternostneVplyvy.EnterStop = False
        Me.BCalcEditPoveternostneVplyvy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPoveternostneVplyvy, "BCalcEditPoveternostneVplyvy")
        Me.BCalcEditPoveternostneVplyvy.Name = "BCalcEditPoveternostneVplyvy"
        Me.BCalcEditPoveternostneVplyvy.NemenitDisabledColor = False
        Me.BCalcEditPoveternostneVplyvy.NezobrazovatKalkulacku = True
        Me.BCalcEditPoveternostneVplyvy.NezobrazovatNulu = False
        Me.BCalcEditPoveternostneVplyvy.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditPoveternostneVplyvy.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPoveternostneVplyvy.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditPoveternostneVplyvy.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPoveternostneVplyvy.Properties.MaskSettings.Set("mask", "n")
        Me.BCalcEditPoveternostneVplyvy.Properties.Precision = 2
        Me.BCalcEditPoveternostneVplyvy.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoveternostneVplyvy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNariadeneVolno
        '
        Me.BCalcEditNariadeneVolno.EnterIndex = 0
        Me.BCalcEditNariadeneVolno.EnterMoveNextControl = True
        Me.BCalcEditNariadeneVolno.EnterStop = False
        Me.BCalcEditNariadeneVolno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNariadeneVolno, "BCalcEditNariadeneVolno")
        Me.BCalcEditNariadeneVolno.Name = "BCalcEditNariadeneVolno"
        Me.BCalcEditNariadeneVolno.NemenitDisabledColor = False
        Me.BCalcEditNariadeneVolno.NezobrazovatKalkulacku = True
        Me.BCalcEditNariadeneVolno.NezobrazovatNulu = False
        Me.BCalcEditNariadeneVolno.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditNariadeneVolno.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNariadeneVolno.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditNariadeneVolno.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNariadeneVolno.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditNariadeneVolno.Properties.Precision = 2
        Me.BCalcEditNariadeneVolno.StyleController = Me.BLayoutControl1
        Me.BCalcEditNariadeneVolno.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMaxPocDniSCR
        '
        Me.BCalcEditMaxPocDniSCR.EnterIndex = 0
        Me.BCalcEditMaxPocDniSCR.EnterMoveNextControl = True
        Me.BCalcEditMaxPocDniSCR.EnterStop = False
        Me.BCalcEditMaxPocDniSCR.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMaxPocDniSCR, "BCalcEditMaxPocDniSCR")
        Me.BCalcEditMaxPocDniSCR.Name = "BCalcEditMaxPocDniSCR"
        Me.BCalcEditMaxPocDniSCR.NemenitDisabledColor = False
        Me.BCalcEditMaxPocDniSCR.NezobrazovatKalkulacku = True
        Me.BCalcEditMaxPocDniSCR.NezobrazovatNulu = False
        Me.BCalcEditMaxPocDniSCR.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMaxPocDniSCR.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMaxPocDniSCR.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMaxPocDniSCR.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditMaxPocDniSCR.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditMaxPocDniSCR.Properties.Mask.EditMask")
        Me.BCalcEditMaxPocDniSCR.Properties.Precision = 2
        Me.BCalcEditMaxPocDniSCR.StyleController = Me.BLayoutControl1
        Me.BCalcEditMaxPocDniSCR.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMaxPocDniPlateneVolno
        '
        Me.BCalcEditMaxPocDniPlateneVolno.EnterIndex = 0
        Me.BCalcEditMaxPocDniPlateneVolno.EnterMoveNextControl = True
        Me.BCalcEditMaxPocDniPlateneVolno.EnterStop = False
        Me.BCalcEditMaxPocDniPlateneVolno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMaxPocDniPlateneVolno, "BCalcEditMaxPocDniPlateneVolno")
        Me.BCalcEditMaxPocDniPlateneVolno.Name = "BCalcEditMaxPocDniPlateneVolno"
        Me.BCalcEditMaxPocDniPlateneVolno.NemenitDisabledColor = False
        Me.BCalcEditMaxPocDniPlateneVolno.NezobrazovatKalkulacku = True
        Me.BCalcEditMaxPocDniPlateneVolno.NezobrazovatNulu = False
        Me.BCalcEditMaxPocDniPlateneVolno.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMaxPocDniPlateneVolno.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMaxPocDniPlateneVolno.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMaxPocDniPlateneVolno.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditMaxPocDniPlateneVolno.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditMaxPocDniPlateneVolno.Properties.Mask.EditMask")
        Me.BCalcEditMaxPocDniPlateneVolno.Properties.Precision = 2
        Me.BCalcEditMaxPocDniPlateneVolno.StyleController = Me.BLayoutControl1
        Me.BCalcEditMaxPocDniPlateneVolno.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditTyzdenPracUvazok
        '
        Me.BCalcEditTyzdenPracUvazok.EnterIndex = 0
        Me.BCalcEditTyzdenPracUvazok.EnterMoveNextControl = True
        Me.BCalcEditTyzdenPracUvazok.EnterStop = False
        Me.BCalcEditTyzdenPracUvazok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditTyzdenPracUvazok, "BCalcEditTyzdenPracUvazok")
        Me.BCalcEditTyzdenPracUvazok.Name = "BCalcEditTyzdenPracUvazok"
        Me.BCalcEditTyzdenPracUvazok.NemenitDisabledColor = False
        Me.BCalcEditTyzdenPracUvazok.NezobrazovatKalkulacku = True
        Me.BCalcEditTyzdenPracUvazok.NezobrazovatNulu = False
        Me.BCalcEditTyzdenPracUvazok.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditTyzdenPracUvazok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditTyzdenPracUvazok.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditTyzdenPracUvazok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditTyzdenPracUvazok.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditTyzdenPracUvazok.Properties.Mask.EditMask")
        Me.BCalcEditTyzdenPracUvazok.Properties.Precision = 2
        Me.BCalcEditTyzdenPracUvazok.StyleController = Me.BLayoutControl1
        Me.BCalcEditTyzdenPracUvazok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditKratenieNarokuVolna
        '
        Me.BCheckEditKratenieNarokuVolna.EnterIndex = 0
        Me.BCheckEditKratenieNarokuVolna.EnterMoveNextControl = True
        Me.BCheckEditKratenieNarokuVolna.EnterStop = False
        Me.BCheckEditKratenieNarokuVolna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKratenieNarokuVolna, "BCheckEditKratenieNarokuVolna")
        Me.BCheckEditKratenieNarokuVolna.Name = "BCheckEditKratenieNarokuVolna"
        Me.BCheckEditKratenieNarokuVolna.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditKratenieNarokuVolna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditKratenieNarokuVolna.Properties.Caption = resources.GetString("BCheckEditKratenieNarokuVolna.Properties.Caption")
        Me.BCheckEditKratenieNarokuVolna.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZapocPohotSluz
        '
        Me.BCheckEditZapocPohotSluz.EnterIndex = 0
        Me.BCheckEditZapocPohotSluz.EnterMoveNextControl = True
        Me.BCheckEditZapocPohotSluz.EnterStop = False
        Me.BCheckEditZapocPohotSluz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZapocPohotSluz, "BCheckEditZapocPohotSluz")
        Me.BCheckEditZapocPohotSluz.Name = "BCheckEditZapocPohotSluz"
        Me.BCheckEditZapocPohotSluz.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditZapocPohotSluz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditZapocPohotSluz.Properties.Caption = resources.GetString("BCheckEditZapocPohotSluz.Properties.Caption")
        Me.BCheckEditZapocPohotSluz.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTlacCislaOP
        '
        Me.BCheckEditTlacCislaOP.EnterIndex = 0
        Me.BCheckEditTlacCislaOP.EnterMoveNextControl = True
        Me.BCheckEditTlacCislaOP.EnterStop = False
        Me.BCheckEditTlacCislaOP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacCislaOP, "BCheckEditTlacCislaOP")
        Me.BCheckEditTlacCislaOP.Name = "BCheckEditTlacCislaOP"
        Me.BCheckEditTlacCislaOP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditTlacCislaOP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditTlacCislaOP.Properties.Caption = resources.GetString("BCheckEditTlacCislaOP.Properties.Caption")
        Me.BCheckEditTlacCislaOP.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTlacRodnehoCisla
        '
        Me.BCheckEditTlacRodnehoCisla.EnterIndex = 0
        Me.BCheckEditTlacRodnehoCisla.EnterMoveNextControl = True
        Me.BCheckEditTlacRodnehoCisla.EnterStop = False
        Me.BCheckEditTlacRodnehoCisla.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTlacRodnehoCisla, "BCheckEditTlacRodnehoCisla")
        Me.BCheckEditTlacRodnehoCisla.Name = "BCheckEditTlacRodnehoCisla"
        Me.BCheckEditTlacRodnehoCisla.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditTlacRodnehoCisla.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditTlacRodnehoCisla.Properties.Caption = resources.GetString("BCheckEditTlacRodnehoCisla.Properties.Caption")
        Me.BCheckEditTlacRodnehoCisla.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPriplRozpoctOrg
        '
        Me.BCheckEditPriplRozpoctOrg.EnterIndex = 0
        Me.BCheckEditPriplRozpoctOrg.EnterMoveNextControl = True
        Me.BCheckEditPriplRozpoctOrg.EnterStop = False
        Me.BCheckEditPriplRozpoctOrg.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPriplRozpoctOrg, "BCheckEditPriplRozpoctOrg")
        Me.BCheckEditPriplRozpoctOrg.Name = "BCheckEditPriplRozpoctOrg"
        Me.BCheckEditPriplRozpoctOrg.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPriplRozpoctOrg.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPriplRozpoctOrg.Properties.Caption = resources.GetString("BCheckEditPriplRozpoctOrg.Properties.Caption")
        Me.BCheckEditPriplRozpoctOrg.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.BCalcEditDoplatokStravnyListok
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 351)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem39.Size = New System.Drawing.Size(280, 24)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(252, 19)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BCalcEditPrispevokNaStravuZamtel
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 351)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(280, 24)
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(252, 19)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditPrispevokNaStravuSF
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 351)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(280, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(252, 19)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem13, Me.LayoutControlItem16, Me.LayoutControlItem12, Me.LayoutControlItem18, Me.LayoutControlGroup2, Me.LayoutControlItem33, Me.LayoutControlItem37, Me.EmptySpaceItem2, Me.LayoutControlItem30, Me.LayoutControlItem40, Me.LayoutControlItem41, Me.LayoutControlItem1, Me.EmptySpaceItem5, Me.LayoutControlItem42, Me.LayoutControlItem20, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.LayoutControlItem35, Me.BLayoutControlItem6, Me.EmptySpaceItem3, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.LayoutControlItem31, Me.EmptySpaceItem8, Me.BLayoutControlItem7, Me.EmptySpaceItem1, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem8, Me.BLayoutControlItem9, Me.BLayoutControlItem11})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(557, 561)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCheckEditPriplRozpoctOrg
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(281, 24)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckEditTlacRodnehoCisla
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(281, 24)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCheckEditTlacCislaOP
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(281, 24)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditTyzdenPracUvazok
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(281, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(170, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditMaxPocDniPlateneVolno
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(291, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(266, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(170, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditMaxPocDniSCR
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(291, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(266, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(170, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCalcEditNariadeneVolno
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(281, 24)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(170, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCalcEditPoveternostneVplyvy
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(281, 24)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(170, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCheckEditKratenieNarokuVolna
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(291, 72)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(266, 24)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCalcEditOdpocitatelneMinimum
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(291, 96)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(266, 24)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(170, 13)
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem26, Me.LayoutControlItem28, Me.LayoutControlItem27, Me.LayoutControlItem29, Me.EmptySpaceItem4, Me.BLayoutControlItem10, Me.LayoutControlItem25})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(557, 147)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BCheckEditPriplatokZaVedenie
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(280, 24)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BCheckEditPriplatokZaNepodnikanie
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem22.Size = New System.Drawing.Size(280, 24)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BCheckEditOsobitnyPriplatok
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(280, 24)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BCheckEditPriplatokTriednehoUcitela
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(280, 24)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BCheckEditInePriplatky
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(290, 0)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem26.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BCheckEditOsobneOhodnotenie
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(290, 48)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem28.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BCheckEditPremie
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(290, 24)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BCheckEditPriplatokPZaOZ
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(290, 72)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem29.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem29.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(280, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 120)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCheckEditDochadzkovaPremia
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(290, 96)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(261, 24)
        Me.BLayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BCheckEditPriplatokKreditovy
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem25.Size = New System.Drawing.Size(280, 24)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BCheckEditNeplatiGarancnyFond
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 479)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem33.Size = New System.Drawing.Size(279, 24)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.BCalcEditPriplatokNocnaSmena
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.Location = New System.Drawing.Point(291, 363)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem37.Size = New System.Drawing.Size(266, 24)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(170, 13)
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 551)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(557, 10)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BCheckEditMesMzdaPreplacatNahradouSviatok
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(289, 503)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem30.Size = New System.Drawing.Size(268, 48)
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.BCalcEditOPpreZP
        resources.ApplyResources(Me.LayoutControlItem40, "LayoutControlItem40")
        Me.LayoutControlItem40.Location = New System.Drawing.Point(291, 120)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem40.Size = New System.Drawing.Size(266, 24)
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(170, 13)
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.BCalcEditMaxVyskaPreDNO
        resources.ApplyResources(Me.LayoutControlItem41, "LayoutControlItem41")
        Me.LayoutControlItem41.Location = New System.Drawing.Point(291, 144)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem41.Size = New System.Drawing.Size(266, 24)
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(170, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckEditZapocPohotSluz
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(281, 48)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(281, 0)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 192)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.BCalcEditStazeneProstredie
        Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 363)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem42.Size = New System.Drawing.Size(281, 24)
        resources.ApplyResources(Me.LayoutControlItem42, "LayoutControlItem42")
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(170, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCheckEditNPOdbory
        Me.LayoutControlItem20.Location = New System.Drawing.Point(289, 479)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(268, 24)
        Me.LayoutControlItem20.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditNahradaSviatokPercent
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(291, 387)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(266, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(170, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditZahranicnaMzdaPPU
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 503)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(279, 24)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BCalcEditPriplatokDruhaSmena
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(291, 339)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem35.Size = New System.Drawing.Size(266, 24)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(170, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditPriplatokPohotovost
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 339)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(281, 24)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(170, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(281, 339)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 130)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(279, 479)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 469)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(557, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.BCalcEditDenNaVyplatu
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 445)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem31.Size = New System.Drawing.Size(281, 24)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(170, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 435)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(281, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCalcEditPercentoKurzArbeit
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(291, 411)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(266, 24)
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(170, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(291, 435)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(266, 34)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditPriplatokSo
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 387)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(281, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(170, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditPriplatokNe
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 411)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(281, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(170, 13)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCheckEditPlnyNarokDovolenky
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(291, 168)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(266, 24)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCheckEditKratenieDovPriPN
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 527)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 5, 2, 2)
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(279, 24)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCalcEditMaxPocDniSCRDieta
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(291, 48)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(266, 24)
        resources.ApplyResources(Me.BLayoutControlItem11, "BLayoutControlItem11")
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(170, 13)
        '
        'BCalcEditRefreshInterval
        '
        Me.BCalcEditRefreshInterval.EnterIndex = 0
        Me.BCalcEditRefreshInterval.EnterMoveNextControl = True
        Me.BCalcEditRefreshInterval.EnterStop = False
        Me.BCalcEditRefreshInterval.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRefreshInterval, "BCalcEditRefreshInterval")
        Me.BCalcEditRefreshInterval.Name = "BCalcEditRefreshInterval"
        Me.BCalcEditRefreshInterval.NemenitDisabledColor = False
        Me.BCalcEditRefreshInterval.NezobrazovatKalkulacku = True
        Me.BCalcEditRefreshInterval.NezobrazovatNulu = False
        Me.BCalcEditRefreshInterval.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRefreshInterval.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRefreshInterval.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRefreshInterval.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRefreshInterval.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRefreshInterval.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditRefreshInterval.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditRefreshInterval.Properties.Mask.EditMask")
        Me.BCalcEditRefreshInterval.Properties.Precision = 2
        Me.BCalcEditRefreshInterval.StyleController = Me.BLayoutControl1
        Me.BCalcEditRefreshInterval.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BCalcEditRefreshInterval
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditTyzdenPracUvazok
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem2.Name = "LayoutControlItem15"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditMaxPocDniPlateneVolno
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem4.Name = "LayoutControlItem15"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditMaxPocDniSCR
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem6.Name = "LayoutControlItem15"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCalcEditNariadeneVolno
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem8.Name = "LayoutControlItem15"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCalcEditPoveternostneVplyvy
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem14.Name = "LayoutControlItem15"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCalcEditOdpocitatelneMinimum
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem17.Name = "LayoutControlItem15"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BCalcEditPriplatokDruhaSmena
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem34.Name = "LayoutControlItem15"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem34.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem34.TextToControlDistance = 5
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.BCalcEditPriplatokNocnaSmena
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem36.Name = "LayoutControlItem15"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem36.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem36.TextToControlDistance = 5
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.BCalcEditDoplatokStravnyListok
        resources.ApplyResources(Me.LayoutControlItem38, "LayoutControlItem38")
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem38.Name = "LayoutControlItem15"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem38.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem38.TextToControlDistance = 5
        '
        'parPamNastavenia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parPamNastavenia"
        CType(Me.BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditMaxPocDniSCRDieta.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDochadzkovaPremia.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKratenieDovPriPN.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPlnyNarokDovolenky.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPercentoKurzArbeit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPriplatokPohotovost.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPriplatokNe.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPriplatokSo.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevokNaStravuSF.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZahranicnaMzdaPPU.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNahradaSviatokPercent.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNPOdbory.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevokNaStravuZamtel.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStazeneProstredie.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMaxVyskaPreDNO.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOPpreZP.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDenNaVyplatu.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMesMzdaPreplacatNahradouSviatok.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDoplatokStravnyListok.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPriplatokNocnaSmena.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPriplatokDruhaSmena.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeplatiGarancnyFond.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPriplatokPZaOZ.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOsobneOhodnotenie.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPremie.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditInePriplatky.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPriplatokKreditovy.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPriplatokTriednehoUcitela.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOsobitnyPriplatok.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPriplatokZaNepodnikanie.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPriplatokZaVedenie.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdpocitatelneMinimum.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoveternostneVplyvy.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNariadeneVolno.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMaxPocDniSCR.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMaxPocDniPlateneVolno.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTyzdenPracUvazok.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKratenieNarokuVolna.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZapocPohotSluz.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacCislaOP.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacRodnehoCisla.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPriplRozpoctOrg.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRefreshInterval.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
