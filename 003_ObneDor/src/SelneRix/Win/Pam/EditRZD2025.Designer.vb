Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Pam
Partial Class EditRZD2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents BCalcEditZakladDane01 As bCalcEdit
    Friend WithEvents BCalcEditSumaZdravPracovnika As bCalcEdit
    Friend WithEvents BCalcEditPrispevkySDS As bCalcEdit
    Friend WithEvents BCheckEditNarokNaDBzamok As bCheckEdit
    Friend WithEvents BLabel1 As bLabel
    Friend WithEvents BCheckEditPosielaDvePercenta As bCheckEdit
    Friend WithEvents BCalcEditPocetMesiacovDB As bCalcEdit
    Friend WithEvents BCalcEditPocetDeti As bCalcEdit
    Friend WithEvents BDateEditDatumDoruceniaRZD As bDateEdit
    Friend WithEvents BCalcEditPocetMesManzel As bCalcEdit
    Friend WithEvents BCalcEditPrijemManzelky As bCalcEdit
    Friend WithEvents BCalcEditDanZnizenaOBonusy As bCalcEdit
    Friend WithEvents BCalcEditBonusNaZaplUroky As bCalcEdit
    Friend WithEvents BCalcEditNarokNaBonusNaUroky As bCalcEdit
    Friend WithEvents BCalcEditDanZnizODanBonus As bCalcEdit
    Friend WithEvents BCheckEditUzamkniNCZD As bCheckEdit
    Friend WithEvents BLookUpEditXpcPracPomer As bLookUpEditXpc
    Friend WithEvents BDateEditDatumRZD As bDateEdit
    Friend WithEvents BCheckEditVykonaneRZD As bCheckEdit
    Friend WithEvents BCheckEditZiadostRZD As bCheckEdit
    Friend WithEvents BCalcEditZamtelVyplati As bCalcEdit
    Friend WithEvents BCalcEditZamtelVyberie As bCalcEdit
    Friend WithEvents BCalcEditDanovyPreplatok As bCalcEdit
    Friend WithEvents BCalcEditDanNaUhradu As bCalcEdit
    Friend WithEvents BCalcEditPreplatokDane As bCalcEdit
    Friend WithEvents BCalcEditNedoplatokDane As bCalcEdit
    Friend WithEvents BCalcEditUhrnPreddavkov As bCalcEdit
    Friend WithEvents BCalcEditDBNaVybratie As bCalcEdit
    Friend WithEvents BCalcEditDBNaVyplZnizODan As bCalcEdit
    Friend WithEvents BCalcEditDBNaVyplatenie As bCalcEdit
    Friend WithEvents BCalcEditDBVyplateny As bCalcEdit
    Friend WithEvents BCalcEditNarokNaDB As bCalcEdit
    Friend WithEvents BCalcEditSumaNesprVyplZamPremie As bCalcEdit
    Friend WithEvents BCalcEditZamestnaneckaPremia As bCalcEdit
    Friend WithEvents BCalcEditPocetMesPreZamPremiu As bCalcEdit
    Friend WithEvents BCalcEditZDNaZamesPremiu As bCalcEdit
    Friend WithEvents BSimpleButtonPrepocitaj As bSimpleButton
    Friend WithEvents BCalcEditZnizenieSpolu As bCalcEdit
    Friend WithEvents BCalcEditDan As bCalcEdit
    Friend WithEvents BCalcEditZdanitelneMzda As bCalcEdit
    Friend WithEvents BCalcEditPrispevkyDDS As bCalcEdit
    Friend WithEvents BCalcEditNaManzelku As bCalcEdit
    Friend WithEvents BCalcEditNaDanovnika As bCalcEdit
    Friend WithEvents BCalcEditZakladDane As bCalcEdit
    Friend WithEvents BCalcEditZdravotne As bCalcEdit
    Friend WithEvents BCalcEditSocialne As bCalcEdit
    Friend WithEvents BCalcEditPoistne As bCalcEdit
    Friend WithEvents BCalcEditUhrnDohody As bCalcEdit
    Friend WithEvents BCalcEditUhrnPrijmov As bCalcEdit
    Friend WithEvents BLookUpEditXpcZamestnanec As bLookUpEditXpc
    Friend WithEvents BTextEditRok As bTextEdit
    Friend WithEvents LCZakladDane01 As bLayoutControlItem
    Friend WithEvents LCSumaZdravotnik As bLayoutControlItem
    Friend WithEvents LCSDS As bLayoutControlItem
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents LayoutControlGroup4 As bLayoutControlGroup
    Friend WithEvents LCRok As bLayoutControlItem
    Friend WithEvents LCZamestnanec As bLayoutControlItem
End Class
End Namespace
