' Imports invoice documents received as JSON from an online invoicing service, and sends selected
' outgoing invoices to partners as emailed PDFs. For an import, the currency step runs on a
' document first, because the item step reads the rate it stores. The item step then builds one
' item per JSON entry, matches each to a stock card and adds it to the document collection for the
' import type. Processed ids can then be reported back to the service in one POST per type. Every
' step appends messages to a caller's StringBuilder, and Option Compare Text makes the string
' comparisons below ignore case.
Option Compare Text

Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports Newtonsoft.Json.Linq
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Module SpolFunES
#Region "Import EcoSun Online"

    ''' <summary>
    ''' Reads "mena" and "kurz" from the document JSON and casts the document to
    ''' tDokladFenrevelShop, which throws InvalidCastException for any other document type.
    ''' </summary>
    Private Sub NastavMenuEcoSunOnline(doklad As tDoklad, dokladData As JObject)
        Dim menaStr As String = CStr(dokladData("mena"))

        ' Because text comparison ignores case, "eur" also takes the home-currency branch, which
        ' clears the currency and sets the rate to 1.
        If Not String.IsNullOrWhiteSpace(menaStr) AndAlso menaStr <> "EUR" Then
            Dim doklad2 = CType(doklad, tDokladFenrevelShop)
            doklad2.Mena = doklad.Uow.FindObject(Of tMena)(CriteriaOperator.Parse("KodMeny=?", CStr(dokladData("mena"))))
            ' A missing or null "kurz" becomes 0, so a code such as "USD" without a rate fails the
            ' check below just like an unknown currency code.
            doklad2.Kurz = CType(dokladData("kurz"), Decimal?).GetValueOrDefault()

            If doklad2.Mena Is Nothing OrElse doklad2.Kurz <= 0 Then
                Throw New InvalidDataException("Neznáma mena alebo neplatný kurz dokladu.")
            End If
        Else
            Dim doklad2 = CType(doklad, tDokladFenrevelShop)
            doklad2.Mena = Nothing
            doklad2.Kurz = 1
        End If
        ' Runs after Mena is assigned in either branch, so the flag reflects the currency that was
        ' just set.
        CType(doklad, tDokladFenrevelShop).ZadavatVCudzejMene = CType(doklad, tDokladFenrevelShop).CudziaMena
    End Sub

    ''' <summary>
    ''' For an empty or missing array only a message is logged. Otherwise an InvalidDataException
    ''' for an unknown VAT rate stops the loop, and items added before it stay in the document.
    ''' </summary>
    Private Sub SpracujPolozkyEcoSunOnline(uow As UnitOfWorkEcoSun, doklad As tDoklad, polozky As JArray, sb As System.Text.StringBuilder, typImportu As eTypImportEcoSunOnline)
        If polozky Is Nothing OrElse polozky.Count = 0 Then
            sb.AppendLine("Doklad  neobsahuje žiadne položky.")
        Else
            ' The original invoice number exists only on tDokladFS documents; it is the fallback
            ' for items that carry no "dobropisCisloFaktury" of their own.
            Dim cisloPovodnejFaSuvisi = TryCast(doklad, tDokladFS)?.CisloPovodnejFA
            For Each polozkaJson As JObject In polozky
                Dim p As tPol
                ' Only these four import types have an item class; FV and FD produce tPolFS, and
                ' PF and PFD produce tPolOPF.
                Select Case typImportu
                    Case eTypImportEcoSunOnline.FV, eTypImportEcoSunOnline.FD
                        p = New tPolFS(uow)
                    Case eTypImportEcoSunOnline.PF, eTypImportEcoSunOnline.PFD
                        p = New tPolOPF(uow)
                End Select

                ' Application logic stays off while the JSON values and currency conversion are
                ' applied, and is switched back on before the discount is set.
                p.AplikacnaLogikaVypnuta = True
                p.SetDokladFenrevel(doklad)
                ' The JSON order is zero-based and the stored row number is one-based: order 0
                ' gives row 1, and a missing order also gives row 1.
                p.iPoradieRiadku = CType(polozkaJson("order"), Decimal?).GetValueOrDefault() + 1

                p.Nazov = CStr(polozkaJson("nazov"))
                p.Poznamka = CStr(polozkaJson("popis"))
                p.CisloPovodnejFA = CStr(polozkaJson("dobropisCisloFaktury"))
                If String.IsNullOrEmpty(p.CisloPovodnejFA) Then p.CisloPovodnejFA = cisloPovodnejFaSuvisi

                Dim pocet As Decimal = CType(polozkaJson("pocet"), Decimal?).GetValueOrDefault()
                ' Received documents record the quantity as receipt and issued ones as issue; for
                ' example, pocet 3 on an FD import sets Prijem and Prijem_mj to 3 and leaves the
                ' issue fields untouched.
                If typImportu = eTypImportEcoSunOnline.FD OrElse typImportu = eTypImportEcoSunOnline.PFD Then
                    p.Prijem = pocet
                    p.Prijem_mj = pocet
                Else
                    p.Vydaj = pocet
                    p.Vydaj_mj = pocet
                End If
                p.CenaBezDph = CType(polozkaJson("cenaBezDph"), Decimal?).GetValueOrDefault()
                p.CenaDph = CType(polozkaJson("cenaDph"), Decimal?).GetValueOrDefault()

                Dim dphSadzbaPercent As Decimal = CType(polozkaJson("dphSadzba"), Decimal?).GetValueOrDefault()
                ' The VAT rate is matched by exact percentage. A missing "dphSadzba" searches for
                ' 0 %.
                p.DphSadzba = uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento=?", dphSadzbaPercent))
                If p.DphSadzba Is Nothing Then
                    Throw New InvalidDataException($"Chýba sadzba DPH { dphSadzbaPercent } %.")
                End If

                Dim mj As String = CStr(polozkaJson("mj"))
                If mj.IsNotEmpty Then
                    ' An unknown unit code leaves MJ empty without an error, unlike the VAT rate.
                    p.MJ = uow.FindObject(Of tMJ)(CriteriaOperator.Parse("Kod=?", mj))
                End If

                ' párovanie kariet
                PriradKartuEcoSunOnline(uow, p, polozkaJson, sb)

                If p.DphSadzba IsNot Nothing Then
                    p.DphPlnenie = doklad.DajDphPlnenie(p, True)
                End If

                ' In a foreign currency the JSON prices are foreign amounts. They are kept in the
                ' Cm fields, and the home prices are recomputed from them with the document rate
                ' and the configured rounding.
                If CType(doklad, tDokladFenrevelShop).CudziaMena Then
                    p.CmCenaBezDph = p.CenaBezDph
                    p.CmCenaDph = p.CenaDph

                    p.CenaBezDph = PrepoctyOasis.DajCenuZoZahranicnej(p.CmCenaBezDph, CType(doklad, tDokladFenrevelShop).Kurz, eZaokruhlenie.PodlaNastavenia)
                    p.CenaDph = PrepoctyOasis.DajCenuZoZahranicnej(p.CmCenaDph, CType(doklad, tDokladFenrevelShop).Kurz, eZaokruhlenie.PodlaNastavenia)
                End If
                p.AplikacnaLogikaVypnuta = False

                ' Zlava nema vplyv na import. Dali sme ju v poliahc aby nieco okamzite nevynasobila. EcoSun Online to uz vsetko spocital.
                p.ZlavaIndividPercento = CType(polozkaJson("zlavaPercento"), Decimal?).GetValueOrDefault()

                ' Each import type casts the document to its own class, so the document must match
                ' the type, for example tDokladVE for FV.
                Select Case typImportu
                    Case eTypImportEcoSunOnline.FV
                        Dim d = CType(doklad, tDokladVE)
                        d.Polozky.Add(p)
                    Case eTypImportEcoSunOnline.PF
                        Dim d = CType(doklad, tDokladODPFV)
                        d.Polozky.Add(p)
                    Case eTypImportEcoSunOnline.FD
                        Dim d = CType(doklad, tDokladPE)
                        d.Polozky.Add(p)
                    Case eTypImportEcoSunOnline.PFD
                        Dim d = CType(doklad, tDokladOVPFD)
                        d.Polozky.Add(p)
                End Select
            Next
        End If
    End Sub

    ''' <summary>
    ''' Matches the item to a card in up to three tiers and stops at the first success: a card by
    ''' its "kartaId" Guid; the only card whose catalog number equals the JSON catalog number; or a
    ''' non-stock card with "." as catalog number or name. If none matches, a message is logged and
    ''' the item stays without a card.
    ''' </summary>
    Private Sub PriradKartuEcoSunOnline(uow As UnitOfWorkEcoSun, polozka As tPol, polozkaJson As JObject, sb As System.Text.StringBuilder)
        If polozkaJson("kartaId") IsNot Nothing AndAlso polozkaJson("kartaId").Type <> JTokenType.Null Then
            Dim karta As tKarta
            Dim kartaOid As Guid
            ' An id that does not parse as a Guid, or an unknown Oid, falls through to catalog
            ' matching instead of failing.
            If Guid.TryParse(CStr(polozkaJson("kartaId")), kartaOid) Then
                karta = uow.FindObjectByOid(Of tKarta)(kartaOid, False)
                If karta IsNot Nothing Then
                    polozka.SkladKarta = karta
                    polozka.Katalog = karta.Katalog
                    polozka.Nazov = CStr(polozkaJson("nazov"))
                    Return
                End If
            End If
        End If

        ' The catalog nested under "karta" takes precedence over a top-level "katalog" object.
        Dim katalogJson = TryCast(TryCast(polozkaJson("karta"), JObject)?("katalog"), JObject)
        If katalogJson Is Nothing Then katalogJson = TryCast(polozkaJson("katalog"), JObject)

        Dim katalogCislo As String = CStr(katalogJson?("cislo"))
        If Not String.IsNullOrWhiteSpace(katalogCislo) Then
            Dim kartyKatalogu As New XPCollection(Of tKarta)(uow, CriteriaOperator.Parse("Katalog.Cislo=?", katalogCislo))
            ' Zero matches or several matches both fall through, so an ambiguous catalog number
            ' never picks an arbitrary card.
            If kartyKatalogu.Count = 1 Then
                polozka.SkladKarta = kartyKatalogu(0)
                polozka.Katalog = kartyKatalogu(0).Katalog
                polozka.Nazov = CStr(polozkaJson("nazov"))
                Return
            End If
        End If

        ' Skontrolujeme či tam je ".", teda to otvoenie nepodarilo nájsť položku.
        Dim karta2 As tKartaNeskladova = uow.FindObject(Of tKartaNeskladova)(CriteriaOperator.Parse("(Katalog.Cislo = ?) Or (Katalog.Nazov = ?)", ".", "."))
        If karta2 IsNot Nothing Then
            ' Unlike the other tiers, this fallback does not set Katalog.
            polozka.SkladKarta = karta2
            polozka.Nazov = CStr(polozkaJson("nazov"))
        Else
            sb.AppendLine($"Položka ""{CStr(polozkaJson("nazov"))}"" nebola priradená na skladovú kartu")
        End If
    End Sub

    ''' <summary>
    ''' Posts the imported ids to the service's mark-exported endpoint that matches the import type.
    ''' An empty address uses a fixed default base.
    ''' </summary>
    Private Sub OznacImportovane(http As System.Net.Http.HttpClient, apiKey As String, ids As List(Of String), sb As System.Text.StringBuilder, typimportu As eTypImportEcoSunOnline, adresa As String)
        If adresa.IsEmpty Then adresa = "https://invoices.example"

        Dim url As String
        Select Case typimportu
            Case eTypImportEcoSunOnline.FV
                ' The trailing slash is trimmed so that a base given with or without "/" yields
                ' the same URL.
                url = $"{ adresa.TrimEnd("/"c) }/api/public/1/faktury/mark-exported"
            Case eTypImportEcoSunOnline.PF
                url = $"{ adresa.TrimEnd("/"c) }/api/public/1/predfaktury/mark-exported"
            Case eTypImportEcoSunOnline.FD
                url = $"{ adresa.TrimEnd("/"c) }/api/public/1/faktury-dosle/mark-exported"
            Case eTypImportEcoSunOnline.PFD
                url = $"{ adresa.TrimEnd("/"c) }/api/public/1/predfaktury-dosle/mark-exported"
        End Select

        ' With no ids, no request is sent and nothing is logged.
        If ids Is Nothing OrElse ids.Count = 0 Then
            Return
        End If

        Dim json = New JObject()
        ' Duplicate ids are sent only once.
        json.Add("ids", New JArray(ids.Distinct()))

        Try
            Using req As New Net.Http.HttpRequestMessage(Net.Http.HttpMethod.Post, url)
                req.Headers.Add("x-api-key", apiKey)
                req.Content = New System.Net.Http.StringContent(json.ToString(Newtonsoft.Json.Formatting.None), System.Text.Encoding.UTF8, "application/json")

                ' The async calls are blocked on with Result, so the caller waits for the
                ' response.
                Dim resp = http.SendAsync(req).Result
                Dim respBody = resp.Content.ReadAsStringAsync().Result

                If resp.IsSuccessStatusCode Then
                    Dim markResp = JObject.Parse(respBody)

                    ' A success status whose body lacks "ok" = true is still an error; the
                    ' service's "message" is thrown and ends up in the log through the catch
                    ' below.
                    If Not CType(markResp("ok"), Boolean?).GetValueOrDefault() Then
                        Throw New InvalidDataException(CStr(markResp("message")))
                    End If

                    sb.AppendLine($"V EcoSun Online bolo označených ako importované: {CInt(markResp("data")("updatedCount"))}, preskočených: {CInt(markResp("data")("skippedCount"))} záznamov.")
                Else
                    sb.AppendLine($"Chyba pri označení importovaných záznamov v EcoSun Online: {CInt(resp.StatusCode)} {resp.StatusCode} - {respBody}")
                End If
            End Using

        Catch ex As Exception
            sb.AppendLine($"Chyba pri označení importovaných záznamov: {ex.GetBaseException.Message}")
        End Try
    End Sub

