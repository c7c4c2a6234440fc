Imports System.Net.Http
Imports DevExpress.Data.Filtering
Imports Newtonsoft.Json.Linq

' g012c: written from its caller (012 uPanelGridPenaznyDennikDoklad "Import z API TB") as the single-entry (JU) twin of
' DajBankovyVypis: the statement of a bank agenda linked to the API (tAgendaPenaznyDennik.APITB_AccountId, set by
' NastavBankySPristupom with lJU) for a date interval, read from the API's booked transactions and saved as one money
' journal document of the agenda, its rows made as 012 ImportVypisovJu makes a bank statement's rows. Transactions
' already imported (tPenaznyDennik.APITB_IdTransakcie) are skipped; the pairing of payments is left to the caller.
Partial Public Class ApiTatrabanka

    ''' <summary>
    ''' Item1: the error text ("" on success); Item2: the keys of the money journal documents made (empty when nothing
    ''' was new). The agenda's APITB_DatumPoslednehoNacitania becomes datumDo.
    ''' </summary>
    Public Shared Function DajPenaznyDennikDoklad(lAplikaciaData As AplikaciaDataEcosun, agendaOid As Guid, datumOd As Date, datumDo As Date, parovatUhrady As Boolean) As (String, List(Of Guid))
        Dim lDoklady As New List(Of Guid)
        Dim lNastavenia As tNastaveniaPuGlobal = lAplikaciaData.Nastavenia.GlobalPu
        Dim lAdresa As String = DajAdresu(lNastavenia)
        If lAdresa.Length = 0 Then Return ("Adresa API Tatrabanky nie je nastavená.", lDoklady)
        If String.IsNullOrEmpty(lNastavenia.APITB_AccessToken) Then Return ("Chýba access token.", lDoklady)

        Using uow As New UnitOfWorkEcoSun(lAplikaciaData)
            Dim lAgenda As tAgendaPenaznyDennik = uow.GetObjectByKey(Of tAgendaPenaznyDennik)(agendaOid)
            If lAgenda Is Nothing Then Return ("Agenda sa nenašla.", lDoklady)
            If Not lAgenda.APITB_PlatnyPristup OrElse String.IsNullOrEmpty(lAgenda.APITB_AccountId) Then
                Return ($"Agenda {lAgenda.Nazov} nemá platný prístup do API Tatrabanky.", lDoklady)
            End If

            Dim lTransakcie As JArray
            Try
                Using client As New HttpClient()
                    client.DefaultRequestHeaders.Add("Authorization", $"Bearer {lNastavenia.APITB_AccessToken}")
                    client.DefaultRequestHeaders.Add("X-Request-ID", Guid.NewGuid.ToString())
                    Dim lUrl As String = $"{lAdresa}/v3/accounts/{Uri.EscapeDataString(lAgenda.APITB_AccountId)}/transactions?dateFrom={datumOd:yyyy-MM-dd}&dateTo={datumDo:yyyy-MM-dd}&bookingStatus=booked"
                    Dim response As HttpResponseMessage = client.GetAsync(lUrl).GetAwaiter().GetResult()
                    Dim lTelo As String = response.Content.ReadAsStringAsync().GetAwaiter().GetResult()
                    If Not response.IsSuccessStatusCode Then Return ($"{CInt(response.StatusCode)} {response.ReasonPhrase}: {lTelo}", lDoklady)
                    lTransakcie = TryCast(JObject.Parse(lTelo).SelectToken("transactions.booked"), JArray)
                End Using
            Catch ex As Exception
                Return (ex.Message, lDoklady)
            End Try

            Dim lDoklad As tPenaznyDennikDoklad = Nothing
            Dim lPocet As Integer = 0
            For Each t As JToken In If(lTransakcie, New JArray())
                Dim lId As String = CStr(t("transactionId"))
                If Not String.IsNullOrEmpty(lId) AndAlso uow.FindObject(Of tPenaznyDennik)(CriteriaOperator.Parse(
                        $"{NameOf(tPenaznyDennik.DennikDoklad)}.{NameOf(tPenaznyDennikDoklad.AgendaDennik)} = ? And {NameOf(tPenaznyDennik.APITB_IdTransakcie)} = ?", lAgenda, lId)) IsNot Nothing Then
                    Continue For
                End If
                If lDoklad Is Nothing Then
                    lDoklad = New tPenaznyDennikDoklad(uow)
                    lDoklad.AgendaDennik = lAgenda
                    lDoklad.DruhDokladu = lAgenda.PrijemDruhDokladu
                    lDoklad.Datum = datumDo
                    lDoklad.CisloDokladu = CLng(If(uow.Evaluate(Of tPenaznyDennikDoklad)(CriteriaOperator.Parse("Max(CisloDokladu)"), CriteriaOperator.Parse("[AgendaDennik] = ?", lAgenda)), 0L)) + 1
                End If
                lPocet += 1
                PridajPolozkuJu(uow, lDoklad, t, lId, lPocet)
            Next

            lAgenda.APITB_DatumPoslednehoNacitania = datumDo
            uow.CommitChanges()
            If lDoklad IsNot Nothing Then lDoklady.Add(lDoklad.Oid)
        End Using
        Return ("", lDoklady)
    End Function

    ' One booked transaction (as PridajPolozku reads it) as a row of the money journal document: a credit is an income,
    ' a debit an expense (in the CM columns for a foreign-currency agenda), and the document's totals grow by it; the
    ' partner is found by its registered bank account, as ImportVypisovJu finds it.
    Private Shared Sub PridajPolozkuJu(uow As UnitOfWorkEcoSun, lDoklad As tPenaznyDennikDoklad, t As JToken, lId As String, lPoradie As Integer)
        Dim lCiastka As Decimal = Convert.ToDecimal(CStr(t.SelectToken("transactionAmount.amount")), Globalization.CultureInfo.InvariantCulture)
        Dim lDebet As Boolean = lCiastka < 0
        Dim lPol As New tPenaznyDennik(uow)
        lPol.DennikDoklad = lDoklad
        lPol.UplatnenieDPH = eJuUplatnenieDPH.NEurceny
        lPol.Polozka = lPoradie
        lPol.APITB_IdTransakcie = lId
        Dim lDatum As String = If(CStr(t("bookingDate")), CStr(t("valueDate")))
        lPol.Datum = If(String.IsNullOrEmpty(lDatum), Date.Today, Date.Parse(lDatum, Globalization.CultureInfo.InvariantCulture))
        lPol.Komu = CStr(If(lDebet, t("creditorName"), t("debtorName")))
        lPol.IBANPartnera = CStr(t.SelectToken(If(lDebet, "creditorAccount.iban", "debtorAccount.iban")))
        Dim lPoznamka As String = If(CStr(t("remittanceInformationUnstructured")), "")
        If lPoznamka.Length > 100 Then lPoznamka = lPoznamka.Substring(0, 99)
        lPol.Poznamka = lPoznamka
        For Each lCast As String In If(CStr(t("endToEndId")), "").Split("/"c)
            If lCast.Length > 2 AndAlso lCast.Substring(0, 2).ToUpperInvariant() = "VS" Then lPol.VS = Left(lCast.Substring(2), 25)
        Next
        If Not String.IsNullOrEmpty(lPol.IBANPartnera) Then
            Dim lUcet As tBankovyUcet = uow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse("IBAN = ?", lPol.IBANPartnera))
            If lUcet IsNot Nothing Then lPol.Organizacia = lUcet.Organizacia
        End If
        Dim lSuma As Decimal = Math.Abs(lCiastka)
        If lDoklad.AgendaDennik.Devizova Then
            If lDebet Then
                lPol.VydajCM = lSuma : lDoklad.VydajCM += lSuma
            Else
                lPol.PrijemCM = lSuma : lDoklad.PrijemCM += lSuma
            End If
        Else
            If lDebet Then
                lPol.Vydaj = lSuma : lDoklad.Vydaj += lSuma
            Else
                lPol.Prijem = lSuma : lDoklad.Prijem += lSuma
            End If
        End If
    End Sub

End Class
