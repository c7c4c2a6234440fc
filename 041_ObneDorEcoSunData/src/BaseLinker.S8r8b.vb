Imports System.Threading.Tasks
Imports DevExpress.Data.Filtering
Imports Newtonsoft.Json.Linq

' Written from its callers (014 parOasisBaseLinker "Aktualizuj stavy", EditSaldoUhrada.5 after a payment is saved;
' 002's invoice windows call NastavInvoiceID before sending invoices): the order states and the invoice series read
' from Base, and a payment of an order sent to Base, all through the connector's Volaj.
Partial Public Class BaseLinker

    ''' <summary>
    ''' Reads Base's order states (getOrderStatusList) into the order-state list tStavOD: a state is matched by its
    ''' Base id (IdNaBase), new ones are added, names are brought up to date.
    ''' </summary>
    Public Function VratNacitaneStavy() As Task
        Return Task.Run(
            Sub()
                Dim lOdpoved As JObject = Volaj("getOrderStatusList", New JObject())
                Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
                    For Each s As JToken In If(TryCast(lOdpoved("statuses"), JArray), New JArray())
                        Dim lId As String = CStr(s("id"))
                        If String.IsNullOrEmpty(lId) Then Continue For
                        Dim lStav As tStavOD = uow.FindObject(Of tStavOD)(CriteriaOperator.Parse($"{NameOf(tStavOD.IdNaBase)} = ?", lId))
                        If lStav Is Nothing Then
                            lStav = New tStavOD(uow)
                            lStav.IdNaBase = lId
                        End If
                        Dim lNazov As String = If(CStr(s("name")), "")
                        lStav.Popis = If(lNazov.Length > 100, lNazov.Substring(0, 100), lNazov)
                        lStav.Meno = If(CStr(s("name_for_customer")), lNazov)
                    Next
                    uow.CommitChanges()
                End Using
                Log("Stavy objednávok načítané")
            End Sub)
    End Function

    ''' <summary>
    ''' Sets the Base invoice series (SeriesID of the Oasis settings) that the invoices sent to Base go to: the first
    ''' series of invoices (getSeries, type "normal") when none is set or the set one no longer exists.
    ''' </summary>
    Public Async Function NastavInvoiceID() As Task
        ' Only the call runs in the background; the settings are changed on the caller's thread.
        Dim lOdpoved As JObject = Await Task.Run(Function() Volaj("getSeries", New JObject()))
        Dim lSerie As JArray = If(TryCast(lOdpoved("series"), JArray), New JArray())
        If lSerie.Any(Function(x) CInt(x("id")) = Nastavenia.SeriesID) Then Return
        Dim lFaktury As JToken = lSerie.FirstOrDefault(Function(x) String.Equals(CStr(x("type")), "normal", StringComparison.OrdinalIgnoreCase))
        If lFaktury Is Nothing Then
            Log("Na BASE nie je číselný rad faktúr")
            Return
        End If
        Nastavenia.SeriesID = CInt(lFaktury("id"))
        Nastavenia.SaveAndCommit()
        Log($"SeriesID = {Nastavenia.SeriesID}")
    End Function

    ''' <summary>
    ''' Sends the paid amount of a Base order (setOrderPayment): the amount paid so far, the date, a comment and the
    ''' external payment id (optional).
    ''' </summary>
    Public Function SpracujOdosielaniePlatbyObjednavky(lIdObjednavky As Integer, lSuma As Decimal, lDatum As Date, lKomentar As String, lExternyId As String) As Task
        Return Task.Run(
            Sub()
                Dim lParametre As New JObject(
                    New JProperty("order_id", lIdObjednavky),
                    New JProperty("payment_done", lSuma),
                    New JProperty("payment_date", New DateTimeOffset(lDatum).ToUnixTimeSeconds()),
                    New JProperty("payment_comment", If(lKomentar, "")))
                If Not String.IsNullOrEmpty(lExternyId) Then lParametre.Add("external_payment_id", lExternyId)
                Volaj("setOrderPayment", lParametre)
            End Sub)
    End Function

End Class
