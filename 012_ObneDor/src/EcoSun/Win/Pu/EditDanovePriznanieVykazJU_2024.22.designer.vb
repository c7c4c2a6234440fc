Namespace EcoSun.Win.Pu

Partial Class EditDanovePriznanieVykazJU_2024
    Inherits Fw.Win._frmEditDetail

    Friend WithEvents BCs07tab3r12vydavky As Fw.Win.bCalcEdit
    Friend WithEvents BCs07tab3r11vydavky As Fw.Win.bCalcEdit
    Friend WithEvents BCs09r106 As Fw.Win.bCalcEdit
    Friend WithEvents BCs09r105 As Fw.Win.bCalcEdit
    Friend WithEvents BCs09r104 As Fw.Win.bCalcEdit
    Friend WithEvents BCs12r149 As Fw.Win.bCheckEdit
    Friend WithEvents BCs12suhlas As Fw.Win.bCheckEdit
    Friend WithEvents BCs12neuplatnujemPar50 As Fw.Win.bCheckEdit
    Friend WithEvents BCs12r148 As Fw.Win.bCalcEdit
    Friend WithEvents BCs12r147 As Fw.Win.bCalcEdit
    Friend WithEvents BTs12r145 As Fw.Win.bTextEdit
    Friend WithEvents BCs12r146 As Fw.Win.bCalcEdit
    Friend WithEvents BCs12osobitneZaznamy As Fw.Win.bCheckEdit
    Friend WithEvents BCs12r150 As Fw.Win.bCalcEdit
    Friend WithEvents BTs12z1pismeno As Fw.Win.bTextEdit
    Friend WithEvents BTs12z1odstavec As Fw.Win.bTextEdit
    Friend WithEvents BTs12z1paragraf As Fw.Win.bTextEdit
    Friend WithEvents BCs12z1zToho As Fw.Win.bCalcEdit
    Friend WithEvents BCs12z1vydavky As Fw.Win.bCalcEdit
    Friend WithEvents BCs12z1Prijmy As Fw.Win.bCalcEdit
    Friend WithEvents BTs12z1stat As Fw.Win.bTextEdit
    Friend WithEvents BTs12z2pismeno As Fw.Win.bTextEdit
    Friend WithEvents BTs12z2odstavec As Fw.Win.bTextEdit
    Friend WithEvents BTs12z2paragraf As Fw.Win.bTextEdit
    Friend WithEvents BCs12z2zToho As Fw.Win.bCalcEdit
    Friend WithEvents BCs12z2vydavky As Fw.Win.bCalcEdit
    Friend WithEvents BCs12z2prijmy As Fw.Win.bCalcEdit
    Friend WithEvents BTs12z2stat As Fw.Win.bTextEdit
    Friend WithEvents BCs13ZiadamBonusPar33a As Fw.Win.bCheckEdit
    Friend WithEvents BCs13ZiadamBonus As Fw.Win.bCheckEdit
    Friend WithEvents BCs13ZiadamUcetZahranicny As Fw.Win.bCheckEdit
    Friend WithEvents BCs16r01s04 As Fw.Win.bCalcEdit
    Friend WithEvents BCs16r01s02 As Fw.Win.bCalcEdit
    Friend WithEvents BDs16datumR01s01do As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumR01s01od As Fw.Win.bDateEdit
    Friend WithEvents BDs14datumRealizacie As Fw.Win.bDateEdit
    Friend WithEvents BCs14pocetProjektov As Fw.Win.bCalcEdit
    Friend WithEvents BCs14ProjektCislo As Fw.Win.bCalcEdit
    Friend WithEvents BTs14Ciele As Fw.Win.bTextEdit
    Friend WithEvents BDs14datumr05s01od As Fw.Win.bDateEdit
    Friend WithEvents BDs14datumr05s01do As Fw.Win.bDateEdit
    Friend WithEvents BCs14r05s02narok As Fw.Win.bCalcEdit
    Friend WithEvents BCs14r05s03odpocet As Fw.Win.bCalcEdit
    Friend WithEvents BCs14r06 As Fw.Win.bCalcEdit
    Friend WithEvents BDs14datumr01s01od As Fw.Win.bDateEdit
    Friend WithEvents BDs14datumr01s01do As Fw.Win.bDateEdit
    Friend WithEvents BCs14r01s02narok As Fw.Win.bCalcEdit
    Friend WithEvents BCs14r01s03odpocet As Fw.Win.bCalcEdit
    Friend WithEvents BDs14datumr02s01od As Fw.Win.bDateEdit
    Friend WithEvents BDs14datumr02s01do As Fw.Win.bDateEdit
    Friend WithEvents BCs14r02s02narok As Fw.Win.bCalcEdit
    Friend WithEvents BCs14r02s03odpocet As Fw.Win.bCalcEdit
    Friend WithEvents BDs14datumr03s01od As Fw.Win.bDateEdit
    Friend WithEvents BDs14datumr03s01do As Fw.Win.bDateEdit
    Friend WithEvents BCs14r03s02narok As Fw.Win.bCalcEdit
    Friend WithEvents BCs14r03s03odpocet As Fw.Win.bCalcEdit
    Friend WithEvents BDs14datumr04s01od As Fw.Win.bDateEdit
    Friend WithEvents BDs14datumr04s01do As Fw.Win.bDateEdit
    Friend WithEvents BCs14r04s02narok As Fw.Win.bCalcEdit
    Friend WithEvents BCs14r04s03odpocet As Fw.Win.bCalcEdit
    Friend WithEvents BCs16r06s03 As Fw.Win.bCalcEdit
    Friend WithEvents BCs16r06s02 As Fw.Win.bCalcEdit
    Friend WithEvents BDs16datumr06s01do As Fw.Win.bDateEdit
    Friend WithEvents BDs16datumr06s01od As Fw.Win.bDateEdit
    Friend WithEvents BCs16r05s03 As Fw.Win.bCalcEdit
    Friend WithEvents BCs16r04s03 As Fw.Win.bCalcEdit
    Friend WithEvents BCs16r03s03 As Fw.Win.bCalcEdit
    Friend WithEvents BCs16r02s03 As Fw.Win.bCalcEdit
    Friend WithEvents BCs16r01s03 As Fw.Win.bCalcEdit
    Friend WithEvents BCs16r07s03 As Fw.Win.bCalcEdit
    Friend WithEvents BCs16r07s02 As Fw.Win.bCalcEdit
End Class

End Namespace
