Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditRZD2017
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BTextEditRok As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LCRok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcZamestnanec As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LCZamestnanec As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDan As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZdanitelneMzda As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrispevkyDDS As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrispevkySDS As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNaManzelku As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNaDanovnika As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZakladDane As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZdravotne As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSocialne As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPoistne As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUhrnDohody As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUhrnPrijmov As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LCUhrnPrijmov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCZTohoDohody As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCUhrnPoistneho As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCSocialne As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCZdravotne As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCZakladDane03 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LCNaDanovnika As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LCNaManzelku As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCSDS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCDDS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCZdanitelnaMzda As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCDan As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditZakladDane01 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSumaZdravPracovnika As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LCSumaZdravotnik As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCZakladDane01 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZnizenieSpolu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LCNezdanitelneSpolu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonPrepocitaj As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZamtelVyplati As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZamtelVyberie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDanovyPreplatok As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDanNaUhradu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPreplatokDane As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNedoplatokDane As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUhrnPreddavkov As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDBNaVybratie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDBNaVyplZnizODan As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDBNaVyplatenie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDBVyplateny As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNarokNaDB As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSumaNesprVyplZamPremie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZamestnaneckaPremia As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPocetMesPreZamPremiu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZDNaZamesPremiu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LCZDNaZamPremiu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCPocMesZamPremia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCZamestnaneckaPremia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCZamPremiaNesprVypl As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCNarokNaDB As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCDBVyplateny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCDBNaVyplatenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCDBNaVyplatenieZnizODan As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCDBNaVybratie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCUhrnPreddavkov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCNedoplatokDane As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCPreplatokDane As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCDanNaUhradu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCDanovyPreplatok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCZamtelVyberieSumu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCZamtelVyplatiSumu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcPracPomer As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BDateEditDatumRZD As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCheckEditVykonaneRZD As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZiadostRZD As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LCZiadostRZD As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCVykonanieRZD As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents CLDatumVykonanieRZD As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LCPracPomer As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents LayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditUzamkniNCZD As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
