' Plain holder grouping organizations, a date and a selection value, with no logic.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel

    Public Class NastavenieTlaceSupisNeusporiadanychUhrad
        ''' <summary>
        ''' Has no initializer, so it is Nothing until a caller assigns a list.
        ''' </summary>
        Public Property Organizacie As List(Of tOrganizacia)
        Public Property KDatumu As Date
        Public Property VsetkyVsAktualne As eVyberVsetkyVsAktualne
    End Class

End Namespace
