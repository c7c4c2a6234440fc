Imports DevExpress.Data.Filtering
Imports Newtonsoft.Json.Linq

' Written from its caller (012 uPanelGridBankovyDoklad "import from a JSON file": DajBankovyVypisZJSON(data, the chosen
' bank's key, the file's text), Item1 the error text, empty on success): the booked transactions the API gave, saved in a
' file (the API's answer, or its list of booked transactions), read into one bank document of the bank as
' DajBankovyVypis reads them from the API; transactions already imported are skipped.
Partial Public Class ApiTatrabanka

    Public Shared Function DajBankovyVypisZJSON(lAplikaciaData As AplikaciaDataEcosun, bankaOid As Guid, lJson As String) As (String, List(Of Guid))
        Dim lDoklady As New List(Of Guid)
        Dim lTransakcie As JArray
        Try
            Dim lKoren As JToken = JToken.Parse(lJson)
            lTransakcie = If(TryCast(lKoren, JArray), TryCast(lKoren.SelectToken("transactions.booked"), JArray))
        Catch ex As Exception
            Return (ex.Message, lDoklady)
        End Try
        If lTransakcie Is Nothing Then Return ("Súbor neobsahuje zaúčtované transakcie.", lDoklady)

        Using uow As New UnitOfWorkEcoSun(lAplikaciaData)
            Dim lBanka As tBanka = uow.GetObjectByKey(Of tBanka)(bankaOid)
            If lBanka Is Nothing Then Return ("Banka sa nenašla.", lDoklady)
            Dim lDoklad As tBankovyDoklad = Nothing
            For Each t As JToken In lTransakcie
                Dim lId As String = CStr(t("transactionId"))
                If Not String.IsNullOrEmpty(lId) AndAlso uow.FindObject(Of tBankovyDokladPol)(CriteriaOperator.Parse(
                        $"{NameOf(tBankovyDokladPol.BankovyDoklad)}.{NameOf(tBankovyDoklad.Banka)} = ? And {NameOf(tBankovyDokladPol.APITB_IdTransakcie)} = ?", lBanka, lId)) IsNot Nothing Then
                    Continue For
                End If
                If lDoklad Is Nothing Then
                    lDoklad = New tBankovyDoklad(uow)
                    lDoklad.Banka = lBanka
                    lDoklad.DruhDokladu = lBanka.DruhDokladu
                    lDoklad.Datum = Date.Today
                    lDoklad.CisloDokladu = CLng(If(uow.Evaluate(Of tBankovyDoklad)(CriteriaOperator.Parse("Max(CisloDokladu)"), CriteriaOperator.Parse("[Banka] = ?", lBanka)), 0L)) + 1
                    lDoklad.PrecislujDoklad = True
                End If
                PridajPolozku(uow, lDoklad, t, lId)
            Next
            uow.CommitChanges()
            If lDoklad IsNot Nothing Then lDoklady.Add(lDoklad.Oid)
        End Using
        Return ("", lDoklady)
    End Function

End Class
