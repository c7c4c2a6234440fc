Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
    Partial Class EditDanovePriznanieVykazJU_2025
        Inherits ObneDor.Fw.Win._frmEditDetail

#Region "Windows Form Designer generated code"
        Friend WithEvents BCs05r041 As bCalcEdit
        Friend WithEvents BCs05r040 As bCalcEdit
        Friend WithEvents BCs05r039 As bCalcEdit
        Friend WithEvents BCs05r50_03odpocet As bCalcEdit
        Friend WithEvents BCs05r50_02strata As bCalcEdit
        Friend WithEvents BCs05r49_04odpocet As bCalcEdit
        Friend WithEvents BCs05r49_03odpocet As bCalcEdit
        Friend WithEvents BCs05r49_02strata As bCalcEdit
        Friend WithEvents BCs05r051 As bCalcEdit
        Friend WithEvents BCs05r50_04odpocet As bCalcEdit
        Friend WithEvents BCs05r054 As bCalcEdit
        Friend WithEvents BCs05r053 As bCalcEdit
        Friend WithEvents BCs05r052 As bCalcEdit
        Friend WithEvents BTs06DIC As bTextEdit
        Friend WithEvents BCs06r065 As bCalcEdit
        Friend WithEvents BCs06r064 As bCalcEdit
        Friend WithEvents BCs06r063 As bCalcEdit
        Friend WithEvents BCs06r062 As bCalcEdit
        Friend WithEvents BCs06r061 As bCalcEdit
        Friend WithEvents BCs06r060 As bCalcEdit
        Friend WithEvents BCs06r059 As bCalcEdit
        Friend WithEvents BCs06r058 As bCalcEdit
        Friend WithEvents BCs06r057 As bCalcEdit
        Friend WithEvents BCs06r056 As bCalcEdit
        Friend WithEvents BCs06tab2r05vydavky As bCalcEdit
        Friend WithEvents BCs06tab2r04vydavky As bCalcEdit
        Friend WithEvents BCs06tab2r03vydavky As bCalcEdit
        Friend WithEvents BCs06tab2r05prijmy As bCalcEdit
        Friend WithEvents BCs06tab2r04prijmy As bCalcEdit
        Friend WithEvents BCs06tab2r03prijmy As bCalcEdit
        Friend WithEvents BTs07dic As bTextEdit
        Friend WithEvents BCs06tab2r08prijmy As bCalcEdit
        Friend WithEvents BCs06tab2r07prijmy As bCalcEdit
        Friend WithEvents BCs06tab2r06prijmy As bCalcEdit
        Friend WithEvents BCs06tab2r08vydavky As bCalcEdit
        Friend WithEvents BCs06tab2r07vydavky As bCalcEdit
        Friend WithEvents BCs06tab2r06vydavky As bCalcEdit
        Friend WithEvents BCs06tab2r11vydavky As bCalcEdit
        Friend WithEvents BCs06tab2r10vydavky As bCalcEdit
        Friend WithEvents BCs06tab2r09vydavky As bCalcEdit
        Friend WithEvents BCs06tab2r11prijmy As bCalcEdit
        Friend WithEvents BCs06tab2r10prijmy As bCalcEdit
        Friend WithEvents BCs06tab2r09prijmy As bCalcEdit
        Friend WithEvents BCs06r068 As bCalcEdit
        Friend WithEvents BCs06s067 As bCalcEdit
        Friend WithEvents BCs06r066 As bCalcEdit
        Friend WithEvents BCs07tab3r08prijmy As bCalcEdit
        Friend WithEvents BCs07tab3r07prijmy As bCalcEdit
        Friend WithEvents BCs07tab3r06prijmy As bCalcEdit
        Friend WithEvents BCs07tab3r05prijmy As bCalcEdit
        Friend WithEvents BCs07tab3r04prijmy As bCalcEdit
        Friend WithEvents BCs07tab3r03prijmy As bCalcEdit
        Friend WithEvents BCs07tab3r02prijmy As bCalcEdit
        Friend WithEvents BCs07tab3r01prijmy As bCalcEdit
        Friend WithEvents BCs07tab3r01vydavky As bCalcEdit
        Friend WithEvents BCs07tab3r09prijmy As bCalcEdit
        Friend WithEvents BTs08dic As bTextEdit
        Friend WithEvents BTs09dic As bTextEdit
        Friend WithEvents BTs10dic As bTextEdit
        Friend WithEvents BTs11dic As bTextEdit
        Friend WithEvents BTs15dic As bTextEdit
        Friend WithEvents BTs14dic As bTextEdit
        Friend WithEvents BTs13dic As bTextEdit
        Friend WithEvents BTs12dic As bTextEdit
        Friend WithEvents BCs07tab3r13prijmy As bCalcEdit
        Friend WithEvents BCs07tab3r12prijmy As bCalcEdit
        Friend WithEvents BCs07tab3r11prijmy As bCalcEdit
        Friend WithEvents BCs07tab3r10prijmy As bCalcEdit
        Friend WithEvents BCs08r072 As bCalcEdit
        Friend WithEvents BCs08r071 As bCalcEdit
        Friend WithEvents BCs08r070 As bCalcEdit
        Friend WithEvents BCs08r069 As bCalcEdit
#End Region
    End Class
End Namespace
