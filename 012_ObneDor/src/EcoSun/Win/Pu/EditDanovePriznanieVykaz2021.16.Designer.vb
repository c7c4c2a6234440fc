Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
    Partial Class EditDanovePriznanieVykaz2021
        Inherits ObneDor.Fw.Win._frmEditDetail

        Friend WithEvents BCs06tabDr2s1 As bCalcEdit
        Friend WithEvents BTs07dic As bTextEdit
        Friend WithEvents BDs07tabDr4datumDo As bDateEdit
        Friend WithEvents BDs07tabDr4datumOd As bDateEdit
        Friend WithEvents BCs07tabDr4s3 As bCalcEdit
        Friend WithEvents BCs07tabDr4s2 As bCalcEdit
        Friend WithEvents BCs07tabDr4s1 As bCalcEdit
        Friend WithEvents BCs07tabDr5s3 As bCalcEdit
        Friend WithEvents BCs07tabDr5s2 As bCalcEdit
        Friend WithEvents BCs07tabDr5s1 As bCalcEdit
        Friend WithEvents BDs07tabDr5datumDo As bDateEdit
        Friend WithEvents BDs07tabDr5datumOd As bDateEdit
        Friend WithEvents BCs07tabDr7s3 As bCalcEdit
        Friend WithEvents BCs07tabDr7s2 As bCalcEdit
        Friend WithEvents BCs07tabDr7s1 As bCalcEdit
        Friend WithEvents BDs07tabDr7datumDo As bDateEdit
        Friend WithEvents BDs07tabDr7datumOd As bDateEdit
        Friend WithEvents BCs07tabDr6s3 As bCalcEdit
        Friend WithEvents BCs07tabDr6s2 As bCalcEdit
        Friend WithEvents BCs07tabDr6s1 As bCalcEdit
        Friend WithEvents BDs07tabDr6datumDo As bDateEdit
        Friend WithEvents BDs07tabDr6datumOd As bDateEdit
        Friend WithEvents BCs07tabDr8s3 As bCalcEdit
        Friend WithEvents BCs07tabDr8s2 As bCalcEdit
        Friend WithEvents BCs07tabDr8s1 As bCalcEdit
        Friend WithEvents BDs07tabDr8datumDo As bDateEdit
        Friend WithEvents BDs07tabDr8datumOd As bDateEdit
        Friend WithEvents BCs07tabDr9s3 As bCalcEdit
        Friend WithEvents BCs07tabDr9s2 As bCalcEdit
        Friend WithEvents BCs07tabDr9s1 As bCalcEdit
        Friend WithEvents BCs07tabEr09 As bCalcEdit
        Friend WithEvents BCs07tabEr08 As bCalcEdit
        Friend WithEvents BCs07tabEr07 As bCalcEdit
        Friend WithEvents BCs07tabEr06 As bCalcEdit
        Friend WithEvents BCs07tabEr05 As bCalcEdit
        Friend WithEvents BCs07tabEr04 As bCalcEdit
        Friend WithEvents BCs07tabEr03 As bCalcEdit
        Friend WithEvents BCs07tabEr02 As bCalcEdit
        Friend WithEvents BCs07tabEr01 As bCalcEdit
        Friend WithEvents BCs07tabEr10 As bCalcEdit
        Friend WithEvents BTs08dic As bTextEdit
        Friend WithEvents BTs09dic As bTextEdit
        Friend WithEvents BTs10dic As bTextEdit
        Friend WithEvents BTs11dic As bTextEdit
        Friend WithEvents BTs16dic As bTextEdit
        Friend WithEvents BTs15dic As bTextEdit
        Friend WithEvents BTs14dic As bTextEdit
        Friend WithEvents BTs13dic As bTextEdit
        Friend WithEvents BTs12dic As bTextEdit
        Friend WithEvents BCs08tabG1r1 As bCalcEdit
        Friend WithEvents BCs08tabFr3 As bCalcEdit
        Friend WithEvents BCs08tabFr2 As bCalcEdit
        Friend WithEvents BCs08tabFr1 As bCalcEdit
        Friend WithEvents BCs08tabG3r4 As bCalcEdit
        Friend WithEvents BCs08tabG3r3 As bCalcEdit
        Friend WithEvents BCs08tabG3r2 As bCalcEdit
        Friend WithEvents BCs08tabG3r1 As bCalcEdit
        Friend WithEvents BCs08tabG2r3 As bCalcEdit
        Friend WithEvents BCs08tabG2r2 As bCalcEdit
        Friend WithEvents BCs08tabG2r1 As bCalcEdit
        Friend WithEvents BCs08tabG1r3 As bCalcEdit
        Friend WithEvents BCs08tabG1r2 As bCalcEdit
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
