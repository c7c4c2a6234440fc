Namespace EcoSun.Win.Fenrevel
Partial Class uPanelKatalogDoplUdaje
    Inherits ObneDor.Fw.Win.bXtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControlKatalogDoplUdaje = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditNazov2Jazyk4 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov2Jazyk2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov2Jazyk3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov2Jazyk1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditPomOdpocetZaklad = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditKratenieZakladu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVCPUvazovatAkoPracu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditTolerancia = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditKuponPlatnost = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditZakazRefVratenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKratenieBezZakladu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditPriradeny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckKoeficient = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditPomernyOdpocet = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditKratenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXnoPrevadzka = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCalcEditBodovaHodnota = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditTrvanlivost = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditSkupinova = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKupon = New ObneDor.Fw.Win.bCheckEdit()
        Me.BEditSpotrebnaDanMJ = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BDecimalEditPercentoLiehu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDecimalEditSpotrebnaDan = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditEvidSarze = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSearchLookUpEditXnoSkupinovaKarta = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCheckEditImportXlsPeZmenitPC = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditRezijnaKomponentar = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditOddelenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckEditNieZlavyAkMnozstevna = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditMJPreStitky = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckEditJeJCD = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckedComboBoxEditWebObchody = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckEditWebObchod = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditVyrobca = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BCheckEditPriznak1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditKatalogoveCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BLabelControlCiara2 = New ObneDor.Fw.Win.bLabelControlCiara()
        Me.BLabelControlCiara1 = New ObneDor.Fw.Win.bLabelControlCiara()
        Me.BTextEditJKPOV = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButton4 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditVyziadanaCena = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVyziadaneMnozstvo = New ObneDor.Fw.Win.bCheckEdit()
        Me.bLookUpEditDodavatel = New ObneDor.Fw.Win.bLookUpEditXmn()
        Me.BLookUpEditMnozstevnaZlava = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckEditNieZlavy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditEvidVyrCisla = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditPocetPreStitky = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditVolne_Pole = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItemPriznak1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKupon = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCSkupinovaKarta = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemBodovaHodnota = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKuponPlatnost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTolerancia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNieZlavy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKatCis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVyrobca = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemWebObchod = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemWebObchod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemWebObchody = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemJeJCD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemNieZlavyAkMnozstevna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layRezijna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySarze = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlKoeficientSPD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlPercentoLiehu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlMJPreSpotrebnuDan = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciSkupinova = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTrvanlivost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZakazRefVratenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemVolne_Pole = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCpUvazovatAkoPracu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layNazov2Jazyk1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNazov2Jazyk3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNazov2Jazyk2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNazov2Jazyk4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditSadzbaDSN = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlItemSadzbaDSN = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditNomenklatura = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItemNomenklatura = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BImageComboBoxEditTypPreDSN = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLayoutControlItemTypPreDSN = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlKatalogDoplUdaje, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlKatalogDoplUdaje.SuspendLayout()
        CType(Me.BTextEditNazov2Jazyk4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov2Jazyk2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov2Jazyk3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov2Jazyk1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPomOdpocetZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKratenieZakladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVCPUvazovatAkoPracu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTolerancia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKuponPlatnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKuponPlatnost.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZakazRefVratenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKratenieBezZakladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPriradeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckKoeficient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPomernyOdpocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKratenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditBodovaHodnota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTrvanlivost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSkupinova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKupon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEditSpotrebnaDanMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDecimalEditPercentoLiehu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDecimalEditSpotrebnaDan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditEvidSarze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoSkupinovaKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditImportXlsPeZmenitPC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRezijnaKomponentar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditOddelenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNieZlavyAkMnozstevna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMJPreStitky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditJeJCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditWebObchody.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditWebObchod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPriznak1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKatalogoveCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditJKPOV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyziadanaCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyziadaneMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLookUpEditDodavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMnozstevnaZlava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNieZlavy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditEvidVyrCisla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPocetPreStitky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVolne_Pole.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPriznak1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKupon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCSkupinovaKarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemBodovaHodnota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKuponPlatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTolerancia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNieZlavy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKatCis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemWebObchod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemWebObchod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemWebObchody, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemJeJCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNieZlavyAkMnozstevna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layRezijna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySarze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlKoeficientSPD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlPercentoLiehu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMJPreSpotrebnuDan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSkupinova, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTrvanlivost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZakazRefVratenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVolne_Pole, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCpUvazovatAkoPracu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNazov2Jazyk1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNazov2Jazyk3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNazov2Jazyk2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNazov2Jazyk4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSadzbaDSN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSadzbaDSN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNomenklatura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNomenklatura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypPreDSN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypPreDSN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlKatalogDoplUdaje
        '
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BImageComboBoxEditTypPreDSN)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BTextEditNazov2Jazyk4)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BTextEditNazov2Jazyk2)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BTextEditNazov2Jazyk3)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BTextEditNazov2Jazyk1)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCalcEditPomOdpocetZaklad)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCheckEditKratenieZakladu)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCheckEditVCPUvazovatAkoPracu)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCalcEditTolerancia)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BDateEditKuponPlatnost)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCheckEditZakazRefVratenia)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCheckEditKratenieBezZakladu)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BLookUpEditPriradeny)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCheckKoeficient)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCalcEditPomernyOdpocet)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCheckEditKratenie)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BLookUpEditXnoPrevadzka)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCalcEditBodovaHodnota)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCalcEditTrvanlivost)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCheckEditSkupinova)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCheckEditKupon)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BEditSpotrebnaDanMJ)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BDecimalEditPercentoLiehu)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BDecimalEditSpotrebnaDan)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCheckEditEvidSarze)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BSearchLookUpEditXnoSkupinovaKarta)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCheckEditImportXlsPeZmenitPC)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCheckEditRezijnaKomponentar)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BLookUpEditOddelenie)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCheckEditNieZlavyAkMnozstevna)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BLookUpEditMJPreStitky)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCheckEditJeJCD)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCheckedComboBoxEditWebObchody)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCheckEditWebObchod)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BLookUpEditVyrobca)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCheckEditPriznak1)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BTextEditKatalogoveCislo)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BLabelControlCiara2)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BLabelControlCiara1)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BTextEditJKPOV)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BTextEditNazov3)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BTextEditNazov2)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BSimpleButton4)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCheckEditVyziadanaCena)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCheckEditVyziadaneMnozstvo)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.bLookUpEditDodavatel)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BLookUpEditMnozstevnaZlava)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCheckEditNieZlavy)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BCheckEditEvidVyrCisla)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BTextEditPocetPreStitky)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BTextEditVolne_Pole)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BLookUpEditSadzbaDSN)
        Me.BLayoutControlKatalogDoplUdaje.Controls.Add(Me.BTextEditNomenklatura)
        Me.BLayoutControlKatalogDoplUdaje.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlKatalogDoplUdaje.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemPriznak1, Me.layKupon, Me.BLCSkupinovaKarta, Me.BLayoutControlItemBodovaHodnota, Me.BLayoutControlItemKuponPlatnost, Me.BLayoutControlItemTolerancia})
        Me.BLayoutControlKatalogDoplUdaje.LayoutVersion = "1"
        Me.BLayoutControlKatalogDoplUdaje.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlKatalogDoplUdaje.Name = "BLayoutControlKatalogDoplUdaje"
        Me.BLayoutControlKatalogDoplUdaje.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(985, 417, 504, 436)
        Me.BLayoutControlKatalogDoplUdaje.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlKatalogDoplUdaje.OptionsView.UseSkinIndents = False
        Me.BLayoutControlKatalogDoplUdaje.Root = Me.LayoutControlGroup1
        Me.BLayoutControlKatalogDoplUdaje.Size = New System.Drawing.Size(786, 601)
        Me.BLayoutControlKatalogDoplUdaje.TabIndex = 0
        Me.BLayoutControlKatalogDoplUdaje.Text = "BLayoutControl1"
        Me.BLayoutControlKatalogDoplUdaje.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditNazov2Jazyk4
        '
        Me.BTextEditNazov2Jazyk4.EnterIndex = 0
        Me.BTextEditNazov2Jazyk4.EnterStop = False
        Me.BTextEditNazov2Jazyk4.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov2Jazyk4.Location = New System.Drawing.Point(585, 84)
        Me.BTextEditNazov2Jazyk4.Name = "BTextEditNazov2Jazyk4"
        Me.BTextEditNazov2Jazyk4.NoUpAndDown = True
        Me.BTextEditNazov2Jazyk4.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov2Jazyk4.Size = New System.Drawing.Size(179, 20)
        Me.BTextEditNazov2Jazyk4.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BTextEditNazov2Jazyk4.TabIndex = 78
        '
        'BTextEditNazov2Jazyk2
        '
        Me.BTextEditNazov2Jazyk2.EnterIndex = 0
        Me.BTextEditNazov2Jazyk2.EnterStop = False
        Me.BTextEditNazov2Jazyk2.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov2Jazyk2.Location = New System.Drawing.Point(265, 84)
        Me.BTextEditNazov2Jazyk2.Name = "BTextEditNazov2Jazyk2"
        Me.BTextEditNazov2Jazyk2.NoUpAndDown = True
        Me.BTextEditNazov2Jazyk2.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov2Jazyk2.Size = New System.Drawing.Size(50, 20)
        Me.BTextEditNazov2Jazyk2.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BTextEditNazov2Jazyk2.TabIndex = 77
        '
        'BTextEditNazov2Jazyk3
        '
        Me.BTextEditNazov2Jazyk3.EnterIndex = 0
        Me.BTextEditNazov2Jazyk3.EnterStop = False
        Me.BTextEditNazov2Jazyk3.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov2Jazyk3.Location = New System.Drawing.Point(425, 84)
        Me.BTextEditNazov2Jazyk3.Name = "BTextEditNazov2Jazyk3"
        Me.BTextEditNazov2Jazyk3.NoUpAndDown = True
        Me.BTextEditNazov2Jazyk3.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov2Jazyk3.Size = New System.Drawing.Size(50, 20)
        Me.BTextEditNazov2Jazyk3.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BTextEditNazov2Jazyk3.TabIndex = 76
        '
        'BTextEditNazov2Jazyk1
        '
        Me.BTextEditNazov2Jazyk1.EnterIndex = 0
        Me.BTextEditNazov2Jazyk1.EnterStop = False
        Me.BTextEditNazov2Jazyk1.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov2Jazyk1.Location = New System.Drawing.Point(105, 84)
        Me.BTextEditNazov2Jazyk1.Name = "BTextEditNazov2Jazyk1"
        Me.BTextEditNazov2Jazyk1.NoUpAndDown = True
        Me.BTextEditNazov2Jazyk1.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov2Jazyk1.Size = New System.Drawing.Size(50, 20)
        Me.BTextEditNazov2Jazyk1.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BTextEditNazov2Jazyk1.TabIndex = 75
        '
        'BCalcEditPomOdpocetZaklad
        '
        Me.BCalcEditPomOdpocetZaklad.EnterIndex = 0
        Me.BCalcEditPomOdpocetZaklad.EnterStop = False
        Me.BCalcEditPomOdpocetZaklad.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPomOdpocetZaklad.Location = New System.Drawing.Point(137, 484)
        Me.BCalcEditPomOdpocetZaklad.Name = "BCalcEditPomOdpocetZaklad"
        Me.BCalcEditPomOdpocetZaklad.NemenitDisabledColor = False
        Me.BCalcEditPomOdpocetZaklad.NezobrazovatKalkulacku = True
        Me.BCalcEditPomOdpocetZaklad.NezobrazovatNulu = False
        Me.BCalcEditPomOdpocetZaklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPomOdpocetZaklad.Size = New System.Drawing.Size(66, 20)
        Me.BCalcEditPomOdpocetZaklad.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCalcEditPomOdpocetZaklad.TabIndex = 74
        Me.BCalcEditPomOdpocetZaklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditKratenieZakladu
        '
        Me.BCheckEditKratenieZakladu.EnterIndex = 0
        Me.BCheckEditKratenieZakladu.EnterStop = False
        Me.BCheckEditKratenieZakladu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditKratenieZakladu.Location = New System.Drawing.Point(5, 484)
        Me.BCheckEditKratenieZakladu.Name = "BCheckEditKratenieZakladu"
        Me.BCheckEditKratenieZakladu.Properties.Caption = "% krátenia základu"
        Me.BCheckEditKratenieZakladu.Size = New System.Drawing.Size(122, 20)
        Me.BCheckEditKratenieZakladu.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCheckEditKratenieZakladu.TabIndex = 73
        '
        'BCheckEditVCPUvazovatAkoPracu
        '
        Me.BCheckEditVCPUvazovatAkoPracu.EnterIndex = 0
        Me.BCheckEditVCPUvazovatAkoPracu.EnterStop = False
        Me.BCheckEditVCPUvazovatAkoPracu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVCPUvazovatAkoPracu.Location = New System.Drawing.Point(5, 391)
        Me.BCheckEditVCPUvazovatAkoPracu.Name = "BCheckEditVCPUvazovatAkoPracu"
        Me.BCheckEditVCPUvazovatAkoPracu.Properties.Caption = "V CP uvažovať ako prácu"
        Me.BCheckEditVCPUvazovatAkoPracu.Size = New System.Drawing.Size(759, 20)
        Me.BCheckEditVCPUvazovatAkoPracu.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCheckEditVCPUvazovatAkoPracu.TabIndex = 72
        '
        'BCalcEditTolerancia
        '
        Me.BCalcEditTolerancia.EnterIndex = 0
        Me.BCalcEditTolerancia.EnterStop = False
        Me.BCalcEditTolerancia.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTolerancia.Location = New System.Drawing.Point(82, 488)
        Me.BCalcEditTolerancia.Name = "BCalcEditTolerancia"
        Me.BCalcEditTolerancia.NemenitDisabledColor = False
        Me.BCalcEditTolerancia.NezobrazovatKalkulacku = True
        Me.BCalcEditTolerancia.NezobrazovatNulu = False
        Me.BCalcEditTolerancia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditTolerancia.Size = New System.Drawing.Size(509, 20)
        Me.BCalcEditTolerancia.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCalcEditTolerancia.TabIndex = 71
        Me.BCalcEditTolerancia.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditKuponPlatnost
        '
        Me.BDateEditKuponPlatnost.EditValue = Nothing
        Me.BDateEditKuponPlatnost.EnterIndex = 0
        Me.BDateEditKuponPlatnost.EnterStop = False
        Me.BDateEditKuponPlatnost.HodnotaAutomatickyPamatat = False
        Me.BDateEditKuponPlatnost.Location = New System.Drawing.Point(123, 488)
        Me.BDateEditKuponPlatnost.Name = "BDateEditKuponPlatnost"
        Me.BDateEditKuponPlatnost.NoUpAndDown = True
        Me.BDateEditKuponPlatnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditKuponPlatnost.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditKuponPlatnost.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditKuponPlatnost.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditKuponPlatnost.Size = New System.Drawing.Size(119, 20)
        Me.BDateEditKuponPlatnost.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BDateEditKuponPlatnost.TabIndex = 70
        '
        'BCheckEditZakazRefVratenia
        '
        Me.BCheckEditZakazRefVratenia.EnterIndex = 0
        Me.BCheckEditZakazRefVratenia.EnterStop = False
        Me.BCheckEditZakazRefVratenia.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZakazRefVratenia.Location = New System.Drawing.Point(231, 205)
        Me.BCheckEditZakazRefVratenia.Name = "BCheckEditZakazRefVratenia"
        Me.BCheckEditZakazRefVratenia.Properties.Caption = "Pri vrátení nevyžadovať referenciu"
        Me.BCheckEditZakazRefVratenia.Size = New System.Drawing.Size(191, 20)
        Me.BCheckEditZakazRefVratenia.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCheckEditZakazRefVratenia.TabIndex = 69
        '
        'BCheckEditKratenieBezZakladu
        '
        Me.BCheckEditKratenieBezZakladu.EnterIndex = 0
        Me.BCheckEditKratenieBezZakladu.EnterStop = False
        Me.BCheckEditKratenieBezZakladu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditKratenieBezZakladu.Location = New System.Drawing.Point(213, 454)
        Me.BCheckEditKratenieBezZakladu.Name = "BCheckEditKratenieBezZakladu"
        Me.BCheckEditKratenieBezZakladu.Properties.Caption = "bez krátenia základu"
        Me.BCheckEditKratenieBezZakladu.Size = New System.Drawing.Size(121, 20)
        Me.BCheckEditKratenieBezZakladu.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCheckEditKratenieBezZakladu.TabIndex = 68
        '
        'BLookUpEditPriradeny
        '
        Me.BLookUpEditPriradeny.DajLenPrezeranie = False
        Me.BLookUpEditPriradeny.EditValueObject = Nothing
        Me.BLookUpEditPriradeny.EnterIndex = 0
        Me.BLookUpEditPriradeny.EnterStop = False
        Me.BLookUpEditPriradeny.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditPriradeny.Location = New System.Drawing.Point(329, 340)
        Me.BLookUpEditPriradeny.Name = "BLookUpEditPriradeny"
        Me.BLookUpEditPriradeny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPriradeny.NoUpAndDown = True
        Me.BLookUpEditPriradeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditPriradeny.Size = New System.Drawing.Size(435, 20)
        Me.BLookUpEditPriradeny.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BLookUpEditPriradeny.TabIndex = 67
        Me.BLookUpEditPriradeny.VypniTriBodkyTlacitka = False
        '
        'BCheckKoeficient
        '
        Me.BCheckKoeficient.EnterIndex = 0
        Me.BCheckKoeficient.EnterStop = False
        Me.BCheckKoeficient.HodnotaAutomatickyPamatat = False
        Me.BCheckKoeficient.Location = New System.Drawing.Point(5, 514)
        Me.BCheckKoeficient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCheckKoeficient.Name = "BCheckKoeficient"
        Me.BCheckKoeficient.Properties.Caption = "Koeficient"
        Me.BCheckKoeficient.Size = New System.Drawing.Size(329, 20)
        Me.BCheckKoeficient.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCheckKoeficient.TabIndex = 66
        '
        'BCalcEditPomernyOdpocet
        '
        Me.BCalcEditPomernyOdpocet.EnterIndex = 0
        Me.BCalcEditPomernyOdpocet.EnterStop = False
        Me.BCalcEditPomernyOdpocet.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPomernyOdpocet.Location = New System.Drawing.Point(137, 454)
        Me.BCalcEditPomernyOdpocet.Name = "BCalcEditPomernyOdpocet"
        Me.BCalcEditPomernyOdpocet.NemenitDisabledColor = False
        Me.BCalcEditPomernyOdpocet.NezobrazovatKalkulacku = True
        Me.BCalcEditPomernyOdpocet.NezobrazovatNulu = False
        Me.BCalcEditPomernyOdpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BCalcEditPomernyOdpocet.Size = New System.Drawing.Size(66, 20)
        Me.BCalcEditPomernyOdpocet.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCalcEditPomernyOdpocet.TabIndex = 65
        Me.BCalcEditPomernyOdpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditKratenie
        '
        Me.BCheckEditKratenie.EnterIndex = 0
        Me.BCheckEditKratenie.EnterStop = False
        Me.BCheckEditKratenie.HodnotaAutomatickyPamatat = True
        Me.BCheckEditKratenie.Location = New System.Drawing.Point(5, 454)
        Me.BCheckEditKratenie.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCheckEditKratenie.Name = "BCheckEditKratenie"
        Me.BCheckEditKratenie.Properties.Caption = "% krátenia"
        Me.BCheckEditKratenie.Size = New System.Drawing.Size(122, 20)
        Me.BCheckEditKratenie.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCheckEditKratenie.TabIndex = 64
        '
        'BLookUpEditXnoPrevadzka
        '
        Me.BLookUpEditXnoPrevadzka.DajLenPrezeranie = False
        Me.BLookUpEditXnoPrevadzka.DetailMember = Nothing
        Me.BLookUpEditXnoPrevadzka.EditValueObject = Nothing
        Me.BLookUpEditXnoPrevadzka.EnterIndex = 0
        Me.BLookUpEditXnoPrevadzka.EnterStop = False
        Me.BLookUpEditXnoPrevadzka.Funkcie = Nothing
        Me.BLookUpEditXnoPrevadzka.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoPrevadzka.Location = New System.Drawing.Point(219, 33)
        Me.BLookUpEditXnoPrevadzka.Name = "BLookUpEditXnoPrevadzka"
        Me.BLookUpEditXnoPrevadzka.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPrevadzka.NoUpAndDown = True
        Me.BLookUpEditXnoPrevadzka.ParentObject = Nothing
        Me.BLookUpEditXnoPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoPrevadzka.Size = New System.Drawing.Size(50, 20)
        Me.BLookUpEditXnoPrevadzka.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BLookUpEditXnoPrevadzka.TabIndex = 62
        Me.BLookUpEditXnoPrevadzka.VypniEditTlacitka = False
        Me.BLookUpEditXnoPrevadzka.VypniGridTlacitko = False
        Me.BLookUpEditXnoPrevadzka.VypniNovy = False
        Me.BLookUpEditXnoPrevadzka.VypniTriBodkyTlacitka = False
        '
        'BCalcEditBodovaHodnota
        '
        Me.BCalcEditBodovaHodnota.EnterIndex = 0
        Me.BCalcEditBodovaHodnota.EnterStop = False
        Me.BCalcEditBodovaHodnota.HodnotaAutomatickyPamatat = False
        Me.BCalcEditBodovaHodnota.Location = New System.Drawing.Point(712, 261)
        Me.BCalcEditBodovaHodnota.Name = "BCalcEditBodovaHodnota"
        Me.BCalcEditBodovaHodnota.NemenitDisabledColor = False
        Me.BCalcEditBodovaHodnota.NezobrazovatKalkulacku = True
        Me.BCalcEditBodovaHodnota.NezobrazovatNulu = False
        Me.BCalcEditBodovaHodnota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditBodovaHodnota.Size = New System.Drawing.Size(51, 20)
        Me.BCalcEditBodovaHodnota.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCalcEditBodovaHodnota.TabIndex = 61
        Me.BCalcEditBodovaHodnota.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditTrvanlivost
        '
        Me.BCalcEditTrvanlivost.EnterIndex = 0
        Me.BCalcEditTrvanlivost.EnterStop = False
        Me.BCalcEditTrvanlivost.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTrvanlivost.Location = New System.Drawing.Point(219, 57)
        Me.BCalcEditTrvanlivost.Name = "BCalcEditTrvanlivost"
        Me.BCalcEditTrvanlivost.NemenitDisabledColor = False
        Me.BCalcEditTrvanlivost.NezobrazovatKalkulacku = True
        Me.BCalcEditTrvanlivost.NezobrazovatNulu = False
        Me.BCalcEditTrvanlivost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditTrvanlivost.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditTrvanlivost.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCalcEditTrvanlivost.TabIndex = 60
        Me.BCalcEditTrvanlivost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditSkupinova
        '
        Me.BCheckEditSkupinova.EnterIndex = 0
        Me.BCheckEditSkupinova.EnterStop = False
        Me.BCheckEditSkupinova.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSkupinova.Location = New System.Drawing.Point(442, 205)
        Me.BCheckEditSkupinova.Name = "BCheckEditSkupinova"
        Me.BCheckEditSkupinova.Properties.Caption = "Skupinová karta"
        Me.BCheckEditSkupinova.Size = New System.Drawing.Size(100, 20)
        Me.BCheckEditSkupinova.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCheckEditSkupinova.TabIndex = 59
        '
        'BCheckEditKupon
        '
        Me.BCheckEditKupon.EnterIndex = 0
        Me.BCheckEditKupon.EnterStop = False
        Me.BCheckEditKupon.HodnotaAutomatickyPamatat = False
        Me.BCheckEditKupon.Location = New System.Drawing.Point(497, 264)
        Me.BCheckEditKupon.Name = "BCheckEditKupon"
        Me.BCheckEditKupon.Properties.Caption = "Kupón"
        Me.BCheckEditKupon.Size = New System.Drawing.Size(128, 20)
        Me.BCheckEditKupon.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCheckEditKupon.TabIndex = 58
        '
        'BEditSpotrebnaDanMJ
        '
        Me.BEditSpotrebnaDanMJ.DajLenPrezeranie = False
        Me.BEditSpotrebnaDanMJ.EditValueObject = Nothing
        Me.BEditSpotrebnaDanMJ.EnterIndex = 0
        Me.BEditSpotrebnaDanMJ.EnterStop = False
        Me.BEditSpotrebnaDanMJ.HodnotaAutomatickyPamatat = False
        Me.BEditSpotrebnaDanMJ.Location = New System.Drawing.Point(416, 33)
        Me.BEditSpotrebnaDanMJ.Name = "BEditSpotrebnaDanMJ"
        Me.BEditSpotrebnaDanMJ.NoCriteriaAutoHodnota = False
        Me.BEditSpotrebnaDanMJ.NoUpAndDown = True
        Me.BEditSpotrebnaDanMJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BEditSpotrebnaDanMJ.Size = New System.Drawing.Size(348, 20)
        Me.BEditSpotrebnaDanMJ.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BEditSpotrebnaDanMJ.TabIndex = 57
        Me.BEditSpotrebnaDanMJ.VypniTriBodkyTlacitka = False
        '
        'BDecimalEditPercentoLiehu
        '
        Me.BDecimalEditPercentoLiehu.EnterIndex = 0
        Me.BDecimalEditPercentoLiehu.EnterStop = False
        Me.BDecimalEditPercentoLiehu.HodnotaAutomatickyPamatat = False
        Me.BDecimalEditPercentoLiehu.Location = New System.Drawing.Point(356, 57)
        Me.BDecimalEditPercentoLiehu.Name = "BDecimalEditPercentoLiehu"
        Me.BDecimalEditPercentoLiehu.NemenitDisabledColor = False
        Me.BDecimalEditPercentoLiehu.NezobrazovatKalkulacku = True
        Me.BDecimalEditPercentoLiehu.NezobrazovatNulu = False
        Me.BDecimalEditPercentoLiehu.Size = New System.Drawing.Size(50, 20)
        Me.BDecimalEditPercentoLiehu.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BDecimalEditPercentoLiehu.TabIndex = 56
        Me.BDecimalEditPercentoLiehu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDecimalEditSpotrebnaDan
        '
        Me.BDecimalEditSpotrebnaDan.EnterIndex = 0
        Me.BDecimalEditSpotrebnaDan.EnterStop = False
        Me.BDecimalEditSpotrebnaDan.HodnotaAutomatickyPamatat = False
        Me.BDecimalEditSpotrebnaDan.Location = New System.Drawing.Point(356, 33)
        Me.BDecimalEditSpotrebnaDan.Name = "BDecimalEditSpotrebnaDan"
        Me.BDecimalEditSpotrebnaDan.NemenitDisabledColor = False
        Me.BDecimalEditSpotrebnaDan.NezobrazovatKalkulacku = True
        Me.BDecimalEditSpotrebnaDan.NezobrazovatNulu = False
        Me.BDecimalEditSpotrebnaDan.Size = New System.Drawing.Size(50, 20)
        Me.BDecimalEditSpotrebnaDan.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BDecimalEditSpotrebnaDan.TabIndex = 55
        Me.BDecimalEditSpotrebnaDan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditEvidSarze
        '
        Me.BCheckEditEvidSarze.EnterIndex = 0
        Me.BCheckEditEvidSarze.EnterMoveNextControl = True
        Me.BCheckEditEvidSarze.EnterStop = False
        Me.BCheckEditEvidSarze.HodnotaAutomatickyPamatat = False
        Me.BCheckEditEvidSarze.Location = New System.Drawing.Point(147, 286)
        Me.BCheckEditEvidSarze.Name = "BCheckEditEvidSarze"
        Me.BCheckEditEvidSarze.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditEvidSarze.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditEvidSarze.Properties.Caption = "Evidovať šarže / exspirácie"
        Me.BCheckEditEvidSarze.Size = New System.Drawing.Size(153, 20)
        Me.BCheckEditEvidSarze.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCheckEditEvidSarze.TabIndex = 54
        '
        'BSearchLookUpEditXnoSkupinovaKarta
        '
        Me.BSearchLookUpEditXnoSkupinovaKarta.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoSkupinovaKarta.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoSkupinovaKarta.DetailMember = Nothing
        Me.BSearchLookUpEditXnoSkupinovaKarta.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoSkupinovaKarta.EnterIndex = 0
        Me.BSearchLookUpEditXnoSkupinovaKarta.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoSkupinovaKarta.EnterStop = False
        Me.BSearchLookUpEditXnoSkupinovaKarta.Funkcie = Nothing
        Me.BSearchLookUpEditXnoSkupinovaKarta.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoSkupinovaKarta.Location = New System.Drawing.Point(327, 214)
        Me.BSearchLookUpEditXnoSkupinovaKarta.Name = "BSearchLookUpEditXnoSkupinovaKarta"
        Me.BSearchLookUpEditXnoSkupinovaKarta.NoUpAndDown = True
        Me.BSearchLookUpEditXnoSkupinovaKarta.OknoZVonka = False
        Me.BSearchLookUpEditXnoSkupinovaKarta.ParentObject = Nothing
        Me.BSearchLookUpEditXnoSkupinovaKarta.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoSkupinovaKarta.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoSkupinovaKarta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoSkupinovaKarta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoSkupinovaKarta.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoSkupinovaKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoSkupinovaKarta.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoSkupinovaKarta.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoSkupinovaKarta.Size = New System.Drawing.Size(50, 20)
        Me.BSearchLookUpEditXnoSkupinovaKarta.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BSearchLookUpEditXnoSkupinovaKarta.TabIndex = 53
        Me.BSearchLookUpEditXnoSkupinovaKarta.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoSkupinovaKarta.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoSkupinovaKarta.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BCheckEditImportXlsPeZmenitPC
        '
        Me.BCheckEditImportXlsPeZmenitPC.EnterIndex = 0
        Me.BCheckEditImportXlsPeZmenitPC.EnterMoveNextControl = True
        Me.BCheckEditImportXlsPeZmenitPC.EnterStop = False
        Me.BCheckEditImportXlsPeZmenitPC.HodnotaAutomatickyPamatat = False
        Me.BCheckEditImportXlsPeZmenitPC.Location = New System.Drawing.Point(5, 364)
        Me.BCheckEditImportXlsPeZmenitPC.Name = "BCheckEditImportXlsPeZmenitPC"
        Me.BCheckEditImportXlsPeZmenitPC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditImportXlsPeZmenitPC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditImportXlsPeZmenitPC.Properties.Caption = "Pri XLS importe položiek na doklad PE zmeniť podľa nastavených prirážok predajné " &
    "ceny (platí pre cenové hladiny počítané z nákupnej ceny)"
        Me.BCheckEditImportXlsPeZmenitPC.Size = New System.Drawing.Size(759, 20)
        Me.BCheckEditImportXlsPeZmenitPC.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCheckEditImportXlsPeZmenitPC.TabIndex = 52
        '
        'BCheckEditRezijnaKomponentar
        '
        Me.BCheckEditRezijnaKomponentar.EnterIndex = 0
        Me.BCheckEditRezijnaKomponentar.EnterStop = False
        Me.BCheckEditRezijnaKomponentar.HodnotaAutomatickyPamatat = False
        Me.BCheckEditRezijnaKomponentar.Location = New System.Drawing.Point(5, 340)
        Me.BCheckEditRezijnaKomponentar.Name = "BCheckEditRezijnaKomponentar"
        Me.BCheckEditRezijnaKomponentar.Properties.Caption = "Karta sa na komponentári správa ako réžijná"
        Me.BCheckEditRezijnaKomponentar.Size = New System.Drawing.Size(237, 20)
        Me.BCheckEditRezijnaKomponentar.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCheckEditRezijnaKomponentar.TabIndex = 47
        '
        'BLookUpEditOddelenie
        '
        Me.BLookUpEditOddelenie.DajLenPrezeranie = False
        Me.BLookUpEditOddelenie.DetailMember = Nothing
        Me.BLookUpEditOddelenie.EditValueObject = Nothing
        Me.BLookUpEditOddelenie.EnterIndex = 0
        Me.BLookUpEditOddelenie.EnterMoveNextControl = True
        Me.BLookUpEditOddelenie.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditOddelenie.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditOddelenie.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditOddelenie.Location = New System.Drawing.Point(356, 9)
        Me.BLookUpEditOddelenie.Name = "BLookUpEditOddelenie"
        Me.BLookUpEditOddelenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditOddelenie.NoUpAndDown = True
        Me.BLookUpEditOddelenie.ParentObject = Nothing
        Me.BLookUpEditOddelenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditOddelenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditOddelenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditOddelenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditOddelenie.Properties.NullText = "-"
        Me.BLookUpEditOddelenie.Size = New System.Drawing.Size(408, 20)
        Me.BLookUpEditOddelenie.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BLookUpEditOddelenie.TabIndex = 51
        Me.BLookUpEditOddelenie.VypniEditTlacitka = True
        Me.BLookUpEditOddelenie.VypniGridTlacitko = False
        Me.BLookUpEditOddelenie.VypniNovy = False
        Me.BLookUpEditOddelenie.VypniTriBodkyTlacitka = False
        '
        'BCheckEditNieZlavyAkMnozstevna
        '
        Me.BCheckEditNieZlavyAkMnozstevna.EnterIndex = 0
        Me.BCheckEditNieZlavyAkMnozstevna.EnterStop = False
        Me.BCheckEditNieZlavyAkMnozstevna.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNieZlavyAkMnozstevna.Location = New System.Drawing.Point(5, 205)
        Me.BCheckEditNieZlavyAkMnozstevna.Name = "BCheckEditNieZlavyAkMnozstevna"
        Me.BCheckEditNieZlavyAkMnozstevna.Properties.Caption = "Neuplatňovať zľavy ak je množstevná"
        Me.BCheckEditNieZlavyAkMnozstevna.Size = New System.Drawing.Size(206, 20)
        Me.BCheckEditNieZlavyAkMnozstevna.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCheckEditNieZlavyAkMnozstevna.TabIndex = 50
        '
        'BLookUpEditMJPreStitky
        '
        Me.BLookUpEditMJPreStitky.DajLenPrezeranie = False
        Me.BLookUpEditMJPreStitky.DetailMember = Nothing
        Me.BLookUpEditMJPreStitky.EditValue = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.BLookUpEditMJPreStitky.EditValueObject = Nothing
        Me.BLookUpEditMJPreStitky.EnterIndex = 0
        Me.BLookUpEditMJPreStitky.EnterMoveNextControl = True
        Me.BLookUpEditMJPreStitky.EnterStop = False
        Me.BLookUpEditMJPreStitky.Funkcie = Nothing
        Me.BLookUpEditMJPreStitky.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditMJPreStitky.Location = New System.Drawing.Point(229, 252)
        Me.BLookUpEditMJPreStitky.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BLookUpEditMJPreStitky.Name = "BLookUpEditMJPreStitky"
        Me.BLookUpEditMJPreStitky.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMJPreStitky.NoUpAndDown = True
        Me.BLookUpEditMJPreStitky.ParentObject = Nothing
        Me.BLookUpEditMJPreStitky.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditMJPreStitky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditMJPreStitky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditMJPreStitky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditMJPreStitky.Properties.ImmediatePopup = True
        Me.BLookUpEditMJPreStitky.Properties.NullText = "-"
        Me.BLookUpEditMJPreStitky.Size = New System.Drawing.Size(50, 20)
        Me.BLookUpEditMJPreStitky.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BLookUpEditMJPreStitky.TabIndex = 49
        Me.BLookUpEditMJPreStitky.VypniEditTlacitka = True
        Me.BLookUpEditMJPreStitky.VypniGridTlacitko = False
        Me.BLookUpEditMJPreStitky.VypniNovy = False
        Me.BLookUpEditMJPreStitky.VypniTriBodkyTlacitka = False
        '
        'BCheckEditJeJCD
        '
        Me.BCheckEditJeJCD.EnterIndex = 0
        Me.BCheckEditJeJCD.EnterStop = False
        Me.BCheckEditJeJCD.HodnotaAutomatickyPamatat = False
        Me.BCheckEditJeJCD.Location = New System.Drawing.Point(5, 310)
        Me.BCheckEditJeJCD.Name = "BCheckEditJeJCD"
        Me.BCheckEditJeJCD.Properties.Caption = "Položka predstavuje JCD"
        Me.BCheckEditJeJCD.Size = New System.Drawing.Size(142, 20)
        Me.BCheckEditJeJCD.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCheckEditJeJCD.TabIndex = 48
        '
        'BCheckedComboBoxEditWebObchody
        '
        Me.BCheckedComboBoxEditWebObchody.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditWebObchody.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditWebObchody.Location = New System.Drawing.Point(519, 181)
        Me.BCheckedComboBoxEditWebObchody.Name = "BCheckedComboBoxEditWebObchody"
        Me.BCheckedComboBoxEditWebObchody.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditWebObchody.NoUpAndDown = False
        Me.BCheckedComboBoxEditWebObchody.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditWebObchody.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditWebObchody.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditWebObchody.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditWebObchody.Size = New System.Drawing.Size(245, 20)
        Me.BCheckedComboBoxEditWebObchody.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCheckedComboBoxEditWebObchody.TabIndex = 47
        '
        'BCheckEditWebObchod
        '
        Me.BCheckEditWebObchod.EnterIndex = 0
        Me.BCheckEditWebObchod.EnterStop = False
        Me.BCheckEditWebObchod.HodnotaAutomatickyPamatat = False
        Me.BCheckEditWebObchod.Location = New System.Drawing.Point(442, 157)
        Me.BCheckEditWebObchod.Name = "BCheckEditWebObchod"
        Me.BCheckEditWebObchod.Properties.Caption = "Webový obchod"
        Me.BCheckEditWebObchod.Size = New System.Drawing.Size(322, 20)
        Me.BCheckEditWebObchod.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCheckEditWebObchod.TabIndex = 46
        '
        'BLookUpEditVyrobca
        '
        Me.BLookUpEditVyrobca.CriteriaIgnorovat = False
        Me.BLookUpEditVyrobca.DajLenPrezeranie = False
        Me.BLookUpEditVyrobca.DetailMember = Nothing
        Me.BLookUpEditVyrobca.EditValueObject = Nothing
        Me.BLookUpEditVyrobca.EnterIndex = 0
        Me.BLookUpEditVyrobca.EnterMoveNextControl = True
        Me.BLookUpEditVyrobca.EnterStop = False
        Me.BLookUpEditVyrobca.Funkcie = Nothing
        Me.BLookUpEditVyrobca.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditVyrobca.LinqIFSource = Nothing
        Me.BLookUpEditVyrobca.Location = New System.Drawing.Point(82, 57)
        Me.BLookUpEditVyrobca.Name = "BLookUpEditVyrobca"
        Me.BLookUpEditVyrobca.NoUpAndDown = True
        Me.BLookUpEditVyrobca.OknoZVonka = False
        Me.BLookUpEditVyrobca.ParentObject = Nothing
        Me.BLookUpEditVyrobca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditVyrobca.Properties.NullText = "-"
        Me.BLookUpEditVyrobca.Size = New System.Drawing.Size(50, 20)
        Me.BLookUpEditVyrobca.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BLookUpEditVyrobca.TabIndex = 45
        Me.BLookUpEditVyrobca.View = Nothing
        Me.BLookUpEditVyrobca.VypniEditTlacitka = False
        Me.BLookUpEditVyrobca.VypniTriBodkyTlacitka = False
        Me.BLookUpEditVyrobca.ZapniPictureButtons = False
        '
        'BCheckEditPriznak1
        '
        Me.BCheckEditPriznak1.EnterIndex = 0
        Me.BCheckEditPriznak1.EnterStop = False
        Me.BCheckEditPriznak1.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPriznak1.Location = New System.Drawing.Point(5, 286)
        Me.BCheckEditPriznak1.Name = "BCheckEditPriznak1"
        Me.BCheckEditPriznak1.Properties.Caption = ""
        Me.BCheckEditPriznak1.Size = New System.Drawing.Size(19, 20)
        Me.BCheckEditPriznak1.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCheckEditPriznak1.TabIndex = 44
        '
        'BTextEditKatalogoveCislo
        '
        Me.BTextEditKatalogoveCislo.EnterIndex = 0
        Me.BTextEditKatalogoveCislo.EnterStop = False
        Me.BTextEditKatalogoveCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditKatalogoveCislo.Location = New System.Drawing.Point(82, 9)
        Me.BTextEditKatalogoveCislo.Name = "BTextEditKatalogoveCislo"
        Me.BTextEditKatalogoveCislo.NoUpAndDown = True
        Me.BTextEditKatalogoveCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditKatalogoveCislo.Size = New System.Drawing.Size(50, 20)
        Me.BTextEditKatalogoveCislo.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BTextEditKatalogoveCislo.TabIndex = 42
        '
        'BLabelControlCiara2
        '
        Me.BLabelControlCiara2.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.BLabelControlCiara2.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BLabelControlCiara2.Appearance.Options.UseForeColor = True
        Me.BLabelControlCiara2.Appearance.Options.UseImageAlign = True
        Me.BLabelControlCiara2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BLabelControlCiara2.FlatStyle = True
        Me.BLabelControlCiara2.FontAutoSize = False
        Me.BLabelControlCiara2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BLabelControlCiara2.LineColor = System.Drawing.Color.Silver
        Me.BLabelControlCiara2.LineVisible = True
        Me.BLabelControlCiara2.Location = New System.Drawing.Point(0, 232)
        Me.BLabelControlCiara2.Name = "BLabelControlCiara2"
        Me.BLabelControlCiara2.Size = New System.Drawing.Size(769, 13)
        Me.BLabelControlCiara2.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BLabelControlCiara2.TabIndex = 41
        '
        'BLabelControlCiara1
        '
        Me.BLabelControlCiara1.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.BLabelControlCiara1.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BLabelControlCiara1.Appearance.Options.UseForeColor = True
        Me.BLabelControlCiara1.Appearance.Options.UseImageAlign = True
        Me.BLabelControlCiara1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BLabelControlCiara1.FlatStyle = True
        Me.BLabelControlCiara1.FontAutoSize = False
        Me.BLabelControlCiara1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BLabelControlCiara1.LineColor = System.Drawing.Color.Silver
        Me.BLabelControlCiara1.LineVisible = True
        Me.BLabelControlCiara1.Location = New System.Drawing.Point(0, 114)
        Me.BLabelControlCiara1.Name = "BLabelControlCiara1"
        Me.BLabelControlCiara1.Size = New System.Drawing.Size(769, 13)
        Me.BLabelControlCiara1.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BLabelControlCiara1.TabIndex = 40
        '
        'BTextEditJKPOV
        '
        Me.BTextEditJKPOV.EnterIndex = 0
        Me.BTextEditJKPOV.EnterStop = False
        Me.BTextEditJKPOV.HodnotaAutomatickyPamatat = False
        Me.BTextEditJKPOV.Location = New System.Drawing.Point(219, 9)
        Me.BTextEditJKPOV.Name = "BTextEditJKPOV"
        Me.BTextEditJKPOV.NoUpAndDown = True
        Me.BTextEditJKPOV.ReadOnlyKeepNormalColors = True
        Me.BTextEditJKPOV.Size = New System.Drawing.Size(50, 20)
        Me.BTextEditJKPOV.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BTextEditJKPOV.TabIndex = 39
        '
        'BTextEditNazov3
        '
        Me.BTextEditNazov3.EnterIndex = 0
        Me.BTextEditNazov3.EnterStop = False
        Me.BTextEditNazov3.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov3.Location = New System.Drawing.Point(82, -15)
        Me.BTextEditNazov3.Name = "BTextEditNazov3"
        Me.BTextEditNazov3.NoUpAndDown = True
        Me.BTextEditNazov3.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov3.Size = New System.Drawing.Size(682, 20)
        Me.BTextEditNazov3.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BTextEditNazov3.TabIndex = 38
        '
        'BTextEditNazov2
        '
        Me.BTextEditNazov2.EnterIndex = 0
        Me.BTextEditNazov2.EnterStop = False
        Me.BTextEditNazov2.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov2.Location = New System.Drawing.Point(82, -39)
        Me.BTextEditNazov2.Name = "BTextEditNazov2"
        Me.BTextEditNazov2.NoUpAndDown = True
        Me.BTextEditNazov2.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov2.Size = New System.Drawing.Size(682, 20)
        Me.BTextEditNazov2.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BTextEditNazov2.TabIndex = 37
        '
        'BSimpleButton4
        '
        Me.BSimpleButton4.EnterIndex = 0
        Me.BSimpleButton4.EnterMoveNextControl = False
        Me.BSimpleButton4.EnterStop = False
        Me.BSimpleButton4.Location = New System.Drawing.Point(344, 454)
        Me.BSimpleButton4.Name = "BSimpleButton4"
        Me.BSimpleButton4.PaintDisabledAsEnabled = False
        Me.BSimpleButton4.Size = New System.Drawing.Size(420, 22)
        Me.BSimpleButton4.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BSimpleButton4.TabIndex = 36
        Me.BSimpleButton4.Text = "Obrázky"
        '
        'BCheckEditVyziadanaCena
        '
        Me.BCheckEditVyziadanaCena.EnterIndex = 0
        Me.BCheckEditVyziadanaCena.EnterMoveNextControl = True
        Me.BCheckEditVyziadanaCena.EnterStop = False
        Me.BCheckEditVyziadanaCena.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVyziadanaCena.Location = New System.Drawing.Point(231, 157)
        Me.BCheckEditVyziadanaCena.Name = "BCheckEditVyziadanaCena"
        Me.BCheckEditVyziadanaCena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditVyziadanaCena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVyziadanaCena.Properties.Caption = "Vyžiadať cenu"
        Me.BCheckEditVyziadanaCena.Size = New System.Drawing.Size(191, 20)
        Me.BCheckEditVyziadanaCena.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCheckEditVyziadanaCena.TabIndex = 33
        '
        'BCheckEditVyziadaneMnozstvo
        '
        Me.BCheckEditVyziadaneMnozstvo.EnterIndex = 0
        Me.BCheckEditVyziadaneMnozstvo.EnterMoveNextControl = True
        Me.BCheckEditVyziadaneMnozstvo.EnterStop = False
        Me.BCheckEditVyziadaneMnozstvo.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVyziadaneMnozstvo.Location = New System.Drawing.Point(231, 181)
        Me.BCheckEditVyziadaneMnozstvo.Name = "BCheckEditVyziadaneMnozstvo"
        Me.BCheckEditVyziadaneMnozstvo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditVyziadaneMnozstvo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVyziadaneMnozstvo.Properties.Caption = "Vyžiadať množstvo"
        Me.BCheckEditVyziadaneMnozstvo.Size = New System.Drawing.Size(191, 20)
        Me.BCheckEditVyziadaneMnozstvo.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCheckEditVyziadaneMnozstvo.TabIndex = 32
        '
        'bLookUpEditDodavatel
        '
        Me.bLookUpEditDodavatel.DajLenPrezeranie = False
        Me.bLookUpEditDodavatel.EditValue = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.bLookUpEditDodavatel.EditValueObject = Nothing
        Me.bLookUpEditDodavatel.EnterIndex = 0
        Me.bLookUpEditDodavatel.EnterMoveNextControl = True
        Me.bLookUpEditDodavatel.EnterStop = False
        Me.bLookUpEditDodavatel.HodnotaAutomatickyPamatat = False
        Me.bLookUpEditDodavatel.Location = New System.Drawing.Point(82, 33)
        Me.bLookUpEditDodavatel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.bLookUpEditDodavatel.Name = "bLookUpEditDodavatel"
        Me.bLookUpEditDodavatel.NoCriteriaAutoHodnota = False
        Me.bLookUpEditDodavatel.NoUpAndDown = True
        Me.bLookUpEditDodavatel.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bLookUpEditDodavatel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bLookUpEditDodavatel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bLookUpEditDodavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bLookUpEditDodavatel.Properties.NullText = "-"
        Me.bLookUpEditDodavatel.Size = New System.Drawing.Size(50, 20)
        Me.bLookUpEditDodavatel.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.bLookUpEditDodavatel.TabIndex = 29
        Me.bLookUpEditDodavatel.ToolTip = "Číselník - F3"
        Me.bLookUpEditDodavatel.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditMnozstevnaZlava
        '
        Me.BLookUpEditMnozstevnaZlava.DajLenPrezeranie = False
        Me.BLookUpEditMnozstevnaZlava.DetailMember = Nothing
        Me.BLookUpEditMnozstevnaZlava.EditValueObject = Nothing
        Me.BLookUpEditMnozstevnaZlava.EnterIndex = 0
        Me.BLookUpEditMnozstevnaZlava.EnterMoveNextControl = True
        Me.BLookUpEditMnozstevnaZlava.EnterStop = False
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditMnozstevnaZlava.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditMnozstevnaZlava.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditMnozstevnaZlava.Location = New System.Drawing.Point(82, 157)
        Me.BLookUpEditMnozstevnaZlava.Name = "BLookUpEditMnozstevnaZlava"
        Me.BLookUpEditMnozstevnaZlava.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMnozstevnaZlava.NoUpAndDown = True
        Me.BLookUpEditMnozstevnaZlava.ParentObject = Nothing
        Me.BLookUpEditMnozstevnaZlava.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditMnozstevnaZlava.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditMnozstevnaZlava.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditMnozstevnaZlava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditMnozstevnaZlava.Properties.NullText = "-"
        Me.BLookUpEditMnozstevnaZlava.Size = New System.Drawing.Size(129, 20)
        Me.BLookUpEditMnozstevnaZlava.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BLookUpEditMnozstevnaZlava.TabIndex = 30
        Me.BLookUpEditMnozstevnaZlava.VypniEditTlacitka = True
        Me.BLookUpEditMnozstevnaZlava.VypniGridTlacitko = True
        Me.BLookUpEditMnozstevnaZlava.VypniNovy = False
        Me.BLookUpEditMnozstevnaZlava.VypniTriBodkyTlacitka = True
        '
        'BCheckEditNieZlavy
        '
        Me.BCheckEditNieZlavy.EnterIndex = 0
        Me.BCheckEditNieZlavy.EnterMoveNextControl = True
        Me.BCheckEditNieZlavy.EnterStop = False
        Me.BCheckEditNieZlavy.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNieZlavy.Location = New System.Drawing.Point(5, 181)
        Me.BCheckEditNieZlavy.Name = "BCheckEditNieZlavy"
        Me.BCheckEditNieZlavy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditNieZlavy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNieZlavy.Properties.Caption = "Neuplatňovať zľavy"
        Me.BCheckEditNieZlavy.Size = New System.Drawing.Size(206, 20)
        Me.BCheckEditNieZlavy.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCheckEditNieZlavy.TabIndex = 34
        '
        'BCheckEditEvidVyrCisla
        '
        Me.BCheckEditEvidVyrCisla.EnterIndex = 0
        Me.BCheckEditEvidVyrCisla.EnterMoveNextControl = True
        Me.BCheckEditEvidVyrCisla.EnterStop = False
        Me.BCheckEditEvidVyrCisla.HodnotaAutomatickyPamatat = False
        Me.BCheckEditEvidVyrCisla.Location = New System.Drawing.Point(5, 286)
        Me.BCheckEditEvidVyrCisla.Name = "BCheckEditEvidVyrCisla"
        Me.BCheckEditEvidVyrCisla.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditEvidVyrCisla.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditEvidVyrCisla.Properties.Caption = "Evidovať výrobné čísla"
        Me.BCheckEditEvidVyrCisla.Size = New System.Drawing.Size(132, 20)
        Me.BCheckEditEvidVyrCisla.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BCheckEditEvidVyrCisla.TabIndex = 35
        '
        'BTextEditPocetPreStitky
        '
        Me.BTextEditPocetPreStitky.EnterIndex = 0
        Me.BTextEditPocetPreStitky.EnterMoveNextControl = True
        Me.BTextEditPocetPreStitky.EnterStop = False
        Me.BTextEditPocetPreStitky.HodnotaAutomatickyPamatat = False
        Me.BTextEditPocetPreStitky.Location = New System.Drawing.Point(368, 252)
        Me.BTextEditPocetPreStitky.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BTextEditPocetPreStitky.Name = "BTextEditPocetPreStitky"
        Me.BTextEditPocetPreStitky.NemenitDisabledColor = False
        Me.BTextEditPocetPreStitky.NezobrazovatKalkulacku = True
        Me.BTextEditPocetPreStitky.NezobrazovatNulu = False
        Me.BTextEditPocetPreStitky.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditPocetPreStitky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPocetPreStitky.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditPocetPreStitky.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditPocetPreStitky.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditPocetPreStitky.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditPocetPreStitky.Size = New System.Drawing.Size(50, 20)
        Me.BTextEditPocetPreStitky.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BTextEditPocetPreStitky.TabIndex = 41
        Me.BTextEditPocetPreStitky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditVolne_Pole
        '
        Me.BTextEditVolne_Pole.EnterIndex = 0
        Me.BTextEditVolne_Pole.EnterStop = False
        Me.BTextEditVolne_Pole.HodnotaAutomatickyPamatat = False
        Me.BTextEditVolne_Pole.Location = New System.Drawing.Point(223, 313)
        Me.BTextEditVolne_Pole.Name = "BTextEditVolne_Pole"
        Me.BTextEditVolne_Pole.NoUpAndDown = True
        Me.BTextEditVolne_Pole.ReadOnlyKeepNormalColors = True
        Me.BTextEditVolne_Pole.Size = New System.Drawing.Size(541, 20)
        Me.BTextEditVolne_Pole.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BTextEditVolne_Pole.TabIndex = 37
        '
        'BLayoutControlItemPriznak1
        '
        Me.BLayoutControlItemPriznak1.Control = Me.BCheckEditPriznak1
        Me.BLayoutControlItemPriznak1.CustomizationFormText = "Príznak 1"
        Me.BLayoutControlItemPriznak1.Location = New System.Drawing.Point(0, 281)
        Me.BLayoutControlItemPriznak1.Name = "BLayoutControlItemPriznak1"
        Me.BLayoutControlItemPriznak1.Size = New System.Drawing.Size(72, 29)
        Me.BLayoutControlItemPriznak1.Text = "Príznak 1"
        Me.BLayoutControlItemPriznak1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPriznak1.TextLocation = DevExpress.Utils.Locations.Right
        Me.BLayoutControlItemPriznak1.TextSize = New System.Drawing.Size(43, 13)
        Me.BLayoutControlItemPriznak1.TextToControlDistance = 0
        '
        'layKupon
        '
        Me.layKupon.Control = Me.BCheckEditKupon
        Me.layKupon.Location = New System.Drawing.Point(492, 259)
        Me.layKupon.Name = "layKupon"
        Me.layKupon.Size = New System.Drawing.Size(138, 30)
        Me.layKupon.Text = "Kupón"
        Me.layKupon.TextVisible = False
        '
        'BLCSkupinovaKarta
        '
        Me.BLCSkupinovaKarta.Control = Me.BSearchLookUpEditXnoSkupinovaKarta
        Me.BLCSkupinovaKarta.Location = New System.Drawing.Point(241, 212)
        Me.BLCSkupinovaKarta.Name = "BLCSkupinovaKarta"
        Me.BLCSkupinovaKarta.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLCSkupinovaKarta.Size = New System.Drawing.Size(141, 24)
        Me.BLCSkupinovaKarta.Text = "Skup. karta VFP"
        Me.BLCSkupinovaKarta.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemBodovaHodnota
        '
        Me.BLayoutControlItemBodovaHodnota.Control = Me.BCalcEditBodovaHodnota
        Me.BLayoutControlItemBodovaHodnota.Location = New System.Drawing.Point(630, 259)
        Me.BLayoutControlItemBodovaHodnota.Name = "BLayoutControlItemBodovaHodnota"
        Me.BLayoutControlItemBodovaHodnota.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemBodovaHodnota.Size = New System.Drawing.Size(138, 24)
        Me.BLayoutControlItemBodovaHodnota.Text = "Body"
        Me.BLayoutControlItemBodovaHodnota.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItemKuponPlatnost
        '
        Me.BLayoutControlItemKuponPlatnost.Control = Me.BDateEditKuponPlatnost
        Me.BLayoutControlItemKuponPlatnost.Location = New System.Drawing.Point(0, 484)
        Me.BLayoutControlItemKuponPlatnost.Name = "BLayoutControlItemKuponPlatnost"
        Me.BLayoutControlItemKuponPlatnost.Size = New System.Drawing.Size(247, 30)
        Me.BLayoutControlItemKuponPlatnost.Text = "Dátum platnosti kupónu"
        Me.BLayoutControlItemKuponPlatnost.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemKuponPlatnost.TextSize = New System.Drawing.Size(113, 13)
        Me.BLayoutControlItemKuponPlatnost.TextToControlDistance = 5
        '
        'BLayoutControlItemTolerancia
        '
        Me.BLayoutControlItemTolerancia.Control = Me.BCalcEditTolerancia
        Me.BLayoutControlItemTolerancia.Location = New System.Drawing.Point(0, 484)
        Me.BLayoutControlItemTolerancia.Name = "BLayoutControlItemTolerancia"
        Me.BLayoutControlItemTolerancia.Size = New System.Drawing.Size(596, 30)
        Me.BLayoutControlItemTolerancia.Text = "Tolerancia"
        Me.BLayoutControlItemTolerancia.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItemNieZlavy, Me.SimpleLabelItem2, Me.SimpleLabelItem1, Me.EmptySpaceItem8, Me.LayoutControlItem10, Me.LayoutControlItem8, Me.LayoutControlItem4, Me.LayoutControlItem11, Me.LayoutControlItemKatCis, Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.BLayoutControlItemVyrobca, Me.EmptySpaceItem3, Me.SimpleLabelItemWebObchod, Me.BLayoutControlItemWebObchod, Me.BLayoutControlItemWebObchody, Me.BLayoutControlItemJeJCD, Me.SimpleLabelItem3, Me.BLayoutControlItem1, Me.EmptySpaceItem7, Me.LayoutControlItem14, Me.LayoutControlItemNieZlavyAkMnozstevna, Me.EmptySpaceItem12, Me.BLayoutControlItem2, Me.EmptySpaceItem5, Me.layRezijna, Me.LayoutControlItem12, Me.EmptySpaceItem9, Me.BLayoutControlItem3, Me.laySarze, Me.BLayoutControlKoeficientSPD, Me.BLayoutControlPercentoLiehu, Me.BLayoutControlMJPreSpotrebnuDan, Me.lciSkupinova, Me.BLayoutControlItemTrvanlivost, Me.BLayoutControlItem4, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.SimpleLabelItem4, Me.EmptySpaceItem4, Me.EmptySpaceItem10, Me.BLayoutControlItem9, Me.BLayoutControlItemZakazRefVratenia, Me.BLayoutControlItem5, Me.BEmptySpaceItem1, Me.EmptySpaceItem6, Me.LayoutControlItemVolne_Pole, Me.BLayoutControlItemCpUvazovatAkoPracu, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.BEmptySpaceItem2, Me.BEmptySpaceItem3, Me.layNazov2Jazyk1, Me.layNazov2Jazyk3, Me.layNazov2Jazyk2, Me.layNazov2Jazyk4, Me.LayoutControlItemSadzbaDSN, Me.LayoutControlItemNomenklatura, Me.BLayoutControlItemTypPreDSN, Me.BEmptySpaceItem5, Me.BEmptySpaceItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(786, 614)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButton4
        Me.LayoutControlItem3.Location = New System.Drawing.Point(615, 490)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 3)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(171, 30)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(171, 30)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(171, 30)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditNazov3
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(786, 24)
        Me.LayoutControlItem1.Text = "Názov 3"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditVyziadaneMnozstvo
        Me.LayoutControlItem5.Location = New System.Drawing.Point(242, 220)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(243, 24)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItemNieZlavy
        '
        Me.LayoutControlItemNieZlavy.Control = Me.BCheckEditNieZlavy
        Me.LayoutControlItemNieZlavy.Location = New System.Drawing.Point(0, 220)
        Me.LayoutControlItemNieZlavy.Name = "LayoutControlItemNieZlavy"
        Me.LayoutControlItemNieZlavy.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemNieZlavy.Size = New System.Drawing.Size(232, 24)
        Me.LayoutControlItemNieZlavy.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemNieZlavy.TextToControlDistance = 0
        Me.LayoutControlItemNieZlavy.TextVisible = False
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(242, 173)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(243, 23)
        Me.SimpleLabelItem2.Text = "Predaj cez SHOP"
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(92, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 173)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(232, 23)
        Me.SimpleLabelItem1.Text = "Zľavy"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(232, 173)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 95)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckEditEvidVyrCisla
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 325)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(158, 24)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditMnozstevnaZlava
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 196)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(232, 24)
        Me.LayoutControlItem8.Text = "Množstevná"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditVyziadanaCena
        Me.LayoutControlItem4.Location = New System.Drawing.Point(242, 196)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(243, 24)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLabelControlCiara1
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(20, 23)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 5)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(786, 23)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItemKatCis
        '
        Me.LayoutControlItemKatCis.Control = Me.BTextEditKatalogoveCislo
        Me.LayoutControlItemKatCis.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemKatCis.Name = "LayoutControlItemKatCis"
        Me.LayoutControlItemKatCis.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemKatCis.Size = New System.Drawing.Size(236, 24)
        Me.LayoutControlItemKatCis.Text = "Kat.číslo"
        Me.LayoutControlItemKatCis.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov2
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(786, 24)
        Me.LayoutControlItem2.Text = "Názov 2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.bLookUpEditDodavatel
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(236, 24)
        Me.LayoutControlItem6.Text = "Dodávateľ"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditJKPOV
        Me.LayoutControlItem7.Location = New System.Drawing.Point(236, 48)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(254, 24)
        Me.LayoutControlItem7.Text = "JKPOV"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemVyrobca
        '
        Me.BLayoutControlItemVyrobca.Control = Me.BLookUpEditVyrobca
        Me.BLayoutControlItemVyrobca.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemVyrobca.Name = "BLayoutControlItemVyrobca"
        Me.BLayoutControlItemVyrobca.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemVyrobca.Size = New System.Drawing.Size(236, 24)
        Me.BLayoutControlItemVyrobca.Text = "Výrobca"
        Me.BLayoutControlItemVyrobca.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(485, 173)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 95)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemWebObchod
        '
        Me.SimpleLabelItemWebObchod.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemWebObchod.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemWebObchod.Location = New System.Drawing.Point(495, 173)
        Me.SimpleLabelItemWebObchod.Name = "SimpleLabelItemWebObchod"
        Me.SimpleLabelItemWebObchod.Size = New System.Drawing.Size(291, 23)
        Me.SimpleLabelItemWebObchod.Text = "Webový obchod"
        Me.SimpleLabelItemWebObchod.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemWebObchod.TextSize = New System.Drawing.Size(90, 13)
        '
        'BLayoutControlItemWebObchod
        '
        Me.BLayoutControlItemWebObchod.Control = Me.BCheckEditWebObchod
        Me.BLayoutControlItemWebObchod.Location = New System.Drawing.Point(495, 196)
        Me.BLayoutControlItemWebObchod.Name = "BLayoutControlItemWebObchod"
        Me.BLayoutControlItemWebObchod.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemWebObchod.Size = New System.Drawing.Size(291, 24)
        Me.BLayoutControlItemWebObchod.TextVisible = False
        '
        'BLayoutControlItemWebObchody
        '
        Me.BLayoutControlItemWebObchody.Control = Me.BCheckedComboBoxEditWebObchody
        Me.BLayoutControlItemWebObchody.Location = New System.Drawing.Point(495, 220)
        Me.BLayoutControlItemWebObchody.Name = "BLayoutControlItemWebObchody"
        Me.BLayoutControlItemWebObchody.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemWebObchody.Size = New System.Drawing.Size(291, 24)
        Me.BLayoutControlItemWebObchody.Text = "Obchody"
        Me.BLayoutControlItemWebObchody.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemJeJCD
        '
        Me.BLayoutControlItemJeJCD.Control = Me.BCheckEditJeJCD
        Me.BLayoutControlItemJeJCD.Location = New System.Drawing.Point(0, 349)
        Me.BLayoutControlItemJeJCD.Name = "BLayoutControlItemJeJCD"
        Me.BLayoutControlItemJeJCD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemJeJCD.Size = New System.Drawing.Size(164, 30)
        Me.BLayoutControlItemJeJCD.TextVisible = False
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 291)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(158, 24)
        Me.SimpleLabelItem3.Text = "Prepočet MJ pre tlač štítkov:"
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(137, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditMJPreStitky
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(158, 291)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(183, 24)
        Me.BLayoutControlItem1.Text = "Referenčná MJ"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(490, 291)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(296, 24)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BTextEditPocetPreStitky
        Me.LayoutControlItem14.CustomizationFormText = "Hmotnosť"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(341, 291)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(149, 24)
        Me.LayoutControlItem14.Text = "počet jednotiek"
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(74, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'LayoutControlItemNieZlavyAkMnozstevna
        '
        Me.LayoutControlItemNieZlavyAkMnozstevna.Control = Me.BCheckEditNieZlavyAkMnozstevna
        Me.LayoutControlItemNieZlavyAkMnozstevna.Location = New System.Drawing.Point(0, 244)
        Me.LayoutControlItemNieZlavyAkMnozstevna.Name = "LayoutControlItemNieZlavyAkMnozstevna"
        Me.LayoutControlItemNieZlavyAkMnozstevna.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemNieZlavyAkMnozstevna.Size = New System.Drawing.Size(232, 24)
        Me.LayoutControlItemNieZlavyAkMnozstevna.TextVisible = False
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(636, 244)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(150, 24)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditOddelenie
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(490, 48)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(296, 24)
        Me.BLayoutControlItem2.Text = "Oddelenie"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(341, 325)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(445, 24)
        '
        'layRezijna
        '
        Me.layRezijna.Control = Me.BCheckEditRezijnaKomponentar
        Me.layRezijna.Location = New System.Drawing.Point(0, 379)
        Me.layRezijna.Name = "layRezijna"
        Me.layRezijna.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layRezijna.Size = New System.Drawing.Size(490, 24)
        Me.layRezijna.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLabelControlCiara2
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 268)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(20, 23)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 5)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(786, 23)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 315)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(786, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditImportXlsPeZmenitPC
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 403)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(786, 24)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'laySarze
        '
        Me.laySarze.Control = Me.BCheckEditEvidSarze
        Me.laySarze.Location = New System.Drawing.Point(158, 325)
        Me.laySarze.Name = "laySarze"
        Me.laySarze.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.laySarze.Size = New System.Drawing.Size(183, 24)
        Me.laySarze.TextVisible = False
        '
        'BLayoutControlKoeficientSPD
        '
        Me.BLayoutControlKoeficientSPD.Control = Me.BDecimalEditSpotrebnaDan
        Me.BLayoutControlKoeficientSPD.Location = New System.Drawing.Point(490, 72)
        Me.BLayoutControlKoeficientSPD.Name = "BLayoutControlKoeficientSPD"
        Me.BLayoutControlKoeficientSPD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlKoeficientSPD.Size = New System.Drawing.Size(205, 24)
        Me.BLayoutControlKoeficientSPD.Text = "Spotreb.daň"
        Me.BLayoutControlKoeficientSPD.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlPercentoLiehu
        '
        Me.BLayoutControlPercentoLiehu.Control = Me.BDecimalEditPercentoLiehu
        Me.BLayoutControlPercentoLiehu.Location = New System.Drawing.Point(490, 96)
        Me.BLayoutControlPercentoLiehu.Name = "BLayoutControlPercentoLiehu"
        Me.BLayoutControlPercentoLiehu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlPercentoLiehu.Size = New System.Drawing.Size(205, 24)
        Me.BLayoutControlPercentoLiehu.Text = "Percento liehu"
        Me.BLayoutControlPercentoLiehu.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlMJPreSpotrebnuDan
        '
        Me.BLayoutControlMJPreSpotrebnuDan.Control = Me.BEditSpotrebnaDanMJ
        Me.BLayoutControlMJPreSpotrebnuDan.Location = New System.Drawing.Point(695, 72)
        Me.BLayoutControlMJPreSpotrebnuDan.Name = "BLayoutControlMJPreSpotrebnuDan"
        Me.BLayoutControlMJPreSpotrebnuDan.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlMJPreSpotrebnuDan.Size = New System.Drawing.Size(91, 24)
        Me.BLayoutControlMJPreSpotrebnuDan.TextVisible = False
        '
        'lciSkupinova
        '
        Me.lciSkupinova.Control = Me.BCheckEditSkupinova
        Me.lciSkupinova.Location = New System.Drawing.Point(495, 244)
        Me.lciSkupinova.Name = "lciSkupinova"
        Me.lciSkupinova.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciSkupinova.Size = New System.Drawing.Size(141, 24)
        Me.lciSkupinova.TextVisible = False
        '
        'BLayoutControlItemTrvanlivost
        '
        Me.BLayoutControlItemTrvanlivost.Control = Me.BCalcEditTrvanlivost
        Me.BLayoutControlItemTrvanlivost.Location = New System.Drawing.Point(236, 96)
        Me.BLayoutControlItemTrvanlivost.Name = "BLayoutControlItemTrvanlivost"
        Me.BLayoutControlItemTrvanlivost.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemTrvanlivost.Size = New System.Drawing.Size(254, 24)
        Me.BLayoutControlItemTrvanlivost.Text = "Trvanlivosť"
        Me.BLayoutControlItemTrvanlivost.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BLookUpEditXnoPrevadzka
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(236, 72)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(254, 24)
        Me.BLayoutControlItem4.Text = "Prevádzka"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditKratenie
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 490)
        Me.BLayoutControlItem6.MaxSize = New System.Drawing.Size(132, 30)
        Me.BLayoutControlItem6.MinSize = New System.Drawing.Size(132, 30)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(132, 30)
        Me.BLayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem6.TextToControlDistance = 0
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCalcEditPomernyOdpocet
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(132, 490)
        Me.BLayoutControlItem7.MaxSize = New System.Drawing.Size(76, 30)
        Me.BLayoutControlItem7.MinSize = New System.Drawing.Size(76, 30)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(76, 30)
        Me.BLayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCheckKoeficient
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 550)
        Me.BLayoutControlItem8.MinSize = New System.Drawing.Size(80, 30)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(490, 30)
        Me.BLayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem8.TextVisible = False
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 467)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(786, 23)
        Me.SimpleLabelItem4.Text = "Nastavenia DPH PE"
        Me.SimpleLabelItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(105, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 457)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(786, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(695, 96)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(91, 24)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCheckEditKratenieBezZakladu
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(208, 490)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(407, 30)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'BLayoutControlItemZakazRefVratenia
        '
        Me.BLayoutControlItemZakazRefVratenia.Control = Me.BCheckEditZakazRefVratenia
        Me.BLayoutControlItemZakazRefVratenia.Location = New System.Drawing.Point(242, 244)
        Me.BLayoutControlItemZakazRefVratenia.Name = "BLayoutControlItemZakazRefVratenia"
        Me.BLayoutControlItemZakazRefVratenia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemZakazRefVratenia.Size = New System.Drawing.Size(243, 24)
        Me.BLayoutControlItemZakazRefVratenia.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BLookUpEditPriradeny
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(490, 379)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(296, 24)
        Me.BLayoutControlItem5.Text = "Priradený"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(72, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(490, 604)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(110, 30)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(133, 10)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(164, 349)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 30)
        '
        'LayoutControlItemVolne_Pole
        '
        Me.LayoutControlItemVolne_Pole.Control = Me.BTextEditVolne_Pole
        Me.LayoutControlItemVolne_Pole.CustomizationFormText = "Voľné pole"
        Me.LayoutControlItemVolne_Pole.Location = New System.Drawing.Point(174, 349)
        Me.LayoutControlItemVolne_Pole.Name = "LayoutControlItemVolne_Pole"
        Me.LayoutControlItemVolne_Pole.Size = New System.Drawing.Size(612, 30)
        Me.LayoutControlItemVolne_Pole.Text = "Voľné pole"
        Me.LayoutControlItemVolne_Pole.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemVolne_Pole.TextSize = New System.Drawing.Size(51, 13)
        Me.LayoutControlItemVolne_Pole.TextToControlDistance = 5
        '
        'BLayoutControlItemCpUvazovatAkoPracu
        '
        Me.BLayoutControlItemCpUvazovatAkoPracu.Control = Me.BCheckEditVCPUvazovatAkoPracu
        Me.BLayoutControlItemCpUvazovatAkoPracu.Location = New System.Drawing.Point(0, 427)
        Me.BLayoutControlItemCpUvazovatAkoPracu.Name = "BLayoutControlItemCpUvazovatAkoPracu"
        Me.BLayoutControlItemCpUvazovatAkoPracu.Size = New System.Drawing.Size(786, 30)
        Me.BLayoutControlItemCpUvazovatAkoPracu.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCheckEditKratenieZakladu
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 520)
        Me.BLayoutControlItem10.MaxSize = New System.Drawing.Size(132, 30)
        Me.BLayoutControlItem10.MinSize = New System.Drawing.Size(132, 30)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(132, 30)
        Me.BLayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem10.TextToControlDistance = 0
        Me.BLayoutControlItem10.TextVisible = False
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCalcEditPomOdpocetZaklad
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(132, 520)
        Me.BLayoutControlItem11.MaxSize = New System.Drawing.Size(76, 30)
        Me.BLayoutControlItem11.MinSize = New System.Drawing.Size(76, 30)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(76, 30)
        Me.BLayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem11.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(208, 520)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(282, 30)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 580)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(490, 34)
        '
        'layNazov2Jazyk1
        '
        Me.layNazov2Jazyk1.Control = Me.BTextEditNazov2Jazyk1
        Me.layNazov2Jazyk1.Location = New System.Drawing.Point(0, 120)
        Me.layNazov2Jazyk1.Name = "layNazov2Jazyk1"
        Me.layNazov2Jazyk1.Size = New System.Drawing.Size(196, 30)
        Me.layNazov2Jazyk1.Text = "Názov 2 pre jazyk 1"
        Me.layNazov2Jazyk1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layNazov2Jazyk1.TextSize = New System.Drawing.Size(95, 13)
        Me.layNazov2Jazyk1.TextToControlDistance = 5
        '
        'layNazov2Jazyk3
        '
        Me.layNazov2Jazyk3.Control = Me.BTextEditNazov2Jazyk3
        Me.layNazov2Jazyk3.Location = New System.Drawing.Point(393, 120)
        Me.layNazov2Jazyk3.Name = "layNazov2Jazyk3"
        Me.layNazov2Jazyk3.Size = New System.Drawing.Size(196, 30)
        Me.layNazov2Jazyk3.Text = "Názov 2 pre jazyk 3"
        Me.layNazov2Jazyk3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layNazov2Jazyk3.TextSize = New System.Drawing.Size(95, 13)
        Me.layNazov2Jazyk3.TextToControlDistance = 5
        '
        'layNazov2Jazyk2
        '
        Me.layNazov2Jazyk2.Control = Me.BTextEditNazov2Jazyk2
        Me.layNazov2Jazyk2.Location = New System.Drawing.Point(196, 120)
        Me.layNazov2Jazyk2.Name = "layNazov2Jazyk2"
        Me.layNazov2Jazyk2.Size = New System.Drawing.Size(197, 30)
        Me.layNazov2Jazyk2.Text = "Názov 2 pre jazyk 2"
        Me.layNazov2Jazyk2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layNazov2Jazyk2.TextSize = New System.Drawing.Size(95, 13)
        Me.layNazov2Jazyk2.TextToControlDistance = 5
        '
        'layNazov2Jazyk4
        '
        Me.layNazov2Jazyk4.Control = Me.BTextEditNazov2Jazyk4
        Me.layNazov2Jazyk4.Location = New System.Drawing.Point(589, 120)
        Me.layNazov2Jazyk4.Name = "layNazov2Jazyk4"
        Me.layNazov2Jazyk4.Size = New System.Drawing.Size(197, 30)
        Me.layNazov2Jazyk4.Text = "Názov 2 pre jazyk 4"
        Me.layNazov2Jazyk4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layNazov2Jazyk4.TextSize = New System.Drawing.Size(95, 13)
        Me.layNazov2Jazyk4.TextToControlDistance = 5
        '
        'BLookUpEditSadzbaDSN
        '
        Me.BLookUpEditSadzbaDSN.DajLenPrezeranie = False
        Me.BLookUpEditSadzbaDSN.DetailMember = Nothing
        Me.BLookUpEditSadzbaDSN.EditValue = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.BLookUpEditSadzbaDSN.EditValueObject = Nothing
        Me.BLookUpEditSadzbaDSN.EnterIndex = 0
        Me.BLookUpEditSadzbaDSN.EnterMoveNextControl = True
        Me.BLookUpEditSadzbaDSN.EnterStop = False
        Me.BLookUpEditSadzbaDSN.Funkcie = Nothing
        Me.BLookUpEditSadzbaDSN.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditSadzbaDSN.Location = New System.Drawing.Point(421, 486)
        Me.BLookUpEditSadzbaDSN.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BLookUpEditSadzbaDSN.Name = "BLookUpEditSadzbaDSN"
        Me.BLookUpEditSadzbaDSN.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSadzbaDSN.NoUpAndDown = True
        Me.BLookUpEditSadzbaDSN.ParentObject = Nothing
        Me.BLookUpEditSadzbaDSN.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditSadzbaDSN.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditSadzbaDSN.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditSadzbaDSN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditSadzbaDSN.Properties.ImmediatePopup = True
        Me.BLookUpEditSadzbaDSN.Properties.NullText = "-"
        Me.BLookUpEditSadzbaDSN.Size = New System.Drawing.Size(128, 20)
        Me.BLookUpEditSadzbaDSN.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BLookUpEditSadzbaDSN.TabIndex = 40
        Me.BLookUpEditSadzbaDSN.VypniEditTlacitka = True
        Me.BLookUpEditSadzbaDSN.VypniGridTlacitko = False
        Me.BLookUpEditSadzbaDSN.VypniNovy = False
        Me.BLookUpEditSadzbaDSN.VypniTriBodkyTlacitka = False
        '
        'LayoutControlItemSadzbaDSN
        '
        Me.LayoutControlItemSadzbaDSN.Control = Me.BLookUpEditSadzbaDSN
        Me.LayoutControlItemSadzbaDSN.CustomizationFormText = "Hlavná MJ"
        Me.LayoutControlItemSadzbaDSN.Location = New System.Drawing.Point(490, 520)
        Me.LayoutControlItemSadzbaDSN.Name = "LayoutControlItemSadzbaDSN"
        Me.LayoutControlItemSadzbaDSN.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemSadzbaDSN.Size = New System.Drawing.Size(296, 30)
        Me.LayoutControlItemSadzbaDSN.Text = "Sadzba DSN"
        Me.LayoutControlItemSadzbaDSN.TextSize = New System.Drawing.Size(72, 13)
        '
        'BTextEditNomenklatura
        '
        Me.BTextEditNomenklatura.EnterIndex = 0
        Me.BTextEditNomenklatura.EnterStop = False
        Me.BTextEditNomenklatura.HodnotaAutomatickyPamatat = False
        Me.BTextEditNomenklatura.Location = New System.Drawing.Point(415, 516)
        Me.BTextEditNomenklatura.Name = "BTextEditNomenklatura"
        Me.BTextEditNomenklatura.NoUpAndDown = True
        Me.BTextEditNomenklatura.ReadOnlyKeepNormalColors = True
        Me.BTextEditNomenklatura.Size = New System.Drawing.Size(349, 20)
        Me.BTextEditNomenklatura.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BTextEditNomenklatura.TabIndex = 37
        '
        'LayoutControlItemNomenklatura
        '
        Me.LayoutControlItemNomenklatura.Control = Me.BTextEditNomenklatura
        Me.LayoutControlItemNomenklatura.CustomizationFormText = "Voľné pole"
        Me.LayoutControlItemNomenklatura.Location = New System.Drawing.Point(490, 550)
        Me.LayoutControlItemNomenklatura.Name = "LayoutControlItemNomenklatura"
        Me.LayoutControlItemNomenklatura.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemNomenklatura.Size = New System.Drawing.Size(296, 30)
        Me.LayoutControlItemNomenklatura.Text = "Nomenklatúra"
        Me.LayoutControlItemNomenklatura.TextSize = New System.Drawing.Size(72, 13)
        '
        'BImageComboBoxEditTypPreDSN
        '
        Me.BImageComboBoxEditTypPreDSN.EnterIndex = 0
        Me.BImageComboBoxEditTypPreDSN.EnterStop = False
        Me.BImageComboBoxEditTypPreDSN.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTypPreDSN.Location = New System.Drawing.Point(421, 546)
        Me.BImageComboBoxEditTypPreDSN.Name = "BImageComboBoxEditTypPreDSN"
        Me.BImageComboBoxEditTypPreDSN.NoUpAndDown = True
        Me.BImageComboBoxEditTypPreDSN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTypPreDSN.Size = New System.Drawing.Size(128, 20)
        Me.BImageComboBoxEditTypPreDSN.StyleController = Me.BLayoutControlKatalogDoplUdaje
        Me.BImageComboBoxEditTypPreDSN.TabIndex = 79
        '
        'BLayoutControlItemTypPreDSN
        '
        Me.BLayoutControlItemTypPreDSN.Control = Me.BImageComboBoxEditTypPreDSN
        Me.BLayoutControlItemTypPreDSN.Location = New System.Drawing.Point(490, 580)
        Me.BLayoutControlItemTypPreDSN.Name = "BLayoutControlItemTypPreDSN"
        Me.BLayoutControlItemTypPreDSN.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemTypPreDSN.Size = New System.Drawing.Size(296, 24)
        Me.BLayoutControlItemTypPreDSN.Text = "Typ pre DSN"
        Me.BLayoutControlItemTypPreDSN.TextSize = New System.Drawing.Size(72, 13)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(704, 604)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(82, 10)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(623, 604)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(81, 10)
        '
        'uPanelKatalogDoplUdaje
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControlKatalogDoplUdaje)
        Me.Name = "uPanelKatalogDoplUdaje"
        Me.Size = New System.Drawing.Size(786, 601)
        CType(Me.BLayoutControlKatalogDoplUdaje, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlKatalogDoplUdaje.ResumeLayout(False)
        CType(Me.BTextEditNazov2Jazyk4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov2Jazyk2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov2Jazyk3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov2Jazyk1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPomOdpocetZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKratenieZakladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVCPUvazovatAkoPracu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTolerancia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKuponPlatnost.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKuponPlatnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZakazRefVratenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKratenieBezZakladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPriradeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckKoeficient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPomernyOdpocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKratenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditBodovaHodnota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTrvanlivost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSkupinova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKupon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEditSpotrebnaDanMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDecimalEditPercentoLiehu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDecimalEditSpotrebnaDan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditEvidSarze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoSkupinovaKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditImportXlsPeZmenitPC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRezijnaKomponentar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditOddelenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNieZlavyAkMnozstevna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMJPreStitky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditJeJCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditWebObchody.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditWebObchod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPriznak1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKatalogoveCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditJKPOV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyziadanaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyziadaneMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLookUpEditDodavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMnozstevnaZlava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNieZlavy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditEvidVyrCisla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPocetPreStitky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVolne_Pole.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPriznak1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKupon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCSkupinovaKarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemBodovaHodnota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKuponPlatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTolerancia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNieZlavy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKatCis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemWebObchod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemWebObchod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemWebObchody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemJeJCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNieZlavyAkMnozstevna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layRezijna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySarze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlKoeficientSPD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlPercentoLiehu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMJPreSpotrebnuDan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSkupinova, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTrvanlivost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZakazRefVratenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVolne_Pole, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCpUvazovatAkoPracu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNazov2Jazyk1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNazov2Jazyk3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNazov2Jazyk2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNazov2Jazyk4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSadzbaDSN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSadzbaDSN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNomenklatura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNomenklatura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypPreDSN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypPreDSN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
