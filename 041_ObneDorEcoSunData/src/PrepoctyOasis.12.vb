' Rebuilds per-serial-number totals for the given catalogs. Serial movements are grouped by code,
' card, catalog and source year, card details are loaded in batches from each source year's unit
' of work, and summary rows are then inserted or updated. All summary reads and writes use the one
' unit of work created per call, committed once at the end.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class PrepoctyOasis
    Implements IDisposable

    Public Sub VyrobneCislaSumar(ByVal pKatalogOid As List(Of Guid))
        Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)

        Dim q As DevExpress.Xpo.XPQuery(Of tVyrobneCislo) = New DevExpress.Xpo.XPQuery(Of tVyrobneCislo)(uow)

        ' Stav is receipts minus issues for each group; for example, Prijem 10 and Vydaj 4 give
        ' Stav 6.
        Dim vyrobneCislaKat = (From vc In (From x In q Where pKatalogOid.Contains(x.KatalogOid))
                               Group By vc.Kod, vc.KartaOid, vc.KatalogOid, vc.RokZdroja Into g = Group
                               Select Kod, Prijem = g.Sum(Function(inv) inv.Prijem), Vydaj = g.Sum(Function(inv) inv.Vydaj), Stav = g.Sum(Function(inv) inv.Prijem) - g.Sum(Function(inv) inv.Vydaj), KartaOid, KatalogOid, RokZdroja).ToList

        Dim katalogy = (From x In vyrobneCislaKat Select x.KartaOid, x.RokZdroja).Distinct.ToList
        Dim rocniky As List(Of String) = (From x In vyrobneCislaKat Select x.RokZdroja).Distinct().ToList

        Dim vyrobnecislo As tVyrobneCisloSumar
        Dim karta As clsStihlaKarta
        Dim UowRocnik As UnitOfWorkEcoSun
        Dim katalogy2 As List(Of Guid)

        Dim stihleKarty As List(Of clsStihlaKarta) = New List(Of clsStihlaKarta)

        For Each rok In rocniky
            ' The calendar-year setting decides whether the year string is converted to an integer
            ' before that year's unit of work is opened.
            If uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                UowRocnik = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(uow.AplikaciaData, CInt(rok), ObneDor.Fw.Base.eAplikaciaTyp.EcoSun, "1")
            Else
                UowRocnik = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(uow.AplikaciaData, rok, ObneDor.Fw.Base.eAplikaciaTyp.EcoSun, "1")
            End If
            ' Card keys are read 2000 at a time until a batch is empty; 4500 keys give batches of
            ' 2000, 2000 and 500, then the loop stops.
            For i = 1 To 10000000
                katalogy2 = katalogy.Select(Function(x) x.KartaOid).Skip((i - 1) * 2000).Take(2000).ToList
                If katalogy2.Count = 0 Then Exit For

                Dim q2 As DevExpress.Xpo.XPQuery(Of tKarta) = UowRocnik.Query(Of tKarta)()
                Dim karty = (From kar In q2
                             Where katalogy2.Contains(kar.Oid)
                             Select New clsStihlaKarta With {.Oid = kar.Oid, .Sklad = kar.Sklad.Cislo, .Cislo = kar.Katalog.Cislo, .Nazov = kar.Katalog.Nazov}).ToList()
                stihleKarty.AddRange(karty)
            Next

        Next

        For Each item In vyrobneCislaKat
            ' An existing row is matched without the source year, so it keeps its stored year and
            ' only its totals change.
            vyrobnecislo = (From vc In uow.Query(Of tVyrobneCisloSumar)() Where vc.KartaOid = item.KartaOid And vc.KatalogOid = item.KatalogOid And vc.VyrobneCislo = item.Kod).FirstOrDefault

            ' If no card was loaded for this key, the null-conditional reads below leave
            ' warehouse, card number and name as Nothing.
            karta = stihleKarty.Find(Function(a) a.Oid = item.KartaOid)

            If vyrobnecislo Is Nothing Then
                vyrobnecislo = New tVyrobneCisloSumar(uow)
                vyrobnecislo.VyrobneCislo = item.Kod
                vyrobnecislo.Prijem = item.Prijem
                vyrobnecislo.Vydaj = item.Vydaj
                vyrobnecislo.Stav = item.Stav
                vyrobnecislo.KartaOid = item.KartaOid
                vyrobnecislo.KatalogOid = item.KatalogOid
                vyrobnecislo.RokZdroja = item.RokZdroja
            Else
                vyrobnecislo.Prijem = item.Prijem
                vyrobnecislo.Vydaj = item.Vydaj
                vyrobnecislo.Stav = item.Stav
            End If
            vyrobnecislo.Sklad = karta?.Sklad
            vyrobnecislo.CisloKarty = karta?.Cislo
            vyrobnecislo.NazovKarty = karta?.Nazov

        Next

        uow.CommitChanges()
    End Sub

End Class
