Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2025
    Inherits Fw.Win._frmEditDetail

    Friend WithEvents BCs07tabDr9s1 As bCalcEdit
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
    Friend WithEvents BCs09tabHr11 As bCalcEdit
    Friend WithEvents BCs09tabHr10vydavky As bCalcEdit
    Friend WithEvents BCs09tabHr10prijmy As bCalcEdit
    Friend WithEvents BCs09tabHr09vydavky As bCalcEdit
    Friend WithEvents BCs09tabHr09prijmy As bCalcEdit
    Friend WithEvents BCs09tabHr08vydavky As bCalcEdit
    Friend WithEvents BCs09tabHr08prijmy As bCalcEdit
    Friend WithEvents BCs09tabIr02naklady As bCalcEdit
    Friend WithEvents BCs09tabIr02vynosy As bCalcEdit
    Friend WithEvents BCs09tabIr01naklady As bCalcEdit
    Friend WithEvents BCs09tabIr01vynosy As bCalcEdit
    Friend WithEvents BCs09tabIr03naklady As bCalcEdit
    Friend WithEvents BCs09tabIr03vynosy As bCalcEdit
    Friend WithEvents BCs09tabIr04obstaranie As bCalcEdit
    Friend WithEvents BCs09tabIr04vynosy As bCalcEdit
    Friend WithEvents BCs09tabIr07obstaranie As bCalcEdit
    Friend WithEvents BCs09tabIr07vynosy As bCalcEdit
    Friend WithEvents BCs09tabIr06obstaranie As bCalcEdit
    Friend WithEvents BCs09tabIr06vynosy As bCalcEdit
    Friend WithEvents BCs09tabIr05obstaranie As bCalcEdit
    Friend WithEvents BCs09tabIr05vynosy As bCalcEdit
    Friend WithEvents BDs09tabKr01s01od As bDateEdit
    Friend WithEvents BDs09tabKr01s01do As bDateEdit
    Friend WithEvents BCs09tabKr01s05 As bCalcEdit
    Friend WithEvents BCs09tabKr01s04 As bCalcEdit
    Friend WithEvents BCs09tabKr01s03 As bCalcEdit
    Friend WithEvents BCs09tabKr01s02 As bCalcEdit
    Friend WithEvents BCs09tabKr03s05 As bCalcEdit
    Friend WithEvents BCs09tabKr03s04 As bCalcEdit
    Friend WithEvents BCs09tabKr03s03 As bCalcEdit
    Friend WithEvents BCs09tabKr03s02 As bCalcEdit
    Friend WithEvents BDs09tabKr03s01do As bDateEdit
    Friend WithEvents BDs09tabKr03s01od As bDateEdit
    Friend WithEvents BCs09tabKr02s05 As bCalcEdit
    Friend WithEvents BCs09tabKr02s04 As bCalcEdit
    Friend WithEvents BCs09tabKr02s03 As bCalcEdit
    Friend WithEvents BCs09tabKr02s02 As bCalcEdit
    Friend WithEvents BDs09tabKr02s01do As bDateEdit
    Friend WithEvents BDs09tabKr02s01od As bDateEdit
    Friend WithEvents BCs09tabKr05s05 As bCalcEdit
    Friend WithEvents BCs09tabKr05s04 As bCalcEdit
    Friend WithEvents BCs09tabKr04s05 As bCalcEdit
    Friend WithEvents BCs09tabKr04s04 As bCalcEdit
    Friend WithEvents BCs09tabKr04s03 As bCalcEdit
    Friend WithEvents BCs09tabKr04s02 As bCalcEdit
    Friend WithEvents BDs09tabKr04s01do As bDateEdit
    Friend WithEvents BDs09tabKr04s01od As bDateEdit
    Friend WithEvents BCs10par17Fr01s2 As bCalcEdit
End Class
End Namespace
