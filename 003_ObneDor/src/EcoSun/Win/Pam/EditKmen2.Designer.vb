Namespace EcoSun.Win.Pam
Partial Class EditKmen2
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKmen2))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditOsobaSkolena = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditDatumNastupu = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumVystupu = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditStatutar50DO = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditStatutar50OD = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditZPbezPDDoRoku = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXnoPracEmail = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckEditNeuplatnenieMinVzNaZP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditDicZamestnanca = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditCudzinecBezPobytuSR = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcStatNarodenia = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditZdravStavOdZP = New ObneDor.Fw.Win.bDateEdit()
        Me.BXtraTabControlZamestnanec = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabPracovnePomery = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabAdresy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabRodinniPrislusnici = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabZrazky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabOsvedcenia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BDateEditDatVrateniaOdvodovBPD = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatUplZmenyZdravStavu = New ObneDor.Fw.Win.bDateEdit()
        Me.UPanelCisla1 = New uPanelCisla()
        Me.BDateEditDochodkovyVek = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXnoPostovaAdresa = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BDateEditZdravStavOd = New ObneDor.Fw.Win.bDateEdit()
        Me.UPanelEditLabel1 = New ObneDor.Fw.Win.uPanelEditLabel()
        Me.BLookUpEditXnoMail = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditOSC = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditOdborovyZvaz = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditSocialnaPoistovna = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditZdravotnaPoistovna = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BEnumGridLookUpEditZdravotnyStav = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditPohlavie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditXnoHlBanUcet = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckEditDochodcaZrazky = New ObneDor.Fw.Win.bCheckEdit()
        Me.bDateEditZaciatokSporeniaSOLLATRA = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditDniPredNastupom = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRokyPredNastupom = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditStatutar50Percent = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSearchLookUpEditKodOdboduVzdelania = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditKodSkoly = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditRokUkonceniaVzdelania = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditNajvyssieVzdelanieTR = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditHesloPaska = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRodneCisloZPCudzi = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditStatnaPrislusnost = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditNarodnost = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditPreukaz = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditMiestoNarodenia = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.BGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditTitulZa = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditRodinnyStav = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditDatumNarodenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditRodneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRodnePriezvisko = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditObcianskyPreukaz = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditTitul = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditPriezvisko = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoDomacaAdresa = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemMiestoNarodenia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LCZdrStavPlatiOd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem22 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem23 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem24 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem25 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcStatutar50Od = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcStatutar50Do = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem26 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.OsobaJeSkolena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem19 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem20 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem21 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemPostovaAdresa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem27 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem28 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LCCisla = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDomacaAdresa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem30 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem29 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem31 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup10 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LCZamestnanec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl2.SuspendLayout()
        CType(Me.BCheckEditOsobaSkolena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNastupu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNastupu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVystupu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVystupu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditStatutar50DO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditStatutar50DO.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditStatutar50OD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditStatutar50OD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZPbezPDDoRoku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPracEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeuplatnenieMinVzNaZP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDicZamestnanca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCudzinecBezPobytuSR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcStatNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZdravStavOdZP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZdravStavOdZP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControlZamestnanec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControlZamestnanec.SuspendLayout()
        CType(Me.BDateEditDatVrateniaOdvodovBPD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatVrateniaOdvodovBPD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatUplZmenyZdravStavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatUplZmenyZdravStavu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDochodkovyVek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDochodkovyVek.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPostovaAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZdravStavOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZdravStavOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditOdborovyZvaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditSocialnaPoistovna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditZdravotnaPoistovna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditZdravotnyStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditPohlavie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoHlBanUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDochodcaZrazky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditZaciatokSporeniaSOLLATRA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditZaciatokSporeniaSOLLATRA.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDniPredNastupom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRokyPredNastupom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditStatutar50Percent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditKodOdboduVzdelania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditKodSkoly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRokUkonceniaVzdelania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditNajvyssieVzdelanieTR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHesloPaska.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRodneCisloZPCudzi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditStatnaPrislusnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditNarodnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPreukaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditMiestoNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTitulZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditRodinnyStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRodneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRodnePriezvisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditObcianskyPreukaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTitul.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPriezvisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDomacaAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMiestoNarodenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZdrStavPlatiOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcStatutar50Od, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcStatutar50Do, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OsobaJeSkolena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPostovaAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCCisla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDomacaAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCZamestnanec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CInt(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(CInt(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta")), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        '
        'BLayoutControl2
        '
        Me.BLayoutControl2.Controls.Add(Me.BCheckEditOsobaSkolena)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditDatumNastupu)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditDatumVystupu)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditStatutar50DO)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditStatutar50OD)
        Me.BLayoutControl2.Controls.Add(Me.BCalcEditZPbezPDDoRoku)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditXnoPracEmail)
        Me.BLayoutControl2.Controls.Add(Me.BCheckEditNeuplatnenieMinVzNaZP)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditDicZamestnanca)
        Me.BLayoutControl2.Controls.Add(Me.BCheckEditCudzinecBezPobytuSR)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditXpcStatNarodenia)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditZdravStavOdZP)
        Me.BLayoutControl2.Controls.Add(Me.BXtraTabControlZamestnanec)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditDatVrateniaOdvodovBPD)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditDatUplZmenyZdravStavu)
        Me.BLayoutControl2.Controls.Add(Me.UPanelCisla1)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditDochodkovyVek)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditXnoPostovaAdresa)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditZdravStavOd)
        Me.BLayoutControl2.Controls.Add(Me.UPanelEditLabel1)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditXnoMail)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditOSC)
        Me.BLayoutControl2.Controls.Add(Me.BGridLookUpEditOdborovyZvaz)
        Me.BLayoutControl2.Controls.Add(Me.BGridLookUpEditSocialnaPoistovna)
        Me.BLayoutControl2.Controls.Add(Me.BGridLookUpEditZdravotnaPoistovna)
        Me.BLayoutControl2.Controls.Add(Me.BEnumGridLookUpEditZdravotnyStav)
        Me.BLayoutControl2.Controls.Add(Me.BEnumGridLookUpEditPohlavie)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditXnoHlBanUcet)
        Me.BLayoutControl2.Controls.Add(Me.BCheckEditDochodcaZrazky)
        Me.BLayoutControl2.Controls.Add(Me.bDateEditZaciatokSporeniaSOLLATRA)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditDniPredNastupom)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditRokyPredNastupom)
        Me.BLayoutControl2.Controls.Add(Me.BCheckEditStatutar50Percent)
        Me.BLayoutControl2.Controls.Add(Me.BSearchLookUpEditKodOdboduVzdelania)
        Me.BLayoutControl2.Controls.Add(Me.BSearchLookUpEditKodSkoly)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditRokUkonceniaVzdelania)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditNajvyssieVzdelanieTR)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditHesloPaska)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditRodneCisloZPCudzi)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditStatnaPrislusnost)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditNarodnost)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditPreukaz)
        Me.BLayoutControl2.Controls.Add(Me.BGridLookUpEditMiestoNarodenia)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditTitulZa)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditRodinnyStav)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditDatumNarodenia)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditRodneCislo)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditRodnePriezvisko)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditObcianskyPreukaz)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditTitul)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditPriezvisko)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditMeno)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditXnoDomacaAdresa)
        resources.ApplyResources(Me.BLayoutControl2, "BLayoutControl2")
        Me.BLayoutControl2.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem43, Me.LayoutControlItem45, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.LayoutControlItem28, Me.OsobaJeSkolena})
        Me.BLayoutControl2.LayoutVersion = "12"
        Me.BLayoutControl2.Name = "BLayoutControl2"
        Me.BLayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1059, 220, 403, 350))
        Me.BLayoutControl2.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl2.OptionsFocus.MoveFocusDirection = DevExpress.XtraLayout.MoveFocusDirection.DownThenAcross
        Me.BLayoutControl2.OptionsView.UseSkinIndents = False
        Me.BLayoutControl2.Root = Me.LayoutControlGroup2
        Me.BLayoutControl2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditOsobaSkolena
        '
        Me.BCheckEditOsobaSkolena.EnterIndex = 0
        Me.BCheckEditOsobaSkolena.EnterStop = False
        Me.BCheckEditOsobaSkolena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOsobaSkolena, "BCheckEditOsobaSkolena")
        Me.BCheckEditOsobaSkolena.MenuManager = Me.BarManagerEdit
        Me.BCheckEditOsobaSkolena.Name = "BCheckEditOsobaSkolena"
        Me.BCheckEditOsobaSkolena.Properties.Caption = resources.GetString("BCheckEditOsobaSkolena.Properties.Caption")
        Me.BCheckEditOsobaSkolena.StyleController = Me.BLayoutControl2
        '
        'BDateEditDatumNastupu
        '
        resources.ApplyResources(Me.BDateEditDatumNastupu, "BDateEditDatumNastupu")
        Me.BDateEditDatumNastupu.EnterIndex = 0
        Me.BDateEditDatumNastupu.EnterStop = False
        Me.BDateEditDatumNastupu.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumNastupu.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumNastupu.Name = "BDateEditDatumNastupu"
        Me.BDateEditDatumNastupu.NoUpAndDown = True
        Me.BDateEditDatumNastupu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumNastupu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumNastupu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumNastupu.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumNastupu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumNastupu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumNastupu.StyleController = Me.BLayoutControl2
        '
        'BDateEditDatumVystupu
        '
        resources.ApplyResources(Me.BDateEditDatumVystupu, "BDateEditDatumVystupu")
        Me.BDateEditDatumVystupu.EnterIndex = 0
        Me.BDateEditDatumVystupu.EnterStop = False
        Me.BDateEditDatumVystupu.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVystupu.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumVystupu.Name = "BDateEditDatumVystupu"
        Me.BDateEditDatumVystupu.NoUpAndDown = True
        Me.BDateEditDatumVystupu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVystupu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVystupu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVystupu.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVystupu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVystupu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVystupu.StyleController = Me.BLayoutControl2
        '
        'BDateEditStatutar50DO
        '
        resources.ApplyResources(Me.BDateEditStatutar50DO, "BDateEditStatutar50DO")
        Me.BDateEditStatutar50DO.EnterIndex = 0
        Me.BDateEditStatutar50DO.EnterStop = False
        Me.BDateEditStatutar50DO.HodnotaAutomatickyPamatat = False
        Me.BDateEditStatutar50DO.MenuManager = Me.BarManagerEdit
        Me.BDateEditStatutar50DO.Name = "BDateEditStatutar50DO"
        Me.BDateEditStatutar50DO.NoUpAndDown = True
        Me.BDateEditStatutar50DO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditStatutar50DO.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditStatutar50DO.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditStatutar50DO.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditStatutar50DO.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditStatutar50DO.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditStatutar50DO.StyleController = Me.BLayoutControl2
        '
        'BDateEditStatutar50OD
        '
        resources.ApplyResources(Me.BDateEditStatutar50OD, "BDateEditStatutar50OD")
        Me.BDateEditStatutar50OD.EnterIndex = 0
        Me.BDateEditStatutar50OD.EnterStop = False
        Me.BDateEditStatutar50OD.HodnotaAutomatickyPamatat = False
        Me.BDateEditStatutar50OD.MenuManager = Me.BarManagerEdit
        Me.BDateEditStatutar50OD.Name = "BDateEditStatutar50OD"
        Me.BDateEditStatutar50OD.NoUpAndDown = True
        Me.BDateEditStatutar50OD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditStatutar50OD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditStatutar50OD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditStatutar50OD.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditStatutar50OD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditStatutar50OD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditStatutar50OD.StyleController = Me.BLayoutControl2
        '
        'BCalcEditZPbezPDDoRoku
        '
        Me.BCalcEditZPbezPDDoRoku.EnterIndex = 0
        Me.BCalcEditZPbezPDDoRoku.EnterStop = False
        Me.BCalcEditZPbezPDDoRoku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZPbezPDDoRoku, "BCalcEditZPbezPDDoRoku")
        Me.BCalcEditZPbezPDDoRoku.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZPbezPDDoRoku.Name = "BCalcEditZPbezPDDoRoku"
        Me.BCalcEditZPbezPDDoRoku.NemenitDisabledColor = False
        Me.BCalcEditZPbezPDDoRoku.NezobrazovatKalkulacku = True
        Me.BCalcEditZPbezPDDoRoku.NezobrazovatNulu = False
        Me.BCalcEditZPbezPDDoRoku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZPbezPDDoRoku.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZPbezPDDoRoku.StyleController = Me.BLayoutControl2
        Me.BCalcEditZPbezPDDoRoku.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXnoPracEmail
        '
        Me.BLookUpEditXnoPracEmail.DajLenPrezeranie = False
        Me.BLookUpEditXnoPracEmail.DetailMember = Nothing
        Me.BLookUpEditXnoPracEmail.EditValueObject = Nothing
        Me.BLookUpEditXnoPracEmail.EnterIndex = 0
        Me.BLookUpEditXnoPracEmail.EnterStop = False
        Me.BLookUpEditXnoPracEmail.Funkcie = Nothing
        Me.BLookUpEditXnoPracEmail.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoPracEmail, "BLookUpEditXnoPracEmail")
        Me.BLookUpEditXnoPracEmail.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPracEmail.Name = "BLookUpEditXnoPracEmail"
        Me.BLookUpEditXnoPracEmail.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPracEmail.NoUpAndDown = True
        Me.BLookUpEditXnoPracEmail.ParentObject = Nothing
        Me.BLookUpEditXnoPracEmail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPracEmail.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoPracEmail.StyleController = Me.BLayoutControl2
        Me.BLookUpEditXnoPracEmail.VypniEditTlacitka = False
        Me.BLookUpEditXnoPracEmail.VypniGridTlacitko = True
        Me.BLookUpEditXnoPracEmail.VypniNovy = False
        Me.BLookUpEditXnoPracEmail.VypniTriBodkyTlacitka = True
        '
        'BCheckEditNeuplatnenieMinVzNaZP
        '
        Me.BCheckEditNeuplatnenieMinVzNaZP.EnterIndex = 0
        Me.BCheckEditNeuplatnenieMinVzNaZP.EnterStop = False
        Me.BCheckEditNeuplatnenieMinVzNaZP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeuplatnenieMinVzNaZP, "BCheckEditNeuplatnenieMinVzNaZP")
        Me.BCheckEditNeuplatnenieMinVzNaZP.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeuplatnenieMinVzNaZP.Name = "BCheckEditNeuplatnenieMinVzNaZP"
        Me.BCheckEditNeuplatnenieMinVzNaZP.Properties.Caption = resources.GetString("BCheckEditNeuplatnenieMinVzNaZP.Properties.Caption")
        Me.BCheckEditNeuplatnenieMinVzNaZP.StyleController = Me.BLayoutControl2
        '
        'BTextEditDicZamestnanca
        '
        Me.BTextEditDicZamestnanca.EnterIndex = 0
        Me.BTextEditDicZamestnanca.EnterStop = False
        Me.BTextEditDicZamestnanca.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDicZamestnanca, "BTextEditDicZamestnanca")
        Me.BTextEditDicZamestnanca.MenuManager = Me.BarManagerEdit
        Me.BTextEditDicZamestnanca.Name = "BTextEditDicZamestnanca"
        Me.BTextEditDicZamestnanca.NoUpAndDown = True
        Me.BTextEditDicZamestnanca.ReadOnlyKeepNormalColors = True
        Me.BTextEditDicZamestnanca.StyleController = Me.BLayoutControl2
        '
        'BCheckEditCudzinecBezPobytuSR
        '
        Me.BCheckEditCudzinecBezPobytuSR.EnterIndex = 0
        Me.BCheckEditCudzinecBezPobytuSR.EnterStop = False
        Me.BCheckEditCudzinecBezPobytuSR.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditCudzinecBezPobytuSR, "BCheckEditCudzinecBezPobytuSR")
        Me.BCheckEditCudzinecBezPobytuSR.MenuManager = Me.BarManagerEdit
        Me.BCheckEditCudzinecBezPobytuSR.Name = "BCheckEditCudzinecBezPobytuSR"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
End Namespace
