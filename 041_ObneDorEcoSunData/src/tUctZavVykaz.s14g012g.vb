' s14 g012g: the property names 012's EditUctZav binds by (PropNames, as another version names them).
Partial Class tUctZavVykaz
    Public NotInheritable Class PropNames
        Public Const ObdobieOd = "ObdobieOd", ObdobieDo = "ObdobieDo", PredObdobieOd = "PredObdobieOd", PredObdobieDo = "PredObdobieDo"
        Public Const TypVykazu = "TypVykazu", Stav = "Stav", UctovnaJednotka = "UctovnaJednotka", Zamknuty = "Zamknuty"
        Public Const DorovnatRozdielZaok = "DorovnatRozdielZaok", GenRiadkyPoHS = "GenRiadkyPoHS", ZoznamHS = "ZoznamHS"
        Public Const CestaNaUlozenieUctZav = "CestaNaUlozenieUctZav", ZostavenaDna = "ZostavenaDna", SchvalenaDna = "SchvalenaDna"
    End Class
End Class
