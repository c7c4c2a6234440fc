Imports System.Threading.Tasks
Imports DevExpress.Data.Filtering
Imports Newtonsoft.Json.Linq

' Written from its caller (014 RunService.RunImportBASEObjD, the service's "import of Base orders"): the orders
' confirmed on Base since the last synchronisation become received orders (tDokladODPFV, Zdroj BASE, BaseLinkerId the
' Base order id), in the document type and warehouse of the Base web-shop settings (BaseLinkerVyberNastavenia:
' ObjImpTypDokladu, ObjImpSklad), as the other web-shop order imports of 021 do. Orders already imported are skipped.
Partial Public Class BaseLinker

    ''' <summary>
    ''' Imports the orders confirmed from lOdDatumu on. Item1: the number of orders imported; Item2: the messages of
    ''' what could not be imported ("" when all went well). The synchronisation date (BaseLinkerObjSyncDatum) moves to
    ''' the start of this run.
    ''' </summary>
    Public Async Function ObjednavkySpracujAsync(lOdDatumu As Date, lCezGui As Boolean) As Task(Of (Integer, String))
        Dim lZaciatok As Date = Date.Now
        Dim lVysledok = Await Task.Run(Function() ObjednavkySpracuj(lOdDatumu))
        ' The settings are changed on the caller's thread.
        Nastavenia.BaseLinkerObjSyncDatum = lZaciatok
        Return lVysledok
    End Function

    Private Function ObjednavkySpracuj(lOdDatumu As Date) As (Integer, String)
        Dim lChyby As New System.Text.StringBuilder()
        Dim lPocet As Integer = 0
        Dim lWeb As tWebObchod = Nastavenia.BaseLinkerVyberNastavenia
        Dim lOdpoved As JObject = Volaj("getOrders", New JObject(
            New JProperty("date_confirmed_from", New DateTimeOffset(lOdDatumu).ToUnixTimeSeconds()),
            New JProperty("get_unconfirmed_orders", False)))

        For Each o As JToken In If(TryCast(lOdpoved("orders"), JArray), New JArray())
            Dim lId As Integer = CInt(o("order_id"))
            Try
                Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
                    If uow.FindObject(Of tDokladODPFV)(CriteriaOperator.Parse($"{NameOf(tDokladODPFV.BaseLinkerId)} = ?", lId)) IsNot Nothing Then Continue For
                    Dim lSklad As tSklad = uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", lWeb?.ObjImpSklad))
                    Dim lTyp As tDokladTyp = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", lWeb?.ObjImpTypDokladu))

                    Dim lOrg As tOrganizacia = DajOrganizaciu(uow, o)
                    Dim lObj As New tDokladODPFV(uow) With {
                        .Oid = Guid.NewGuid(),
                        .Organizacia = lOrg,
                        .Typ = lTyp,
                        .OBJ = True,
                        .Zdroj = eZdrojOBJD.BASE,
                        .BaseLinkerId = lId,
                        .VS_OBJ = lId.ToString(),
                        .Datum = DateTimeOffset.FromUnixTimeSeconds(CLng(If(o("date_confirmed"), o("date_add")))).LocalDateTime.Date,
                        .CenyNaKarte = New CenyNaKarte(False)}
                    lObj.NastavCenyNaKarte()

                    For Each p As JToken In If(TryCast(o("products"), JArray), New JArray())
                        Dim lSku As String = CStr(p("sku"))
                        Dim lKatalog As tKatalog = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ?", lSku))
                        Dim lKarta As tKarta = lKatalog?.SkladoveKarty.Cast(Of tKarta)().FirstOrDefault(Function(k) lSklad Is Nothing OrElse k.Sklad Is lSklad)
                        If lKarta Is Nothing Then
                            lChyby.AppendLine($"Obj {lId} - položka neimportovaná - karta {lSku} nenájdená")
                            Continue For
                        End If
                        Dim lPol As New tPolOPF(uow) With {
                            .DokladOPF = CType(lObj, tDokladOPF),
                            .SkladKarta = lKarta,
                            .Vydaj = Convert.ToDecimal(CStr(p("quantity")), Globalization.CultureInfo.InvariantCulture),
                            .Nazov = CStr(p("name")),
                            .MJ = lKatalog.MJ}
                        lPol.Prepocet()
                    Next

                    If lObj.Polozky.Count = 0 Then
                        lChyby.AppendLine($"Obj {lId} - neimportovaná, doklad nemá položky")
                        Continue For
                    End If
                    CType(lObj, tDokladOPF).Prepocet()
                    uow.CommitChanges()
                    lPocet += 1
                End Using
            Catch ex As Exception
                lChyby.AppendLine($"Obj {lId} - {ex.Message}")
            End Try
        Next

        Log($"Import objednávok: {lPocet} naimportovaných")
        If lChyby.Length > 0 Then Log(lChyby.ToString())
        Return (lPocet, lChyby.ToString())
    End Function

    ' The customer: by the invoice ICO, else by the e-mail, else a new organization from the invoice or delivery
    ' name with its e-mail.
    Private Function DajOrganizaciu(uow As UnitOfWorkEcoSun, o As JToken) As tOrganizacia
        Dim lIco As String = If(CStr(o("invoice_nip")), "").Trim()
        Dim lMail As String = If(CStr(o("email")), "").Trim()
        Dim lOrg As tOrganizacia = Nothing
        If lIco.Length > 0 Then lOrg = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)} = ?", lIco))
        If lOrg Is Nothing AndAlso lMail.Length > 0 Then
            lOrg = uow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse($"{NameOf(tKomunikacneCislo.Cislo)} = ?", lMail))?.Organizacia
        End If
        If lOrg Is Nothing Then
            Dim lNazov As String = If(CStr(o("invoice_company")), "")
            If lNazov.Trim().Length = 0 Then lNazov = If(CStr(o("invoice_fullname")), CStr(o("delivery_fullname")))
            lOrg = New tOrganizacia(uow)
            CType(lOrg, tOrganizaciaBase).Nazov = lNazov
            lOrg.ICO = lIco
            If lMail.Length > 0 Then
                Dim lKom As New tKomunikacneCislo(uow) With {.Cislo = lMail, .Organizacia = lOrg}
            End If
        End If
        Return lOrg
    End Function

End Class
