Imports System.Configuration
Imports System.Net.Http
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

' Written from its callers (014 RunService.RunExportObrarelObjV; 002 uPanelGridOVPFD "Export objednávok do SELVAVAN",
' which names this class in place of its old GenerovanieOBRAREL): the issued orders sent to the supplier's SELVAVAN
' service with the OBRAREL settings of the Oasis settings (SelvaVanKluc, ObrarelMeno, ObrarelHeslo,
' ObrarelIdPartnera; ObrarelUseProductionUrl chooses the production address, which comes from the application
' setting Obrarel.Url; otherwise, and in the test mode, ObrarelObneDorTestUrl). An order is sent as JSON (partner id,
' number, dates, items with catalogue number, quantity and unit) by POST to "<address>/orders".
Public Class PrepojenieOBRAREL

    ''' <summary>Result of one export run: the messages of the orders that failed ("" when all were sent).</summary>
    Public Class PrepojenieObrarelVysledok
        Public Property PocetOdoslanych As Integer
        Public Property Sprava As String = ""
    End Class

    ''' <summary>Progress callbacks, used only when the export runs with cezGui set.</summary>
    Public FuncZobrazProgressbarZDatInit As Action(Of String, Integer) = Nothing
    Public FuncZobrazProgressbarZDatUpdate As Action(Of String, Integer) = Nothing
    Public FuncZobrazProgressbarZDatClose As Action = Nothing

    ''' <summary>Sends to the ObneDor test address of the service (ObrarelObneDorTestUrl) whatever the settings say.</summary>
    Public Property TestObneDor As Boolean

    Private ReadOnly ADE As AplikaciaDataEcosun

    Public Sub New(pADE As AplikaciaDataEcosun)
        ADE = pADE
    End Sub

    ''' <summary>
    ''' Sends each order; with zrusitOznacenie an order that was sent loses its mark "M" (OznacX), so the service's
    ''' next run does not send it again.
    ''' </summary>
    Public Function GenerovatObjednavkyVystavene(cezGui As Boolean, objednavky As List(Of tDokladOVPFD), Optional zrusitOznacenie As Boolean = False) As PrepojenieObrarelVysledok
        Dim vysledok As New PrepojenieObrarelVysledok
        Dim n As tNastaveniaOasisGlobal = ADE.Nastavenia.GlobalOasis
        Dim adresa As String = If(Not TestObneDor AndAlso n.ObrarelUseProductionUrl, ConfigurationManager.AppSettings("Obrarel.Url"), n.ObrarelObneDorTestUrl)
        If String.IsNullOrWhiteSpace(adresa) Then
            vysledok.Sprava = "Nie je nastavená adresa SELVAVAN (Nastavenia -> Oasis -> OBRAREL)."
            Return vysledok
        End If
        Dim spravy As New System.Text.StringBuilder()
        If cezGui Then FuncZobrazProgressbarZDatInit?.Invoke("Export objednávok do SELVAVAN", objednavky.Count)
        Using client As New HttpClient()
            client.DefaultRequestHeaders.Add("X-Api-Key", If(n.SelvaVanKluc, ""))
            client.DefaultRequestHeaders.Add("Authorization", "Basic " & Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes($"{n.ObrarelMeno}:{n.ObrarelHeslo}")))
            Dim i As Integer = 0
            For Each o As tDokladOVPFD In objednavky
                i += 1
                If cezGui Then FuncZobrazProgressbarZDatUpdate?.Invoke($"{objednavky.Count}/{i} - OBJ {o.CisloOBJ}", i)
                Try
                    Dim polozky As New JArray()
                    For Each p As tPolOPF In o.Polozky
                        polozky.Add(New JObject(
                            New JProperty("productCode", p.SkladKarta?.Katalog?.Cislo),
                            New JProperty("quantity", p.Prijem),
                            New JProperty("unit", p.MJ?.Kod)))
                    Next
                    Dim telo As New JObject(
                        New JProperty("partnerId", n.ObrarelIdPartnera),
                        New JProperty("orderNumber", o.CisloOBJ.ToString()),
                        New JProperty("date", o.Datum.ToString("yyyy-MM-dd")),
                        New JProperty("deliveryDate", If(o.DatumExpedicie = Date.MinValue, Nothing, o.DatumExpedicie.ToString("yyyy-MM-dd"))),
                        New JProperty("items", polozky))
                    Dim odpoved As HttpResponseMessage = client.PostAsync($"{adresa.TrimEnd("/"c)}/orders",
                        New StringContent(telo.ToString(Formatting.None), System.Text.Encoding.UTF8, "application/json")).GetAwaiter().GetResult()
                    If Not odpoved.IsSuccessStatusCode Then
                        spravy.AppendLine($"OBJ {o.CisloOBJ}: {CInt(odpoved.StatusCode)} {odpoved.ReasonPhrase} {odpoved.Content.ReadAsStringAsync().GetAwaiter().GetResult()}")
                        Continue For
                    End If
                    vysledok.PocetOdoslanych += 1
                    If zrusitOznacenie Then
                        o.OznacX = ""
                        o.SaveAndCommit()
                    End If
                Catch ex As Exception
                    spravy.AppendLine($"OBJ {o.CisloOBJ}: {ex.Message}")
                End Try
            Next
        End Using
        If cezGui Then FuncZobrazProgressbarZDatClose?.Invoke()
        vysledok.Sprava = spravy.ToString()
        Return vysledok
    End Function

End Class
