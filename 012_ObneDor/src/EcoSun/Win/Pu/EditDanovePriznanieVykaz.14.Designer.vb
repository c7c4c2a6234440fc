Namespace EcoSun.Win.Pu

Partial Class EditDanovePriznanieVykaz
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BCs03r1000 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTs04DIC As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCs04r1190 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1180 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1170 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1160 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1150 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1140 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1130 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1120 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1110 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1101 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1100 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1090 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1080 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1070 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1062 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1061 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1060 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1050 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1040 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1030 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1020 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs04r1010 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDs04ddpDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTs05dic As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCs05tabAr01 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabAr10 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabAr09 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabAr08 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabAr07 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabAr06 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabAr05 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabAr04 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabAr03 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabAr02 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabAr15 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabAr14 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabAr13 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabAr12 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabAr11 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabBr2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabBr1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabAr17 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabAr16 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabBr6 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabBr5 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabBr4 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs05tabBr3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTs06DIC As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCs06tabDr1s3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs06tabDr1s2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs06tabDr1s1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs06tabC2r6 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs06tabC2r5 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs06tabC2r4 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs06tabC2r3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs06tabC2r2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs06tabC2r1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs06tabC1r6 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs06tabC1r5 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs06tabC1r4 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs06tabC1r3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs06tabC1r2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs06tabC1r1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDs06tabDr2datumOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDs06tabDr2datumDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDs06tabDr3datumDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDs06tabDr3datumOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCs06tabDr3s3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs06tabDr3s2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs06tabDr3s1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs06tabDr2s3 As ObneDor.Fw.Win.bCalcEdit

End Class

End Namespace
