' s14 g012g: the property name 012's EditUctZav filters by (PropNames, as another version names them).
Partial Class tUctZavDefinicia
    Public NotInheritable Class PropNames
        Public Const DruhVykazu = "DruhVykazu"
    End Class
End Class
