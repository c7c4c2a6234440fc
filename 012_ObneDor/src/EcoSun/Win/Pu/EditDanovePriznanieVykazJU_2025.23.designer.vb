Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BCs02r34r09 As bCheckEdit
    Friend WithEvents BCs02r34r08 As bCheckEdit
    Friend WithEvents BCs02r34r07 As bCheckEdit
    Friend WithEvents BCs02r34r06 As bCheckEdit
    Friend WithEvents BCs02r34r05 As bCheckEdit
    Friend WithEvents BCs02r34r04 As bCheckEdit
    Friend WithEvents BCs02r34r03 As bCheckEdit
    Friend WithEvents BCs02r34r02 As bCheckEdit
    Friend WithEvents BCs02r34r01 As bCheckEdit
    Friend WithEvents BCs02r34zakladDane As bCheckEdit
    Friend WithEvents BCs02r34rocneZuctovanie As bCheckEdit
    Friend WithEvents BCs02r34podalaDP As bCheckEdit
    Friend WithEvents BCs03r35mesiace As bCalcEdit
    Friend WithEvents BDs03r35datumUrocenieUveru As bDateEdit
    Friend WithEvents BCs03r35danovyBonus As bCheckEdit
    Friend WithEvents BCs03tab1r03vydavky As bCalcEdit
    Friend WithEvents BCs03tab1r02vydavky As bCalcEdit
    Friend WithEvents BCs03tab1r04vydavky As bCalcEdit
    Friend WithEvents BCs03tab1r05vydavky As bCalcEdit
    Friend WithEvents BCs03tab1r06vydavky As bCalcEdit
    Friend WithEvents BCs04vydavkyPercPar6ods4 As bCheckEdit
    Friend WithEvents BCs04vydavkyPercPar6ods12 As bCheckEdit
    Friend WithEvents BCs04vydavkyPar6ods4 As bCheckEdit
    Friend WithEvents BCs04vydavkyPar6ods3 As bCheckEdit
    Friend WithEvents BCs04vydavkyPar6ods12 As bCheckEdit
    Friend WithEvents BCs04mikrodanovnik As bCheckEdit
    Friend WithEvents BCs04tab1ar01zaciatok As bCalcEdit
    Friend WithEvents BCs04ukoncujemKRPar6ods34 As bCheckEdit
    Friend WithEvents BCs04ukoncujemKRPar6ods12 As bCheckEdit
    Friend WithEvents BCs04uplatnujemKRPar6ods34 As bCheckEdit
    Friend WithEvents BCs04uplatnujemKRPar6ods12 As bCheckEdit
    Friend WithEvents BCs04Tab1ar01koniec As bCalcEdit
    Friend WithEvents BCs04tab1ar02koniec As bCalcEdit
    Friend WithEvents BCs04tab1br02koniec As bCalcEdit
    Friend WithEvents BCs06tab2r01vydavky As bCalcEdit
    Friend WithEvents BCs06tab2r01prijmy As bCalcEdit
    Friend WithEvents BCs06tab2r02vydavky As bCalcEdit
    Friend WithEvents BCs06tab2r02prijmy As bCalcEdit
    Friend WithEvents BCs06tab2r12prijmy As bCalcEdit

    Friend WithEvents BCs07tab3r09vydavky As bCalcEdit
    Friend WithEvents BCs07tab3r08vydavky As bCalcEdit
    Friend WithEvents BCs07tab3r07vydavky As bCalcEdit
    Friend WithEvents BCs07tab3r06vydavky As bCalcEdit
    Friend WithEvents BCs07tab3r05vydavky As bCalcEdit
    Friend WithEvents BCs07tab3r04vydavky As bCalcEdit
    Friend WithEvents BCs07tab3r03vydavky As bCalcEdit
    Friend WithEvents BCs07tab3r02vydavky As bCalcEdit
    Friend WithEvents BCs07tab3r19prijmy As bCalcEdit
    Friend WithEvents BCs07tab3r10vydavky As bCalcEdit
    Friend WithEvents BCs07tab3r19vydavky As bCalcEdit
    Friend WithEvents BCs07tab3r17vydavky As bCalcEdit
    Friend WithEvents BCs07tab3r16vydavky As bCalcEdit
    Friend WithEvents BCs07tab3r15vydavky As bCalcEdit
    Friend WithEvents BCs07tab3r14vydavky As bCalcEdit
    Friend WithEvents BCs07tab3r13vydavky As bCalcEdit
    Friend WithEvents BCs07tab3r12vydavky As bCalcEdit

End Class
End Namespace
