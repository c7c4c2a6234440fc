Namespace EcoSun.Win.Fenrevel
Partial Class EditPolVE
    Inherits EditPol
    Implements ObneDor.EcoSun.Data.iFiscalEcoSunForm

    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLabelControlStav As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLayoutControlItemStav As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelInfo As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents layInfoText As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNeuplatnitTOZlavu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemNeuplanitZlavu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZlava As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlZlava As ObneDor.Fw.Win.bLayoutControlItem

    Friend WithEvents BSimpleButtonSarze As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents laySarze As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonPrepocetNafty As DevExpress.XtraBars.BarButtonItem


    Friend WithEvents BCalcEditPrirazkaPercento As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemPrirazkaPercento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLabelControlStavy As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLayoutControlItemStavy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroupIntrastat As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXpcKrajinaPovodu As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLabelControlPovodCeny As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLayoutControlItemPovodCeny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPriemCena As bCalcEditPC
    Friend WithEvents layPriemCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNakupCena As bCalcEditPC
    Friend WithEvents layNakupnaCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditIntrastatHmotnost As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layEditIntrastatHmotnost As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BarButtonItemZadatCelkovuSumu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BCheckEditKomin As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemKomín As ObneDor.Fw.Win.bLayoutControlItem

    Friend WithEvents BCalcEditVyska As ObneDor.Fw.Win.bCalcEdit

    Friend WithEvents BLayoutControlItemVyska As ObneDor.Fw.Win.bLayoutControlItem

    Friend WithEvents BLookUpEditXpcClenenie As ObneDor.Fw.Win.bLookUpEditXpc

    Friend WithEvents layClenenie As ObneDor.Fw.Win.bLayoutControlItem

    Friend WithEvents BTextEditCisloPovodnejFA As ObneDor.Fw.Win.bButtonEditExViacnasobnyVyber
    Friend WithEvents LayoutControlItemCisloPovodnejFA As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditTag As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemTag As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditMnozstevnyPredaj As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemMnozstevnyPredaj As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControlMnozstevnyPredajInfoText As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLayoutControlItemMnozstevnyPredajInfoText As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditRenviniaVC As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemRenviniaVC As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSpotrebnaDanZKarty As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents laySpotrebnaDanZKarty As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCenaBezDphNakupNP As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BarButtonItemZadatPrirazku As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BCalcEditCenaBezSD As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layCenaBezSD As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents btnZadatCenuBezSpotrebnejDane As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnZadatCenuSoSpotrebnouDanou As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BLookUpEditXpcColnySadzobnik As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemColnySadzobnik As Fw.Win.bLayoutControlItem
    Friend WithEvents lblMnozstvoDalsieMJ As Fw.Win.bLabel
    Friend WithEvents layMnozstvoDalsieMJ As Fw.Win.bLayoutControlItem
End Class
End Namespace
