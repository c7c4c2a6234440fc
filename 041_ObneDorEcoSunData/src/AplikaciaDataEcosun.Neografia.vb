' The window captions of the Neografia installation (SpolocneAppData.Neografia): the callers pass the
' designer caption and the Neografia one, as SessionEcoSun.DajTextPravnik does for the lawyers' variant.
Partial Public Class AplikaciaDataEcosun

    ''' <summary>NovyText in a Neografia installation, else OriginalText.</summary>
    Public Function DajTextNeografia(OriginalText As String, NovyText As String) As String
        If SpolocneAppData IsNot Nothing AndAlso SpolocneAppData.Neografia Then
            Return NovyText
        End If
        Return OriginalText
    End Function

End Class
