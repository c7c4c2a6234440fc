' Declares the shape of a notification response: an array of ResponseData records, each holding a
' notification's identifiers, filing time and person details, plus an Info block with a status
' code, a duration in milliseconds and an error code and message.
Imports ObneDor
Namespace Global.SPePN
Public Class Oznamenia

    Public Class ResponseData
        Public Property identifikatorOznamenia As String
        Public Property datumPodania As DateTime
        Public Property identifikatorPn As String
        Public Property identifikatorPnNczi As String
        Public Property meno As String
        Public Property priezvisko As String
        Public Property rodneCislo As String
        Public Property typOznamenia As String
    End Class

    Public Class Info
        Public Property statusKod As Integer
        Public Property trvanieMs As Integer
        Public Property errorKod As String
        Public Property errorSprava As String
    End Class

    Public Class ax
        Public Property responseData As ResponseData()
        Public Property info As Info
    End Class

End Class
End Namespace
