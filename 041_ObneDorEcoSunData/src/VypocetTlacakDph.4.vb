' Builds the supplementary control-statement document overview from the differential XML rows
' (tDphKvXml with Rozdielovy = True) of one report. Each XML row is matched with a tDph record by
' document number, IC DPH and KV number, which supplies the document type, organisation name and
' VAT rate. The rows are then projected with rules that depend on the row code, grouped, and
' summed. Each group becomes a tTlacakKontrolnyVykaz line appended to the shared
' prehladDokladovCollection in the same unit of work.
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base.Database
Imports ObneDor.Fw.Data.Helpers
Imports ObneDor.EcoSun.Data.DphKvXmlUtils


Partial Public Class VypocetTlacakDph

    Public Sub VypocetPrehladuDokladovKVDodatocny(ByVal lVykaz As tKontrolnyVykaz, ByVal lZoznamRiadkov As List(Of String))
        Dim query = New XPQuery(Of tDphKvXml)(uow)
        Dim lList As List(Of Long)

        ' The collection is created only on the first call and is never cleared here, so calling
        ' the method again appends more lines to the existing ones.
        If prehladDokladovCollection Is Nothing Then
            prehladDokladovCollection = New XPCollectionSunDisplay(uow, GetType(tTlacakKontrolnyVykaz), False)
        End If

        Dim query2 = New XPQuery(Of tDphKvXml)(uow)
        lList = (From x In query2 Where x.KontrolnyVykaz.Oid = lVykaz.Oid AndAlso x.Rozdielovy = True AndAlso x.CisloDokladu <> 0 Select x.CisloDokladu).ToList

        ' Builds the match key shared by the tDph dictionary and the XML lookup, for example 1234,
        ' "SK1", Nothing gives "1234|SK1|". Because Nothing becomes an empty string, a null and an
        ' empty IC DPH or KV number produce the same key.
        Dim getCisloKV = Function(cisloDokladu As Long, icdph As String, cisloKV As String) cisloDokladu & "|" & If(icdph, String.Empty) & "|" & If(cisloKV, String.Empty)

        ' The tDph records of this report are grouped by the key below and only the first of each
        ' group is kept, so ToDictionary gets unique keys. With no Order By, which duplicate wins
        ' depends on the order the query returns.
        Dim queryDph = New XPQuery(Of tDph)(uow)

        'Zoskupovanie je nutne, lebo v DPH niekedy uz niekto zmenil nastavenie riadku KV pre novy vykaz bez vytvorenia noveho a preto je v DPH aj staryKVID aj novy KVID od toho istu
        ' pre jeden kluc (staraKVID + doklad + DIC = nove cislo KV + nazov riadka) dostane nieco zduplikovane koli tomu kde sa nachadza v on hover DPH v ZBIERKER hore alebo dole

        Dim pDphDict = (From d In queryDph Where d.KontrolnyVykazDetail.Riadok.Vykaz.Oid = lVykaz.Oid Select d).ToList.GroupBy(Function(k) getCisloKV(k.CisloDokladu, k.ICDPH, k.CisloKV)).ToDictionary(Function(g) g.Key, Function(g) g.First)

        ' Rows with document number 0 pass only when Oprava is "1" or "2", and the row code must
        ' be one of lZoznamRiadkov. The query is deferred and runs when the projection below is
        ' enumerated.
        Dim query3 = From x In query Where x.KontrolnyVykaz.Oid = lVykaz.Oid AndAlso x.Rozdielovy = True AndAlso (x.CisloDokladu <> 0 OrElse x.Oprava = "1" OrElse x.Oprava = "2") AndAlso lZoznamRiadkov.Contains(x.RiadokKV.Definicia.Riadok) Order By x.CisloDokladu

        ' Pairs each XML row with its tDph match. The projection that follows handles a missing
        ' match (Nothing) by using empty values.
        Dim lsetp = query3.AsEnumerable.Select(Function(a) New With {.a = a, .povodnaPolozka = pDphDict.GetValueOrNothing(getCisloKV(a.CisloDokladu, a.ICDPH, a.CisloKV))})

        ' Row-code rules: the KV number is blanked for D.1 and D.2, the customs code and unit are
        ' kept only for A.2 and C.1, and the original invoice only for C.1 and C.2. DphKV falls
        ' back to DphVykaz when DphVykazKV is 0. CelkomVykaz uses SumaObratov if it is nonzero,
        ' otherwise ZakladVykaz plus DphKV, for example 0, 100 and KV VAT 0 with DphVykaz 20 gives
        ' 120.
        Dim ll = lsetp.Select(Function(a) New With {.XmlOid = a.a.Oid, .Mesiac = a.a.KontrolnyVykaz.Mesiac, .Rok = a.a.KontrolnyVykaz.Rok,
                .DruhDokladu = If(a.povodnaPolozka IsNot Nothing AndAlso a.povodnaPolozka.DruhDokladu IsNot Nothing, a.povodnaPolozka.DruhDokladu.Druh, String.Empty),
                .CisloDokladu = a.a.CisloDokladu, .OrganizaciaICDPH = a.a.ICDPH,
                .OrganizaciaNazov = If(a.povodnaPolozka IsNot Nothing AndAlso a.povodnaPolozka.Organizacia IsNot Nothing, a.povodnaPolozka.Organizacia.Nazov, String.Empty),
                .CisloKV = If(a.a.Riadok.StartsWith("D.1") OrElse a.a.Riadok.StartsWith("D.2"), String.Empty, a.a.CisloKV),
                .DatumNadobudnutia = Date.MinValue, .DatumDanPln = a.a.DatumVykaz, .ZakladPredOdpoctom = a.a.ZakladVykaz, .DphPredOdpoctom = a.a.DphVykaz,
                .DphSadzba = If(a.povodnaPolozka Is Nothing, Nothing, a.povodnaPolozka.DphSadzba), .ColnySadzobnikKod = If(a.a.Riadok.StartsWith("A.2") OrElse a.a.Riadok.StartsWith("C.1"), a.a.ColnySadzobnikKod, String.Empty), .ColnySadzobnikNazov = String.Empty,
                .Vydaj_mj = a.a.Vydaj_mj, .MJKod = If(a.a.Riadok.StartsWith("A.2") OrElse a.a.Riadok.StartsWith("C.1"), a.a.MJKod, String.Empty), .DphVykaz = a.a.DphVykaz, .DphKV = If(a.a.DphVykazKV = 0, a.a.DphVykaz, a.a.DphVykazKV),
                .CisloPovodnejFA = If(a.a.Riadok.StartsWith("C.1") OrElse a.a.Riadok.StartsWith("C.2"), a.a.CisloPovodnejFA, String.Empty), .CelkomVykaz = If(a.a.SumaObratov <> 0, a.a.SumaObratov, a.a.ZakladVykaz + If(a.a.DphVykazKV = 0, a.a.DphVykaz, a.a.DphVykazKV)),
                .RiadokKV = a.a.RiadokKV.Definicia.Riadok, .StavDP = a.a.Oprava})

        ' Materialising here runs query3 once and resolves the navigation properties before the
        ' grouping.
        Dim lsetList = ll.ToList

        ' Anonymous-type Key members give value equality. Because XmlOid is part of the key,
        ' entries from different XML objects never merge. DatumNadobudnutia is always
        ' Date.MinValue, so the date key always takes DatumDanPln.
        Dim lsetGroup = lsetList.GroupBy(Function(a) New With {Key .XmlOid = a.XmlOid, Key .Mesiac = a.Mesiac, Key .Rok = a.Rok, Key .DruhDokladu = a.DruhDokladu,
                                        Key .CisloDokladu = a.CisloDokladu, Key .OrganizaciaICDPH = a.OrganizaciaICDPH, Key .OrganizaciaNazov = a.OrganizaciaNazov,
                                        Key .CisloKV = a.CisloKV, Key .DatumDanPln = If(a.DatumNadobudnutia <> Date.MinValue, a.DatumNadobudnutia, a.DatumDanPln), Key .DphSadzba = a.DphSadzba,
                                        Key .ColnySadzobnikKod = a.ColnySadzobnikKod, Key .ColnySadzobnikNazov = a.ColnySadzobnikNazov,
                                        Key .MJKod = a.MJKod, Key .CisloPovodnejFA = a.CisloPovodnejFA, Key .RiadokKV = a.RiadokKV, Key .StavDP = a.StavDP})

        ' Flattens the key and keeps the group itself as hsg so the amounts can be summed next.
        Dim lsetGroupSelect = lsetGroup.Select(Function(a) New With {.XmlOid = a.Key.XmlOid, .Mesiac = a.Key.Mesiac, .Rok = a.Key.Rok, .DruhDokladu = a.Key.DruhDokladu,
                                        .CisloDokladu = a.Key.CisloDokladu, .OrganizaciaICDPH = a.Key.OrganizaciaICDPH, .OrganizaciaNazov = a.Key.OrganizaciaNazov,
                                        .CisloKV = a.Key.CisloKV, .DatumDanPln = a.Key.DatumDanPln, .DphSadzba = a.Key.DphSadzba,
                                        .ColnySadzobnikKod = a.Key.ColnySadzobnikKod, .ColnySadzobnikNazov = a.Key.ColnySadzobnikNazov,
                                        .MJKod = a.Key.MJKod, .CisloPovodnejFA = a.Key.CisloPovodnejFA, .RiadokKV = a.Key.RiadokKV, .StavDP = a.Key.StavDP, .hsg = a})


        ' Zaklad and Dph are the sums of ZakladVykaz and DphVykaz. DphVykazKV sums the fallback
        ' value DphKV, not the raw column.
        Dim lsetGroupResult = lsetGroupSelect.Select(Function(a) New With {.Mesiac = a.Mesiac, .Rok = a.Rok, .DruhDokladu = a.DruhDokladu,
                .CisloDokladu = a.CisloDokladu, .OrganizaciaICDPH = a.OrganizaciaICDPH, .OrganizaciaNazov = a.OrganizaciaNazov, .CisloKV = a.CisloKV,
                .DatumDanPln = a.DatumDanPln, .DphSadzba = a.DphSadzba, .ColnySadzobnikKod = a.ColnySadzobnikKod, .ColnySadzobnikNazov = a.ColnySadzobnikNazov,
                .MJKod = a.MJKod, .Vydaj_mj = a.hsg.Sum(Function(x) x.Vydaj_mj), .Zaklad = a.hsg.Sum(Function(x) x.ZakladPredOdpoctom),
                .Dph = a.hsg.Sum(Function(x) x.DphPredOdpoctom), .CelkomVykaz = a.hsg.Sum(Function(x) x.CelkomVykaz),
                .DphVykaz = a.hsg.Sum(Function(x) x.DphVykaz), .DphVykazKV = a.hsg.Sum(Function(x) x.DphKV), .CisloPovodnejFA = a.CisloPovodnejFA,
                .RiadokKV = a.RiadokKV, .StavDP = a.StavDP})

        Dim queryCKV = New XPQuery(Of tDphKvXml)(uow)
        Dim oprvyKVZ = (From x In queryCKV Where x.KontrolnyVykaz.Oid = lVykaz.Oid AndAlso x.Rozdielovy = True AndAlso x.CisloDokladu <> 0
                               Select x.CisloDokladu, x.Oprava).GroupBy(Function(x) x.CisloDokladu).ToDictionary(Function(x) x.Key, Function(x) x.First.Oprava)

        ' Each group becomes one new persistent line in uow. Obdobie joins the month and the year
        ' with " / ".
        For Each r In lsetGroupResult
            Dim line As New tTlacakKontrolnyVykaz(uow)
            line.Obdobie = r.Mesiac & " / " & r.Rok
            line.DruhDokladu = r.DruhDokladu
            line.CisloDokladu = r.CisloDokladu
            line.OrganizaciaICDPH = r.OrganizaciaICDPH
            line.OrganizaciaNazov = r.OrganizaciaNazov
            line.CisloKV = r.CisloKV
            line.DatumDanPln = r.DatumDanPln
            line.Zaklad = r.Zaklad
            line.Dph = r.Dph
            line.DphSadzba = r.DphSadzba
            line.ColnySadzobnikKod = r.ColnySadzobnikKod
            line.ColnySadzobnikNazov = r.ColnySadzobnikNazov
            line.Vydaj_mj = r.Vydaj_mj
            line.MJKod = r.MJKod
            line.DphVykaz = r.DphVykaz
            line.DphVykazKV = r.DphVykazKV
            line.CisloPovodnejFA = r.CisloPovodnejFA
            line.CelkomVykaz = r.CelkomVykaz
            line.RiadokKV = r.RiadokKV
            line.StavDP = r.StavDP

            ' The lines are only created in the unit of work and added to the collection. Nothing
            ' is committed here.
            prehladDokladovCollection.Add(line)
        Next

    End Sub
End Class
