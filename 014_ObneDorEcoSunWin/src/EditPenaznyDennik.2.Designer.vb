Partial Class EditPenaznyDennik
    Inherits ObneDor.EcoSun.Win.EditPenaznyDennikBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPenaznyDennik))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditPovolitZmenuDPH = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcPredkon = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditSpoluZnizena2 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDphZnizena2 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZakladZnizena2 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditDphSadzbaZnizena2 = New ObneDor.EcoSun.Win.bLookUpEditDphPol()
        Me.BImageComboBoxSposobVypoctuDPH = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditCisloKV = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditVydajCmEUR = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijemCmEUR = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRozdiel = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVydajZaDoklad = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijemZaDoklad = New ObneDor.Fw.Win.bCalcEdit()
        Me.UPanelGridRozuctovanie = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridDPH1 = New ObneDor.EcoSun.Win.uPanelGridDPH()
        Me.UPanelGridPol = New ObneDor.EcoSun.Win.uPanelGridPenaznyDennik()
        Me.UcPolozkyTlacitka1 = New ObneDor.Fw.Win.ucPolozkyTlacitka()
        Me.BCheckEditERP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bMRUEditEx()
        Me.btnZrusitUhradu = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnZapisatUhradu = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditKomu = New ObneDor.Fw.Win.bButtonEditEx()
        Me.BTextEditVS = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpOrg = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditDphZnizena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDphZakladna = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZakladZnizena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZakladZakladna = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSpoluZnizena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSpoluZakladna = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcZakazka = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcPohyb = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BcalcEditPolozka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcDruh = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditDokladZaklad = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BCalcEditDokladDPH = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BLookUpEditDphSadzbaZakladna = New ObneDor.EcoSun.Win.bLookUpEditDphPol()
        Me.BCheckEditZjednoduseny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditKomu = New ObneDor.Fw.Win.bMRUEditEx()
        Me.btnParovanie = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditDphSadzbaZnizena = New ObneDor.EcoSun.Win.bLookUpEditDphPol()
        Me.BCalcEditZakladNulova = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSpoluNulova = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDokladCelkom = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BLookUpEditDphSadzbaNulova = New ObneDor.EcoSun.Win.bLookUpEditDphPol()
        Me.BCalcEditCelkom = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCelkomDPH = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCelkomZaklad = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijem = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVydaj = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditDobropis = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditCisloPovodnejFA = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxUplatnenieDPH = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BButtonEditKurz = New ObneDor.EcoSun.Win.bButtonEditKurz()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.grpRozpisDPH = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem7 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayDph = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayDph2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayDph1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layZjednoduseny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layERP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layUplatnenieDPH = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lblRozdiel = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem20 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layPovodnaFA = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDobropis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCisloKV = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySposobVypoctuDPH = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDph3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem21 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layRozdiel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layPovolitUpravuDPH = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layBCalcEditPreplatokUhrady = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPreplatokUhrady = New ObneDor.Fw.Win.bCalcEdit()
        Me.layBCalcEditPreplatokDoklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPreplatokDoklad = New ObneDor.Fw.Win.bCalcEdit()
        Me.grpRozuctovanie = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroupPolozky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroupPolozkyDPH = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZapisatUhradu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPol = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemParovanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPrijem = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.item2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layHS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layKurz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layVydaj = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layPrijemCmEUR = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layVydajCmEUR = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem19 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem22 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem23 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem24 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditPovolitZmenuDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcPredkon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSpoluZnizena2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDphZnizena2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZakladZnizena2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDphSadzbaZnizena2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxSposobVypoctuDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloKV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVydajCmEUR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemCmEUR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRozdiel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVydajZaDoklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemZaDoklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditERP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditKomu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpOrg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDphZnizena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDphZakladna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZakladZnizena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZakladZakladna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSpoluZnizena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSpoluZakladna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcPohyb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BcalcEditPolozka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDokladZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDokladDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDphSadzbaZakladna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZjednoduseny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKomu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDphSadzbaZnizena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZakladNulova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSpoluNulova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDokladCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDphSadzbaNulova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCelkomDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCelkomZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVydaj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloPovodnejFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxUplatnenieDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRozpisDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayDph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayDph2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayDph1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZjednoduseny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layERP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUplatnenieDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRozdiel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPovodnaFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDobropis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCisloKV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySposobVypoctuDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDph3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layRozdiel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPovolitUpravuDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBCalcEditPreplatokUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPreplatokUhrady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBCalcEditPreplatokDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPreplatokDoklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRozuctovanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupPolozkyDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZapisatUhradu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemParovanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPrijem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVydaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPrijemCmEUR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVydajCmEUR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem24, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPovolitZmenuDPH)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcPredkon)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSpoluZnizena2)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDphZnizena2)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZakladZnizena2)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDphSadzbaZnizena2)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxSposobVypoctuDPH)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloKV)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVydajCmEUR)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemCmEUR)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRozdiel)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVydajZaDoklad)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemZaDoklad)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridRozuctovanie)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDPH1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPol)
        Me.BLayoutControl1.Controls.Add(Me.UcPolozkyTlacitka1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditERP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.btnZrusitUhradu)
        Me.BLayoutControl1.Controls.Add(Me.btnZapisatUhradu)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditKomu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVS)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpOrg)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDphZnizena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDphZakladna)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZakladZnizena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZakladZakladna)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSpoluZnizena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSpoluZakladna)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcPohyb)
        Me.BLayoutControl1.Controls.Add(Me.BcalcEditPolozka)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDruh)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDokladZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDokladDPH)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDphSadzbaZakladna)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZjednoduseny)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKomu)
        Me.BLayoutControl1.Controls.Add(Me.btnParovanie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDphSadzbaZnizena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZakladNulova)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSpoluNulova)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDokladCelkom)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDphSadzbaNulova)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCelkom)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCelkomDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCelkomZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijem)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVydaj)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDobropis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloPovodnejFA)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxUplatnenieDPH)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditKurz)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPreplatokUhrady)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPreplatokDoklad)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22})
        Me.BLayoutControl1.LayoutVersion = "6"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1027, 301, 459, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsFocus.MoveFocusRightToLeft = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditPovolitZmenuDPH
        '
        Me.BCheckEditPovolitZmenuDPH.EnterIndex = 0
        Me.BCheckEditPovolitZmenuDPH.EnterStop = False
        Me.BCheckEditPovolitZmenuDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPovolitZmenuDPH, "BCheckEditPovolitZmenuDPH")
        Me.BCheckEditPovolitZmenuDPH.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPovolitZmenuDPH.Name = "BCheckEditPovolitZmenuDPH"
        Me.BCheckEditPovolitZmenuDPH.Properties.Caption = resources.GetString("BCheckEditPovolitZmenuDPH.Properties.Caption")
        Me.BCheckEditPovolitZmenuDPH.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcPredkon
        '
        Me.BLookUpEditXpcPredkon.DajLenPrezeranie = False
        Me.BLookUpEditXpcPredkon.EditValueObject = Nothing
        Me.BLookUpEditXpcPredkon.EnterIndex = 0
        Me.BLookUpEditXpcPredkon.EnterStop = False
        Me.BLookUpEditXpcPredkon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcPredkon, "BLookUpEditXpcPredkon")
        Me.BLookUpEditXpcPredkon.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcPredkon.Name = "BLookUpEditXpcPredkon"
        Me.BLookUpEditXpcPredkon.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcPredkon.NoUpAndDown = True
        Me.BLookUpEditXpcPredkon.Properties.AutoSearchColumnIndex = 1
        Me.BLookUpEditXpcPredkon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcPredkon.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcPredkon.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.BLookUpEditXpcPredkon.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcPredkon.VypniTriBodkyTlacitka = False
        '
        'BCalcEditSpoluZnizena2
        '
        Me.BCalcEditSpoluZnizena2.EnterIndex = 0
        Me.BCalcEditSpoluZnizena2.EnterStop = False
        Me.BCalcEditSpoluZnizena2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSpoluZnizena2, "BCalcEditSpoluZnizena2")
        Me.BCalcEditSpoluZnizena2.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSpoluZnizena2.Name = "BCalcEditSpoluZnizena2"
        Me.BCalcEditSpoluZnizena2.NemenitDisabledColor = False
        Me.BCalcEditSpoluZnizena2.NezobrazovatKalkulacku = True
        Me.BCalcEditSpoluZnizena2.NezobrazovatNulu = False
        Me.BCalcEditSpoluZnizena2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSpoluZnizena2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSpoluZnizena2.StyleController = Me.BLayoutControl1
        Me.BCalcEditSpoluZnizena2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDphZnizena2
        '
        Me.BCalcEditDphZnizena2.EnterIndex = 0
        Me.BCalcEditDphZnizena2.EnterStop = False
        Me.BCalcEditDphZnizena2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDphZnizena2, "BCalcEditDphZnizena2")
        Me.BCalcEditDphZnizena2.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDphZnizena2.Name = "BCalcEditDphZnizena2"
        Me.BCalcEditDphZnizena2.NemenitDisabledColor = False
        Me.BCalcEditDphZnizena2.NezobrazovatKalkulacku = True
        Me.BCalcEditDphZnizena2.NezobrazovatNulu = False
        Me.BCalcEditDphZnizena2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDphZnizena2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDphZnizena2.StyleController = Me.BLayoutControl1
        Me.BCalcEditDphZnizena2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZakladZnizena2
        '
        Me.BCalcEditZakladZnizena2.EnterIndex = 0
        Me.BCalcEditZakladZnizena2.EnterStop = False
        Me.BCalcEditZakladZnizena2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZakladZnizena2, "BCalcEditZakladZnizena2")
        Me.BCalcEditZakladZnizena2.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZakladZnizena2.Name = "BCalcEditZakladZnizena2"
        Me.BCalcEditZakladZnizena2.NemenitDisabledColor = False
        Me.BCalcEditZakladZnizena2.NezobrazovatKalkulacku = True
        Me.BCalcEditZakladZnizena2.NezobrazovatNulu = False
        Me.BCalcEditZakladZnizena2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZakladZnizena2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZakladZnizena2.StyleController = Me.BLayoutControl1
        Me.BCalcEditZakladZnizena2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditDphSadzbaZnizena2
        '
        Me.BLookUpEditDphSadzbaZnizena2.DajLenPrezeranie = False
        Me.BLookUpEditDphSadzbaZnizena2.EditValueObject = Nothing
        Me.BLookUpEditDphSadzbaZnizena2.EnterIndex = 0
        Me.BLookUpEditDphSadzbaZnizena2.EnterStop = False
        Me.BLookUpEditDphSadzbaZnizena2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDphSadzbaZnizena2, "BLookUpEditDphSadzbaZnizena2")
        Me.BLookUpEditDphSadzbaZnizena2.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDphSadzbaZnizena2.Name = "BLookUpEditDphSadzbaZnizena2"
        Me.BLookUpEditDphSadzbaZnizena2.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDphSadzbaZnizena2.NoUpAndDown = True
        Me.BLookUpEditDphSadzbaZnizena2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDphSadzbaZnizena2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDphSadzbaZnizena2.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDphSadzbaZnizena2.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxSposobVypoctuDPH
        '
        Me.BImageComboBoxSposobVypoctuDPH.EnterIndex = 0
        Me.BImageComboBoxSposobVypoctuDPH.EnterStop = False
        Me.BImageComboBoxSposobVypoctuDPH.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BImageComboBoxSposobVypoctuDPH, "BImageComboBoxSposobVypoctuDPH")
        Me.BImageComboBoxSposobVypoctuDPH.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxSposobVypoctuDPH.Name = "BImageComboBoxSposobVypoctuDPH"
        Me.BImageComboBoxSposobVypoctuDPH.NoUpAndDown = True
        Me.BImageComboBoxSposobVypoctuDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxSposobVypoctuDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxSposobVypoctuDPH.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloKV
        '
        Me.BTextEditCisloKV.EnterIndex = 0
        Me.BTextEditCisloKV.EnterStop = False
        Me.BTextEditCisloKV.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloKV, "BTextEditCisloKV")
        Me.BTextEditCisloKV.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloKV.Name = "BTextEditCisloKV"
        Me.BTextEditCisloKV.NoUpAndDown = True
        Me.BTextEditCisloKV.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloKV.StyleController = Me.BLayoutControl1
        '
        'BCalcEditVydajCmEUR
        '
        Me.BCalcEditVydajCmEUR.EnterIndex = 0
        Me.BCalcEditVydajCmEUR.EnterStop = False
        Me.BCalcEditVydajCmEUR.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVydajCmEUR, "BCalcEditVydajCmEUR")
        Me.BCalcEditVydajCmEUR.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVydajCmEUR.Name = "BCalcEditVydajCmEUR"
        Me.BCalcEditVydajCmEUR.NemenitDisabledColor = False
        Me.BCalcEditVydajCmEUR.NezobrazovatKalkulacku = True
        Me.BCalcEditVydajCmEUR.NezobrazovatNulu = False
        Me.BCalcEditVydajCmEUR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVydajCmEUR.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVydajCmEUR.StyleController = Me.BLayoutControl1
        Me.BCalcEditVydajCmEUR.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijemCmEUR
        '
        Me.BCalcEditPrijemCmEUR.EnterIndex = 0
        Me.BCalcEditPrijemCmEUR.EnterStop = False
        Me.BCalcEditPrijemCmEUR.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrijemCmEUR, "BCalcEditPrijemCmEUR")
        Me.BCalcEditPrijemCmEUR.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijemCmEUR.Name = "BCalcEditPrijemCmEUR"
        Me.BCalcEditPrijemCmEUR.NemenitDisabledColor = False
        Me.BCalcEditPrijemCmEUR.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemCmEUR.NezobrazovatNulu = False
        Me.BCalcEditPrijemCmEUR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrijemCmEUR.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPrijemCmEUR.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemCmEUR.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRozdiel
        '
        resources.ApplyResources(Me.BCalcEditRozdiel, "BCalcEditRozdiel")
        Me.BCalcEditRozdiel.EnterIndex = 0
        Me.BCalcEditRozdiel.EnterStop = False
        Me.BCalcEditRozdiel.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRozdiel.MenuManager = Me.BarManagerEdit
        Me.BCalcEditRozdiel.Name = "BCalcEditRozdiel"
        Me.BCalcEditRozdiel.NemenitDisabledColor = False
        Me.BCalcEditRozdiel.NezobrazovatKalkulacku = True
        Me.BCalcEditRozdiel.NezobrazovatNulu = False
        Me.BCalcEditRozdiel.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.BCalcEditRozdiel.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditRozdiel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRozdiel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRozdiel.StyleController = Me.BLayoutControl1
        Me.BCalcEditRozdiel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVydajZaDoklad
        '
        Me.BCalcEditVydajZaDoklad.EnterIndex = 0
        Me.BCalcEditVydajZaDoklad.EnterStop = False
        Me.BCalcEditVydajZaDoklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVydajZaDoklad, "BCalcEditVydajZaDoklad")
        Me.BCalcEditVydajZaDoklad.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVydajZaDoklad.Name = "BCalcEditVydajZaDoklad"
        Me.BCalcEditVydajZaDoklad.NemenitDisabledColor = False
        Me.BCalcEditVydajZaDoklad.NezobrazovatKalkulacku = True
        Me.BCalcEditVydajZaDoklad.NezobrazovatNulu = False
        Me.BCalcEditVydajZaDoklad.Properties.Appearance.Font = CType(resources.GetObject("BCalcEditVydajZaDoklad.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BCalcEditVydajZaDoklad.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditVydajZaDoklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVydajZaDoklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVydajZaDoklad.Properties.ReadOnly = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
