' Written from the callers (041 tOrganizacia, tPripad, tUloha, tVyrobnyPrikaz; 014 forms): the typed collection
' takes NoSecurity as the untyped XPCollectionSun does, the name callers set iSecurityOn under.
Partial Public Class XPCollectionSun(Of T)

    ''' <summary> True vypne bezpečnostné kritériá kolekcie (iSecurityOn). </summary>
    Public Property NoSecurity As Boolean
        Get
            Return iSecurityOn
        End Get
        Set(value As Boolean)
            iSecurityOn = value
        End Set
    End Property

End Class
