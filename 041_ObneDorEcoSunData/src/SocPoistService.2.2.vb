' Declares CitajPNz, a holder that pairs a Responsedata record with a status block, and neither
' class has methods.
Imports ObneDor.Fw.Base

Partial Public Class SocPoistService
    Public Class CitajPNz
        Public Property responseData As Responsedata
        ''' <summary>
        ''' Info binds to SocPoistService.Info, declared in the other partial part.
        ''' </summary>
        Public Property info As Info
    End Class

    Public Class Responsedata
        Public Property identifikatorOznamenia As String
        Public Property datumPodania As Date
        Public Property identifikatorPn As String
        Public Property identifikatorPnNczi As String
        Public Property meno As String
        Public Property priezvisko As String
        Public Property rodneCislo As String
        Public Property typOznamenia As String
    End Class
End Class
