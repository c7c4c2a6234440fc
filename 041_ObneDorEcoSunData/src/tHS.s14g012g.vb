' s14 g012g: the property names 012's EditUctZav binds its cost-centre pick by (PropNames, as another version names them).
Partial Class tHS
    Public NotInheritable Class PropNames
        Public Const Oid = "Oid", CisloNazov = "CisloNazov"
    End Class
End Class
