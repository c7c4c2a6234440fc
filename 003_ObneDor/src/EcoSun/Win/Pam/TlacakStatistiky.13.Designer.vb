Namespace EcoSun.Win.Pam
Partial Class TlacakStatistiky
    Inherits TlacakEcoSun

    Friend WithEvents LayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem26 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem27 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem28 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem29 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem30 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem31 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem32 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem33 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem34 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem35 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem36 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem37 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem38 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem39 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem40 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem41 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem42 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem43 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem44 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem45 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem46 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem47 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem48 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem49 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem50 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem51 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem52 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditZistovanieDO As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditZistovanieOD As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCasMinuty As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCasHodiny As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BCalcEditRiadok01 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LCGroupUNP As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditRiadok67 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiadok66 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiadok65 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiadok64 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiadok63 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiadok62 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiadok61 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiadok60 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiadok59 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiadok58 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiadok57 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiadok56 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiadok55 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRiadok54 As ObneDor.Fw.Win.bCalcEdit
End Class
End Namespace
