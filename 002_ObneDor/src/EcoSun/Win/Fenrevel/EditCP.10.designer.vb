Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraTabbedMdi
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Fenrevel
Partial Class EditCP
    Inherits EditDokladExterny

    Friend WithEvents BCalcEditPredajnaCena As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZlavaPMPercenta As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditHrubaMarzaPercenta As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem24 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem25 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem23 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem26 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditKonecnaProviziaPercenta As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditOdpocet3Percenta As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditOdpocet2Percenta As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditOdpocet1Percenta As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZaklProvOZPercenta As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVyslednaMarzaPercenta As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKonecnaProvizia As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditOdpocet3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditOdpocet2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditOdpocet1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZaklProvOZ As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVyslednaMarza As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditHrubaMarza As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem29 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonPrepocet As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZlavaPMEur As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem23 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem33 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem34 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem35 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditZaruka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditPlatnostText As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditDodanie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditPlatobnePodmienky2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditPlatobnePodmienky1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemPlatobnePodmienky1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPlatobnePodmienky2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDodanie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPlatnostText As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZaruka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPlatobnePodmienky3 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents layPlatobnePodmienky3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditIneSubdodavky As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditExtraNaklady As ObneDor.Fw.Win.bCalcEdit
End Class
End Namespace
