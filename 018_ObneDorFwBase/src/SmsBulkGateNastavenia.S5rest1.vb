Imports Newtonsoft.Json.Linq

' Written from its callers (041 Globalne: the decrypted record of the global settings): the inverse of Serializuj.
Partial Public NotInheritable Class SmsBulkGateNastavenia

    ''' <summary>The settings from the JSON Serializuj writes; an empty record gives the default (off) settings.</summary>
    Public Shared Function ZoZaznamu(ByVal pZaznam As String) As SmsBulkGateNastavenia
        If String.IsNullOrWhiteSpace(pZaznam) Then Return New SmsBulkGateNastavenia()
        Dim json = JObject.Parse(pZaznam)
        Dim idProfilu As Integer? = Nothing
        Dim profil = json("sender_profile_id")
        If profil IsNot Nothing AndAlso profil.Type <> JTokenType.Null Then idProfilu = CInt(profil.Value(Of Long)())
        Return New SmsBulkGateNastavenia(If(json.Value(Of Boolean?)("povolene"), False),
                                         If(json.Value(Of Integer?)("application_id"), 0),
                                         json.Value(Of String)("application_token"),
                                         idProfilu)
    End Function
End Class
