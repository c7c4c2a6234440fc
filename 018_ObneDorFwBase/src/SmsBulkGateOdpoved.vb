Imports System.Net.Http
Imports Newtonsoft.Json.Linq

Partial Public NotInheritable Class SmsBulkGate

    ''' <summary>
    ''' Vyhodnotí odpoveď brány a zapíše ju do logu. Chyba brány ({"type": ...}) je odmietnutie
    ''' s jej kódom; {"data": {"status": "accepted"}} (aj "scheduled", "sent") je prijatie
    ''' s identifikátorom sms_id. Odpoveď, z ktorej sa výsledok nedá zistiť, je neznáma; pri
    ''' kóde 4xx bez tela chyby je to odmietnutie.
    ''' </summary>
    Private Async Function VyhodnotOdpovedAsync(pIdPokusu As Guid, pOdpoved As HttpResponseMessage) As Threading.Tasks.Task(Of VysledokOdoslania)
        Dim Status As Integer = CInt(pOdpoved.StatusCode)
        Dim Text As String = Await pOdpoved.Content.ReadAsStringAsync().ConfigureAwait(False)
        Dim Odmietnutie As Boolean = Status >= 400 AndAlso Status < 500

        Dim Json As JObject = Nothing
        Try
            Json = JObject.Parse(Text)
        Catch ex As Newtonsoft.Json.JsonException
        End Try
        If Json Is Nothing Then Return ZapisAVrat(pIdPokusu, If(Odmietnutie, eStavOdoslania.Odmietnuta, eStavOdoslania.Neznamy), "neplatna_odpoved", Status)

        Dim TypChyby As String = CitajRetazec(Json("type"))
        If TypChyby IsNot Nothing Then Return ZapisAVrat(pIdPokusu, eStavOdoslania.Odmietnuta, BezpecnyKodChyby(TypChyby), Status)

        Dim Data As JObject = TryCast(Json("data"), JObject)
        If pOdpoved.IsSuccessStatusCode AndAlso Data IsNot Nothing Then
            Select Case CitajRetazec(Data("status"))
                Case "accepted", "scheduled", "sent"
                    Return ZapisAVrat(pIdPokusu, eStavOdoslania.Prijata, "prijata", Status, CitajRetazec(Data("sms_id")))
                Case "blacklisted"
                    Return ZapisAVrat(pIdPokusu, eStavOdoslania.Odmietnuta, "blacklisted_number", Status, CitajRetazec(Data("sms_id")))
            End Select
        End If
        Return ZapisAVrat(pIdPokusu, If(Odmietnutie, eStavOdoslania.Odmietnuta, eStavOdoslania.Neznamy), "neocakavana_odpoved", Status)
    End Function

End Class
