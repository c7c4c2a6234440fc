' Nested plain data classes with no logic: an Odpoved bundles an array of ResponseData records
' with one Info block describing the outcome.
Imports ObneDor.EcoSun.Data
Namespace Global.SPePN
Public Class Oznamenia

    Public Class Odpoved
        ''' <summary>
        ''' Stays Nothing until assigned, so check it before iterating.
        ''' </summary>
        Public Property responseData As ResponseData()
        Public Property info As Info
    End Class

    Public Class ResponseData
        Public Property identifikatorOznamenia As String
        ''' <summary>
        ''' Holds Date.MinValue when never set.
        ''' </summary>
        Public Property datumPodania As Date
        Public Property identifikatorPn As String
        Public Property identifikatorPnNczi As String
        Public Property meno As String
        Public Property priezvisko As String
        Public Property rodneCislo As String
        Public Property typOznamenia As String
    End Class

    Public Class Info
        Public Property statusKod As Int32
        Public Property trvanieMs As Int32
        Public Property errorKod As String
        Public Property errorSprava As String
    End Class

End Class
End Namespace
