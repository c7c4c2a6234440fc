Namespace EcoSun.Win.Fenrevel
Partial Class ImportWinOASIS
    Inherits ImportWinVfp

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportWinOASIS))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditZachovatKartyAOrg = New ObneDor.Fw.Win.bCheckEdit()
        Me.btnPrepocty = New ObneDor.EcoSun.Win.bButtonImport()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditImpPoznDokl = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditimpVyrCis = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonImportCisAut = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonImportSZ = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditPoslednySklad = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditPokracovatNapriekChybe = New ObneDor.Fw.Win.bCheckEdit()
        Me.btnVyrobneCisla = New ObneDor.EcoSun.Win.bButtonImport()
        Me.BSimpleButtonCisKar = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonAllBlok = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnCiselnikSkupKariet = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnKontrolaDranodor = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnDalsieEAN = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnIndividualneCenniky = New ObneDor.EcoSun.Win.bButtonImport()
        Me.BCheckEditImportBaleni = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZachovatCiselniky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZachovatNastavenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNajvyssiRok = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonImportObrazkov = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditImpPoznOrg = New ObneDor.Fw.Win.bCheckEdit()
        Me.btnVP = New ObneDor.EcoSun.Win.bButtonImport()
        Me.BSimpleButtonImportSaldoObalov = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnKontrolaDokladov = New ObneDor.EcoSun.Win.bButtonImport()
        Me.BCheckEditPocStavy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditImportA_pol = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonVycistiFENREVEL = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditCisloFaPreImport = New ObneDor.Fw.Win.bTextEdit()
        Me.btnKontrolaNorritec = New ObneDor.EcoSun.Win.bButtonImport()
        Me.BCheckEditDoplnUdaje = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton32 = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnOV = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnOD = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnUzivatelia = New ObneDor.EcoSun.Win.bButtonImport()
        Me.BSimpleButton26 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton25 = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnPceny = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnVlastnaFirma = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnNacitajVFP = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnZakazky = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnPripravRok = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEdit2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditRok = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditAktUhradExistDokl = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditAktPolExistDokl = New ObneDor.Fw.Win.bCheckEdit()
        Me.btnPI = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnVI = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnPE = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnDruhyDok = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnAnalytUcty = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnSyntUcty = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnHS = New ObneDor.EcoSun.Win.bButtonImport()
        Me.BComboBoxEditSklady = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.btnDodod = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnSkupPartnerov = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnOrgJed = New ObneDor.EcoSun.Win.bButtonImport()
        Me.BCheckEditLogujLenChyby = New ObneDor.Fw.Win.bCheckEdit()
        Me.btnTypyDokladov = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnCisMJ = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnMatSkup = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnSklady = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnParamDokladov = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnVE = New ObneDor.EcoSun.Win.bButtonImport()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton()
        Me.chkKartyObrazky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BMemoEditImport = New ObneDor.Fw.Win.bMemoEdit()
        Me.BButtonAdresaWinOasis = New ObneDor.Fw.Win.bButtonEdit()
        Me.chkKartyAktualizovat = New ObneDor.Fw.Win.bCheckEdit()
        Me.btnKarty = New ObneDor.EcoSun.Win.bButtonImport()
        Me.BSimpleButtonLogSubor = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnPredkont = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnColSadzobnik = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnUhrady = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnKomponentar = New ObneDor.EcoSun.Win.bButtonImport()
        Me.btnImportAll = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnImportRest = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonImportZakaznickeKarty = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonFIFO = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonFIFOP = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonFIFOV = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonFIFOV1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnHistoriaCien = New ObneDor.EcoSun.Win.bButtonImport()
        Me.BSimpleButtonTovOdberZlavy = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonPSCBaz = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem44 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem39 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroupImport = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem34 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem45 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem16 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem17 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem19 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem41 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem20 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem21 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem46 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem47 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem38 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem26 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem27 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem29 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlColnySadzobnik = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemHistoriaCien = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem34 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem35 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroupPriebeh = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupParametre = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem23 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem25 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem30 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem31 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem33 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem22 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem8 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem28 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layImportBaleni = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNajvyssiRok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem9 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem7 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem10 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemFIFO = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemFIFO1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemFIFO2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemFIFOUhrada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemCisTZ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPSCBaz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem24 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem32 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem11 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layZachovatKarty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem42 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem43 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditZachovatKartyAOrg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditImpPoznDokl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditimpVyrCis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoslednySklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPokracovatNapriekChybe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditImportBaleni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZachovatCiselniky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZachovatNastavenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNajvyssiRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditImpPoznOrg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPocStavy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditImportA_pol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloFaPreImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDoplnUdaje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAktUhradExistDokl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAktPolExistDokl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditSklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditLogujLenChyby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkKartyObrazky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditImport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonAdresaWinOasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkKartyAktualizovat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlColnySadzobnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHistoriaCien, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPriebeh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportBaleni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNajvyssiRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemFIFO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemFIFO1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemFIFO2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemFIFOUhrada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCisTZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPSCBaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZachovatKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZachovatKartyAOrg)
        Me.BLayoutControl1.Controls.Add(Me.btnPrepocty)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditImpPoznDokl)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditimpVyrCis)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonImportCisAut)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonImportSZ)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoslednySklad)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPokracovatNapriekChybe)
        Me.BLayoutControl1.Controls.Add(Me.btnVyrobneCisla)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonCisKar)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonAllBlok)
        Me.BLayoutControl1.Controls.Add(Me.btnCiselnikSkupKariet)
        Me.BLayoutControl1.Controls.Add(Me.btnKontrolaDranodor)
        Me.BLayoutControl1.Controls.Add(Me.btnDalsieEAN)
        Me.BLayoutControl1.Controls.Add(Me.btnIndividualneCenniky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditImportBaleni)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZachovatCiselniky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZachovatNastavenia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNajvyssiRok)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonImportObrazkov)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditImpPoznOrg)
        Me.BLayoutControl1.Controls.Add(Me.btnVP)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonImportSaldoObalov)
        Me.BLayoutControl1.Controls.Add(Me.btnKontrolaDokladov)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPocStavy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditImportA_pol)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonVycistiFENREVEL)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloFaPreImport)
        Me.BLayoutControl1.Controls.Add(Me.btnKontrolaNorritec)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDoplnUdaje)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton32)
        Me.BLayoutControl1.Controls.Add(Me.btnOV)
        Me.BLayoutControl1.Controls.Add(Me.btnOD)
        Me.BLayoutControl1.Controls.Add(Me.btnUzivatelia)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton26)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton25)
        Me.BLayoutControl1.Controls.Add(Me.btnPceny)
        Me.BLayoutControl1.Controls.Add(Me.btnVlastnaFirma)
        Me.BLayoutControl1.Controls.Add(Me.btnNacitajVFP)
        Me.BLayoutControl1.Controls.Add(Me.btnZakazky)
        Me.BLayoutControl1.Controls.Add(Me.btnPripravRok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit2)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAktUhradExistDokl)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAktPolExistDokl)
        Me.BLayoutControl1.Controls.Add(Me.btnPI)
        Me.BLayoutControl1.Controls.Add(Me.btnVI)
        Me.BLayoutControl1.Controls.Add(Me.btnPE)
        Me.BLayoutControl1.Controls.Add(Me.btnDruhyDok)
        Me.BLayoutControl1.Controls.Add(Me.btnAnalytUcty)
        Me.BLayoutControl1.Controls.Add(Me.btnSyntUcty)
        Me.BLayoutControl1.Controls.Add(Me.btnHS)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditSklady)
        Me.BLayoutControl1.Controls.Add(Me.btnDodod)
        Me.BLayoutControl1.Controls.Add(Me.btnSkupPartnerov)
        Me.BLayoutControl1.Controls.Add(Me.btnOrgJed)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditLogujLenChyby)
        Me.BLayoutControl1.Controls.Add(Me.btnTypyDokladov)
        Me.BLayoutControl1.Controls.Add(Me.btnCisMJ)
        Me.BLayoutControl1.Controls.Add(Me.btnMatSkup)
        Me.BLayoutControl1.Controls.Add(Me.btnSklady)
        Me.BLayoutControl1.Controls.Add(Me.btnParamDokladov)
        Me.BLayoutControl1.Controls.Add(Me.btnVE)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
        Me.BLayoutControl1.Controls.Add(Me.chkKartyObrazky)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditImport)
        Me.BLayoutControl1.Controls.Add(Me.BButtonAdresaWinOasis)
        Me.BLayoutControl1.Controls.Add(Me.chkKartyAktualizovat)
        Me.BLayoutControl1.Controls.Add(Me.btnKarty)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonLogSubor)
        Me.BLayoutControl1.Controls.Add(Me.btnPredkont)
        Me.BLayoutControl1.Controls.Add(Me.btnColSadzobnik)
        Me.BLayoutControl1.Controls.Add(Me.btnUhrady)
        Me.BLayoutControl1.Controls.Add(Me.btnKomponentar)
        Me.BLayoutControl1.Controls.Add(Me.btnImportAll)
        Me.BLayoutControl1.Controls.Add(Me.btnImportRest)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonImportZakaznickeKarty)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonFIFO)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonFIFOP)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonFIFOV)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonFIFOV1)
        Me.BLayoutControl1.Controls.Add(Me.btnHistoriaCien)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonTovOdberZlavy)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPSCBaz)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem44, Me.LayoutControlItem8, Me.LayoutControlItem39})
        Me.BLayoutControl1.LayoutVersion = "5"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1186, 188, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditZachovatKartyAOrg
        '
        Me.BCheckEditZachovatKartyAOrg.EnterIndex = 0
        Me.BCheckEditZachovatKartyAOrg.EnterStop = False
        Me.BCheckEditZachovatKartyAOrg.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZachovatKartyAOrg, "BCheckEditZachovatKartyAOrg")
        Me.BCheckEditZachovatKartyAOrg.Name = "BCheckEditZachovatKartyAOrg"
        Me.BCheckEditZachovatKartyAOrg.Properties.Caption = resources.GetString("BCheckEditZachovatKartyAOrg.Properties.Caption")
        Me.BCheckEditZachovatKartyAOrg.StyleController = Me.BLayoutControl1
        '
        'btnPrepocty
        '
        resources.ApplyResources(Me.btnPrepocty, "btnPrepocty")
        Me.btnPrepocty.Name = "btnPrepocty"
        Me.btnPrepocty.PopupMenu = Nothing
        Me.btnPrepocty.StyleController = Me.BLayoutControl1
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit1, "BTextEdit1")
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.Properties.ReadOnly = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        Me.BTextEdit1.TabStop = False
        '
        'BCheckEditImpPoznDokl
        '
        Me.BCheckEditImpPoznDokl.EnterIndex = 0
        Me.BCheckEditImpPoznDokl.EnterStop = False
        Me.BCheckEditImpPoznDokl.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditImpPoznDokl, "BCheckEditImpPoznDokl")
        Me.BCheckEditImpPoznDokl.Name = "BCheckEditImpPoznDokl"
        Me.BCheckEditImpPoznDokl.Properties.Caption = resources.GetString("BCheckEditImpPoznDokl.Properties.Caption")
        Me.BCheckEditImpPoznDokl.StyleController = Me.BLayoutControl1
        '
        'BCheckEditimpVyrCis
        '
        Me.BCheckEditimpVyrCis.EnterIndex = 0
        Me.BCheckEditimpVyrCis.EnterStop = False
        Me.BCheckEditimpVyrCis.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditimpVyrCis, "BCheckEditimpVyrCis")
        Me.BCheckEditimpVyrCis.Name = "BCheckEditimpVyrCis"
        Me.BCheckEditimpVyrCis.Properties.Caption = resources.GetString("BCheckEditimpVyrCis.Properties.Caption")
        Me.BCheckEditimpVyrCis.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonImportCisAut
        '
        Me.BSimpleButtonImportCisAut.EnterIndex = 0
        Me.BSimpleButtonImportCisAut.EnterMoveNextControl = False
        Me.BSimpleButtonImportCisAut.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonImportCisAut, "BSimpleButtonImportCisAut")
        Me.BSimpleButtonImportCisAut.Name = "BSimpleButtonImportCisAut"
        Me.BSimpleButtonImportCisAut.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImportCisAut.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonImportSZ
        '
        Me.BSimpleButtonImportSZ.EnterIndex = 0
        Me.BSimpleButtonImportSZ.EnterMoveNextControl = False
        Me.BSimpleButtonImportSZ.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonImportSZ, "BSimpleButtonImportSZ")
        Me.BSimpleButtonImportSZ.Name = "BSimpleButtonImportSZ"
        Me.BSimpleButtonImportSZ.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImportSZ.StyleController = Me.BLayoutControl1
        '
        'BTextEditPoslednySklad
        '
        Me.BTextEditPoslednySklad.EnterIndex = 0
        Me.BTextEditPoslednySklad.EnterStop = False
        Me.BTextEditPoslednySklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoslednySklad, "BTextEditPoslednySklad")
        Me.BTextEditPoslednySklad.Name = "BTextEditPoslednySklad"
        Me.BTextEditPoslednySklad.NoUpAndDown = True
        Me.BTextEditPoslednySklad.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoslednySklad.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPokracovatNapriekChybe
        '
        Me.BCheckEditPokracovatNapriekChybe.EnterIndex = 0
        Me.BCheckEditPokracovatNapriekChybe.EnterStop = False
        Me.BCheckEditPokracovatNapriekChybe.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPokracovatNapriekChybe, "BCheckEditPokracovatNapriekChybe")
        Me.BCheckEditPokracovatNapriekChybe.Name = "BCheckEditPokracovatNapriekChybe"
        Me.BCheckEditPokracovatNapriekChybe.Properties.Caption = resources.GetString("BCheckEditPokracovatNapriekChybe.Properties.Caption")
        Me.BCheckEditPokracovatNapriekChybe.StyleController = Me.BLayoutControl1
        '
        'btnVyrobneCisla
        '
        resources.ApplyResources(Me.btnVyrobneCisla, "btnVyrobneCisla")
        Me.btnVyrobneCisla.Name = "btnVyrobneCisla"
        Me.btnVyrobneCisla.PopupMenu = Nothing
        Me.btnVyrobneCisla.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonCisKar
        '
        Me.BSimpleButtonCisKar.EnterIndex = 0
        Me.BSimpleButtonCisKar.EnterMoveNextControl = False
        Me.BSimpleButtonCisKar.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonCisKar, "BSimpleButtonCisKar")
        Me.BSimpleButtonCisKar.Name = "BSimpleButtonCisKar"
        Me.BSimpleButtonCisKar.PaintDisabledAsEnabled = False
        Me.BSimpleButtonCisKar.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonAllBlok
        '
        Me.BSimpleButtonAllBlok.EnterIndex = 0
        Me.BSimpleButtonAllBlok.EnterMoveNextControl = False
        Me.BSimpleButtonAllBlok.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonAllBlok, "BSimpleButtonAllBlok")
        Me.BSimpleButtonAllBlok.Name = "BSimpleButtonAllBlok"
        Me.BSimpleButtonAllBlok.PaintDisabledAsEnabled = False
        Me.BSimpleButtonAllBlok.StyleController = Me.BLayoutControl1
        '
        'btnCiselnikSkupKariet
        '
        resources.ApplyResources(Me.btnCiselnikSkupKariet, "btnCiselnikSkupKariet")
        Me.btnCiselnikSkupKariet.Name = "btnCiselnikSkupKariet"
        Me.btnCiselnikSkupKariet.PopupMenu = Nothing
        Me.btnCiselnikSkupKariet.StyleController = Me.BLayoutControl1
        '
        'btnKontrolaDranodor
        '
        resources.ApplyResources(Me.btnKontrolaDranodor, "btnKontrolaDranodor")
        Me.btnKontrolaDranodor.Name = "btnKontrolaDranodor"
        Me.btnKontrolaDranodor.PopupMenu = Nothing
        Me.btnKontrolaDranodor.StyleController = Me.BLayoutControl1
        '
        'btnDalsieEAN
        '
        resources.ApplyResources(Me.btnDalsieEAN, "btnDalsieEAN")
        Me.btnDalsieEAN.Name = "btnDalsieEAN"
        Me.btnDalsieEAN.PopupMenu = Nothing
        Me.btnDalsieEAN.StyleController = Me.BLayoutControl1
        '
        'btnIndividualneCenniky
        '
        resources.ApplyResources(Me.btnIndividualneCenniky, "btnIndividualneCenniky")
        Me.btnIndividualneCenniky.Name = "btnIndividualneCenniky"
        Me.btnIndividualneCenniky.PopupMenu = Nothing
        Me.btnIndividualneCenniky.StyleController = Me.BLayoutControl1
        '
        'BCheckEditImportBaleni
        '
        Me.BCheckEditImportBaleni.EnterIndex = 0
        Me.BCheckEditImportBaleni.EnterStop = False
        Me.BCheckEditImportBaleni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditImportBaleni, "BCheckEditImportBaleni")
        Me.BCheckEditImportBaleni.Name = "BCheckEditImportBaleni"
        Me.BCheckEditImportBaleni.Properties.Caption = resources.GetString("BCheckEditImportBaleni.Properties.Caption")
        Me.BCheckEditImportBaleni.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZachovatCiselniky
        '
        Me.BCheckEditZachovatCiselniky.EnterIndex = 0
        Me.BCheckEditZachovatCiselniky.EnterStop = False
        Me.BCheckEditZachovatCiselniky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZachovatCiselniky, "BCheckEditZachovatCiselniky")
        Me.BCheckEditZachovatCiselniky.Name = "BCheckEditZachovatCiselniky"
        Me.BCheckEditZachovatCiselniky.Properties.Caption = resources.GetString("BCheckEditZachovatCiselniky.Properties.Caption")
        Me.BCheckEditZachovatCiselniky.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZachovatNastavenia
        '
        Me.BCheckEditZachovatNastavenia.EnterIndex = 0
        Me.BCheckEditZachovatNastavenia.EnterStop = False
        Me.BCheckEditZachovatNastavenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZachovatNastavenia, "BCheckEditZachovatNastavenia")
        Me.BCheckEditZachovatNastavenia.Name = "BCheckEditZachovatNastavenia"
        Me.BCheckEditZachovatNastavenia.Properties.Caption = resources.GetString("BCheckEditZachovatNastavenia.Properties.Caption")
        Me.BCheckEditZachovatNastavenia.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNajvyssiRok
        '
        Me.BCheckEditNajvyssiRok.EnterIndex = 0
        Me.BCheckEditNajvyssiRok.EnterStop = False
        Me.BCheckEditNajvyssiRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNajvyssiRok, "BCheckEditNajvyssiRok")
        Me.BCheckEditNajvyssiRok.Name = "BCheckEditNajvyssiRok"
        Me.BCheckEditNajvyssiRok.Properties.Caption = resources.GetString("BCheckEditNajvyssiRok.Properties.Caption")
        Me.BCheckEditNajvyssiRok.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonImportObrazkov
        '
        Me.BSimpleButtonImportObrazkov.EnterIndex = 0
        Me.BSimpleButtonImportObrazkov.EnterMoveNextControl = False
        Me.BSimpleButtonImportObrazkov.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonImportObrazkov, "BSimpleButtonImportObrazkov")
        Me.BSimpleButtonImportObrazkov.Name = "BSimpleButtonImportObrazkov"
        Me.BSimpleButtonImportObrazkov.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImportObrazkov.StyleController = Me.BLayoutControl1
        '
        'BCheckEditImpPoznOrg
        '
        Me.BCheckEditImpPoznOrg.EnterIndex = 0
        Me.BCheckEditImpPoznOrg.EnterStop = False
        Me.BCheckEditImpPoznOrg.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditImpPoznOrg, "BCheckEditImpPoznOrg")
        Me.BCheckEditImpPoznOrg.Name = "BCheckEditImpPoznOrg"
        Me.BCheckEditImpPoznOrg.Properties.Caption = resources.GetString("BCheckEditImpPoznOrg.Properties.Caption")
        Me.BCheckEditImpPoznOrg.StyleController = Me.BLayoutControl1
        '
        'btnVP
        '
        resources.ApplyResources(Me.btnVP, "btnVP")
        Me.btnVP.Name = "btnVP"
        Me.btnVP.PopupMenu = Nothing
        Me.btnVP.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonImportSaldoObalov
        '
        Me.BSimpleButtonImportSaldoObalov.EnterIndex = 0
        Me.BSimpleButtonImportSaldoObalov.EnterMoveNextControl = False
        Me.BSimpleButtonImportSaldoObalov.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonImportSaldoObalov, "BSimpleButtonImportSaldoObalov")
        Me.BSimpleButtonImportSaldoObalov.Name = "BSimpleButtonImportSaldoObalov"
        Me.BSimpleButtonImportSaldoObalov.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImportSaldoObalov.StyleController = Me.BLayoutControl1
        '
        'btnKontrolaDokladov
        '
        resources.ApplyResources(Me.btnKontrolaDokladov, "btnKontrolaDokladov")
        Me.btnKontrolaDokladov.Name = "btnKontrolaDokladov"
        Me.btnKontrolaDokladov.PopupMenu = Nothing
        Me.btnKontrolaDokladov.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPocStavy
        '
        Me.BCheckEditPocStavy.EnterIndex = 0
        Me.BCheckEditPocStavy.EnterStop = False
        Me.BCheckEditPocStavy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPocStavy, "BCheckEditPocStavy")
        Me.BCheckEditPocStavy.Name = "BCheckEditPocStavy"
        Me.BCheckEditPocStavy.Properties.Caption = resources.GetString("BCheckEditPocStavy.Properties.Caption")
        Me.BCheckEditPocStavy.StyleController = Me.BLayoutControl1
        '
        'BCheckEditImportA_pol
        '
        Me.BCheckEditImportA_pol.EnterIndex = 0
        Me.BCheckEditImportA_pol.EnterStop = False
        Me.BCheckEditImportA_pol.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditImportA_pol, "BCheckEditImportA_pol")
        Me.BCheckEditImportA_pol.Name = "BCheckEditImportA_pol"
        Me.BCheckEditImportA_pol.Properties.Caption = resources.GetString("BCheckEditImportA_pol.Properties.Caption")
        Me.BCheckEditImportA_pol.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonVycistiFENREVEL
        '
        Me.BSimpleButtonVycistiFENREVEL.EnterIndex = 0
        Me.BSimpleButtonVycistiFENREVEL.EnterMoveNextControl = False
        Me.BSimpleButtonVycistiFENREVEL.EnterStop = False
        Me.BSimpleButtonVycistiFENREVEL.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonVycistiFENREVEL.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonVycistiFENREVEL, "BSimpleButtonVycistiFENREVEL")
        Me.BSimpleButtonVycistiFENREVEL.Name = "BSimpleButtonVycistiFENREVEL"
        Me.BSimpleButtonVycistiFENREVEL.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVycistiFENREVEL.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloFaPreImport
        '
        Me.BTextEditCisloFaPreImport.EnterIndex = 0
        Me.BTextEditCisloFaPreImport.EnterStop = False
        Me.BTextEditCisloFaPreImport.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloFaPreImport, "BTextEditCisloFaPreImport")
        Me.BTextEditCisloFaPreImport.Name = "BTextEditCisloFaPreImport"
        Me.BTextEditCisloFaPreImport.NoUpAndDown = True
        Me.BTextEditCisloFaPreImport.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloFaPreImport.StyleController = Me.BLayoutControl1
        '
        'btnKontrolaNorritec
        '
        resources.ApplyResources(Me.btnKontrolaNorritec, "btnKontrolaNorritec")
        Me.btnKontrolaNorritec.Name = "btnKontrolaNorritec"
        Me.btnKontrolaNorritec.PopupMenu = Nothing
        Me.btnKontrolaNorritec.StyleController = Me.BLayoutControl1
        '
        'BCheckEditDoplnUdaje
        '
        Me.BCheckEditDoplnUdaje.EnterIndex = 0
        Me.BCheckEditDoplnUdaje.EnterStop = False
        Me.BCheckEditDoplnUdaje.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDoplnUdaje, "BCheckEditDoplnUdaje")
        Me.BCheckEditDoplnUdaje.Name = "BCheckEditDoplnUdaje"
        Me.BCheckEditDoplnUdaje.Properties.Caption = resources.GetString("BCheckEditDoplnUdaje.Properties.Caption")
        Me.BCheckEditDoplnUdaje.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton32
        '
        Me.BSimpleButton32.EnterIndex = 0
        Me.BSimpleButton32.EnterMoveNextControl = False
        Me.BSimpleButton32.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton32, "BSimpleButton32")
        Me.BSimpleButton32.Name = "BSimpleButton32"
        Me.BSimpleButton32.PaintDisabledAsEnabled = False
        Me.BSimpleButton32.StyleController = Me.BLayoutControl1
        '
        'btnOV
        '
        resources.ApplyResources(Me.btnOV, "btnOV")
        Me.btnOV.Name = "btnOV"
        Me.btnOV.PopupMenu = Nothing
        Me.btnOV.StyleController = Me.BLayoutControl1
        '
        'btnOD
        '
        resources.ApplyResources(Me.btnOD, "btnOD")
        Me.btnOD.Name = "btnOD"
        Me.btnOD.PopupMenu = Nothing
        Me.btnOD.StyleController = Me.BLayoutControl1
        '
        'btnUzivatelia
        '
        resources.ApplyResources(Me.btnUzivatelia, "btnUzivatelia")
        Me.btnUzivatelia.Name = "btnUzivatelia"
        Me.btnUzivatelia.PopupMenu = Nothing
        Me.btnUzivatelia.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton26
        '
        Me.BSimpleButton26.EnterIndex = 0
        Me.BSimpleButton26.EnterMoveNextControl = False
        Me.BSimpleButton26.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton26, "BSimpleButton26")
        Me.BSimpleButton26.Name = "BSimpleButton26"
        Me.BSimpleButton26.PaintDisabledAsEnabled = False
        Me.BSimpleButton26.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton25
        '
        Me.BSimpleButton25.EnterIndex = 0
        Me.BSimpleButton25.EnterMoveNextControl = False
        Me.BSimpleButton25.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton25, "BSimpleButton25")
        Me.BSimpleButton25.Name = "BSimpleButton25"
        Me.BSimpleButton25.PaintDisabledAsEnabled = False
        Me.BSimpleButton25.StyleController = Me.BLayoutControl1
        '
        'btnPceny
        '
        resources.ApplyResources(Me.btnPceny, "btnPceny")
        Me.btnPceny.Name = "btnPceny"
        Me.btnPceny.PopupMenu = Nothing
        Me.btnPceny.StyleController = Me.BLayoutControl1
        '
        'btnVlastnaFirma
        '
        resources.ApplyResources(Me.btnVlastnaFirma, "btnVlastnaFirma")
        Me.btnVlastnaFirma.Name = "btnVlastnaFirma"
        Me.btnVlastnaFirma.PopupMenu = Nothing
        Me.btnVlastnaFirma.StyleController = Me.BLayoutControl1
        '
        'btnNacitajVFP
        '
        Me.btnNacitajVFP.EnterIndex = 0
        Me.btnNacitajVFP.EnterMoveNextControl = False
        Me.btnNacitajVFP.EnterStop = False
        resources.ApplyResources(Me.btnNacitajVFP, "btnNacitajVFP")
        Me.btnNacitajVFP.Name = "btnNacitajVFP"
        Me.btnNacitajVFP.PaintDisabledAsEnabled = False
        Me.btnNacitajVFP.StyleController = Me.BLayoutControl1
        '
        'btnZakazky
        '
        resources.ApplyResources(Me.btnZakazky, "btnZakazky")
        Me.btnZakazky.Name = "btnZakazky"
        Me.btnZakazky.PopupMenu = Nothing
        Me.btnZakazky.StyleController = Me.BLayoutControl1
        '
        'btnPripravRok
        '
        Me.btnPripravRok.EnterIndex = 0
        Me.btnPripravRok.EnterMoveNextControl = False
        Me.btnPripravRok.EnterStop = False
        resources.ApplyResources(Me.btnPripravRok, "btnPripravRok")
        Me.btnPripravRok.Name = "btnPripravRok"
        Me.btnPripravRok.PaintDisabledAsEnabled = False
        Me.btnPripravRok.StyleController = Me.BLayoutControl1
        '
        'BTextEdit2
        '
        Me.BTextEdit2.EnterIndex = 0
        Me.BTextEdit2.EnterStop = False
        Me.BTextEdit2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit2, "BTextEdit2")
        Me.BTextEdit2.Name = "BTextEdit2"
        Me.BTextEdit2.NoUpAndDown = True
        Me.BTextEdit2.Properties.ReadOnly = True
        Me.BTextEdit2.ReadOnlyKeepNormalColors = True
        Me.BTextEdit2.StyleController = Me.BLayoutControl1
        Me.BTextEdit2.TabStop = False
        '
        'BGridLookUpEditRok
        '
        Me.BGridLookUpEditRok.DajLenPrezeranie = False
        Me.BGridLookUpEditRok.EditValueObject = Nothing
        Me.BGridLookUpEditRok.EnterIndex = 0
        Me.BGridLookUpEditRok.EnterStop = False
        Me.BGridLookUpEditRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditRok, "BGridLookUpEditRok")
        Me.BGridLookUpEditRok.Name = "BGridLookUpEditRok"
        Me.BGridLookUpEditRok.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditRok.NoUpAndDown = True
        Me.BGridLookUpEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditRok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditRok.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditRok.VypniTriBodkyTlacitka = False
        '
        'BCheckEditAktUhradExistDokl
        '
        Me.BCheckEditAktUhradExistDokl.EnterIndex = 0
        Me.BCheckEditAktUhradExistDokl.EnterStop = False
        Me.BCheckEditAktUhradExistDokl.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAktUhradExistDokl, "BCheckEditAktUhradExistDokl")
        Me.BCheckEditAktUhradExistDokl.Name = "BCheckEditAktUhradExistDokl"
        Me.BCheckEditAktUhradExistDokl.Properties.Caption = resources.GetString("BCheckEditAktUhradExistDokl.Properties.Caption")
        Me.BCheckEditAktUhradExistDokl.StyleController = Me.BLayoutControl1
        '
        'BCheckEditAktPolExistDokl
        '
        Me.BCheckEditAktPolExistDokl.EnterIndex = 0
        Me.BCheckEditAktPolExistDokl.EnterStop = False
        Me.BCheckEditAktPolExistDokl.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAktPolExistDokl, "BCheckEditAktPolExistDokl")
        Me.BCheckEditAktPolExistDokl.Name = "BCheckEditAktPolExistDokl"
        Me.BCheckEditAktPolExistDokl.Properties.Caption = resources.GetString("BCheckEditAktPolExistDokl.Properties.Caption")
        Me.BCheckEditAktPolExistDokl.StyleController = Me.BLayoutControl1
        '
        'btnPI
        '
        resources.ApplyResources(Me.btnPI, "btnPI")
        Me.btnPI.Name = "btnPI"
        Me.btnPI.PopupMenu = Nothing
        Me.btnPI.StyleController = Me.BLayoutControl1
        '
        'btnVI
        '
        resources.ApplyResources(Me.btnVI, "btnVI")
        Me.btnVI.Name = "btnVI"
        Me.btnVI.PopupMenu = Nothing
        Me.btnVI.StyleController = Me.BLayoutControl1
        '
        'btnPE
        '
        resources.ApplyResources(Me.btnPE, "btnPE")
        Me.btnPE.Name = "btnPE"
        Me.btnPE.PopupMenu = Nothing
        Me.btnPE.StyleController = Me.BLayoutControl1
        '
        'btnDruhyDok
        '
        resources.ApplyResources(Me.btnDruhyDok, "btnDruhyDok")
        Me.btnDruhyDok.Name = "btnDruhyDok"
        Me.btnDruhyDok.PopupMenu = Nothing
        Me.btnDruhyDok.StyleController = Me.BLayoutControl1
        '
        'btnAnalytUcty
        '
        resources.ApplyResources(Me.btnAnalytUcty, "btnAnalytUcty")
        Me.btnAnalytUcty.Name = "btnAnalytUcty"
        Me.btnAnalytUcty.PopupMenu = Nothing
        Me.btnAnalytUcty.StyleController = Me.BLayoutControl1
        '
        'btnSyntUcty
        '
        resources.ApplyResources(Me.btnSyntUcty, "btnSyntUcty")
        Me.btnSyntUcty.Name = "btnSyntUcty"
        Me.btnSyntUcty.PopupMenu = Nothing
        Me.btnSyntUcty.StyleController = Me.BLayoutControl1
        '
        'btnHS
        '
        resources.ApplyResources(Me.btnHS, "btnHS")
        Me.btnHS.Name = "btnHS"
        Me.btnHS.PopupMenu = Nothing
        Me.btnHS.StyleController = Me.BLayoutControl1
        '
        'BComboBoxEditSklady
        '
        Me.BComboBoxEditSklady.EnterIndex = 0
        Me.BComboBoxEditSklady.EnterStop = False
        Me.BComboBoxEditSklady.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BComboBoxEditSklady, "BComboBoxEditSklady")
        Me.BComboBoxEditSklady.Name = "BComboBoxEditSklady"
        Me.BComboBoxEditSklady.NoUpAndDown = False
        Me.BComboBoxEditSklady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditSklady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BComboBoxEditSklady.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BComboBoxEditSklady.StyleController = Me.BLayoutControl1
        '
        'btnDodod
        '
        resources.ApplyResources(Me.btnDodod, "btnDodod")
        Me.btnDodod.Name = "btnDodod"
        Me.btnDodod.PopupMenu = Nothing
        Me.btnDodod.StyleController = Me.BLayoutControl1
        '
        'btnSkupPartnerov
        '
        resources.ApplyResources(Me.btnSkupPartnerov, "btnSkupPartnerov")
        Me.btnSkupPartnerov.Name = "btnSkupPartnerov"
        Me.btnSkupPartnerov.PopupMenu = Nothing
        Me.btnSkupPartnerov.StyleController = Me.BLayoutControl1
        '
        'btnOrgJed
        '
        resources.ApplyResources(Me.btnOrgJed, "btnOrgJed")
        Me.btnOrgJed.Name = "btnOrgJed"
        Me.btnOrgJed.PopupMenu = Nothing
        Me.btnOrgJed.StyleController = Me.BLayoutControl1
        '
        'BCheckEditLogujLenChyby
        '
        Me.BCheckEditLogujLenChyby.EnterIndex = 0
        Me.BCheckEditLogujLenChyby.EnterStop = False
        Me.BCheckEditLogujLenChyby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditLogujLenChyby, "BCheckEditLogujLenChyby")
        Me.BCheckEditLogujLenChyby.Name = "BCheckEditLogujLenChyby"
        Me.BCheckEditLogujLenChyby.Properties.Caption = resources.GetString("BCheckEditLogujLenChyby.Properties.Caption")
        Me.BCheckEditLogujLenChyby.StyleController = Me.BLayoutControl1
        '
        'btnTypyDokladov
        '
        resources.ApplyResources(Me.btnTypyDokladov, "btnTypyDokladov")
        Me.btnTypyDokladov.Name = "btnTypyDokladov"
        Me.btnTypyDokladov.PopupMenu = Nothing
        Me.btnTypyDokladov.StyleController = Me.BLayoutControl1
        '
        'btnCisMJ
        '
        resources.ApplyResources(Me.btnCisMJ, "btnCisMJ")
        Me.btnCisMJ.Name = "btnCisMJ"
        Me.btnCisMJ.PopupMenu = Nothing
        Me.btnCisMJ.StyleController = Me.BLayoutControl1
        '
        'btnMatSkup
        '
        resources.ApplyResources(Me.btnMatSkup, "btnMatSkup")
        Me.btnMatSkup.Name = "btnMatSkup"
        Me.btnMatSkup.PopupMenu = Nothing
        Me.btnMatSkup.StyleController = Me.BLayoutControl1
        '
        'btnSklady
        '
        resources.ApplyResources(Me.btnSklady, "btnSklady")
        Me.btnSklady.Name = "btnSklady"
        Me.btnSklady.PopupMenu = Nothing
        Me.btnSklady.StyleController = Me.BLayoutControl1
        '
        'btnParamDokladov
        '
        resources.ApplyResources(Me.btnParamDokladov, "btnParamDokladov")
        Me.btnParamDokladov.Name = "btnParamDokladov"
        Me.btnParamDokladov.PopupMenu = Nothing
        Me.btnParamDokladov.StyleController = Me.BLayoutControl1
        '
        'btnVE
        '
        resources.ApplyResources(Me.btnVE, "btnVE")
        Me.btnVE.Name = "btnVE"
        Me.btnVE.PopupMenu = Nothing
        Me.btnVE.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonKoniec
        '
        Me.BSimpleButtonKoniec.Appearance.Image = Global.ObneDor.My.Resources.Resources.Action_Close
        Me.BSimpleButtonKoniec.Appearance.Options.UseImage = True
        Me.BSimpleButtonKoniec.EnterIndex = 0
        Me.BSimpleButtonKoniec.EnterMoveNextControl = False
        Me.BSimpleButtonKoniec.EnterStop = False
        Me.BSimpleButtonKoniec.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.Action_Close
        resources.ApplyResources(Me.BSimpleButtonKoniec, "BSimpleButtonKoniec")
        Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
        Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControl1
        '
        'chkKartyObrazky
        '
        resources.ApplyResources(Me.chkKartyObrazky, "chkKartyObrazky")
        Me.chkKartyObrazky.EnterIndex = 0
        Me.chkKartyObrazky.EnterStop = False
        Me.chkKartyObrazky.HodnotaAutomatickyPamatat = True
        Me.chkKartyObrazky.Name = "chkKartyObrazky"
        Me.chkKartyObrazky.Properties.Caption = resources.GetString("chkKartyObrazky.Properties.Caption")
        Me.chkKartyObrazky.StyleController = Me.BLayoutControl1
        '
        'BMemoEditImport
        '
        resources.ApplyResources(Me.BMemoEditImport, "BMemoEditImport")
        Me.BMemoEditImport.Name = "BMemoEditImport"
        Me.BMemoEditImport.NoUpAndDown = False
        Me.BMemoEditImport.Properties.ReadOnly = True
        Me.BMemoEditImport.Properties.WordWrap = False
        Me.BMemoEditImport.StyleController = Me.BLayoutControl1
        '
        'BButtonAdresaWinOasis
        '
        Me.BButtonAdresaWinOasis.EnterIndex = 0
        Me.BButtonAdresaWinOasis.EnterStop = False
        Me.BButtonAdresaWinOasis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonAdresaWinOasis, "BButtonAdresaWinOasis")
        Me.BButtonAdresaWinOasis.Name = "BButtonAdresaWinOasis"
        Me.BButtonAdresaWinOasis.NoUpAndDown = True
        Me.BButtonAdresaWinOasis.Properties.ReadOnly = True
        Me.BButtonAdresaWinOasis.StyleController = Me.BLayoutControl1
        Me.BButtonAdresaWinOasis.UseWaitCursor = True
        '
        'chkKartyAktualizovat
        '
        Me.chkKartyAktualizovat.EnterIndex = 0
        Me.chkKartyAktualizovat.EnterStop = False
        Me.chkKartyAktualizovat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkKartyAktualizovat, "chkKartyAktualizovat")
        Me.chkKartyAktualizovat.Name = "chkKartyAktualizovat"
        Me.chkKartyAktualizovat.Properties.Caption = resources.GetString("chkKartyAktualizovat.Properties.Caption")
        Me.chkKartyAktualizovat.StyleController = Me.BLayoutControl1
        '
        'btnKarty
        '
        resources.ApplyResources(Me.btnKarty, "btnKarty")
        Me.btnKarty.Name = "btnKarty"
        Me.btnKarty.PopupMenu = Nothing
        Me.btnKarty.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonLogSubor
        '
        Me.BSimpleButtonLogSubor.EnterIndex = 0
        Me.BSimpleButtonLogSubor.EnterMoveNextControl = False
        Me.BSimpleButtonLogSubor.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonLogSubor, "BSimpleButtonLogSubor")
        Me.BSimpleButtonLogSubor.Name = "BSimpleButtonLogSubor"
        Me.BSimpleButtonLogSubor.PaintDisabledAsEnabled = False
        Me.BSimpleButtonLogSubor.StyleController = Me.BLayoutControl1
        '
        'btnPredkont
        '
        resources.ApplyResources(Me.btnPredkont, "btnPredkont")
        Me.btnPredkont.Name = "btnPredkont"
        Me.btnPredkont.PopupMenu = Nothing
        Me.btnPredkont.StyleController = Me.BLayoutControl1
        '
        'btnColSadzobnik
        '
        resources.ApplyResources(Me.btnColSadzobnik, "btnColSadzobnik")
        Me.btnColSadzobnik.Name = "btnColSadzobnik"
        Me.btnColSadzobnik.PopupMenu = Nothing
        Me.btnColSadzobnik.StyleController = Me.BLayoutControl1
        '
        'btnUhrady
        '
        resources.ApplyResources(Me.btnUhrady, "btnUhrady")
        Me.btnUhrady.Name = "btnUhrady"
        Me.btnUhrady.PopupMenu = Nothing
        Me.btnUhrady.StyleController = Me.BLayoutControl1
        '
        'btnKomponentar
        '
        resources.ApplyResources(Me.btnKomponentar, "btnKomponentar")
        Me.btnKomponentar.Name = "btnKomponentar"
        Me.btnKomponentar.PopupMenu = Nothing
        Me.btnKomponentar.StyleController = Me.BLayoutControl1
        '
        'btnImportAll
        '
        Me.btnImportAll.Appearance.FontStyleDelta = CType(resources.GetObject("btnImportAll.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.btnImportAll.Appearance.Options.UseFont = True
        Me.btnImportAll.EnterIndex = 0
        Me.btnImportAll.EnterMoveNextControl = False
        Me.btnImportAll.EnterStop = False
        resources.ApplyResources(Me.btnImportAll, "btnImportAll")
        Me.btnImportAll.Name = "btnImportAll"
        Me.btnImportAll.PaintDisabledAsEnabled = False
        Me.btnImportAll.StyleController = Me.BLayoutControl1
        '
        'btnImportRest
        '
        Me.btnImportRest.EnterIndex = 0
        Me.btnImportRest.EnterMoveNextControl = False
        Me.btnImportRest.EnterStop = False
        resources.ApplyResources(Me.btnImportRest, "btnImportRest")
        Me.btnImportRest.Name = "btnImportRest"
        Me.btnImportRest.PaintDisabledAsEnabled = False
        Me.btnImportRest.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonImportZakaznickeKarty
        '
        Me.BSimpleButtonImportZakaznickeKarty.EnterIndex = 0
        Me.BSimpleButtonImportZakaznickeKarty.EnterMoveNextControl = False
        Me.BSimpleButtonImportZakaznickeKarty.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonImportZakaznickeKarty, "BSimpleButtonImportZakaznickeKarty")
        Me.BSimpleButtonImportZakaznickeKarty.Name = "BSimpleButtonImportZakaznickeKarty"
        Me.BSimpleButtonImportZakaznickeKarty.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImportZakaznickeKarty.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonFIFO
        '
        Me.BSimpleButtonFIFO.EnterIndex = 0
        Me.BSimpleButtonFIFO.EnterMoveNextControl = False
        Me.BSimpleButtonFIFO.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonFIFO, "BSimpleButtonFIFO")
        Me.BSimpleButtonFIFO.Name = "BSimpleButtonFIFO"
        Me.BSimpleButtonFIFO.PaintDisabledAsEnabled = False
        Me.BSimpleButtonFIFO.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonFIFOP
        '
        Me.BSimpleButtonFIFOP.EnterIndex = 0
        Me.BSimpleButtonFIFOP.EnterMoveNextControl = False
        Me.BSimpleButtonFIFOP.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonFIFOP, "BSimpleButtonFIFOP")
        Me.BSimpleButtonFIFOP.Name = "BSimpleButtonFIFOP"
        Me.BSimpleButtonFIFOP.PaintDisabledAsEnabled = False
        Me.BSimpleButtonFIFOP.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonFIFOV
        '
        Me.BSimpleButtonFIFOV.EnterIndex = 0
        Me.BSimpleButtonFIFOV.EnterMoveNextControl = False
        Me.BSimpleButtonFIFOV.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonFIFOV, "BSimpleButtonFIFOV")
        Me.BSimpleButtonFIFOV.Name = "BSimpleButtonFIFOV"
        Me.BSimpleButtonFIFOV.PaintDisabledAsEnabled = False
        Me.BSimpleButtonFIFOV.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonFIFOV1
        '
        Me.BSimpleButtonFIFOV1.EnterIndex = 0
        Me.BSimpleButtonFIFOV1.EnterMoveNextControl = False
        Me.BSimpleButtonFIFOV1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonFIFOV1, "BSimpleButtonFIFOV1")
        Me.BSimpleButtonFIFOV1.Name = "BSimpleButtonFIFOV1"
        Me.BSimpleButtonFIFOV1.PaintDisabledAsEnabled = False
        Me.BSimpleButtonFIFOV1.StyleController = Me.BLayoutControl1
        '
        'btnHistoriaCien
        '
        resources.ApplyResources(Me.btnHistoriaCien, "btnHistoriaCien")
        Me.btnHistoriaCien.Name = "btnHistoriaCien"
        Me.btnHistoriaCien.PopupMenu = Nothing
        Me.btnHistoriaCien.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonTovOdberZlavy
        '
        Me.BSimpleButtonTovOdberZlavy.EnterIndex = 0
        Me.BSimpleButtonTovOdberZlavy.EnterMoveNextControl = False
        Me.BSimpleButtonTovOdberZlavy.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonTovOdberZlavy, "BSimpleButtonTovOdberZlavy")
        Me.BSimpleButtonTovOdberZlavy.Name = "BSimpleButtonTovOdberZlavy"
        Me.BSimpleButtonTovOdberZlavy.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTovOdberZlavy.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonPSCBaz
        '
        Me.BSimpleButtonPSCBaz.EnterIndex = 0
        Me.BSimpleButtonPSCBaz.EnterMoveNextControl = False
        Me.BSimpleButtonPSCBaz.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonPSCBaz, "BSimpleButtonPSCBaz")
        Me.BSimpleButtonPSCBaz.Name = "BSimpleButtonPSCBaz"
        Me.BSimpleButtonPSCBaz.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPSCBaz.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEdit1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(823, 24)
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.BCheckEditImpPoznDokl
        Me.LayoutControlItem44.Location = New System.Drawing.Point(0, 256)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(346, 23)
        Me.LayoutControlItem44.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chkKartyObrazky
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(580, 326)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(213, 26)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.BCheckEditimpVyrCis
        Me.LayoutControlItem39.Location = New System.Drawing.Point(346, 133)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(447, 23)
        Me.LayoutControlItem39.TextVisible = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.TabbedControlGroup1, Me.LayoutControlItem6})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(941, 523)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 477)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(785, 26)
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupImport
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(921, 477)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupImport, Me.LayoutControlGroupPriebeh, Me.LayoutControlGroupParametre, Me.LayoutControlGroup7})
        '
        'LayoutControlGroupImport
        '
        resources.ApplyResources(Me.LayoutControlGroupImport, "LayoutControlGroupImport")
        Me.LayoutControlGroupImport.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem21, Me.LayoutControlItem20, Me.LayoutControlItem19, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.SimpleLabelItem1, Me.LayoutControlItem11, Me.EmptySpaceItem1, Me.LayoutControlItem17, Me.LayoutControlItem10, Me.LayoutControlItem34, Me.LayoutControlItem26, Me.LayoutControlItem37, Me.LayoutControlItem45, Me.EmptySpaceItem16, Me.EmptySpaceItem17, Me.LayoutControlItem36, Me.EmptySpaceItem19, Me.EmptySpaceItem15, Me.LayoutControlItem12, Me.LayoutControlItem15, Me.LayoutControlItem14, Me.LayoutControlItem22, Me.LayoutControlItem9, Me.LayoutControlItem41, Me.EmptySpaceItem6, Me.EmptySpaceItem8, Me.EmptySpaceItem12, Me.EmptySpaceItem20, Me.EmptySpaceItem21, Me.LayoutControlItem29, Me.LayoutControlItem2, Me.LayoutControlItem48, Me.LayoutControlItem46, Me.LayoutControlItem47, Me.LayoutControlItem38, Me.EmptySpaceItem26, Me.BLayoutControlItem4, Me.EmptySpaceItem27, Me.EmptySpaceItem29, Me.EmptySpaceItem13, Me.BLayoutControlItem5, Me.LayoutControlItem33, Me.LayoutControlItem32, Me.LayoutControlColnySadzobnik, Me.BLayoutControlItem12, Me.LayoutControlItem16, Me.LayoutControlItem35, Me.SimpleLabelItem2, Me.BLayoutControlItem18, Me.BLayoutControlItem19, Me.BLayoutControlItem20, Me.EmptySpaceItem10, Me.EmptySpaceItem18, Me.BLayoutControlItem23, Me.BLayoutControlItemHistoriaCien, Me.BLayoutControlItem28, Me.BLayoutControlItem2, Me.BLayoutControlItem10, Me.BLayoutControlItem3, Me.EmptySpaceItem34, Me.EmptySpaceItem35})
        Me.LayoutControlGroupImport.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupImport.Name = "LayoutControlGroup2"
        Me.LayoutControlGroupImport.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupImport.Size = New System.Drawing.Size(895, 428)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.btnHS
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 154)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(173, 26)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.btnSyntUcty
        Me.LayoutControlItem24.Location = New System.Drawing.Point(173, 154)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(174, 26)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.btnAnalytUcty
        Me.LayoutControlItem25.Location = New System.Drawing.Point(347, 154)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(173, 26)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.btnDodod
        Me.LayoutControlItem21.Location = New System.Drawing.Point(520, 180)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(174, 26)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.btnSkupPartnerov
        Me.LayoutControlItem20.Location = New System.Drawing.Point(173, 180)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(174, 26)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.btnOrgJed
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(173, 26)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.btnPE
        Me.LayoutControlItem27.Location = New System.Drawing.Point(172, 330)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(175, 26)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.btnVI
        Me.LayoutControlItem28.Location = New System.Drawing.Point(520, 330)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(174, 26)
        Me.LayoutControlItem28.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(895, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(228, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btnParamDokladov
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 278)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(172, 26)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(867, 180)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(28, 26)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.btnPredkont
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(172, 278)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(175, 26)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btnVE
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 330)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(172, 26)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BTextEdit2
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 5, 2, 2)
        Me.LayoutControlItem34.Size = New System.Drawing.Size(325, 24)
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem34.TextToControlDistance = 0
        Me.LayoutControlItem34.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.btnDruhyDok
        Me.LayoutControlItem26.Location = New System.Drawing.Point(520, 154)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(174, 26)
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.btnVlastnaFirma
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(173, 26)
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.btnUzivatelia
        Me.LayoutControlItem45.Location = New System.Drawing.Point(173, 128)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(174, 26)
        Me.LayoutControlItem45.TextVisible = False
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(347, 128)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(548, 26)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(867, 154)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(28, 26)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.btnNacitajVFP
        Me.LayoutControlItem36.Location = New System.Drawing.Point(325, 17)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(143, 48)
        Me.LayoutControlItem36.TextVisible = False
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(468, 17)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(427, 48)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(624, 92)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 20)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(271, 26)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.btnSklady
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(173, 26)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.btnCisMJ
        Me.LayoutControlItem15.Location = New System.Drawing.Point(173, 216)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(174, 26)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btnMatSkup
        Me.LayoutControlItem14.Location = New System.Drawing.Point(347, 216)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(173, 26)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BComboBoxEditSklady
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 242)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(173, 26)
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnKarty
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(173, 242)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(174, 26)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.btnPceny
        Me.LayoutControlItem41.Location = New System.Drawing.Point(347, 242)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(173, 26)
        Me.LayoutControlItem41.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 206)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(895, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(694, 216)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(201, 26)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(347, 356)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(548, 26)
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(347, 278)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(548, 26)
        '
        'EmptySpaceItem21
        '
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(867, 330)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(28, 26)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.btnPI
        Me.LayoutControlItem29.Location = New System.Drawing.Point(694, 330)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(173, 26)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BButtonAdresaWinOasis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(325, 24)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.btnKomponentar
        resources.ApplyResources(Me.LayoutControlItem48, "LayoutControlItem48")
        Me.LayoutControlItem48.Location = New System.Drawing.Point(520, 242)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(174, 26)
        Me.LayoutControlItem48.TextVisible = False
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.btnOD
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 304)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(172, 26)
        Me.LayoutControlItem46.TextVisible = False
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.btnOV
        Me.LayoutControlItem47.Location = New System.Drawing.Point(172, 304)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(175, 26)
        Me.LayoutControlItem47.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.btnUhrady
        resources.ApplyResources(Me.LayoutControlItem38, "LayoutControlItem38")
        Me.LayoutControlItem38.Location = New System.Drawing.Point(347, 330)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(173, 26)
        Me.LayoutControlItem38.TextVisible = False
        '
        'EmptySpaceItem26
        '
        Me.EmptySpaceItem26.Location = New System.Drawing.Point(694, 304)
        Me.EmptySpaceItem26.Name = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Size = New System.Drawing.Size(201, 26)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.btnImportAll
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(172, 92)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(224, 26)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem27
        '
        Me.EmptySpaceItem27.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem27.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem27.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem27.Name = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Size = New System.Drawing.Size(895, 10)
        Me.EmptySpaceItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem29
        '
        Me.EmptySpaceItem29.Location = New System.Drawing.Point(0, 418)
        Me.EmptySpaceItem29.Name = "EmptySpaceItem29"
        Me.EmptySpaceItem29.Size = New System.Drawing.Size(895, 10)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 118)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(895, 10)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.btnImportRest
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(396, 92)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(228, 26)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BGridLookUpEditRok
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(85, 26)
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.btnPripravRok
        Me.LayoutControlItem32.Location = New System.Drawing.Point(85, 92)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(87, 26)
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlColnySadzobnik
        '
        Me.LayoutControlColnySadzobnik.Control = Me.btnColSadzobnik
        resources.ApplyResources(Me.LayoutControlColnySadzobnik, "LayoutControlColnySadzobnik")
        Me.LayoutControlColnySadzobnik.Location = New System.Drawing.Point(694, 154)
        Me.LayoutControlColnySadzobnik.Name = "LayoutControlColnySadzobnik"
        Me.LayoutControlColnySadzobnik.Size = New System.Drawing.Size(173, 26)
        Me.LayoutControlColnySadzobnik.TextVisible = False
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.btnVP
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(347, 304)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(173, 26)
        Me.BLayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.btnTypyDokladov
        Me.LayoutControlItem16.Location = New System.Drawing.Point(347, 180)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(173, 26)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.btnZakazky
        Me.LayoutControlItem35.Location = New System.Drawing.Point(694, 180)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(173, 26)
        Me.LayoutControlItem35.TextVisible = False
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 75)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(895, 17)
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(228, 13)
        '
        'BLayoutControlItem18
        '
        Me.BLayoutControlItem18.Control = Me.btnIndividualneCenniky
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(520, 304)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(174, 26)
        Me.BLayoutControlItem18.TextVisible = False
        '
        'BLayoutControlItem19
        '
        Me.BLayoutControlItem19.Control = Me.btnDalsieEAN
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(694, 242)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(173, 26)
        Me.BLayoutControlItem19.TextVisible = False
        '
        'BLayoutControlItem20
        '
        Me.BLayoutControlItem20.Control = Me.btnCiselnikSkupKariet
        Me.BLayoutControlItem20.Location = New System.Drawing.Point(520, 216)
        Me.BLayoutControlItem20.Name = "BLayoutControlItem20"
        Me.BLayoutControlItem20.Size = New System.Drawing.Size(174, 26)
        Me.BLayoutControlItem20.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(867, 242)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(28, 26)
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(0, 268)
        Me.EmptySpaceItem18.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem18.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(895, 10)
        Me.EmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem23
        '
        Me.BLayoutControlItem23.Control = Me.btnVyrobneCisla
        Me.BLayoutControlItem23.Location = New System.Drawing.Point(0, 356)
        Me.BLayoutControlItem23.Name = "BLayoutControlItem23"
        Me.BLayoutControlItem23.Size = New System.Drawing.Size(172, 26)
        Me.BLayoutControlItem23.TextVisible = False
        '
        'BLayoutControlItemHistoriaCien
        '
        Me.BLayoutControlItemHistoriaCien.Control = Me.btnHistoriaCien
        resources.ApplyResources(Me.BLayoutControlItemHistoriaCien, "BLayoutControlItemHistoriaCien")
        Me.BLayoutControlItemHistoriaCien.Location = New System.Drawing.Point(172, 356)
        Me.BLayoutControlItemHistoriaCien.Name = "BLayoutControlItemHistoriaCien"
        Me.BLayoutControlItemHistoriaCien.Size = New System.Drawing.Size(175, 26)
        Me.BLayoutControlItemHistoriaCien.TextVisible = False
        '
        'BLayoutControlItem28
        '
        Me.BLayoutControlItem28.Control = Me.btnPrepocty
        Me.BLayoutControlItem28.Location = New System.Drawing.Point(0, 392)
        Me.BLayoutControlItem28.Name = "BLayoutControlItem28"
        Me.BLayoutControlItem28.Size = New System.Drawing.Size(172, 26)
        Me.BLayoutControlItem28.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.btnKontrolaNorritec
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(172, 392)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(175, 26)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.btnKontrolaDokladov
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(347, 392)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(173, 26)
        Me.BLayoutControlItem10.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.btnKontrolaDranodor
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(520, 392)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(174, 26)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem34
        '
        Me.EmptySpaceItem34.Location = New System.Drawing.Point(694, 392)
        Me.EmptySpaceItem34.Name = "EmptySpaceItem34"
        Me.EmptySpaceItem34.Size = New System.Drawing.Size(201, 26)
        '
        'EmptySpaceItem35
        '
        Me.EmptySpaceItem35.Location = New System.Drawing.Point(0, 382)
        Me.EmptySpaceItem35.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem35.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem35.Name = "EmptySpaceItem35"
        Me.EmptySpaceItem35.Size = New System.Drawing.Size(895, 10)
        Me.EmptySpaceItem35.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlGroupPriebeh
        '
        Me.LayoutControlGroupPriebeh.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem13})
        Me.LayoutControlGroupPriebeh.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPriebeh.Name = "item1"
        Me.LayoutControlGroupPriebeh.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPriebeh.Size = New System.Drawing.Size(895, 428)
        resources.ApplyResources(Me.LayoutControlGroupPriebeh, "LayoutControlGroupPriebeh")
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BMemoEditImport
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(895, 402)
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BSimpleButtonLogSubor
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 402)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(895, 26)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlGroupParametre
        '
        resources.ApplyResources(Me.LayoutControlGroupParametre, "LayoutControlGroupParametre")
        Me.LayoutControlGroupParametre.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.LayoutControlItem18, Me.LayoutControlItem4, Me.SimpleLabelItem4, Me.EmptySpaceItem14, Me.EmptySpaceItem23, Me.EmptySpaceItem25, Me.BLayoutControlItem1, Me.BLayoutControlItem8, Me.EmptySpaceItem9, Me.SimpleLabelItem3, Me.BLayoutControlItem13, Me.SimpleLabelItem6, Me.EmptySpaceItem30, Me.EmptySpaceItem31, Me.BLayoutControlItem15, Me.EmptySpaceItem33, Me.EmptySpaceItem22, Me.BLayoutControlItem16, Me.SimpleLabelItem8, Me.BLayoutControlItem17, Me.SimpleLabelItem5, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.BLayoutControlItem14, Me.EmptySpaceItem11, Me.BLayoutControlItem11, Me.BLayoutControlItem9, Me.EmptySpaceItem28, Me.layImportBaleni, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.layNajvyssiRok, Me.LayoutControlItem7, Me.SimpleLabelItem9, Me.SimpleLabelItem7, Me.BLayoutControlItem22, Me.BLayoutControlItem21, Me.BEmptySpaceItem1, Me.SimpleLabelItem10, Me.BLayoutControlItemFIFO, Me.BLayoutControlItemFIFO1, Me.BLayoutControlItemFIFO2, Me.BLayoutControlItemFIFOUhrada, Me.BLayoutControlItemCisTZ, Me.BLayoutControlItemPSCBaz, Me.BLayoutControlItem24, Me.BLayoutControlItem25, Me.EmptySpaceItem24, Me.EmptySpaceItem32, Me.BLayoutControlItem26, Me.BLayoutControlItem27, Me.SimpleLabelItem11, Me.layZachovatKarty})
        Me.LayoutControlGroupParametre.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupParametre.Name = "LayoutControlGroupParametre"
        Me.LayoutControlGroupParametre.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupParametre.Size = New System.Drawing.Size(895, 428)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 381)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(895, 21)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCheckEditLogujLenChyby
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 10)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(421, 24)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkKartyAktualizovat
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 85)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(411, 24)
        Me.LayoutControlItem4.TextVisible = False
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 44)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(411, 17)
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(228, 13)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 224)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(895, 10)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem23
        '
        Me.EmptySpaceItem23.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem23.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem23.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Size = New System.Drawing.Size(895, 10)
        Me.EmptySpaceItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem25
        '
        Me.EmptySpaceItem25.Location = New System.Drawing.Point(0, 275)
        Me.EmptySpaceItem25.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem25.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem25.Name = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Size = New System.Drawing.Size(895, 10)
        Me.EmptySpaceItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditDoplnUdaje
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 109)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(411, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BSimpleButtonVycistiFENREVEL
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 402)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(342, 26)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 34)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(895, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 234)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(895, 17)
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(228, 13)
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BCheckEditImpPoznOrg
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 251)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(895, 24)
        Me.BLayoutControlItem13.TextVisible = False
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem6.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem6.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem6, "SimpleLabelItem6")
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(0, 285)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(895, 17)
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(228, 13)
        '
        'EmptySpaceItem30
        '
        resources.ApplyResources(Me.EmptySpaceItem30, "EmptySpaceItem30")
        Me.EmptySpaceItem30.Location = New System.Drawing.Point(0, 328)
        Me.EmptySpaceItem30.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem30.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem30.Name = "EmptySpaceItem30"
        Me.EmptySpaceItem30.Size = New System.Drawing.Size(895, 10)
        Me.EmptySpaceItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem31
        '
        Me.EmptySpaceItem31.Location = New System.Drawing.Point(576, 302)
        Me.EmptySpaceItem31.Name = "EmptySpaceItem31"
        Me.EmptySpaceItem31.Size = New System.Drawing.Size(159, 26)
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BSimpleButtonImportZakaznickeKarty
        resources.ApplyResources(Me.BLayoutControlItem15, "BLayoutControlItem15")
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 302)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(192, 26)
        Me.BLayoutControlItem15.TextVisible = False
        '
        'EmptySpaceItem33
        '
        Me.EmptySpaceItem33.Location = New System.Drawing.Point(733, 402)
        Me.EmptySpaceItem33.Name = "EmptySpaceItem33"
        Me.EmptySpaceItem33.Size = New System.Drawing.Size(13, 26)
        '
        'EmptySpaceItem22
        '
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(342, 402)
        Me.EmptySpaceItem22.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem22.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BCheckEditZachovatNastavenia
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(411, 402)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(86, 26)
        Me.BLayoutControlItem16.TextVisible = False
        '
        'SimpleLabelItem8
        '
        Me.SimpleLabelItem8.Location = New System.Drawing.Point(352, 402)
        Me.SimpleLabelItem8.MinSize = New System.Drawing.Size(50, 17)
        Me.SimpleLabelItem8.Name = "SimpleLabelItem8"
        Me.SimpleLabelItem8.Size = New System.Drawing.Size(59, 26)
        Me.SimpleLabelItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.SimpleLabelItem8, "SimpleLabelItem8")
        Me.SimpleLabelItem8.TextSize = New System.Drawing.Size(228, 13)
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.BCheckEditZachovatCiselniky
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(497, 402)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(74, 26)
        Me.BLayoutControlItem17.TextVisible = False
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem5.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem5.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(421, 44)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(474, 17)
        resources.ApplyResources(Me.SimpleLabelItem5, "SimpleLabelItem5")
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(228, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BCheckEditAktPolExistDokl
        Me.LayoutControlItem30.Location = New System.Drawing.Point(421, 61)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(474, 24)
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.BCheckEditAktUhradExistDokl
        Me.LayoutControlItem31.Location = New System.Drawing.Point(421, 85)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(474, 24)
        Me.LayoutControlItem31.TextVisible = False
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BSimpleButtonImportObrazkov
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 198)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(239, 26)
        Me.BLayoutControlItem14.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(421, 157)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(474, 41)
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BSimpleButtonImportSaldoObalov
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(239, 198)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(172, 26)
        Me.BLayoutControlItem11.TextVisible = False
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCheckEditPocStavy
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 133)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(411, 24)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem28
        '
        Me.EmptySpaceItem28.Location = New System.Drawing.Point(411, 44)
        Me.EmptySpaceItem28.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem28.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem28.Name = "EmptySpaceItem28"
        Me.EmptySpaceItem28.Size = New System.Drawing.Size(10, 180)
        Me.EmptySpaceItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layImportBaleni
        '
        Me.layImportBaleni.Control = Me.BCheckEditImportBaleni
        Me.layImportBaleni.Location = New System.Drawing.Point(0, 174)
        Me.layImportBaleni.Name = "layImportBaleni"
        Me.layImportBaleni.Size = New System.Drawing.Size(411, 24)
        Me.layImportBaleni.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BTextEditCisloFaPreImport
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(421, 133)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(238, 24)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(129, 13)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditImportA_pol
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(421, 109)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(346, 24)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'layNajvyssiRok
        '
        Me.layNajvyssiRok.Control = Me.BCheckEditNajvyssiRok
        Me.layNajvyssiRok.Location = New System.Drawing.Point(767, 109)
        Me.layNajvyssiRok.Name = "layNajvyssiRok"
        Me.layNajvyssiRok.Size = New System.Drawing.Size(128, 24)
        Me.layNajvyssiRok.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButton1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(746, 402)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(149, 26)
        Me.LayoutControlItem7.TextVisible = False
        '
        'SimpleLabelItem9
        '
        Me.SimpleLabelItem9.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem9.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem9.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem9.Location = New System.Drawing.Point(0, 157)
        Me.SimpleLabelItem9.Name = "SimpleLabelItem9"
        Me.SimpleLabelItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(18, 2, 2, 2)
        Me.SimpleLabelItem9.Size = New System.Drawing.Size(411, 17)
        resources.ApplyResources(Me.SimpleLabelItem9, "SimpleLabelItem9")
        Me.SimpleLabelItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem9.TextSize = New System.Drawing.Size(160, 13)
        '
        'SimpleLabelItem7
        '
        Me.SimpleLabelItem7.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem7.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem7.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem7.Location = New System.Drawing.Point(659, 133)
        Me.SimpleLabelItem7.Name = "SimpleLabelItem7"
        Me.SimpleLabelItem7.Size = New System.Drawing.Size(236, 24)
        resources.ApplyResources(Me.SimpleLabelItem7, "SimpleLabelItem7")
        Me.SimpleLabelItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem7.TextSize = New System.Drawing.Size(195, 13)
        '
        'BLayoutControlItem22
        '
        Me.BLayoutControlItem22.Control = Me.BSimpleButtonCisKar
        Me.BLayoutControlItem22.Location = New System.Drawing.Point(384, 302)
        Me.BLayoutControlItem22.Name = "BLayoutControlItem22"
        Me.BLayoutControlItem22.Size = New System.Drawing.Size(192, 26)
        Me.BLayoutControlItem22.TextVisible = False
        '
        'BLayoutControlItem21
        '
        Me.BLayoutControlItem21.Control = Me.BSimpleButtonAllBlok
        Me.BLayoutControlItem21.Location = New System.Drawing.Point(192, 302)
        Me.BLayoutControlItem21.Name = "BLayoutControlItem21"
        Me.BLayoutControlItem21.Size = New System.Drawing.Size(192, 26)
        Me.BLayoutControlItem21.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(329, 355)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(339, 26)
        '
        'SimpleLabelItem10
        '
        resources.ApplyResources(Me.SimpleLabelItem10, "SimpleLabelItem10")
        Me.SimpleLabelItem10.Location = New System.Drawing.Point(0, 338)
        Me.SimpleLabelItem10.Name = "SimpleLabelItem10"
        Me.SimpleLabelItem10.Size = New System.Drawing.Size(663, 17)
        Me.SimpleLabelItem10.TextSize = New System.Drawing.Size(228, 13)
        '
        'BLayoutControlItemFIFO
        '
        Me.BLayoutControlItemFIFO.Control = Me.BSimpleButtonFIFO
        resources.ApplyResources(Me.BLayoutControlItemFIFO, "BLayoutControlItemFIFO")
        Me.BLayoutControlItemFIFO.Location = New System.Drawing.Point(0, 355)
        Me.BLayoutControlItemFIFO.Name = "BLayoutControlItemFIFO"
        Me.BLayoutControlItemFIFO.Size = New System.Drawing.Size(76, 26)
        Me.BLayoutControlItemFIFO.TextVisible = False
        '
        'BLayoutControlItemFIFO1
        '
        Me.BLayoutControlItemFIFO1.Control = Me.BSimpleButtonFIFOP
        resources.ApplyResources(Me.BLayoutControlItemFIFO1, "BLayoutControlItemFIFO1")
        Me.BLayoutControlItemFIFO1.Location = New System.Drawing.Point(76, 355)
        Me.BLayoutControlItemFIFO1.Name = "BLayoutControlItemFIFO1"
        Me.BLayoutControlItemFIFO1.Size = New System.Drawing.Size(76, 26)
        Me.BLayoutControlItemFIFO1.TextVisible = False
        '
        'BLayoutControlItemFIFO2
        '
        Me.BLayoutControlItemFIFO2.Control = Me.BSimpleButtonFIFOV
        resources.ApplyResources(Me.BLayoutControlItemFIFO2, "BLayoutControlItemFIFO2")
        Me.BLayoutControlItemFIFO2.Location = New System.Drawing.Point(152, 355)
        Me.BLayoutControlItemFIFO2.Name = "BLayoutControlItemFIFO2"
        Me.BLayoutControlItemFIFO2.Size = New System.Drawing.Size(86, 26)
        Me.BLayoutControlItemFIFO2.TextVisible = False
        '
        'BLayoutControlItemFIFOUhrada
        '
        Me.BLayoutControlItemFIFOUhrada.Control = Me.BSimpleButtonFIFOV1
        resources.ApplyResources(Me.BLayoutControlItemFIFOUhrada, "BLayoutControlItemFIFOUhrada")
        Me.BLayoutControlItemFIFOUhrada.Location = New System.Drawing.Point(238, 355)
        Me.BLayoutControlItemFIFOUhrada.Name = "BLayoutControlItemFIFOUhrada"
        Me.BLayoutControlItemFIFOUhrada.Size = New System.Drawing.Size(91, 26)
        Me.BLayoutControlItemFIFOUhrada.TextVisible = False
        '
        'BLayoutControlItemCisTZ
        '
        Me.BLayoutControlItemCisTZ.Control = Me.BSimpleButtonTovOdberZlavy
        resources.ApplyResources(Me.BLayoutControlItemCisTZ, "BLayoutControlItemCisTZ")
        Me.BLayoutControlItemCisTZ.Location = New System.Drawing.Point(735, 302)
        Me.BLayoutControlItemCisTZ.Name = "BLayoutControlItemCisTZ"
        Me.BLayoutControlItemCisTZ.Size = New System.Drawing.Size(160, 26)
        Me.BLayoutControlItemCisTZ.TextVisible = False
        '
        'BLayoutControlItemPSCBaz
        '
        Me.BLayoutControlItemPSCBaz.Control = Me.BSimpleButtonPSCBaz
        resources.ApplyResources(Me.BLayoutControlItemPSCBaz, "BLayoutControlItemPSCBaz")
        Me.BLayoutControlItemPSCBaz.Location = New System.Drawing.Point(821, 355)
        Me.BLayoutControlItemPSCBaz.Name = "BLayoutControlItemPSCBaz"
        Me.BLayoutControlItemPSCBaz.Size = New System.Drawing.Size(74, 26)
        Me.BLayoutControlItemPSCBaz.TextVisible = False
        '
        'BLayoutControlItem24
        '
        Me.BLayoutControlItem24.Control = Me.BCheckEditPokracovatNapriekChybe
        Me.BLayoutControlItem24.Location = New System.Drawing.Point(421, 10)
        Me.BLayoutControlItem24.Name = "BLayoutControlItem24"
        Me.BLayoutControlItem24.Size = New System.Drawing.Size(474, 24)
        Me.BLayoutControlItem24.TextVisible = False
        '
        'BLayoutControlItem25
        '
        Me.BLayoutControlItem25.Control = Me.BTextEditPoslednySklad
        Me.BLayoutControlItem25.Location = New System.Drawing.Point(0, 61)
        Me.BLayoutControlItem25.Name = "BLayoutControlItem25"
        Me.BLayoutControlItem25.Size = New System.Drawing.Size(239, 24)
        resources.ApplyResources(Me.BLayoutControlItem25, "BLayoutControlItem25")
        Me.BLayoutControlItem25.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem25.TextSize = New System.Drawing.Size(148, 13)
        Me.BLayoutControlItem25.TextToControlDistance = 5
        '
        'EmptySpaceItem24
        '
        Me.EmptySpaceItem24.Location = New System.Drawing.Point(239, 61)
        Me.EmptySpaceItem24.Name = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Size = New System.Drawing.Size(172, 24)
        '
        'EmptySpaceItem32
        '
        Me.EmptySpaceItem32.Location = New System.Drawing.Point(421, 198)
        Me.EmptySpaceItem32.Name = "EmptySpaceItem32"
        Me.EmptySpaceItem32.Size = New System.Drawing.Size(474, 26)
        '
        'BLayoutControlItem26
        '
        Me.BLayoutControlItem26.Control = Me.BSimpleButtonImportSZ
        Me.BLayoutControlItem26.Location = New System.Drawing.Point(748, 355)
        Me.BLayoutControlItem26.Name = "BLayoutControlItem26"
        Me.BLayoutControlItem26.Size = New System.Drawing.Size(73, 26)
        Me.BLayoutControlItem26.TextVisible = False
        '
        'BLayoutControlItem27
        '
        Me.BLayoutControlItem27.Control = Me.BSimpleButtonImportCisAut
        Me.BLayoutControlItem27.Location = New System.Drawing.Point(668, 355)
        Me.BLayoutControlItem27.Name = "BLayoutControlItem27"
        Me.BLayoutControlItem27.Size = New System.Drawing.Size(80, 26)
        Me.BLayoutControlItem27.TextVisible = False
        '
        'SimpleLabelItem11
        '
        Me.SimpleLabelItem11.Location = New System.Drawing.Point(663, 338)
        Me.SimpleLabelItem11.Name = "SimpleLabelItem11"
        Me.SimpleLabelItem11.Size = New System.Drawing.Size(232, 17)
        resources.ApplyResources(Me.SimpleLabelItem11, "SimpleLabelItem11")
        Me.SimpleLabelItem11.TextSize = New System.Drawing.Size(228, 13)
        '
        'layZachovatKarty
        '
        Me.layZachovatKarty.Control = Me.BCheckEditZachovatKartyAOrg
        Me.layZachovatKarty.Location = New System.Drawing.Point(571, 402)
        Me.layZachovatKarty.Name = "layZachovatKarty"
        Me.layZachovatKarty.Size = New System.Drawing.Size(162, 26)
        resources.ApplyResources(Me.layZachovatKarty, "layZachovatKarty")
        Me.layZachovatKarty.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem7, Me.LayoutControlItem42, Me.LayoutControlItem43, Me.EmptySpaceItem5, Me.LayoutControlItem1})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(895, 428)
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 62)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(895, 366)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.BSimpleButton25
        Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 10)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(384, 26)
        Me.LayoutControlItem42.TextVisible = False
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.BSimpleButton26
        Me.LayoutControlItem43.Location = New System.Drawing.Point(384, 10)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(511, 26)
        Me.LayoutControlItem43.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(895, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSimpleButton32
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(895, 26)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButtonKoniec
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(785, 477)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(136, 26)
        Me.LayoutControlItem6.TextVisible = False
        '
        'ImportWinOASIS
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.LayNewPouzit = False
        Me.Name = "ImportWinOASIS"
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditZachovatKartyAOrg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditImpPoznDokl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditimpVyrCis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoslednySklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPokracovatNapriekChybe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditImportBaleni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZachovatCiselniky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZachovatNastavenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNajvyssiRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditImpPoznOrg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPocStavy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditImportA_pol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloFaPreImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDoplnUdaje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAktUhradExistDokl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAktPolExistDokl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditSklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditLogujLenChyby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkKartyObrazky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditImport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonAdresaWinOasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkKartyAktualizovat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlColnySadzobnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHistoriaCien, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPriebeh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupParametre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportBaleni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNajvyssiRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemFIFO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemFIFO1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemFIFO2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemFIFOUhrada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCisTZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPSCBaz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZachovatKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
