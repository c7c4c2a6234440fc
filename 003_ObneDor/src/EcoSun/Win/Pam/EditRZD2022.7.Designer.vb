Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pam
Partial Class EditRZD2022
    Inherits _frmEditDetail

    Friend WithEvents LCDBNaVyplatenieZnizODan As bLayoutControlItem
    Friend WithEvents LCDBNaVybratie As bLayoutControlItem
    Friend WithEvents LCUhrnPreddavkov As bLayoutControlItem
    Friend WithEvents LCNedoplatokDane As bLayoutControlItem
    Friend WithEvents LCPreplatokDane As bLayoutControlItem
    Friend WithEvents LCDanNaUhradu As bLayoutControlItem
    Friend WithEvents LCDanovyPreplatok As bLayoutControlItem
    Friend WithEvents LCZamtelVyberieSumu As bLayoutControlItem
    Friend WithEvents LCZamtelVyplatiSumu As bLayoutControlItem
    Friend WithEvents BLookUpEditXpcPracPomer As bLookUpEditXpc
    Friend WithEvents BDateEditDatumRZD As bDateEdit
    Friend WithEvents BCheckEditVykonaneRZD As bCheckEdit
    Friend WithEvents BCheckEditZiadostRZD As bCheckEdit
    Friend WithEvents LCZiadostRZD As bLayoutControlItem
    Friend WithEvents LCVykonanieRZD As bLayoutControlItem
    Friend WithEvents CLDatumVykonanieRZD As bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents LCPracPomer As bLayoutControlItem
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents LayoutControlGroup5 As bLayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As bLayoutControlGroup
    Friend WithEvents BCheckEditUzamkniNCZD As bCheckEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents BCalcEditDanZnizenaOBonusy As bCalcEdit
    Friend WithEvents BCalcEditBonusNaZaplUroky As bCalcEdit
    Friend WithEvents BCalcEditNarokNaBonusNaUroky As bCalcEdit
    Friend WithEvents BCalcEditDanZnizODanBonus As bCalcEdit
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPrijemManzelky As bCalcEdit
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BCalcEditPocetMesManzel As bCalcEdit
    Friend WithEvents BLayoutControlItem8 As bLayoutControlItem
    Friend WithEvents BDateEditDatumDoruceniaRZD As bDateEdit
    Friend WithEvents BLayoutControlItem9 As bLayoutControlItem
    Friend WithEvents BCalcEditPocetMesiacovDB As bCalcEdit
    Friend WithEvents BCalcEditPocetDeti As bCalcEdit
    Friend WithEvents BLayoutControlItem10 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPosielaDvePercenta As bCheckEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditNarokDbNovy As bCalcEdit
    Friend WithEvents BCalcEditNarokDbPovodny As bCalcEdit
    Friend WithEvents BLayoutControlItem7 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem12 As bLayoutControlItem
    Friend WithEvents BLabel1 As bLabel
    Friend WithEvents lciLabelOdoslanePotvrdenie As bLayoutControlItem
    Friend WithEvents BCheckEditNarokNaDBzamok As bCheckEdit
    Friend WithEvents BLayoutControlItem13 As bLayoutControlItem

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        If Not Systemove.IsDesignMode Then InitProperties()
    End Sub
End Class
End Namespace
