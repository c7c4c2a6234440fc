Namespace EcoSun.Win.Fenrevel
Partial Class EditSklad
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BLayoutControlItem4 As fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditOOPP As fw.Win.bCheckEdit
    Friend WithEvents layOOPP As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditNezavislePriemCeny As fw.Win.bCheckEdit
    Friend WithEvents layOOPP1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditPredvolenaTovarovaSkupina As fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemPredvolenaTovarovaSkupina As fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditPredvolenyTypKarty As fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemPredvolenyTypKarty As fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditSkladMaterialuASurovin As fw.Win.bCheckEdit
    Friend WithEvents BCheckEditSkladHotovychVolnychVyrobkov As fw.Win.bCheckEdit
    Friend WithEvents BCheckEditSkladHotovychVyrobkov As fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemSkladHotovychVyrobkov As fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemSkladHotovychVolnychVyrobkov As fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemSkladMaterialuASurovin As fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditMajetkovySklad As fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlGroup1 As fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem5 As fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditDruhPohybuZaradenie As fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemKod As fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditDruhPohybuVyradenie As fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemKod1 As fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditUcetMajetku As fw.Win.bLookUpEditXpc
    Friend WithEvents layUcet As fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditUcetOpravok As fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditUcetOdpisov As fw.Win.bLookUpEditXpc
    Friend WithEvents layUcet1 As fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents layUcet2 As fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditDanovaSkupina As fw.Win.bLookUpEditXpc
    Friend WithEvents layDanovaSkupina As fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditUctovnaSkupina As fw.Win.bLookUpEditXpc
    Friend WithEvents layUctovnaSkupina As fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditSkladPolotovarov As fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemSkladPolotovarov As fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditSkladPripravkov As fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemSkladPripravkov As fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditViacSkladovePozicie As fw.Win.bCheckEdit
    Friend WithEvents layViacnasobneSkladovePozicie As fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditViacSkladovePozicieAlgoritmusVydaj As fw.Win.bImageComboBoxEdit
    Friend WithEvents layViacSkladovePozicieAlgoritmusVydaj As fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditStavyPreTSNaEshop As fw.Win.bCheckedComboBoxEdit
    Friend WithEvents layStavyPreTovaroveSkupinyNaEshop As fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZlavaIndividNaSkladeMaPrednost As fw.Win.bCheckEdit
    Friend WithEvents BCalcEditIndividZlavaNaPolMaxHodnota As fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemIndividZlavaPolMaxHodnota As fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZlavaIndividPolPrednost As fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItemIndividZlavyNaPol As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem3 As fw.Win.bEmptySpaceItem
    Friend WithEvents BEnumGridLookUpEditVydavatZaCenu As fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemCenyNaDokladeShop As fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditPredajneCenyDo As fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPredajneCenyOd As fw.Win.bCalcEdit
    Friend WithEvents layPredajneCenyOd As fw.Win.bLayoutControlItem
    Friend WithEvents layPredajneCenyDo As fw.Win.bLayoutControlItem
    Friend WithEvents TextEditApiKluc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
End Class
End Namespace
