Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BCs16r03s02 As bCalcEdit
    Friend WithEvents BCs16r08s04 As bCalcEdit
    Friend WithEvents BCs16r08s03 As bCalcEdit
    Friend WithEvents BCs16r08s02 As bCalcEdit
    Friend WithEvents BCs16r07s04 As bCalcEdit
    Friend WithEvents BCs16r07s03 As bCalcEdit
    Friend WithEvents BCs16r07s02 As bCalcEdit
    Friend WithEvents BCs16r06s04 As bCalcEdit
    Friend WithEvents BCs16r06s03 As bCalcEdit
    Friend WithEvents BCs16r06s02 As bCalcEdit
    Friend WithEvents BCs16r05s04 As bCalcEdit
    Friend WithEvents BCs16r05s03 As bCalcEdit
    Friend WithEvents BCs16r05s02 As bCalcEdit
    Friend WithEvents BCs16r12 As bCalcEdit
    Friend WithEvents BCs16r11 As bCalcEdit
    Friend WithEvents BCs16r10s04 As bCalcEdit
    Friend WithEvents BCs16r10s03 As bCalcEdit
    Friend WithEvents BCs16r10s02 As bCalcEdit
    Friend WithEvents BCs16r09s04 As bCalcEdit
    Friend WithEvents BCs16r09s03 As bCalcEdit
    Friend WithEvents BCs16r09s02 As bCalcEdit
    Friend WithEvents BCs03r502 As bCalcEdit
    Friend WithEvents BCs04r1190 As bCalcEdit
    Friend WithEvents BCs04r1180 As bCalcEdit
    Friend WithEvents BCs04r1160 As bCalcEdit
    Friend WithEvents BCs04r1140 As bCalcEdit
    Friend WithEvents BCs04r1130 As bCalcEdit
    Friend WithEvents BCs04r1120 As bCalcEdit
    Friend WithEvents BDs04ddpDatum As bDateEdit
    Friend WithEvents BCs04r1150 As bCalcEdit
    Friend WithEvents BCs05tabBr06 As bCalcEdit
    Friend WithEvents BCs05tabBr5 As bCalcEdit
    Friend WithEvents BCs05tabBr4 As bCalcEdit
    Friend WithEvents BCs05tabBr3 As bCalcEdit
    Friend WithEvents BCs05tabBr2 As bCalcEdit
    Friend WithEvents BCs05tabBr1 As bCalcEdit
    Friend WithEvents BCs05tabAr17 As bCalcEdit
    Friend WithEvents BCs05tabAr16 As bCalcEdit
    Friend WithEvents BCs05tabAr15 As bCalcEdit
    Friend WithEvents BDs06tabDr3datumDo As bDateEdit
    Friend WithEvents BDs06tabDr3datumOd As bDateEdit
    Friend WithEvents BCs06tabDr3s3 As bCalcEdit
    Friend WithEvents BCs06tabDr3s2 As bCalcEdit
    Friend WithEvents BCs06tabDr3s1 As bCalcEdit
    Friend WithEvents BCs06tabDr1s3 As bCalcEdit
    Friend WithEvents BCs06tabDr1s2 As bCalcEdit
    Friend WithEvents BCs06tabDr1s1 As bCalcEdit
    Friend WithEvents BCs06tabDr2s3 As bCalcEdit
    Friend WithEvents BCs06tabDr2s2 As bCalcEdit
    Friend WithEvents BCs06tabDr2s1 As bCalcEdit
    Friend WithEvents BDs06tabDr2datumDo As bDateEdit
    Friend WithEvents BDs06tabDr2datumOd As bDateEdit
    Friend WithEvents BCs07tabEr10 As bCalcEdit
    Friend WithEvents BCs07tabEr09 As bCalcEdit
    Friend WithEvents BCs07tabEr08 As bCalcEdit
    Friend WithEvents BCs07tabEr07 As bCalcEdit
    Friend WithEvents BCs07tabEr06 As bCalcEdit
    Friend WithEvents BCs07tabEr05 As bCalcEdit
    Friend WithEvents BCs07tabEr04 As bCalcEdit
    Friend WithEvents BCs07tabEr03 As bCalcEdit
    Friend WithEvents BCs07tabEr02 As bCalcEdit
    Friend WithEvents BCs07tabEr01 As bCalcEdit
    Friend WithEvents BCs08tabHr07vydavky As bCalcEdit
    Friend WithEvents BCs08tabHr07prijmy As bCalcEdit
    Friend WithEvents BCs08tabHr06vydavky As bCalcEdit
    Friend WithEvents BCs08tabHr06prijmy As bCalcEdit
    Friend WithEvents BCs08tabHr05vydavky As bCalcEdit
    Friend WithEvents BCs08tabHr05prijmy As bCalcEdit
    Friend WithEvents BCs08tabHr04vydavky As bCalcEdit
    Friend WithEvents BCs08tabHr04prijmy As bCalcEdit
    Friend WithEvents BCs08tabHr03vydavky As bCalcEdit
    Friend WithEvents BCs08tabHr03prijmy As bCalcEdit
End Class
End Namespace
