Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2021
    Inherits _frmEditDetail

    Friend WithEvents BCs03r1000 As bCalcEdit
    Friend WithEvents BTs04DIC As bTextEdit
    Friend WithEvents BCs04r1190 As bCalcEdit
    Friend WithEvents BCs04r1180 As bCalcEdit
    Friend WithEvents BCs04r1170 As bCalcEdit
    Friend WithEvents BCs04r1160 As bCalcEdit
    Friend WithEvents BCs04r1150 As bCalcEdit
    Friend WithEvents BCs04r1140 As bCalcEdit
    Friend WithEvents BCs04r1130 As bCalcEdit
    Friend WithEvents BCs04r1120 As bCalcEdit
    Friend WithEvents BCs04r1110 As bCalcEdit
    Friend WithEvents BCs04r1101 As bCalcEdit
    Friend WithEvents BCs04r1100 As bCalcEdit
    Friend WithEvents BCs04r1090 As bCalcEdit
    Friend WithEvents BCs04r1080 As bCalcEdit
    Friend WithEvents BCs04r1070 As bCalcEdit
    Friend WithEvents BCs04r1062 As bCalcEdit
    Friend WithEvents BCs04r1061 As bCalcEdit
    Friend WithEvents BCs04r1060 As bCalcEdit
    Friend WithEvents BCs04r1050 As bCalcEdit
    Friend WithEvents BCs04r1040 As bCalcEdit
    Friend WithEvents BCs04r1030 As bCalcEdit
    Friend WithEvents BCs04r1020 As bCalcEdit
    Friend WithEvents BCs04r1010 As bCalcEdit
    Friend WithEvents BDs04ddpDatum As bDateEdit
    Friend WithEvents BTs05dic As bTextEdit
    Friend WithEvents BCs05tabAr01 As bCalcEdit
    Friend WithEvents BCs05tabAr10 As bCalcEdit
    Friend WithEvents BCs05tabAr09 As bCalcEdit
    Friend WithEvents BCs05tabAr08 As bCalcEdit
    Friend WithEvents BCs05tabAr07 As bCalcEdit
    Friend WithEvents BCs05tabAr06 As bCalcEdit
    Friend WithEvents BCs05tabAr05 As bCalcEdit
    Friend WithEvents BCs05tabAr04 As bCalcEdit
    Friend WithEvents BCs05tabAr03 As bCalcEdit
    Friend WithEvents BCs05tabAr02 As bCalcEdit
    Friend WithEvents BCs05tabAr15 As bCalcEdit
    Friend WithEvents BCs05tabAr14 As bCalcEdit
    Friend WithEvents BCs05tabAr13 As bCalcEdit
    Friend WithEvents BCs05tabAr12 As bCalcEdit
    Friend WithEvents BCs05tabAr11 As bCalcEdit
    Friend WithEvents BCs05tabBr2 As bCalcEdit
    Friend WithEvents BCs05tabBr1 As bCalcEdit
    Friend WithEvents BCs05tabAr17 As bCalcEdit
    Friend WithEvents BCs05tabAr16 As bCalcEdit
    Friend WithEvents BCs05tabBr5 As bCalcEdit
    Friend WithEvents BCs05tabBr4 As bCalcEdit
    Friend WithEvents BCs05tabBr3 As bCalcEdit
    Friend WithEvents BTs06DIC As bTextEdit
    Friend WithEvents BCs06tabDr1s3 As bCalcEdit
    Friend WithEvents BCs06tabDr1s2 As bCalcEdit
    Friend WithEvents BCs06tabDr1s1 As bCalcEdit
    Friend WithEvents BCs06tabC2r6 As bCalcEdit
    Friend WithEvents BCs06tabC2r5 As bCalcEdit
    Friend WithEvents BCs06tabC2r4 As bCalcEdit
    Friend WithEvents BCs06tabC2r3 As bCalcEdit
    Friend WithEvents BCs06tabC2r2 As bCalcEdit
    Friend WithEvents BCs06tabC2r1 As bCalcEdit
    Friend WithEvents BCs06tabC1r6 As bCalcEdit
    Friend WithEvents BCs06tabC1r5 As bCalcEdit
    Friend WithEvents BCs06tabC1r4 As bCalcEdit
    Friend WithEvents BCs06tabC1r3 As bCalcEdit
    Friend WithEvents BCs06tabC1r2 As bCalcEdit
    Friend WithEvents BCs06tabC1r1 As bCalcEdit
    Friend WithEvents BDs06tabDr2datumOd As bDateEdit
    Friend WithEvents BDs06tabDr2datumDo As bDateEdit
    Friend WithEvents BDs06tabDr3datumDo As bDateEdit
    Friend WithEvents BDs06tabDr3datumOd As bDateEdit
    Friend WithEvents BCs06tabDr3s3 As bCalcEdit
    Friend WithEvents BCs06tabDr3s2 As bCalcEdit
    Friend WithEvents BCs06tabDr3s1 As bCalcEdit
    Friend WithEvents BCs06tabDr2s3 As bCalcEdit
    Friend WithEvents BCs06tabDr2s2 As bCalcEdit
End Class
End Namespace
