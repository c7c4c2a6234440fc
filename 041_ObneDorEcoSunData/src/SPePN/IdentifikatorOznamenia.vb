' Property-only data holders with no logic. The outer class only scopes three nested types:
' Odpoved pairs one ResponseData payload with one Info record, which carries a status code, a
' duration in milliseconds and error fields. Nothing here validates or fills these objects, so
' whoever builds an Odpoved decides which parts are set.
Imports ObneDor.EcoSun.Data
Namespace Global.SPePN
Public Class IdentifikatorOznamenia


    Public Class ResponseData

        Public Property identifikatorOznamenia As String
        ''' <summary>
        ''' This is the only DateTime field in ResponseData, and it holds DateTime.MinValue if it is
        ''' never assigned.
        ''' </summary>
        Public Property datumPodania As DateTime
        Public Property potvrdenieDpn As Integer
        Public Property identifikatorPn As String
        Public Property typOznamenia As String
        Public Property ucetVyplaty As String
        Public Property ulicaVyplaty As String
        Public Property popisneCisloVyplaty As String
        Public Property orientacneCisloVyplaty As String
        Public Property mestoVyplaty As String
        Public Property pscVyplaty As String
        Public Property poznamkaVyplaty As String
        Public Property statVyplaty As String
        Public Property swiftKodBankyVyplaty As String
        Public Property nazovBankyVyplaty As String
        Public Property ulicaBankyVyplaty As String
        Public Property cisloBankyVyplaty As String
        Public Property pscBankyVyplaty As String
        Public Property obecBankyVyplaty As String
        Public Property statBankyVyplaty As String
        Public Property poslednyDenPrace As String
        Public Property sposobVyplatyMzdy As String
        Public Property obdobieOd As String
        Public Property obdobieDo As String
        ''' <summary>
        ''' A Boolean defaults to False, so an unset value cannot be told apart from an explicit
        ''' False.
        ''' </summary>
        Public Property vyplatenaNahradaPrijmu As Boolean
    End Class
    Public Class Info

        Public Property statusKod As Integer
        Public Property trvanieMs As Integer
        Public Property errorKod As String
        Public Property errorSprava As String

    End Class
    Public Class Odpoved

        Public Property responseData As ResponseData
        Public Property info As Info

    End Class

End Class
End Namespace
