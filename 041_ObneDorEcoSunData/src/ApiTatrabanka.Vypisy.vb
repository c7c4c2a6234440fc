Imports System.Net.Http
Imports DevExpress.Data.Filtering
Imports Newtonsoft.Json.Linq

' Written from its callers (014 RunService.RunAPITBVypis, 012 uPanelGridBankovyDoklad "Import z API TB"): the bank
' statement of a linked account (tBanka.APITB_AccountId) for a date interval, read from the API's booked transactions
' and saved as one bank document of the bank; the transactions already imported (tBankovyDokladPol.APITB_IdTransakcie)
' are skipped. The pairing of the payments is left to the callers (they pair the returned documents).
Partial Public Class ApiTatrabanka

    ''' <summary>
    ''' Loads the booked transactions of the bank's account from datumOd to datumDo into a new bank document.
    ''' Item1: the error text ("" on success); Item2: the keys of the bank documents made (empty when nothing was new).
    ''' The bank's APITB_DatumPoslednehoNacitania becomes datumDo.
    ''' </summary>
    Public Shared Function DajBankovyVypis(lAplikaciaData As AplikaciaDataEcosun, bankaOid As Guid, datumOd As Date, datumDo As Date, parovatUhrady As Boolean) As (String, List(Of Guid))
        Dim lDoklady As New List(Of Guid)
        Dim lNastavenia As tNastaveniaPuGlobal = lAplikaciaData.Nastavenia.GlobalPu
        Dim lAdresa As String = DajAdresu(lNastavenia)
        If lAdresa.Length = 0 Then Return ("Adresa API Tatrabanky nie je nastavená.", lDoklady)
        If String.IsNullOrEmpty(lNastavenia.APITB_AccessToken) Then Return ("Chýba access token.", lDoklady)

        Using uow As New UnitOfWorkEcoSun(lAplikaciaData)
            Dim lBanka As tBanka = uow.GetObjectByKey(Of tBanka)(bankaOid)
            If lBanka Is Nothing Then Return ("Banka sa nenašla.", lDoklady)
            If Not lBanka.APITB_PlatnyPristup OrElse String.IsNullOrEmpty(lBanka.APITB_AccountId) Then
                Return ($"Banka {lBanka.Cislo} nemá platný prístup do API Tatrabanky.", lDoklady)
            End If

            Dim lTransakcie As JArray
            Try
                Using client As New HttpClient()
                    client.DefaultRequestHeaders.Add("Authorization", $"Bearer {lNastavenia.APITB_AccessToken}")
                    client.DefaultRequestHeaders.Add("X-Request-ID", Guid.NewGuid.ToString())
                    Dim lUrl As String = $"{lAdresa}/v3/accounts/{Uri.EscapeDataString(lBanka.APITB_AccountId)}/transactions?dateFrom={datumOd:yyyy-MM-dd}&dateTo={datumDo:yyyy-MM-dd}&bookingStatus=booked"
                    Dim response As HttpResponseMessage = client.GetAsync(lUrl).GetAwaiter().GetResult()
                    Dim lTelo As String = response.Content.ReadAsStringAsync().GetAwaiter().GetResult()
                    If Not response.IsSuccessStatusCode Then Return ($"{CInt(response.StatusCode)} {response.ReasonPhrase}: {lTelo}", lDoklady)
                    lTransakcie = TryCast(JObject.Parse(lTelo).SelectToken("transactions.booked"), JArray)
                End Using
            Catch ex As Exception
                Return (ex.Message, lDoklady)
            End Try

            Dim lDoklad As tBankovyDoklad = Nothing
            For Each t As JToken In If(lTransakcie, New JArray())
                Dim lId As String = CStr(t("transactionId"))
                If Not String.IsNullOrEmpty(lId) AndAlso uow.FindObject(Of tBankovyDokladPol)(CriteriaOperator.Parse(
                        $"{NameOf(tBankovyDokladPol.BankovyDoklad)}.{NameOf(tBankovyDoklad.Banka)} = ? And {NameOf(tBankovyDokladPol.APITB_IdTransakcie)} = ?", lBanka, lId)) IsNot Nothing Then
                    Continue For
                End If
                If lDoklad Is Nothing Then
                    lDoklad = New tBankovyDoklad(uow)
                    lDoklad.Banka = lBanka
                    lDoklad.DruhDokladu = lBanka.DruhDokladu
                    lDoklad.Datum = datumDo
                    lDoklad.CisloDokladu = CLng(If(uow.Evaluate(Of tBankovyDoklad)(CriteriaOperator.Parse("Max(CisloDokladu)"), CriteriaOperator.Parse("[Banka] = ?", lBanka)), 0L)) + 1
                    lDoklad.PrecislujDoklad = True
                End If
                PridajPolozku(uow, lDoklad, t, lId)
            Next

            lBanka.APITB_DatumPoslednehoNacitania = datumDo
            uow.CommitChanges()
            If lDoklad IsNot Nothing Then lDoklady.Add(lDoklad.Oid)
        End Using
        Return ("", lDoklady)
    End Function

    ' One booked transaction (Berlin Group form): the amount is signed (debits negative); the partner is the creditor
    ' of a debit and the debtor of a credit; the symbols come from the end-to-end reference "/VS../SS../KS..".
    Private Shared Sub PridajPolozku(uow As UnitOfWorkEcoSun, lDoklad As tBankovyDoklad, t As JToken, lId As String)
        Dim lCiastka As Decimal = Convert.ToDecimal(CStr(t.SelectToken("transactionAmount.amount")), Globalization.CultureInfo.InvariantCulture)
        Dim lDebet As Boolean = lCiastka < 0
        Dim lPol As New tBankovyDokladPol(uow)
        lPol.BankovyDoklad = lDoklad
        lPol.APITB_IdTransakcie = lId
        lPol.Polozka = lDoklad.Polozky.Count + 1
        Dim lDatum As String = If(CStr(t("bookingDate")), CStr(t("valueDate")))
        lPol.Datum = If(String.IsNullOrEmpty(lDatum), Date.Today, Date.Parse(lDatum, Globalization.CultureInfo.InvariantCulture))
        lPol.Komu = CStr(If(lDebet, t("creditorName"), t("debtorName")))
        lPol.IBANPartnera = CStr(t.SelectToken(If(lDebet, "creditorAccount.iban", "debtorAccount.iban")))
        Dim lPoznamka As String = If(CStr(t("remittanceInformationUnstructured")), "")
        If lPoznamka.Length > 200 Then lPoznamka = lPoznamka.Substring(0, 200)
        lPol.Poznamka = lPoznamka
        lPol.PoznamkaZVypisu = lPoznamka
        For Each lCast As String In If(CStr(t("endToEndId")), "").Split("/"c)
            If lCast.Length <= 2 Then Continue For
            Select Case lCast.Substring(0, 2).ToUpperInvariant()
                Case "VS" : lPol.VS = Left(lCast.Substring(2), 25)
                Case "SS" : lPol.SS = lCast.Substring(2)
                Case "KS" : lPol.KS = Left(lCast.Substring(2), 4)
            End Select
        Next
        If lDoklad.Banka.Devizova Then
            lPol.Mena = lDoklad.Banka.Mena
            lPol.Kurz = lPol.Mena.DajKurzPreDatum(lPol.Datum)
            lPol.CiastkaCM = lCiastka
        Else
            lPol.Ciastka = lCiastka
        End If
    End Sub

End Class
