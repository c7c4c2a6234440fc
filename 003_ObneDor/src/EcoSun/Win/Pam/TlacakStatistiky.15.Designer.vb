Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
    Partial Class TlacakStatistiky
        Inherits TlacakEcoSun

        Friend WithEvents BCalcEditRiadok17 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditRiadok16 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditRiadok15 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditRiadok14 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditRiadok13 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditRiadok12 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditRiadok11 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditRiadok10 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditRiadok09 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditRiadok08 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditRiadok07 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditRiadok06 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditRiadok05 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BCalcEditRiadok04 As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents BLabel100 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel99 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel98 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel97 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel96 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel95 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel94 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel93 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel92 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel91 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel90 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel89 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel88 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel87 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel86 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel85 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel84 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel83 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel82 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel81 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel80 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel79 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel78 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel77 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel76 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel75 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel74 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel73 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel72 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel71 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel70 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel69 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel68 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel67 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel66 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel65 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel64 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel63 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel62 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel61 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel60 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel59 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel58 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel57 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel56 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel55 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel54 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel53 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel52 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel51 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel50 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel49 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel48 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel47 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel46 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLabel45 As ObneDor.Fw.Win.bLabel
    End Class
End Namespace
