Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditRZD2026
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BCalcEditZakladDane01 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSumaZdravPracovnika As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrispevkySDS As Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditNarokNaDBzamok As Fw.Win.bCheckEdit
    Friend WithEvents BLabel1 As Fw.Win.bLabel
    Friend WithEvents BCheckEditPosielaDvePercenta As Fw.Win.bCheckEdit
    Friend WithEvents BCalcEditPocetMesiacovDB As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPocetDeti As Fw.Win.bCalcEdit
    Friend WithEvents BDateEditDatumDoruceniaRZD As Fw.Win.bDateEdit
    Friend WithEvents BCalcEditPocetMesManzel As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrijemManzelky As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDanZnizenaOBonusy As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditBonusNaZaplUroky As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNarokNaBonusNaUroky As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDanZnizODanBonus As Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditUzamkniNCZD As Fw.Win.bCheckEdit
    Friend WithEvents BLookUpEditXpcPracPomer As Fw.Win.bLookUpEditXpc
    Friend WithEvents BDateEditDatumRZD As Fw.Win.bDateEdit
    Friend WithEvents BCheckEditVykonaneRZD As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZiadostRZD As Fw.Win.bCheckEdit
    Friend WithEvents BCalcEditZamtelVyplati As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZamtelVyberie As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDanovyPreplatok As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDanNaUhradu As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPreplatokDane As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNedoplatokDane As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUhrnPreddavkov As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDBNaVybratie As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDBNaVyplZnizODan As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDBNaVyplatenie As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDBVyplateny As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNarokNaDB As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSumaNesprVyplZamPremie As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZamestnaneckaPremia As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPocetMesPreZamPremiu As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZDNaZamesPremiu As Fw.Win.bCalcEdit
    Friend WithEvents BSimpleButtonPrepocitaj As Fw.Win.bSimpleButton
    Friend WithEvents BCalcEditZnizenieSpolu As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDan As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZdanitelneMzda As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrispevkyDDS As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNaManzelku As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNaDanovnika As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZakladDane As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZdravotne As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSocialne As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPoistne As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUhrnDohody As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUhrnPrijmov As Fw.Win.bCalcEdit
    Friend WithEvents BLookUpEditXpcZamestnanec As Fw.Win.bLookUpEditXpc
    Friend WithEvents BTextEditRok As Fw.Win.bTextEdit
    Friend WithEvents LCZakladDane01 As Fw.Win.bLayoutControlItem
    Friend WithEvents LCSumaZdravotnik As Fw.Win.bLayoutControlItem
    Friend WithEvents LCSDS As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup4 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LCRok As Fw.Win.bLayoutControlItem
    Friend WithEvents LCZamestnanec As Fw.Win.bLayoutControlItem
    Friend WithEvents LCZiadostRZD As Fw.Win.bLayoutControlItem
    Friend WithEvents LCVykonanieRZD As Fw.Win.bLayoutControlItem
    Friend WithEvents LCPracPomer As Fw.Win.bLayoutControlItem
    Friend WithEvents CLDatumVykonanieRZD As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciLabelOdoslanePotvrdenie As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup5 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LCUhrnPrijmov As Fw.Win.bLayoutControlItem
    Friend WithEvents LCZTohoDohody As Fw.Win.bLayoutControlItem
    Friend WithEvents LCUhrnPoistneho As Fw.Win.bLayoutControlItem
    Friend WithEvents LCSocialne As Fw.Win.bLayoutControlItem
    Friend WithEvents LCZdravotne As Fw.Win.bLayoutControlItem
    Friend WithEvents LCZakladDane03 As Fw.Win.bLayoutControlItem
    Friend WithEvents LCNaDanovnika As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LCNaManzelku As Fw.Win.bLayoutControlItem
    Friend WithEvents LCDDS As Fw.Win.bLayoutControlItem
    Friend WithEvents LCNezdanitelneSpolu As Fw.Win.bLayoutControlItem
    Friend WithEvents LCZdanitelnaMzda As Fw.Win.bLayoutControlItem
    Friend WithEvents LCDan As Fw.Win.bLayoutControlItem
    Friend WithEvents LCZDNaZamPremiu As Fw.Win.bLayoutControlItem
    Friend WithEvents LCPocMesZamPremia As Fw.Win.bLayoutControlItem
    Friend WithEvents LCZamestnaneckaPremia As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LCNarokNaDB As Fw.Win.bLayoutControlItem
    Friend WithEvents LCDBVyplateny As Fw.Win.bLayoutControlItem
    Friend WithEvents LCDBNaVyplatenie As Fw.Win.bLayoutControlItem
    Friend WithEvents LCDBNaVyplatenieZnizODan As Fw.Win.bLayoutControlItem
    Friend WithEvents LCDBNaVybratie As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LCUhrnPreddavkov As Fw.Win.bLayoutControlItem
    Friend WithEvents LCNedoplatokDane As Fw.Win.bLayoutControlItem
    Friend WithEvents LCPreplatokDane As Fw.Win.bLayoutControlItem
    Friend WithEvents LCDanNaUhradu As Fw.Win.bLayoutControlItem
    Friend WithEvents LCDanovyPreplatok As Fw.Win.bLayoutControlItem
    Friend WithEvents LCZamtelVyberieSumu As Fw.Win.bLayoutControlItem
    Friend WithEvents LCZamtelVyplatiSumu As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents LCZamPremiaNesprVypl As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
End Class
End Namespace
