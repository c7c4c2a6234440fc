Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class TlacakStatistiky
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    Friend WithEvents BCalcEditRiadok53 As bCalcEdit
    Friend WithEvents BCalcEditRiadok52 As bCalcEdit
    Friend WithEvents BCalcEditRiadok51 As bCalcEdit
    Friend WithEvents BCalcEditRiadok50 As bCalcEdit
    Friend WithEvents BCalcEditRiadok49 As bCalcEdit
    Friend WithEvents BCalcEditRiadok48 As bCalcEdit
    Friend WithEvents BCalcEditRiadok47 As bCalcEdit
    Friend WithEvents BCalcEditRiadok46 As bCalcEdit
    Friend WithEvents BCalcEditRiadok45 As bCalcEdit
    Friend WithEvents BCalcEditRiadok44 As bCalcEdit
    Friend WithEvents BCalcEditRiadok43 As bCalcEdit
    Friend WithEvents BCalcEditRiadok42 As bCalcEdit
    Friend WithEvents BCalcEditRiadok41 As bCalcEdit
    Friend WithEvents BCalcEditRiadok40 As bCalcEdit
    Friend WithEvents BCalcEditRiadok39 As bCalcEdit
    Friend WithEvents BCalcEditRiadok38 As bCalcEdit
    Friend WithEvents BCalcEditRiadok37 As bCalcEdit
    Friend WithEvents BCalcEditRiadok36 As bCalcEdit
    Friend WithEvents BCalcEditRiadok35 As bCalcEdit
    Friend WithEvents BCalcEditRiadok34 As bCalcEdit
    Friend WithEvents BCalcEditRiadok33 As bCalcEdit
    Friend WithEvents BCalcEditRiadok32 As bCalcEdit
    Friend WithEvents BCalcEditRiadok31 As bCalcEdit
    Friend WithEvents BCalcEditRiadok30 As bCalcEdit
    Friend WithEvents BCalcEditRiadok29 As bCalcEdit
    Friend WithEvents BCalcEditRiadok28 As bCalcEdit
    Friend WithEvents BCalcEditRiadok27 As bCalcEdit
    Friend WithEvents BCalcEditRiadok26 As bCalcEdit
    Friend WithEvents BCalcEditRiadok25 As bCalcEdit
    Friend WithEvents BCalcEditRiadok24 As bCalcEdit
    Friend WithEvents BCalcEditRiadok23 As bCalcEdit
    Friend WithEvents BCalcEditRiadok22 As bCalcEdit
    Friend WithEvents BCalcEditRiadok21 As bCalcEdit
    Friend WithEvents BCalcEditRiadok20 As bCalcEdit
    Friend WithEvents BCalcEditRiadok19 As bCalcEdit
    Friend WithEvents BCalcEditRiadok18 As bCalcEdit
End Class
End Namespace