#End Region

#Region "Hromadné odosielanie faktúr emailom"

    ''' <summary>
    ''' Pre každý vybraný doklad vygeneruje PDF cez tlacovu zostavu, odošle ho emailom partnerovi a spracovaný PDF vymaže.
    ''' </summary>
    Public Function OdosliFakturyEmailomBase(vybraneFaktury As XPCollectionSun, oAplikaciaWin As AplikaciaWin, tempPanelType As Type, akoPoslatMail As eMailySposobOdoslania) As System.Text.StringBuilder
        Dim pocetVybranych As Integer = vybraneFaktury.Count
        Dim pocetOdoslanych As Integer = 0
        Dim pocetChyb As Integer = 0
        Dim sbChyby As New System.Text.StringBuilder
        ' The cast requires the selected collection to live in a UnitOfWorkEcoSun session; the
        ' working unit of work below shares its application data.
        Dim aplikaciaData As AplikaciaDataEcosun = CType(CType(vybraneFaktury.Session, UnitOfWorkEcoSun).AplikaciaData, AplikaciaDataEcosun)

        Using uowWork = New UnitOfWorkEcoSun(aplikaciaData)
            For Each doklad As tDokladVE In vybraneFaktury
                ' Collects the partner's mail numbers flagged for invoices. With no partner the
                ' result is Nothing.
                Dim toEmails As String() = doklad.Organizacia?.ZoznamCisel(eTypCisla.Mail).Cast(Of tKomunikacneCislo).Where(Function(x) x.MailFaktury).Select(Function(x) x.Cislo).ToArray
                ' Toto je iba dalsi prev kvoli potencialnej migracii je to potom jedno komunikacne cislo
                If toEmails Is Nothing OrElse toEmails.Count <= 0 Then
                    ' With neither flagged numbers nor a main mail, the invoice counts as an error
                    ' and is skipped before any PDF is printed.
                    If doklad.Organizacia?.Mail IsNot Nothing Then
                        toEmails = {doklad.Organizacia.Mail.Cislo}
                    Else
                        pocetChyb += 1
                        sbChyby.AppendLine($"Faktúra VE č. { doklad.CisloFa } - partner nemá emailovú adresu")
                        Continue For
                    End If
                End If

                Dim pathPdf = aplikaciaData.Cesty.Temp
                Dim nazovSuboru = $"Faktura {doklad.CisloFa}"

                ' This path must match the folder and name passed to the printer, because the
                ' existence check below decides on it.
                Dim spulfilename As String = Path.Combine(pathPdf, nazovSuboru & ".pdf")

                Dim parTlacPDF = New paramPreTlacak With {
                    .coRobit = eTypCoTlacak.ZaznamyGridu,
                    .CoeAkeZaznamyGridu = eAkeZaznamyGridu.Faktura,
                    .CestaPreGenerovaniePDF = pathPdf,
                    .NazovSuboru = nazovSuboru
                }

                ' Either a default grid set up for outgoing invoices, or an instance of the
                ' supplied type, which then needs a parameterless constructor.
                Dim panel As uPanelGrid
                If tempPanelType Is Nothing Then
                    panel = New uPanelGrid With {
                        .Uow = uowWork,
                        .oAplikaciaData = uowWork.AplikaciaData,
                        .oAplikaciaWin = New AplikaciaWinEcoSun(uowWork.AplikaciaDataEcoSun, New SpolocneAppWinEcoSun, Nothing),
                        .NahradnyTypPreTlacak = "uPanelGridVe",
                        .PomObjectType = GetType(tDokladVE)
                    }
                Else
                    panel = CType(Activator.CreateInstance(tempPanelType), uPanelGrid)
                End If

                Dim oZoznamVybrychFA As New XPCollectionSun(Of tDokladVE)(uowWork, False)
                ' The invoice is fetched again in the working unit of work so that printing reads
                ' it from that session.
                Dim faktura As tDokladVE = uowWork.FindObject(Of tDokladVE)(CriteriaOperator.Parse("Oid=?", doklad.Oid))
                oZoznamVybrychFA.Add(faktura)
                panel.InitAsParent(oZoznamVybrychFA, Nothing, oAplikaciaWin, False, False, Nothing)
                MostikyWinEcosun.Instance.MostikFenrevel.SpustiTlacak(oAplikaciaWin, 132, panel, parTlacPDF, eAplikaciaTyp.EcoSun)

                ' If printing leaves no file at the expected path, the invoice counts as an error
                ' and no mail is sent.
                If Not File.Exists(spulfilename) Then
                    pocetChyb = pocetChyb + 1
                    sbChyby.AppendLine($"Faktúra č. { doklad.CisloFa }: PDF sa nepodarilo vygenerovať (súbor neexistuje)")
                Else
                    ' odoslanie emailu

                    Dim sablonyMailov As String = doklad?.Typ?.MailSablona2
                    ' Default body and subject; when the document type has a template, the merge
                    ' below replaces both.
                    Dim obsahMailu As String = "V prílohe zasielame faktúru."

                    Dim predmetMailu As String = $"Faktúra č. { doklad.CisloFa } z { doklad.Datum.ToString("d.M.yyyy") }"

                    ' Toto je volanie v kontexte EcoSun preto tieto volania netreba dávať cez Mostkík. 
                    Dim oZoznamVybrychFA2 As New XPCollectionSun(uowWork, GetType(tDokladVE), False)
                    Dim faktura2 As tDokladVE = uowWork.FindObject(Of tDokladVE)(CriteriaOperator.Parse("Oid=?", doklad.Oid))
                    oZoznamVybrychFA2.Add(faktura2)
                    Dim odosielatelInfo As String = ""
                    ' The sender is the mail of the user who created the invoice, otherwise empty.
                    If faktura2 IsNot Nothing AndAlso faktura2.VytvorilFA IsNot Nothing AndAlso faktura2.VytvorilFA.Mail IsNot Nothing AndAlso faktura2.VytvorilFA.Mail.IsNotEmpty Then
                        odosielatelInfo = faktura2.VytvorilFA.Mail
                    End If

                    If sablonyMailov.IsNotEmpty Then MailyMerge.DajTeloAPredmetSablony(aplikaciaData, oZoznamVybrychFA2, obsahMailu, predmetMailu, sablonyMailov, sablonyMailov, True, "Oasis", True)
                    ' The body is converted from RTF to HTML and the PDF is attached. Item1 of the
                    ' result tells success and Item2 carries the failure text.
                    Dim vysledokMailu = MailyEcoSun.PosliVratVysledok(toEmails, odosielatelInfo, "", predmetMailu, Retazce.Rtf2Html(obsahMailu), eMailyFormatTela.HTML, akoPoslatMail, New FileInfo() {New FileInfo(spulfilename)})
                    Dim toEmailsDisplay = String.Join(", ", toEmails)

                    If vysledokMailu.Item1 Then
                        ' The sent-email event is recorded on the invoice from the caller's
                        ' collection, with all recipients joined by commas.
                        doklad.VyrobUdalost(eUdalostZaznamu.Email_Odoslaný, eUdalostZaznamuTyp.Faktura, toEmailsDisplay)
                        pocetOdoslanych = pocetOdoslanych + 1
                    Else
                        sbChyby.AppendLine($"Faktúru č. { doklad.CisloFa } sa nepodarilo odoslať na emaily {toEmailsDisplay}. { vysledokMailu.Item2 }")
                        pocetChyb = pocetChyb + 1
                    End If

                    ' The temporary PDF is deleted whether sending succeeded or failed.
                    File.Delete(spulfilename)
                End If
            Next
        End Using

        Dim sb As New System.Text.StringBuilder
        sb.AppendLine($"Hromadné odoslanie faktúr emailom")
        sb.AppendLine()
        sb.AppendLine($"Počet vybraných faktúr: { pocetVybranych }")
        sb.AppendLine($"Bolo odoslaných { pocetOdoslanych } emailov s PDF faktúrami.")

        If pocetChyb > 0 Then
            sb.AppendLine($"Počet chýb pri odosielaní: { pocetChyb }")
            sb.AppendLine()
            sb.AppendLine($"Zoznam chýb:")
            sb.AppendLine(sbChyby.ToString)
        End If

        ' Each invoice ends as exactly one send or one error, so without an exception the counts
        ' add up: 5 selected with 3 sent give 2 errors, listed under the summary.
        OdosliFakturyEmailomBase = sb
    End Function

#End Region
End Module
