Namespace EcoSun.Win.Fenrevel
Partial Class EditSklad
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSklad))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BCalcEditPredajneCenyDo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPredajneCenyOd = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditZlavaIndividNaSkladeMaPrednost = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditIndividZlavaNaPolMaxHodnota = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckedComboBoxEditStavyPreTSNaEshop = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BImageComboBoxEditViacSkladovePozicieAlgoritmusVydaj = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditViacSkladovePozicie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSkladPripravkov = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSkladPolotovarov = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMajetkovySklad = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSkladMaterialuASurovin = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSkladHotovychVolnychVyrobkov = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSkladHotovychVyrobkov = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditPredvolenyTypKarty = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditPredvolenaTovarovaSkupina = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BSearchLookUpEditLinqOrg = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BMemoEditNotifikacie = New ObneDor.Fw.Win.bMemoEdit()
        Me.BLookUpEditSkupina = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditVyrobny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNezavislaDPH = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditRiadenyObjednavkami = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSearchLookUpEditZakazka = New bSearchLookUpEditLinqPripad()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditUcetObst = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditAutomatickyZaviest = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNeviazany = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditUcetSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetNakl = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetVynos = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcet1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcet2 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcet3 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcet4 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditZapozickovy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxPovolitVydajPodDisp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditPovolitVydajPodOkstav = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditPovolitObjOkstav = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditOOPP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNezavislePriemCeny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditDruhPohybuZaradenie = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditDruhPohybuVyradenie = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetMajetku = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetOpravok = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetOdpisov = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditDanovaSkupina = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUctovnaSkupina = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BEnumGridLookUpEditVydavatZaCenu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.TextEditApiKluc = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.CheckEditPouziDemo = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemZapozicky = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layOOPP = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layOOPP1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemSkladHotovychVyrobkov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSkladHotovychVolnychVyrobkov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSkladMaterialuASurovin = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSkladPolotovarov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSkladPripravkov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layViacnasobneSkladovePozicie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layViacSkladovePozicieAlgoritmusVydaj = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemNotifikacie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLCNotifikacie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemNotifikacie1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPredvolenaTovarovaSkupina = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPredvolenyTypKarty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layStavyPreTovaroveSkupinyNaEshop = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemIndividZlavaPolMaxHodnota = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZlavaIndividPolPrednost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemIndividZlavyNaPol = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemCenyNaDokladeShop = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layPredajneCenyOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPredajneCenyDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemKod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKod1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layUcet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layUcet1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layUcet2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDanovaSkupina = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layUctovnaSkupina = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlGroupPreprava = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditSkladCentraly = New ObneDor.Fw.Win.bCheckEdit()
        Me.laySkladCentraly = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditPredajneCenyDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPredajneCenyOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZlavaIndividNaSkladeMaPrednost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditIndividZlavaNaPolMaxHodnota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditStavyPreTSNaEshop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditViacSkladovePozicieAlgoritmusVydaj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditViacSkladovePozicie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSkladPripravkov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSkladPolotovarov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMajetkovySklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSkladMaterialuASurovin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSkladHotovychVolnychVyrobkov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSkladHotovychVyrobkov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPredvolenyTypKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPredvolenaTovarovaSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqOrg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditNotifikacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyrobny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNezavislaDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRiadenyObjednavkami.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetObst.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAutomatickyZaviest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeviazany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetNakl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetVynos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcet1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcet2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcet3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcet4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZapozickovy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxPovolitVydajPodDisp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPovolitVydajPodOkstav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPovolitObjOkstav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOOPP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNezavislePriemCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhPohybuZaradenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhPohybuVyradenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetMajetku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetOpravok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetOdpisov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDanovaSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUctovnaSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditVydavatZaCenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditApiKluc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditPouziDemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZapozicky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layOOPP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layOOPP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSkladHotovychVyrobkov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSkladHotovychVolnychVyrobkov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSkladMaterialuASurovin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSkladPolotovarov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSkladPripravkov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layViacnasobneSkladovePozicie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layViacSkladovePozicieAlgoritmusVydaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemNotifikacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCNotifikacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemNotifikacie1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPredvolenaTovarovaSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPredvolenyTypKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layStavyPreTovaroveSkupinyNaEshop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemIndividZlavaPolMaxHodnota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZlavaIndividPolPrednost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemIndividZlavyNaPol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCenyNaDokladeShop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPredajneCenyOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPredajneCenyDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKod1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUcet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUcet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDanovaSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUctovnaSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupPreprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSkladCentraly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySkladCentraly, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSkladCentraly)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPredajneCenyDo)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPredajneCenyOd)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZlavaIndividNaSkladeMaPrednost)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditIndividZlavaNaPolMaxHodnota)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditStavyPreTSNaEshop)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditViacSkladovePozicieAlgoritmusVydaj)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditViacSkladovePozicie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSkladPripravkov)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSkladPolotovarov)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMajetkovySklad)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSkladMaterialuASurovin)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSkladHotovychVolnychVyrobkov)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSkladHotovychVyrobkov)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPredvolenyTypKarty)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPredvolenaTovarovaSkupina)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqOrg)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditNotifikacie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSkupina)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyrobny)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNezavislaDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRiadenyObjednavkami)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetObst)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAutomatickyZaviest)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeviazany)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetSklad)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetNakl)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetVynos)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcet1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcet2)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcet3)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcet4)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditHS)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZapozickovy)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxPovolitVydajPodDisp)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPovolitVydajPodOkstav)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPovolitObjOkstav)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOOPP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNezavislePriemCeny)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhPohybuZaradenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhPohybuVyradenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetMajetku)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetOpravok)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetOdpisov)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDanovaSkupina)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUctovnaSkupina)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditVydavatZaCenu)
        Me.BLayoutControl1.Controls.Add(Me.TextEditApiKluc)
        Me.BLayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditPouziDemo)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(617, 256, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'BCalcEditPredajneCenyDo
        '
        Me.BCalcEditPredajneCenyDo.EnterIndex = 0
        Me.BCalcEditPredajneCenyDo.EnterStop = False
        Me.BCalcEditPredajneCenyDo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPredajneCenyDo, "BCalcEditPredajneCenyDo")
        Me.BCalcEditPredajneCenyDo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPredajneCenyDo.Name = "BCalcEditPredajneCenyDo"
        Me.BCalcEditPredajneCenyDo.NemenitDisabledColor = False
        Me.BCalcEditPredajneCenyDo.NezobrazovatKalkulacku = True
        Me.BCalcEditPredajneCenyDo.NezobrazovatNulu = False
        Me.BCalcEditPredajneCenyDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPredajneCenyDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPredajneCenyDo.StyleController = Me.BLayoutControl1
        Me.BCalcEditPredajneCenyDo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPredajneCenyOd
        '
        Me.BCalcEditPredajneCenyOd.EnterIndex = 0
        Me.BCalcEditPredajneCenyOd.EnterStop = False
        Me.BCalcEditPredajneCenyOd.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPredajneCenyOd, "BCalcEditPredajneCenyOd")
        Me.BCalcEditPredajneCenyOd.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPredajneCenyOd.Name = "BCalcEditPredajneCenyOd"
        Me.BCalcEditPredajneCenyOd.NemenitDisabledColor = False
        Me.BCalcEditPredajneCenyOd.NezobrazovatKalkulacku = True
        Me.BCalcEditPredajneCenyOd.NezobrazovatNulu = False
        Me.BCalcEditPredajneCenyOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPredajneCenyOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPredajneCenyOd.StyleController = Me.BLayoutControl1
        Me.BCalcEditPredajneCenyOd.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditZlavaIndividNaSkladeMaPrednost
        '
        resources.ApplyResources(Me.BCheckEditZlavaIndividNaSkladeMaPrednost, "BCheckEditZlavaIndividNaSkladeMaPrednost")
        Me.BCheckEditZlavaIndividNaSkladeMaPrednost.EnterIndex = 0
        Me.BCheckEditZlavaIndividNaSkladeMaPrednost.EnterStop = False
        Me.BCheckEditZlavaIndividNaSkladeMaPrednost.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZlavaIndividNaSkladeMaPrednost.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZlavaIndividNaSkladeMaPrednost.Name = "BCheckEditZlavaIndividNaSkladeMaPrednost"
        Me.BCheckEditZlavaIndividNaSkladeMaPrednost.Properties.Caption = resources.GetString("BCheckEditZlavaIndividNaSkladeMaPrednost.Properties.Caption")
        Me.BCheckEditZlavaIndividNaSkladeMaPrednost.Properties.ReadOnly = True
        Me.BCheckEditZlavaIndividNaSkladeMaPrednost.StyleController = Me.BLayoutControl1
        '
        'BCalcEditIndividZlavaNaPolMaxHodnota
        '
        Me.BCalcEditIndividZlavaNaPolMaxHodnota.EnterIndex = 0
        Me.BCalcEditIndividZlavaNaPolMaxHodnota.EnterStop = False
        Me.BCalcEditIndividZlavaNaPolMaxHodnota.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditIndividZlavaNaPolMaxHodnota, "BCalcEditIndividZlavaNaPolMaxHodnota")
        Me.BCalcEditIndividZlavaNaPolMaxHodnota.MenuManager = Me.BarManagerEdit
        Me.BCalcEditIndividZlavaNaPolMaxHodnota.Name = "BCalcEditIndividZlavaNaPolMaxHodnota"
        Me.BCalcEditIndividZlavaNaPolMaxHodnota.NemenitDisabledColor = False
        Me.BCalcEditIndividZlavaNaPolMaxHodnota.NezobrazovatKalkulacku = True
        Me.BCalcEditIndividZlavaNaPolMaxHodnota.NezobrazovatNulu = False
        Me.BCalcEditIndividZlavaNaPolMaxHodnota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditIndividZlavaNaPolMaxHodnota.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditIndividZlavaNaPolMaxHodnota.StyleController = Me.BLayoutControl1
        Me.BCalcEditIndividZlavaNaPolMaxHodnota.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckedComboBoxEditStavyPreTSNaEshop
        '
        Me.BCheckedComboBoxEditStavyPreTSNaEshop.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditStavyPreTSNaEshop.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditStavyPreTSNaEshop, "BCheckedComboBoxEditStavyPreTSNaEshop")
        Me.BCheckedComboBoxEditStavyPreTSNaEshop.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditStavyPreTSNaEshop.Name = "BCheckedComboBoxEditStavyPreTSNaEshop"
        Me.BCheckedComboBoxEditStavyPreTSNaEshop.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditStavyPreTSNaEshop.NoUpAndDown = False
        Me.BCheckedComboBoxEditStavyPreTSNaEshop.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditStavyPreTSNaEshop.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditStavyPreTSNaEshop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditStavyPreTSNaEshop.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditStavyPreTSNaEshop.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditStavyPreTSNaEshop.Properties.NullText = resources.GetString("BCheckedComboBoxEditStavyPreTSNaEshop.Properties.NullText")
        Me.BCheckedComboBoxEditStavyPreTSNaEshop.Properties.NullValuePrompt = resources.GetString("BCheckedComboBoxEditStavyPreTSNaEshop.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditStavyPreTSNaEshop.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditViacSkladovePozicieAlgoritmusVydaj
        '
        Me.BImageComboBoxEditViacSkladovePozicieAlgoritmusVydaj.EnterIndex = 0
        Me.BImageComboBoxEditViacSkladovePozicieAlgoritmusVydaj.EnterStop = False
        Me.BImageComboBoxEditViacSkladovePozicieAlgoritmusVydaj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditViacSkladovePozicieAlgoritmusVydaj, "BImageComboBoxEditViacSkladovePozicieAlgoritmusVydaj")
        Me.BImageComboBoxEditViacSkladovePozicieAlgoritmusVydaj.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditViacSkladovePozicieAlgoritmusVydaj.Name = "BImageComboBoxEditViacSkladovePozicieAlgoritmusVydaj"
        Me.BImageComboBoxEditViacSkladovePozicieAlgoritmusVydaj.NoUpAndDown = True
        Me.BImageComboBoxEditViacSkladovePozicieAlgoritmusVydaj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditViacSkladovePozicieAlgoritmusVydaj.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditViacSkladovePozicieAlgoritmusVydaj.StyleController = Me.BLayoutControl1
        '
        'BCheckEditViacSkladovePozicie
        '
        Me.BCheckEditViacSkladovePozicie.EnterIndex = 0
        Me.BCheckEditViacSkladovePozicie.EnterStop = False
        Me.BCheckEditViacSkladovePozicie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditViacSkladovePozicie, "BCheckEditViacSkladovePozicie")
        Me.BCheckEditViacSkladovePozicie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditViacSkladovePozicie.Name = "BCheckEditViacSkladovePozicie"
        Me.BCheckEditViacSkladovePozicie.Properties.Caption = resources.GetString("BCheckEditViacSkladovePozicie.Properties.Caption")
        Me.BCheckEditViacSkladovePozicie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSkladPripravkov
        '
        Me.BCheckEditSkladPripravkov.EnterIndex = 0
        Me.BCheckEditSkladPripravkov.EnterStop = False
        Me.BCheckEditSkladPripravkov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSkladPripravkov, "BCheckEditSkladPripravkov")
        Me.BCheckEditSkladPripravkov.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSkladPripravkov.Name = "BCheckEditSkladPripravkov"
        Me.BCheckEditSkladPripravkov.Properties.Caption = resources.GetString("BCheckEditSkladPripravkov.Properties.Caption")
        Me.BCheckEditSkladPripravkov.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSkladPolotovarov
        '
        Me.BCheckEditSkladPolotovarov.EnterIndex = 0
        Me.BCheckEditSkladPolotovarov.EnterStop = False
        Me.BCheckEditSkladPolotovarov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSkladPolotovarov, "BCheckEditSkladPolotovarov")
        Me.BCheckEditSkladPolotovarov.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSkladPolotovarov.Name = "BCheckEditSkladPolotovarov"
        Me.BCheckEditSkladPolotovarov.Properties.Caption = resources.GetString("BCheckEditSkladPolotovarov.Properties.Caption")
        Me.BCheckEditSkladPolotovarov.StyleController = Me.BLayoutControl1
        '
        'BCheckEditMajetkovySklad
        '
        Me.BCheckEditMajetkovySklad.EnterIndex = 0
        Me.BCheckEditMajetkovySklad.EnterStop = False
        Me.BCheckEditMajetkovySklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditMajetkovySklad, "BCheckEditMajetkovySklad")
        Me.BCheckEditMajetkovySklad.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMajetkovySklad.Name = "BCheckEditMajetkovySklad"
        Me.BCheckEditMajetkovySklad.Properties.Caption = resources.GetString("BCheckEditMajetkovySklad.Properties.Caption")
        Me.BCheckEditMajetkovySklad.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSkladMaterialuASurovin
        '
        Me.BCheckEditSkladMaterialuASurovin.EnterIndex = 0
        Me.BCheckEditSkladMaterialuASurovin.EnterStop = False
        Me.BCheckEditSkladMaterialuASurovin.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSkladMaterialuASurovin, "BCheckEditSkladMaterialuASurovin")
        Me.BCheckEditSkladMaterialuASurovin.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSkladMaterialuASurovin.Name = "BCheckEditSkladMaterialuASurovin"
        Me.BCheckEditSkladMaterialuASurovin.Properties.Caption = resources.GetString("BCheckEditSkladMaterialuASurovin.Properties.Caption")
        Me.BCheckEditSkladMaterialuASurovin.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSkladHotovychVolnychVyrobkov
        '
        Me.BCheckEditSkladHotovychVolnychVyrobkov.EnterIndex = 0
        Me.BCheckEditSkladHotovychVolnychVyrobkov.EnterStop = False
        Me.BCheckEditSkladHotovychVolnychVyrobkov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSkladHotovychVolnychVyrobkov, "BCheckEditSkladHotovychVolnychVyrobkov")
        Me.BCheckEditSkladHotovychVolnychVyrobkov.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSkladHotovychVolnychVyrobkov.Name = "BCheckEditSkladHotovychVolnychVyrobkov"
        Me.BCheckEditSkladHotovychVolnychVyrobkov.Properties.Caption = resources.GetString("BCheckEditSkladHotovychVolnychVyrobkov.Properties.Caption")
        Me.BCheckEditSkladHotovychVolnychVyrobkov.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSkladHotovychVyrobkov
        '
        Me.BCheckEditSkladHotovychVyrobkov.EnterIndex = 0
        Me.BCheckEditSkladHotovychVyrobkov.EnterStop = False
        Me.BCheckEditSkladHotovychVyrobkov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSkladHotovychVyrobkov, "BCheckEditSkladHotovychVyrobkov")
        Me.BCheckEditSkladHotovychVyrobkov.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSkladHotovychVyrobkov.Name = "BCheckEditSkladHotovychVyrobkov"
        Me.BCheckEditSkladHotovychVyrobkov.Properties.Caption = resources.GetString("BCheckEditSkladHotovychVyrobkov.Properties.Caption")
        Me.BCheckEditSkladHotovychVyrobkov.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditPredvolenyTypKarty
        '
        Me.BImageComboBoxEditPredvolenyTypKarty.EnterIndex = 0
        Me.BImageComboBoxEditPredvolenyTypKarty.EnterStop = False
        Me.BImageComboBoxEditPredvolenyTypKarty.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BImageComboBoxEditPredvolenyTypKarty, "BImageComboBoxEditPredvolenyTypKarty")
        Me.BImageComboBoxEditPredvolenyTypKarty.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditPredvolenyTypKarty.Name = "BImageComboBoxEditPredvolenyTypKarty"
        Me.BImageComboBoxEditPredvolenyTypKarty.NoUpAndDown = True
        Me.BImageComboBoxEditPredvolenyTypKarty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPredvolenyTypKarty.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPredvolenyTypKarty.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditPredvolenaTovarovaSkupina
        '
        Me.BLookUpEditPredvolenaTovarovaSkupina.DajLenPrezeranie = False
        Me.BLookUpEditPredvolenaTovarovaSkupina.EditValueObject = Nothing
        Me.BLookUpEditPredvolenaTovarovaSkupina.EnterIndex = 0
        Me.BLookUpEditPredvolenaTovarovaSkupina.EnterStop = False
        Me.BLookUpEditPredvolenaTovarovaSkupina.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditPredvolenaTovarovaSkupina, "BLookUpEditPredvolenaTovarovaSkupina")
        Me.BLookUpEditPredvolenaTovarovaSkupina.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditPredvolenaTovarovaSkupina.Name = "BLookUpEditPredvolenaTovarovaSkupina"
        Me.BLookUpEditPredvolenaTovarovaSkupina.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPredvolenaTovarovaSkupina.NoUpAndDown = True
        Me.BLookUpEditPredvolenaTovarovaSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPredvolenaTovarovaSkupina.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPredvolenaTovarovaSkupina.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPredvolenaTovarovaSkupina.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditLinqOrg
        '
        Me.BSearchLookUpEditLinqOrg.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqOrg.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqOrg.DetailMember = Nothing
        Me.BSearchLookUpEditLinqOrg.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqOrg.EnterIndex = 0
        Me.BSearchLookUpEditLinqOrg.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqOrg.EnterStop = False
        Me.BSearchLookUpEditLinqOrg.Funkcie = Nothing
        Me.BSearchLookUpEditLinqOrg.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqOrg.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditLinqOrg, "BSearchLookUpEditLinqOrg")
        Me.BSearchLookUpEditLinqOrg.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqOrg.Name = "BSearchLookUpEditLinqOrg"
        Me.BSearchLookUpEditLinqOrg.NoUpAndDown = True
        Me.BSearchLookUpEditLinqOrg.OknoZVonka = False
        Me.BSearchLookUpEditLinqOrg.ParentObject = Nothing
        Me.BSearchLookUpEditLinqOrg.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqOrg.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqOrg.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqOrg.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqOrg.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqOrg.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqOrg.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqOrg.Properties.NullText = resources.GetString("BSearchLookUpEditLinqOrg.Properties.NullText")
        Me.BSearchLookUpEditLinqOrg.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditLinqOrg.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqOrg.View = Nothing
        Me.BSearchLookUpEditLinqOrg.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqOrg.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqOrg.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BMemoEditNotifikacie
        '
        resources.ApplyResources(Me.BMemoEditNotifikacie, "BMemoEditNotifikacie")
        Me.BMemoEditNotifikacie.MenuManager = Me.BarManagerEdit
        Me.BMemoEditNotifikacie.Name = "BMemoEditNotifikacie"
        Me.BMemoEditNotifikacie.NoUpAndDown = False
        Me.BMemoEditNotifikacie.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditSkupina
        '
        Me.BLookUpEditSkupina.DajLenPrezeranie = False
        Me.BLookUpEditSkupina.EditValueObject = Nothing
        Me.BLookUpEditSkupina.EnterIndex = 0
        Me.BLookUpEditSkupina.EnterStop = False
        Me.BLookUpEditSkupina.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSkupina, "BLookUpEditSkupina")
        Me.BLookUpEditSkupina.Name = "BLookUpEditSkupina"
        Me.BLookUpEditSkupina.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSkupina.NoUpAndDown = True
        Me.BLookUpEditSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSkupina.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditSkupina.StyleController = Me.BLayoutControl1
        Me.BLookUpEditSkupina.VypniTriBodkyTlacitka = False
        '
        'BCheckEditVyrobny
        '
        Me.BCheckEditVyrobny.EnterIndex = 0
        Me.BCheckEditVyrobny.EnterStop = False
        Me.BCheckEditVyrobny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVyrobny, "BCheckEditVyrobny")
        Me.BCheckEditVyrobny.Name = "BCheckEditVyrobny"
        Me.BCheckEditVyrobny.Properties.Caption = resources.GetString("BCheckEditVyrobny.Properties.Caption")
        Me.BCheckEditVyrobny.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNezavislaDPH
        '
        Me.BCheckEditNezavislaDPH.EnterIndex = 0
        Me.BCheckEditNezavislaDPH.EnterStop = False
        Me.BCheckEditNezavislaDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNezavislaDPH, "BCheckEditNezavislaDPH")
        Me.BCheckEditNezavislaDPH.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNezavislaDPH.Name = "BCheckEditNezavislaDPH"
        Me.BCheckEditNezavislaDPH.Properties.Caption = resources.GetString("BCheckEditNezavislaDPH.Properties.Caption")
        Me.BCheckEditNezavislaDPH.StyleController = Me.BLayoutControl1
        '
        'BCheckEditRiadenyObjednavkami
        '
        Me.BCheckEditRiadenyObjednavkami.EnterIndex = 0
        Me.BCheckEditRiadenyObjednavkami.EnterStop = False
        Me.BCheckEditRiadenyObjednavkami.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditRiadenyObjednavkami, "BCheckEditRiadenyObjednavkami")
        Me.BCheckEditRiadenyObjednavkami.MenuManager = Me.BarManagerEdit
        Me.BCheckEditRiadenyObjednavkami.Name = "BCheckEditRiadenyObjednavkami"
        Me.BCheckEditRiadenyObjednavkami.Properties.Caption = resources.GetString("BCheckEditRiadenyObjednavkami.Properties.Caption")
        Me.BCheckEditRiadenyObjednavkami.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditZakazka
        '
        Me.BSearchLookUpEditZakazka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditZakazka.DajLenPrezeranie = False
        Me.BSearchLookUpEditZakazka.DetailMember = Nothing
        Me.BSearchLookUpEditZakazka.EditValueObject = Nothing
        Me.BSearchLookUpEditZakazka.EnterIndex = 0
        Me.BSearchLookUpEditZakazka.EnterMoveNextControl = True
        Me.BSearchLookUpEditZakazka.EnterStop = False
        Me.BSearchLookUpEditZakazka.Funkcie = Nothing
        Me.BSearchLookUpEditZakazka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditZakazka.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditZakazka, "BSearchLookUpEditZakazka")
        Me.BSearchLookUpEditZakazka.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditZakazka.Name = "BSearchLookUpEditZakazka"
        Me.BSearchLookUpEditZakazka.NoUpAndDown = True
        Me.BSearchLookUpEditZakazka.OknoZVonka = False
        Me.BSearchLookUpEditZakazka.ParentObject = Nothing
        Me.BSearchLookUpEditZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditZakazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditZakazka.Properties.NullText = resources.GetString("BSearchLookUpEditZakazka.Properties.NullText")
        Me.BSearchLookUpEditZakazka.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditZakazka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditZakazka.View = Nothing
        Me.BSearchLookUpEditZakazka.VypniEditTlacitka = False
        Me.BSearchLookUpEditZakazka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditZakazka.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditUcetObst
        '
        Me.BLookUpEditUcetObst.DajLenPrezeranie = False
        Me.BLookUpEditUcetObst.EditValueObject = Nothing
        Me.BLookUpEditUcetObst.EnterIndex = 0
        Me.BLookUpEditUcetObst.EnterStop = False
        Me.BLookUpEditUcetObst.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetObst, "BLookUpEditUcetObst")
        Me.BLookUpEditUcetObst.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditUcetObst.Name = "BLookUpEditUcetObst"
        Me.BLookUpEditUcetObst.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetObst.NoUpAndDown = True
        Me.BLookUpEditUcetObst.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetObst.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetObst.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetObst.VypniTriBodkyTlacitka = False
        '
        'BCheckEditAutomatickyZaviest
        '
        Me.BCheckEditAutomatickyZaviest.EnterIndex = 0
        Me.BCheckEditAutomatickyZaviest.EnterStop = False
        Me.BCheckEditAutomatickyZaviest.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAutomatickyZaviest, "BCheckEditAutomatickyZaviest")
        Me.BCheckEditAutomatickyZaviest.MenuManager = Me.BarManagerEdit
        Me.BCheckEditAutomatickyZaviest.Name = "BCheckEditAutomatickyZaviest"
        Me.BCheckEditAutomatickyZaviest.Properties.Caption = resources.GetString("BCheckEditAutomatickyZaviest.Properties.Caption")
        Me.BCheckEditAutomatickyZaviest.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNeviazany
        '
        Me.BCheckEditNeviazany.EnterIndex = 0
        Me.BCheckEditNeviazany.EnterMoveNextControl = True
        Me.BCheckEditNeviazany.EnterStop = False
        Me.BCheckEditNeviazany.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeviazany, "BCheckEditNeviazany")
        Me.BCheckEditNeviazany.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeviazany.Name = "BCheckEditNeviazany"
        Me.BCheckEditNeviazany.Properties.Caption = resources.GetString("BCheckEditNeviazany.Properties.Caption")
        Me.BCheckEditNeviazany.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterMoveNextControl = True
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo, "BTextEditCislo")
        Me.BTextEditCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditUcetSklad
        '
        Me.BLookUpEditUcetSklad.DajLenPrezeranie = False
        Me.BLookUpEditUcetSklad.EditValueObject = Nothing
        Me.BLookUpEditUcetSklad.EnterIndex = 0
        Me.BLookUpEditUcetSklad.EnterStop = False
        Me.BLookUpEditUcetSklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetSklad, "BLookUpEditUcetSklad")
        Me.BLookUpEditUcetSklad.Name = "BLookUpEditUcetSklad"
        Me.BLookUpEditUcetSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetSklad.NoUpAndDown = True
        Me.BLookUpEditUcetSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetSklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetSklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetSklad.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetNakl
        '
        Me.BLookUpEditUcetNakl.DajLenPrezeranie = False
        Me.BLookUpEditUcetNakl.EditValueObject = Nothing
        Me.BLookUpEditUcetNakl.EnterIndex = 0
        Me.BLookUpEditUcetNakl.EnterStop = False
        Me.BLookUpEditUcetNakl.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetNakl, "BLookUpEditUcetNakl")
        Me.BLookUpEditUcetNakl.Name = "BLookUpEditUcetNakl"
        Me.BLookUpEditUcetNakl.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetNakl.NoUpAndDown = True
        Me.BLookUpEditUcetNakl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetNakl.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetNakl.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetNakl.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetVynos
        '
        Me.BLookUpEditUcetVynos.DajLenPrezeranie = False
        Me.BLookUpEditUcetVynos.EditValueObject = Nothing
        Me.BLookUpEditUcetVynos.EnterIndex = 0
        Me.BLookUpEditUcetVynos.EnterStop = False
        Me.BLookUpEditUcetVynos.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetVynos, "BLookUpEditUcetVynos")
        Me.BLookUpEditUcetVynos.Name = "BLookUpEditUcetVynos"
        Me.BLookUpEditUcetVynos.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetVynos.NoUpAndDown = True
        Me.BLookUpEditUcetVynos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetVynos.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetVynos.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetVynos.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcet1
        '
        Me.BLookUpEditUcet1.DajLenPrezeranie = False
        Me.BLookUpEditUcet1.EditValueObject = Nothing
        Me.BLookUpEditUcet1.EnterIndex = 0
        Me.BLookUpEditUcet1.EnterStop = False
        Me.BLookUpEditUcet1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcet1, "BLookUpEditUcet1")
        Me.BLookUpEditUcet1.Name = "BLookUpEditUcet1"
        Me.BLookUpEditUcet1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcet1.NoUpAndDown = True
        Me.BLookUpEditUcet1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcet1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcet1.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcet1.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcet2
        '
        Me.BLookUpEditUcet2.DajLenPrezeranie = False
        Me.BLookUpEditUcet2.EditValueObject = Nothing
        Me.BLookUpEditUcet2.EnterIndex = 0
        Me.BLookUpEditUcet2.EnterStop = False
        Me.BLookUpEditUcet2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcet2, "BLookUpEditUcet2")
        Me.BLookUpEditUcet2.Name = "BLookUpEditUcet2"
        Me.BLookUpEditUcet2.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcet2.NoUpAndDown = True
        Me.BLookUpEditUcet2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcet2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcet2.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcet2.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcet3
        '
        Me.BLookUpEditUcet3.DajLenPrezeranie = False
        Me.BLookUpEditUcet3.EditValueObject = Nothing
        Me.BLookUpEditUcet3.EnterIndex = 0
        Me.BLookUpEditUcet3.EnterStop = False
        Me.BLookUpEditUcet3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcet3, "BLookUpEditUcet3")
        Me.BLookUpEditUcet3.Name = "BLookUpEditUcet3"
        Me.BLookUpEditUcet3.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcet3.NoUpAndDown = True
        Me.BLookUpEditUcet3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcet3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcet3.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcet3.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcet4
        '
        Me.BLookUpEditUcet4.DajLenPrezeranie = False
        Me.BLookUpEditUcet4.EditValueObject = Nothing
        Me.BLookUpEditUcet4.EnterIndex = 0
        Me.BLookUpEditUcet4.EnterStop = False
        Me.BLookUpEditUcet4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcet4, "BLookUpEditUcet4")
        Me.BLookUpEditUcet4.Name = "BLookUpEditUcet4"
        Me.BLookUpEditUcet4.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcet4.NoUpAndDown = True
        Me.BLookUpEditUcet4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcet4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcet4.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcet4.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditHS
        '
        Me.BLookUpEditHS.DajLenPrezeranie = False
        Me.BLookUpEditHS.EditValueObject = Nothing
        Me.BLookUpEditHS.EnterIndex = 0
        Me.BLookUpEditHS.EnterStop = False
        Me.BLookUpEditHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditHS, "BLookUpEditHS")
        Me.BLookUpEditHS.Name = "BLookUpEditHS"
        Me.BLookUpEditHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHS.NoUpAndDown = True
        Me.BLookUpEditHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditHS.VypniTriBodkyTlacitka = False
        '
        'BCheckEditZapozickovy
        '
        Me.BCheckEditZapozickovy.EnterIndex = 0
        Me.BCheckEditZapozickovy.EnterStop = False
        Me.BCheckEditZapozickovy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZapozickovy, "BCheckEditZapozickovy")
        Me.BCheckEditZapozickovy.Name = "BCheckEditZapozickovy"
        Me.BCheckEditZapozickovy.Properties.Caption = resources.GetString("BCheckEditZapozickovy.Properties.Caption")
        Me.BCheckEditZapozickovy.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxPovolitVydajPodDisp
        '
        Me.BImageComboBoxPovolitVydajPodDisp.EnterIndex = 0
        Me.BImageComboBoxPovolitVydajPodDisp.EnterMoveNextControl = True
        Me.BImageComboBoxPovolitVydajPodDisp.EnterStop = False
        Me.BImageComboBoxPovolitVydajPodDisp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxPovolitVydajPodDisp, "BImageComboBoxPovolitVydajPodDisp")
        Me.BImageComboBoxPovolitVydajPodDisp.Name = "BImageComboBoxPovolitVydajPodDisp"
        Me.BImageComboBoxPovolitVydajPodDisp.NoUpAndDown = True
        Me.BImageComboBoxPovolitVydajPodDisp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxPovolitVydajPodDisp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxPovolitVydajPodDisp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxPovolitVydajPodDisp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxPovolitVydajPodDisp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxPovolitVydajPodDisp.Properties.NullText = resources.GetString("BImageComboBoxPovolitVydajPodDisp.Properties.NullText")
        Me.BImageComboBoxPovolitVydajPodDisp.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditPovolitVydajPodOkstav
        '
        Me.BImageComboBoxEditPovolitVydajPodOkstav.EnterIndex = 0
        Me.BImageComboBoxEditPovolitVydajPodOkstav.EnterMoveNextControl = True
        Me.BImageComboBoxEditPovolitVydajPodOkstav.EnterStop = False
        Me.BImageComboBoxEditPovolitVydajPodOkstav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPovolitVydajPodOkstav, "BImageComboBoxEditPovolitVydajPodOkstav")
        Me.BImageComboBoxEditPovolitVydajPodOkstav.Name = "BImageComboBoxEditPovolitVydajPodOkstav"
        Me.BImageComboBoxEditPovolitVydajPodOkstav.NoUpAndDown = True
        Me.BImageComboBoxEditPovolitVydajPodOkstav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxEditPovolitVydajPodOkstav.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxEditPovolitVydajPodOkstav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxEditPovolitVydajPodOkstav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPovolitVydajPodOkstav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPovolitVydajPodOkstav.Properties.NullText = resources.GetString("BImageComboBoxEditPovolitVydajPodOkstav.Properties.NullText")
        Me.BImageComboBoxEditPovolitVydajPodOkstav.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditPovolitObjOkstav
        '
        Me.BImageComboBoxEditPovolitObjOkstav.EnterIndex = 0
        Me.BImageComboBoxEditPovolitObjOkstav.EnterMoveNextControl = True
        Me.BImageComboBoxEditPovolitObjOkstav.EnterStop = False
        Me.BImageComboBoxEditPovolitObjOkstav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPovolitObjOkstav, "BImageComboBoxEditPovolitObjOkstav")
        Me.BImageComboBoxEditPovolitObjOkstav.Name = "BImageComboBoxEditPovolitObjOkstav"
        Me.BImageComboBoxEditPovolitObjOkstav.NoUpAndDown = True
        Me.BImageComboBoxEditPovolitObjOkstav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxEditPovolitObjOkstav.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxEditPovolitObjOkstav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxEditPovolitObjOkstav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPovolitObjOkstav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPovolitObjOkstav.Properties.NullText = resources.GetString("BImageComboBoxEditPovolitObjOkstav.Properties.NullText")
        Me.BImageComboBoxEditPovolitObjOkstav.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOOPP
        '
        Me.BCheckEditOOPP.EnterIndex = 0
        Me.BCheckEditOOPP.EnterStop = False
        Me.BCheckEditOOPP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOOPP, "BCheckEditOOPP")
        Me.BCheckEditOOPP.Name = "BCheckEditOOPP"
        Me.BCheckEditOOPP.Properties.Caption = resources.GetString("BCheckEditOOPP.Properties.Caption")
        Me.BCheckEditOOPP.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNezavislePriemCeny
        '
        Me.BCheckEditNezavislePriemCeny.EnterIndex = 0
        Me.BCheckEditNezavislePriemCeny.EnterStop = False
        Me.BCheckEditNezavislePriemCeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNezavislePriemCeny, "BCheckEditNezavislePriemCeny")
        Me.BCheckEditNezavislePriemCeny.Name = "BCheckEditNezavislePriemCeny"
        Me.BCheckEditNezavislePriemCeny.Properties.Caption = resources.GetString("BCheckEditNezavislePriemCeny.Properties.Caption")
        Me.BCheckEditNezavislePriemCeny.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditDruhPohybuZaradenie
        '
        Me.BLookUpEditDruhPohybuZaradenie.DajLenPrezeranie = False
        Me.BLookUpEditDruhPohybuZaradenie.EditValueObject = Nothing
        Me.BLookUpEditDruhPohybuZaradenie.EnterIndex = 0
        Me.BLookUpEditDruhPohybuZaradenie.EnterStop = False
        Me.BLookUpEditDruhPohybuZaradenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDruhPohybuZaradenie, "BLookUpEditDruhPohybuZaradenie")
        Me.BLookUpEditDruhPohybuZaradenie.Name = "BLookUpEditDruhPohybuZaradenie"
        Me.BLookUpEditDruhPohybuZaradenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhPohybuZaradenie.NoUpAndDown = True
        Me.BLookUpEditDruhPohybuZaradenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruhPohybuZaradenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDruhPohybuZaradenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhPohybuZaradenie.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDruhPohybuVyradenie
        '
        Me.BLookUpEditDruhPohybuVyradenie.DajLenPrezeranie = False
        Me.BLookUpEditDruhPohybuVyradenie.EditValueObject = Nothing
        Me.BLookUpEditDruhPohybuVyradenie.EnterIndex = 0
        Me.BLookUpEditDruhPohybuVyradenie.EnterStop = False
        Me.BLookUpEditDruhPohybuVyradenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDruhPohybuVyradenie, "BLookUpEditDruhPohybuVyradenie")
        Me.BLookUpEditDruhPohybuVyradenie.Name = "BLookUpEditDruhPohybuVyradenie"
        Me.BLookUpEditDruhPohybuVyradenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhPohybuVyradenie.NoUpAndDown = True
        Me.BLookUpEditDruhPohybuVyradenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruhPohybuVyradenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDruhPohybuVyradenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhPohybuVyradenie.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetMajetku
        '
        Me.BLookUpEditUcetMajetku.DajLenPrezeranie = False
        Me.BLookUpEditUcetMajetku.EditValueObject = Nothing
        Me.BLookUpEditUcetMajetku.EnterIndex = 0
        Me.BLookUpEditUcetMajetku.EnterStop = False
        Me.BLookUpEditUcetMajetku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetMajetku, "BLookUpEditUcetMajetku")
        Me.BLookUpEditUcetMajetku.Name = "BLookUpEditUcetMajetku"
        Me.BLookUpEditUcetMajetku.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetMajetku.NoUpAndDown = True
        Me.BLookUpEditUcetMajetku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetMajetku.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetMajetku.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetMajetku.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetOpravok
        '
        Me.BLookUpEditUcetOpravok.DajLenPrezeranie = False
        Me.BLookUpEditUcetOpravok.EditValueObject = Nothing
        Me.BLookUpEditUcetOpravok.EnterIndex = 0
        Me.BLookUpEditUcetOpravok.EnterStop = False
        Me.BLookUpEditUcetOpravok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetOpravok, "BLookUpEditUcetOpravok")
        Me.BLookUpEditUcetOpravok.Name = "BLookUpEditUcetOpravok"
        Me.BLookUpEditUcetOpravok.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetOpravok.NoUpAndDown = True
        Me.BLookUpEditUcetOpravok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetOpravok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetOpravok.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetOpravok.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetOdpisov
        '
        Me.BLookUpEditUcetOdpisov.DajLenPrezeranie = False
        Me.BLookUpEditUcetOdpisov.EditValueObject = Nothing
        Me.BLookUpEditUcetOdpisov.EnterIndex = 0
        Me.BLookUpEditUcetOdpisov.EnterStop = False
        Me.BLookUpEditUcetOdpisov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetOdpisov, "BLookUpEditUcetOdpisov")
        Me.BLookUpEditUcetOdpisov.Name = "BLookUpEditUcetOdpisov"
        Me.BLookUpEditUcetOdpisov.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetOdpisov.NoUpAndDown = True
        Me.BLookUpEditUcetOdpisov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetOdpisov.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetOdpisov.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetOdpisov.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDanovaSkupina
        '
        Me.BLookUpEditDanovaSkupina.DajLenPrezeranie = False
        Me.BLookUpEditDanovaSkupina.EditValueObject = Nothing
        Me.BLookUpEditDanovaSkupina.EnterIndex = 0
        Me.BLookUpEditDanovaSkupina.EnterStop = False
        Me.BLookUpEditDanovaSkupina.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDanovaSkupina, "BLookUpEditDanovaSkupina")
        Me.BLookUpEditDanovaSkupina.Name = "BLookUpEditDanovaSkupina"
        Me.BLookUpEditDanovaSkupina.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDanovaSkupina.NoUpAndDown = True
        Me.BLookUpEditDanovaSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDanovaSkupina.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDanovaSkupina.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDanovaSkupina.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUctovnaSkupina
        '
        Me.BLookUpEditUctovnaSkupina.DajLenPrezeranie = False
        Me.BLookUpEditUctovnaSkupina.EditValueObject = Nothing
        Me.BLookUpEditUctovnaSkupina.EnterIndex = 0
        Me.BLookUpEditUctovnaSkupina.EnterStop = False
        Me.BLookUpEditUctovnaSkupina.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUctovnaSkupina, "BLookUpEditUctovnaSkupina")
        Me.BLookUpEditUctovnaSkupina.Name = "BLookUpEditUctovnaSkupina"
        Me.BLookUpEditUctovnaSkupina.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUctovnaSkupina.NoUpAndDown = True
        Me.BLookUpEditUctovnaSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUctovnaSkupina.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUctovnaSkupina.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUctovnaSkupina.VypniTriBodkyTlacitka = False
        '
        'BEnumGridLookUpEditVydavatZaCenu
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditVydavatZaCenu, "BEnumGridLookUpEditVydavatZaCenu")
        Me.BEnumGridLookUpEditVydavatZaCenu.EnterIndex = 0
        Me.BEnumGridLookUpEditVydavatZaCenu.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditVydavatZaCenu.EnterStop = False
        Me.BEnumGridLookUpEditVydavatZaCenu.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditVydavatZaCenu.Name = "BEnumGridLookUpEditVydavatZaCenu"
        Me.BEnumGridLookUpEditVydavatZaCenu.NoUpAndDown = True
        Me.BEnumGridLookUpEditVydavatZaCenu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditVydavatZaCenu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditVydavatZaCenu.Properties.NullText = resources.GetString("BEnumGridLookUpEditVydavatZaCenu.Properties.NullText")
        Me.BEnumGridLookUpEditVydavatZaCenu.StyleController = Me.BLayoutControl1
        '
        'TextEditApiKluc
        '
        resources.ApplyResources(Me.TextEditApiKluc, "TextEditApiKluc")
        Me.TextEditApiKluc.MenuManager = Me.BarManagerEdit
        Me.TextEditApiKluc.Name = "TextEditApiKluc"
        Me.TextEditApiKluc.StyleController = Me.BLayoutControl1
        '
        'SimpleButton1
        '
        resources.ApplyResources(Me.SimpleButton1, "SimpleButton1")
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.StyleController = Me.BLayoutControl1
        '
        'CheckEditPouziDemo
        '
        resources.ApplyResources(Me.CheckEditPouziDemo, "CheckEditPouziDemo")
        Me.CheckEditPouziDemo.MenuManager = Me.BarManagerEdit
        Me.CheckEditPouziDemo.Name = "CheckEditPouziDemo"
        Me.CheckEditPouziDemo.Properties.Caption = resources.GetString("CheckEditPouziDemo.Properties.Caption")
        Me.CheckEditPouziDemo.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(622, 555)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(602, 535)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.BLayoutControlGroup1, Me.BLayoutControlGroupPreprava})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem3, Me.LayoutControlItem4, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.EmptySpaceItem6, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItemZapozicky, Me.EmptySpaceItem5, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.layOOPP, Me.layOOPP1, Me.BLayoutControlItemSkladHotovychVyrobkov, Me.BLayoutControlItemSkladHotovychVolnychVyrobkov, Me.BLayoutControlItemSkladMaterialuASurovin, Me.BLayoutControlItem5, Me.BLayoutControlItemSkladPolotovarov, Me.BLayoutControlItemSkladPripravkov, Me.layViacnasobneSkladovePozicie, Me.layViacSkladovePozicieAlgoritmusVydaj})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(576, 486)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditCislo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(241, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(59, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(241, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(335, 24)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditNeviazany
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(576, 24)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(576, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(59, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditAutomatickyZaviest
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(576, 24)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(576, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BCheckEditRiadenyObjednavkami
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(576, 24)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BImageComboBoxPovolitVydajPodDisp
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 130)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(576, 24)
        Me.LayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(280, 20)
        Me.LayoutControlItem16.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 202)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(576, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BImageComboBoxEditPovolitVydajPodOkstav
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 154)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(576, 24)
        Me.LayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(280, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BImageComboBoxEditPovolitObjOkstav
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 178)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(576, 24)
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(280, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'LayoutControlItemZapozicky
        '
        Me.LayoutControlItemZapozicky.Control = Me.BCheckEditZapozickovy
        resources.ApplyResources(Me.LayoutControlItemZapozicky, "LayoutControlItemZapozicky")
        Me.LayoutControlItemZapozicky.Location = New System.Drawing.Point(0, 260)
        Me.LayoutControlItemZapozicky.Name = "LayoutControlItemZapozicky"
        Me.LayoutControlItemZapozicky.Size = New System.Drawing.Size(576, 24)
        Me.LayoutControlItemZapozicky.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 428)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(576, 58)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditNezavislaDPH
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 212)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(576, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditVyrobny
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 236)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(576, 24)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'layOOPP
        '
        Me.layOOPP.Control = Me.BCheckEditOOPP
        resources.ApplyResources(Me.layOOPP, "layOOPP")
        Me.layOOPP.Location = New System.Drawing.Point(0, 284)
        Me.layOOPP.Name = "layOOPP"
        Me.layOOPP.Size = New System.Drawing.Size(576, 24)
        Me.layOOPP.TextVisible = False
        '
        'layOOPP1
        '
        Me.layOOPP1.Control = Me.BCheckEditNezavislePriemCeny
        resources.ApplyResources(Me.layOOPP1, "layOOPP1")
        Me.layOOPP1.Location = New System.Drawing.Point(0, 308)
        Me.layOOPP1.Name = "layOOPP1"
        Me.layOOPP1.Size = New System.Drawing.Size(576, 24)
        Me.layOOPP1.TextVisible = False
        '
        'BLayoutControlItemSkladHotovychVyrobkov
        '
        Me.BLayoutControlItemSkladHotovychVyrobkov.Control = Me.BCheckEditSkladHotovychVyrobkov
        Me.BLayoutControlItemSkladHotovychVyrobkov.Location = New System.Drawing.Point(0, 332)
        Me.BLayoutControlItemSkladHotovychVyrobkov.Name = "BLayoutControlItemSkladHotovychVyrobkov"
        Me.BLayoutControlItemSkladHotovychVyrobkov.Size = New System.Drawing.Size(172, 24)
        Me.BLayoutControlItemSkladHotovychVyrobkov.TextVisible = False
        '
        'BLayoutControlItemSkladHotovychVolnychVyrobkov
        '
        Me.BLayoutControlItemSkladHotovychVolnychVyrobkov.Control = Me.BCheckEditSkladHotovychVolnychVyrobkov
        Me.BLayoutControlItemSkladHotovychVolnychVyrobkov.Location = New System.Drawing.Point(172, 332)
        Me.BLayoutControlItemSkladHotovychVolnychVyrobkov.Name = "BLayoutControlItemSkladHotovychVolnychVyrobkov"
        Me.BLayoutControlItemSkladHotovychVolnychVyrobkov.Size = New System.Drawing.Size(202, 24)
        Me.BLayoutControlItemSkladHotovychVolnychVyrobkov.TextVisible = False
        '
        'BLayoutControlItemSkladMaterialuASurovin
        '
        Me.BLayoutControlItemSkladMaterialuASurovin.Control = Me.BCheckEditSkladMaterialuASurovin
        Me.BLayoutControlItemSkladMaterialuASurovin.Location = New System.Drawing.Point(374, 332)
        Me.BLayoutControlItemSkladMaterialuASurovin.Name = "BLayoutControlItemSkladMaterialuASurovin"
        Me.BLayoutControlItemSkladMaterialuASurovin.Size = New System.Drawing.Size(202, 24)
        Me.BLayoutControlItemSkladMaterialuASurovin.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditMajetkovySklad
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 356)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(172, 24)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItemSkladPolotovarov
        '
        Me.BLayoutControlItemSkladPolotovarov.Control = Me.BCheckEditSkladPolotovarov
        Me.BLayoutControlItemSkladPolotovarov.Location = New System.Drawing.Point(172, 356)
        Me.BLayoutControlItemSkladPolotovarov.Name = "BLayoutControlItemSkladPolotovarov"
        Me.BLayoutControlItemSkladPolotovarov.Size = New System.Drawing.Size(202, 24)
        Me.BLayoutControlItemSkladPolotovarov.TextVisible = False
        '
        'BLayoutControlItemSkladPripravkov
        '
        Me.BLayoutControlItemSkladPripravkov.Control = Me.BCheckEditSkladPripravkov
        Me.BLayoutControlItemSkladPripravkov.Location = New System.Drawing.Point(374, 356)
        Me.BLayoutControlItemSkladPripravkov.Name = "BLayoutControlItemSkladPripravkov"
        Me.BLayoutControlItemSkladPripravkov.Size = New System.Drawing.Size(202, 24)
        Me.BLayoutControlItemSkladPripravkov.TextVisible = False
        '
        'layViacnasobneSkladovePozicie
        '
        Me.layViacnasobneSkladovePozicie.Control = Me.BCheckEditViacSkladovePozicie
        Me.layViacnasobneSkladovePozicie.Location = New System.Drawing.Point(0, 380)
        Me.layViacnasobneSkladovePozicie.Name = "layViacnasobneSkladovePozicie"
        Me.layViacnasobneSkladovePozicie.Size = New System.Drawing.Size(576, 24)
        Me.layViacnasobneSkladovePozicie.TextVisible = False
        '
        'layViacSkladovePozicieAlgoritmusVydaj
        '
        Me.layViacSkladovePozicieAlgoritmusVydaj.Control = Me.BImageComboBoxEditViacSkladovePozicieAlgoritmusVydaj
        Me.layViacSkladovePozicieAlgoritmusVydaj.Location = New System.Drawing.Point(0, 404)
        Me.layViacSkladovePozicieAlgoritmusVydaj.Name = "layViacSkladovePozicieAlgoritmusVydaj"
        Me.layViacSkladovePozicieAlgoritmusVydaj.Size = New System.Drawing.Size(576, 24)
        resources.ApplyResources(Me.layViacSkladovePozicieAlgoritmusVydaj, "layViacSkladovePozicieAlgoritmusVydaj")
        Me.layViacSkladovePozicieAlgoritmusVydaj.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layViacSkladovePozicieAlgoritmusVydaj.TextSize = New System.Drawing.Size(280, 20)
        Me.layViacSkladovePozicieAlgoritmusVydaj.TextToControlDistance = 5
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem9, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem12, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem8, Me.EmptySpaceItem4, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.EmptySpaceItem9, Me.SimpleLabelItem1, Me.BLayoutControlItem3, Me.SimpleLabelItemNotifikacie, Me.BLCNotifikacie, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.SimpleLabelItemNotifikacie1, Me.BLayoutControlItem4, Me.BLayoutControlItemPredvolenaTovarovaSkupina, Me.BLayoutControlItemPredvolenyTypKarty, Me.layStavyPreTovaroveSkupinyNaEshop, Me.BLayoutControlItemIndividZlavaPolMaxHodnota, Me.BLayoutControlItemZlavaIndividPolPrednost, Me.BEmptySpaceItem1, Me.SimpleLabelItemIndividZlavyNaPol, Me.BEmptySpaceItem3, Me.LayoutControlItemCenyNaDokladeShop, Me.BEmptySpaceItem2, Me.layPredajneCenyOd, Me.layPredajneCenyDo, Me.laySkladCentraly})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(576, 486)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditUcetObst
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(318, 24)
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(162, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditUcetSklad
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 99)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(318, 24)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(162, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditUcetNakl
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 123)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(318, 24)
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(162, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditUcetVynos
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 147)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(318, 24)
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(162, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpEditUcet4
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(328, 147)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(248, 24)
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(61, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLookUpEditUcet3
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(328, 123)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(248, 24)
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(61, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditUcet2
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(328, 99)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(248, 24)
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(61, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditUcet1
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(328, 75)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(248, 24)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(61, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(318, 75)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 96)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(576, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 475)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(576, 11)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BSearchLookUpEditZakazka
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(318, 24)
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(162, 20)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BLookUpEditHS
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(328, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(248, 48)
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(318, 0)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 58)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(576, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(59, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BLookUpEditSkupina
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(318, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(162, 20)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'SimpleLabelItemNotifikacie
        '
        Me.SimpleLabelItemNotifikacie.AppearanceItemCaption.Font = CType(resources.GetObject("SimpleLabelItemNotifikacie.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.SimpleLabelItemNotifikacie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemNotifikacie.Location = New System.Drawing.Point(0, 181)
        Me.SimpleLabelItemNotifikacie.Name = "SimpleLabelItemNotifikacie"
        Me.SimpleLabelItemNotifikacie.Size = New System.Drawing.Size(576, 17)
        resources.ApplyResources(Me.SimpleLabelItemNotifikacie, "SimpleLabelItemNotifikacie")
        Me.SimpleLabelItemNotifikacie.TextSize = New System.Drawing.Size(59, 13)
        '
        'BLCNotifikacie
        '
        Me.BLCNotifikacie.Control = Me.BMemoEditNotifikacie
        Me.BLCNotifikacie.Location = New System.Drawing.Point(0, 198)
        Me.BLCNotifikacie.Name = "BLCNotifikacie"
        Me.BLCNotifikacie.Size = New System.Drawing.Size(576, 55)
        resources.ApplyResources(Me.BLCNotifikacie, "BLCNotifikacie")
        Me.BLCNotifikacie.TextSize = New System.Drawing.Size(59, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 171)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(576, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 253)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(576, 10)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemNotifikacie1
        '
        Me.SimpleLabelItemNotifikacie1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemNotifikacie1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemNotifikacie1.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItemNotifikacie1, "SimpleLabelItemNotifikacie1")
        Me.SimpleLabelItemNotifikacie1.Location = New System.Drawing.Point(0, 263)
        Me.SimpleLabelItemNotifikacie1.Name = "SimpleLabelItemNotifikacie1"
        Me.SimpleLabelItemNotifikacie1.Size = New System.Drawing.Size(576, 17)
        Me.SimpleLabelItemNotifikacie1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemNotifikacie1.TextSize = New System.Drawing.Size(34, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BSearchLookUpEditLinqOrg
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 280)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(576, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(234, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'BLayoutControlItemPredvolenaTovarovaSkupina
        '
        Me.BLayoutControlItemPredvolenaTovarovaSkupina.Control = Me.BLookUpEditPredvolenaTovarovaSkupina
        Me.BLayoutControlItemPredvolenaTovarovaSkupina.Location = New System.Drawing.Point(310, 304)
        Me.BLayoutControlItemPredvolenaTovarovaSkupina.Name = "BLayoutControlItemPredvolenaTovarovaSkupina"
        Me.BLayoutControlItemPredvolenaTovarovaSkupina.Size = New System.Drawing.Size(266, 24)
        resources.ApplyResources(Me.BLayoutControlItemPredvolenaTovarovaSkupina, "BLayoutControlItemPredvolenaTovarovaSkupina")
        Me.BLayoutControlItemPredvolenaTovarovaSkupina.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemPredvolenaTovarovaSkupina.TextSize = New System.Drawing.Size(140, 13)
        Me.BLayoutControlItemPredvolenaTovarovaSkupina.TextToControlDistance = 5
        '
        'BLayoutControlItemPredvolenyTypKarty
        '
        Me.BLayoutControlItemPredvolenyTypKarty.Control = Me.BImageComboBoxEditPredvolenyTypKarty
        Me.BLayoutControlItemPredvolenyTypKarty.Location = New System.Drawing.Point(0, 304)
        Me.BLayoutControlItemPredvolenyTypKarty.Name = "BLayoutControlItemPredvolenyTypKarty"
        Me.BLayoutControlItemPredvolenyTypKarty.Size = New System.Drawing.Size(310, 24)
        resources.ApplyResources(Me.BLayoutControlItemPredvolenyTypKarty, "BLayoutControlItemPredvolenyTypKarty")
        Me.BLayoutControlItemPredvolenyTypKarty.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemPredvolenyTypKarty.TextSize = New System.Drawing.Size(101, 13)
        Me.BLayoutControlItemPredvolenyTypKarty.TextToControlDistance = 5
        '
        'layStavyPreTovaroveSkupinyNaEshop
        '
        Me.layStavyPreTovaroveSkupinyNaEshop.Control = Me.BCheckedComboBoxEditStavyPreTSNaEshop
        Me.layStavyPreTovaroveSkupinyNaEshop.Location = New System.Drawing.Point(0, 328)
        Me.layStavyPreTovaroveSkupinyNaEshop.Name = "layStavyPreTovaroveSkupinyNaEshop"
        Me.layStavyPreTovaroveSkupinyNaEshop.Size = New System.Drawing.Size(576, 24)
        resources.ApplyResources(Me.layStavyPreTovaroveSkupinyNaEshop, "layStavyPreTovaroveSkupinyNaEshop")
        Me.layStavyPreTovaroveSkupinyNaEshop.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layStavyPreTovaroveSkupinyNaEshop.TextSize = New System.Drawing.Size(365, 13)
        Me.layStavyPreTovaroveSkupinyNaEshop.TextToControlDistance = 5
        '
        'BLayoutControlItemIndividZlavaPolMaxHodnota
        '
        Me.BLayoutControlItemIndividZlavaPolMaxHodnota.Control = Me.BCalcEditIndividZlavaNaPolMaxHodnota
        Me.BLayoutControlItemIndividZlavaPolMaxHodnota.Location = New System.Drawing.Point(0, 427)
        Me.BLayoutControlItemIndividZlavaPolMaxHodnota.Name = "BLayoutControlItemIndividZlavaPolMaxHodnota"
        Me.BLayoutControlItemIndividZlavaPolMaxHodnota.Size = New System.Drawing.Size(224, 24)
        resources.ApplyResources(Me.BLayoutControlItemIndividZlavaPolMaxHodnota, "BLayoutControlItemIndividZlavaPolMaxHodnota")
        Me.BLayoutControlItemIndividZlavaPolMaxHodnota.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemIndividZlavaPolMaxHodnota.TextSize = New System.Drawing.Size(93, 13)
        Me.BLayoutControlItemIndividZlavaPolMaxHodnota.TextToControlDistance = 5
        '
        'BLayoutControlItemZlavaIndividPolPrednost
        '
        Me.BLayoutControlItemZlavaIndividPolPrednost.Control = Me.BCheckEditZlavaIndividNaSkladeMaPrednost
        Me.BLayoutControlItemZlavaIndividPolPrednost.Location = New System.Drawing.Point(0, 451)
        Me.BLayoutControlItemZlavaIndividPolPrednost.Name = "BLayoutControlItemZlavaIndividPolPrednost"
        Me.BLayoutControlItemZlavaIndividPolPrednost.Size = New System.Drawing.Size(576, 24)
        Me.BLayoutControlItemZlavaIndividPolPrednost.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 400)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(576, 10)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemIndividZlavyNaPol
        '
        Me.SimpleLabelItemIndividZlavyNaPol.AppearanceItemCaption.Font = CType(resources.GetObject("SimpleLabelItemIndividZlavyNaPol.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.SimpleLabelItemIndividZlavyNaPol.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemIndividZlavyNaPol.Location = New System.Drawing.Point(0, 410)
        Me.SimpleLabelItemIndividZlavyNaPol.Name = "SimpleLabelItemIndividZlavyNaPol"
        Me.SimpleLabelItemIndividZlavyNaPol.Size = New System.Drawing.Size(576, 17)
        resources.ApplyResources(Me.SimpleLabelItemIndividZlavyNaPol, "SimpleLabelItemIndividZlavyNaPol")
        Me.SimpleLabelItemIndividZlavyNaPol.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemIndividZlavyNaPol.TextSize = New System.Drawing.Size(182, 13)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(224, 427)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(352, 24)
        '
        'LayoutControlItemCenyNaDokladeShop
        '
        Me.LayoutControlItemCenyNaDokladeShop.Control = Me.BEnumGridLookUpEditVydavatZaCenu
        resources.ApplyResources(Me.LayoutControlItemCenyNaDokladeShop, "LayoutControlItemCenyNaDokladeShop")
        Me.LayoutControlItemCenyNaDokladeShop.Location = New System.Drawing.Point(0, 352)
        Me.LayoutControlItemCenyNaDokladeShop.Name = "LayoutControlItemCenyNaDokladeShop"
        Me.LayoutControlItemCenyNaDokladeShop.Size = New System.Drawing.Size(310, 24)
        Me.LayoutControlItemCenyNaDokladeShop.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemCenyNaDokladeShop.TextSize = New System.Drawing.Size(104, 13)
        Me.LayoutControlItemCenyNaDokladeShop.TextToControlDistance = 5
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(549, 352)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(27, 24)
        Me.BEmptySpaceItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        '
        'layPredajneCenyOd
        '
        Me.layPredajneCenyOd.Control = Me.BCalcEditPredajneCenyOd
        Me.layPredajneCenyOd.Location = New System.Drawing.Point(310, 352)
        Me.layPredajneCenyOd.Name = "layPredajneCenyOd"
        Me.layPredajneCenyOd.Size = New System.Drawing.Size(155, 24)
        resources.ApplyResources(Me.layPredajneCenyOd, "layPredajneCenyOd")
        Me.layPredajneCenyOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layPredajneCenyOd.TextSize = New System.Drawing.Size(84, 13)
        Me.layPredajneCenyOd.TextToControlDistance = 5
        '
        'layPredajneCenyDo
        '
        Me.layPredajneCenyDo.Control = Me.BCalcEditPredajneCenyDo
        resources.ApplyResources(Me.layPredajneCenyDo, "layPredajneCenyDo")
        Me.layPredajneCenyDo.Location = New System.Drawing.Point(465, 352)
        Me.layPredajneCenyDo.Name = "layPredajneCenyDo"
        Me.layPredajneCenyDo.Size = New System.Drawing.Size(84, 24)
        Me.layPredajneCenyDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layPredajneCenyDo.TextSize = New System.Drawing.Size(12, 13)
        Me.layPredajneCenyDo.TextToControlDistance = 5
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemKod, Me.BLayoutControlItemKod1, Me.layUcet, Me.EmptySpaceItem2, Me.layUcet1, Me.EmptySpaceItem12, Me.layUcet2, Me.layDanovaSkupina, Me.layUctovnaSkupina, Me.EmptySpaceItem13})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(576, 486)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'BLayoutControlItemKod
        '
        Me.BLayoutControlItemKod.Control = Me.BLookUpEditDruhPohybuZaradenie
        resources.ApplyResources(Me.BLayoutControlItemKod, "BLayoutControlItemKod")
        Me.BLayoutControlItemKod.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemKod.Name = "BLayoutControlItemKod"
        Me.BLayoutControlItemKod.Size = New System.Drawing.Size(576, 24)
        Me.BLayoutControlItemKod.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemKod.TextSize = New System.Drawing.Size(190, 20)
        Me.BLayoutControlItemKod.TextToControlDistance = 5
        '
        'BLayoutControlItemKod1
        '
        Me.BLayoutControlItemKod1.Control = Me.BLookUpEditDruhPohybuVyradenie
        resources.ApplyResources(Me.BLayoutControlItemKod1, "BLayoutControlItemKod1")
        Me.BLayoutControlItemKod1.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemKod1.Name = "BLayoutControlItemKod1"
        Me.BLayoutControlItemKod1.Size = New System.Drawing.Size(576, 24)
        Me.BLayoutControlItemKod1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemKod1.TextSize = New System.Drawing.Size(190, 20)
        Me.BLayoutControlItemKod1.TextToControlDistance = 5
        '
        'layUcet
        '
        Me.layUcet.Control = Me.BLookUpEditUcetMajetku
        resources.ApplyResources(Me.layUcet, "layUcet")
        Me.layUcet.Location = New System.Drawing.Point(0, 72)
        Me.layUcet.Name = "layUcet"
        Me.layUcet.Size = New System.Drawing.Size(256, 24)
        Me.layUcet.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layUcet.TextSize = New System.Drawing.Size(70, 20)
        Me.layUcet.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(256, 72)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(320, 72)
        '
        'layUcet1
        '
        Me.layUcet1.Control = Me.BLookUpEditUcetOpravok
        resources.ApplyResources(Me.layUcet1, "layUcet1")
        Me.layUcet1.Location = New System.Drawing.Point(0, 96)
        Me.layUcet1.Name = "layUcet1"
        Me.layUcet1.Size = New System.Drawing.Size(256, 24)
        Me.layUcet1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layUcet1.TextSize = New System.Drawing.Size(70, 20)
        Me.layUcet1.TextToControlDistance = 5
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 144)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(576, 342)
        '
        'layUcet2
        '
        Me.layUcet2.Control = Me.BLookUpEditUcetOdpisov
        resources.ApplyResources(Me.layUcet2, "layUcet2")
        Me.layUcet2.Location = New System.Drawing.Point(0, 120)
        Me.layUcet2.Name = "layUcet2"
        Me.layUcet2.Size = New System.Drawing.Size(256, 24)
        Me.layUcet2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layUcet2.TextSize = New System.Drawing.Size(70, 20)
        Me.layUcet2.TextToControlDistance = 5
        '
        'layDanovaSkupina
        '
        Me.layDanovaSkupina.Control = Me.BLookUpEditDanovaSkupina
        resources.ApplyResources(Me.layDanovaSkupina, "layDanovaSkupina")
        Me.layDanovaSkupina.Location = New System.Drawing.Point(0, 24)
        Me.layDanovaSkupina.Name = "layDanovaSkupina"
        Me.layDanovaSkupina.Size = New System.Drawing.Size(256, 24)
        Me.layDanovaSkupina.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layDanovaSkupina.TextSize = New System.Drawing.Size(70, 20)
        Me.layDanovaSkupina.TextToControlDistance = 5
        '
        'layUctovnaSkupina
        '
        Me.layUctovnaSkupina.Control = Me.BLookUpEditUctovnaSkupina
        resources.ApplyResources(Me.layUctovnaSkupina, "layUctovnaSkupina")
        Me.layUctovnaSkupina.Location = New System.Drawing.Point(266, 24)
        Me.layUctovnaSkupina.Name = "layUctovnaSkupina"
        Me.layUctovnaSkupina.Size = New System.Drawing.Size(310, 24)
        Me.layUctovnaSkupina.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layUctovnaSkupina.TextSize = New System.Drawing.Size(70, 20)
        Me.layUctovnaSkupina.TextToControlDistance = 5
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(256, 24)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlGroupPreprava
        '
        Me.BLayoutControlGroupPreprava.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.BEmptySpaceItem4, Me.BEmptySpaceItem5, Me.BEmptySpaceItem6, Me.BLayoutControlItem6})
        Me.BLayoutControlGroupPreprava.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroupPreprava.Name = "BLayoutControlGroupPreprava"
        Me.BLayoutControlGroupPreprava.Size = New System.Drawing.Size(576, 486)
        resources.ApplyResources(Me.BLayoutControlGroupPreprava, "BLayoutControlGroupPreprava")
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.TextEditApiKluc
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(450, 24)
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(59, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.SimpleButton1
        Me.LayoutControlItem20.Location = New System.Drawing.Point(64, 50)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(386, 26)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.CheckEditPouziDemo
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(450, 24)
        Me.LayoutControlItem21.TextVisible = False
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(450, 0)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(126, 486)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(0, 100)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(450, 386)
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(0, 50)
        Me.BEmptySpaceItem6.MaxSize = New System.Drawing.Size(64, 26)
        Me.BEmptySpaceItem6.MinSize = New System.Drawing.Size(64, 26)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(64, 26)
        Me.BEmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BLabel1
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(450, 26)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BCheckEditSkladCentraly
        '
        Me.BCheckEditSkladCentraly.EnterIndex = 0
        Me.BCheckEditSkladCentraly.EnterStop = False
        Me.BCheckEditSkladCentraly.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSkladCentraly, "BCheckEditSkladCentraly")
        Me.BCheckEditSkladCentraly.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSkladCentraly.Name = "BCheckEditSkladCentraly"
        Me.BCheckEditSkladCentraly.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditSkladCentraly.StyleController = Me.BLayoutControl1
        '
        'laySkladCentraly
        '
        Me.laySkladCentraly.Control = Me.BCheckEditSkladCentraly
        Me.laySkladCentraly.Location = New System.Drawing.Point(0, 376)
        Me.laySkladCentraly.Name = "laySkladCentraly"
        Me.laySkladCentraly.Size = New System.Drawing.Size(576, 24)
        resources.ApplyResources(Me.laySkladCentraly, "laySkladCentraly")
        Me.laySkladCentraly.TextVisible = False
        '
        'EditSklad
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditSklad"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditPredajneCenyDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPredajneCenyOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZlavaIndividNaSkladeMaPrednost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditIndividZlavaNaPolMaxHodnota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditStavyPreTSNaEshop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditViacSkladovePozicieAlgoritmusVydaj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditViacSkladovePozicie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSkladPripravkov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSkladPolotovarov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMajetkovySklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSkladMaterialuASurovin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSkladHotovychVolnychVyrobkov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSkladHotovychVyrobkov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPredvolenyTypKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPredvolenaTovarovaSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqOrg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditNotifikacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyrobny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNezavislaDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRiadenyObjednavkami.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetObst.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAutomatickyZaviest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeviazany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetNakl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetVynos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcet1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcet2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcet3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcet4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZapozickovy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxPovolitVydajPodDisp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPovolitVydajPodOkstav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPovolitObjOkstav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOOPP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNezavislePriemCeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhPohybuZaradenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhPohybuVyradenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetMajetku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetOpravok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetOdpisov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDanovaSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUctovnaSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditVydavatZaCenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditApiKluc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditPouziDemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZapozicky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layOOPP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layOOPP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSkladHotovychVyrobkov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSkladHotovychVolnychVyrobkov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSkladMaterialuASurovin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSkladPolotovarov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSkladPripravkov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layViacnasobneSkladovePozicie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layViacSkladovePozicieAlgoritmusVydaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemNotifikacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCNotifikacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemNotifikacie1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPredvolenaTovarovaSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPredvolenyTypKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layStavyPreTovaroveSkupinyNaEshop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemIndividZlavaPolMaxHodnota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZlavaIndividPolPrednost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemIndividZlavyNaPol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCenyNaDokladeShop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPredajneCenyOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPredajneCenyDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKod1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUcet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUcet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDanovaSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUctovnaSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupPreprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSkladCentraly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySkladCentraly, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
