' Holds plain data classes with only auto-implemented properties and no logic, nested so each
' request kind scopes its own names. A Rootobject pairs a Responsedata record with an Info record;
' the registration-error group declares its own Info and Responsedata, which are separate types
' from the same-named ones under the detail class.
Partial Public Class SocPoistService

#Region "poziadavky"

#Region "Chyby registracie"
    Partial Public Class chybyRegistracie
        ''' <summary>
        ''' Integer properties default to 0 and String ones to Nothing when unset, so a zero
        ''' statusKod cannot be told apart from a missing one.
        ''' </summary>
        Public Class Info
            Public Property statusKod As Integer
            Public Property trvanieMs As Integer
            Public Property errorKod As String
            Public Property errorSprava As String
        End Class
        Public Class Responsedata
            Public Property cisloDokumentuEzu As String
            Public Property typVykazu As String
            Public Property vykazObdobie As Integer
            Public Property stavAkceptovania As Integer
            Public Property stavSpracovania As Integer
            Public Property verifyRegisterNumErrors As Integer
        End Class
    End Class
#End Region

    Partial Public Class vykazpoistnehoaprispevkovDetail
        ''' <summary>
        ''' Here Responsedata resolves to the nested class of vykazpoistnehoaprispevkovDetail, not
        ''' the one under chybyRegistracie.
        ''' </summary>
        Public Class Rootobject
            Public Property responseData As Responsedata
            Public Property info As Info
        End Class
        Partial Public Class Responsedata
            Public Property id As Integer
            Public Property cisloDokumentuEzu As String
            ''' <summary>
            ''' Date is a value type, so an unset value stays Date.MinValue rather than Nothing.
            ''' </summary>
            Public Property datumVyplnenia As Date
            Public Property typDoc As String
            Public Property mail As String
            Public Property fax As String
            Public Property nazovZamestnavatela As String
            Public Property nazovZamestnavatelaUn As String
            Public Property ssn As String
            Public Property telefon As String
            Public Property typVykazu As String
            Public Property formularVyplnil As String
            Public Property psc As String
            Public Property orientacneCislo As String
            Public Property obec As String
            Public Property ulica As String
            Public Property supisneCislo As String
            Public Property stat As String
            Public Property nazovBanky As String
            Public Property kodBanky As String
            Public Property cisloUctu As String
            Public Property typIdentifikatora As String
            Public Property identifikator As String
            ''' <summary>
            ''' These Integer fields read 0 when no value was assigned.
            ''' </summary>
            Public Property obdobie As Integer
            Public Property pocetZamNp As Integer
            Public Property npZamestnanec As Integer
        End Class
    End Class


#End Region
End Class
