' Builds the monthly DSN report for a producer from stock item lines (tPolFS) whose document is a
' tDokladVE. ZiskajTuzemskeDodania selects the month's qualifying lines and checks their rates.
' NaplnPrveDodaniaVyrobcu writes them into report rows 1–8, then calls PrepocitajVysledky, which
' checks every item and writes row totals onto the report. OverAktualnostDodani runs the same
' selection again and throws if the stored rows no longer match. Both writing methods refuse a
' locked or filed report.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

''' <summary>
''' Has a private constructor, so it cannot be instantiated and only its shared members are used.
''' </summary>
Public NotInheritable Class DnsVykazVypocet

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Trims and lower-cases the code before matching, so " 2B " gives row 3. A null code becomes
    ''' empty and throws, like any unknown code.
    ''' </summary>
    Public Shared Function RiadokPrvehoDodania(ByVal kodSadzby As String) As Integer
        Select Case (If(kodSadzby, String.Empty)).Trim.ToLowerInvariant
            Case "1" : Return 1
            Case "2a" : Return 2
            Case "2b" : Return 3
            Case "2c" : Return 4
            Case "3a" : Return 5
            Case "3b" : Return 6
            Case "3c" : Return 7
            Case "3d" : Return 8
            Case Else : Throw New ArgumentException("Neznámy kód sadzby DSN.", "kodSadzby")
        End Select
    End Function

    ''' <summary>
    ''' Returns False instead of throwing when any link in the chain is missing, including when the
    ''' document is not a tDokladVE.
    ''' </summary>
    Public Shared Function JeKandidatNaPrveDodanie(ByVal polozka As tPolFS) As Boolean
        If polozka Is Nothing OrElse polozka.SkladKarta Is Nothing OrElse polozka.SkladKarta.Katalog Is Nothing OrElse polozka.SkladKarta.Katalog.SadzbaDSN Is Nothing Then Return False
        Dim vsDod = TryCast(polozka.DokladFS, tDokladVE)
        If vsDod Is Nothing OrElse Not vsDod.DL OrElse vsDod.NeevidovatDSN OrElse vsDod.Dobropis Then Return False
        Return polozka.Vydaj_mj_SKL > 0
    End Function

    ''' <summary>
    ''' Returns the number of delivery lines written. Existing rows 1–8 are reused by position, not
    ''' matched by source. With 5 existing items and 3 deliveries, the first 3 are overwritten and
    ''' the last 2 are deleted. With 2 existing items and 4 deliveries, 2 new items are created.
    ''' </summary>
    Public Shared Function NaplnPrveDodaniaVyrobcu(ByVal vykaz As tDnsVykaz) As Integer
        If vykaz Is Nothing Then Throw New ArgumentNullException(NameOf(vykaz))
        If vykaz.Zamknuty OrElse vykaz.DatumPodania <> Nothing Then Throw New InvalidOperationException("Zamknutý alebo podaný výkaz DSN nie je možné prepočítať.")
        If vykaz.PostavenieOsoby <> eDnsPostavenieOsoby.Platitel Then Throw New InvalidOperationException("Automatické dodania sú dostupné len pre platiteľa dane - výrobcu.")
        If vykaz.Rok < 2025 OrElse vykaz.Mesiac < 1 OrElse vykaz.Mesiac > 12 Then Throw New InvalidOperationException("Neplatné obdobie výkazu DSN.")

        Dim uow = vykaz.Uow

        Dim od As Date = New Date(vykaz.Rok, vykaz.Mesiac, 1)
        Dim datumDo As Date = od.AddMonths(1)
        Dim rok = uow.AplikaciaData.ROT.AppRok
        ' The month must lie inside the open fiscal year. datumDo is exclusive, so March 2025
        ' checks 1 March through 31 March.
        If od < rok.RokuZaciatok.Date OrElse datumDo.AddDays(-1) > rok.RokuKoniec.Date Then Throw New InvalidOperationException("Obdobie DSN nepatrí do otvoreného účtovného roka.")
        Dim dodania As List(Of tPolFS) = ZiskajTuzemskeDodania(uow, od, datumDo)

        Dim vypocitane As List(Of tDnsVykazPolozka) = vykaz.Polozky.Cast(Of tDnsVykazPolozka)().Where(Function(p) p.Cast = eDnsCastVykazu.DanovaPovinnost AndAlso p.CisloRiadku >= 1 AndAlso p.CisloRiadku <= 8).ToList()
        ' Cleared before any item changes, so an exception inside the loop leaves the report
        ' marked as not computed.
        vykaz.VysledkyNapocitane = False

        For index = 0 To dodania.Count - 1
            Dim polozkaFS = dodania(index)
            Dim sadzba As tSadzbaDSN = polozkaFS.SkladKarta.Katalog.SadzbaDSN
            Dim dokladVS As tDokladVE = CType(polozkaFS.DokladFS, tDokladVE)
            ' Reuse depends on the order of vykaz.Polozky, so an item's earlier source link is
            ' simply overwritten.
            Dim polozka As tDnsVykazPolozka = If(index < vypocitane.Count, vypocitane(index), New tDnsVykazPolozka(uow))
            polozka.Vykaz = vykaz
            polozka.Cast = eDnsCastVykazu.DanovaPovinnost
            ' Cannot fail on an unknown code here, because ZiskajTuzemskeDodania already ran
            ' OverSadzbu on every returned line.
            polozka.CisloRiadku = RiadokPrvehoDodania(sadzba.Kod)
            polozka.DatumDanovejPovinnosti = dokladVS.Datum
            polozka.ZdrojRok = rok.Rok
            polozka.ZdrojDokladOid = dokladVS.Oid
            polozka.ZdrojPolozkaOid = polozkaFS.Oid
            polozka.CisloDokladu = dokladVS.Cislo.ToString(Globalization.CultureInfo.InvariantCulture)
            polozka.CisloKarty = polozkaFS.SkladKarta.Cislo
            polozka.KodSadzby = sadzba.Kod
            polozka.Mj = sadzba.MJ
            polozka.Mnozstvo = polozkaFS.DSNVydajDanMnozstvo
            polozka.Sadzba = sadzba.Sadzba
        Next

        For index = dodania.Count To vypocitane.Count - 1
            ' The surplus item is unlinked from the report and then deleted in the same unit of
            ' work.
            vypocitane(index).Vykaz = Nothing
            uow.Delete(vypocitane(index))
        Next

        PrepocitajVysledky(vykaz)
        Return dodania.Count
    End Function

    ''' <summary>
    ''' Accepts only rows 1–16 and 18–25, because rows 17 and 26 are computed totals. For the code
    ''' and rate checks, rows 18–25 are mapped to 1–8 by subtracting 17. Rows 9–16 get no code
    ''' check.
    ''' </summary>
    Public Shared Sub PrepocitajVysledky(ByVal vykaz As tDnsVykaz)
        If vykaz Is Nothing Then Throw New ArgumentNullException(NameOf(vykaz))
        If vykaz.Zamknuty OrElse vykaz.DatumPodania <> Nothing Then Throw New InvalidOperationException("Zamknutý alebo podaný výkaz DSN nie je možné prepočítať.")
        Dim polozky As List(Of tDnsVykazPolozka) = vykaz.Polozky.Cast(Of tDnsVykazPolozka)().ToList()
        ' Size 25 gives indexes 0–25, so a row number indexes the array directly. Indexes 0 and 17
        ' stay unused.
        Dim mnozstvaPodlaRiadkov(25) As Decimal
        Dim danePodlaRiadkov(25) As Decimal

        For Each polozka In polozky
            ' AndAlso binds tighter than OrElse, so this throws when the part is wrong, or when
            ' the row is outside both 1–16 and 18–25.
            If polozka.Cast <> eDnsCastVykazu.DanovaPovinnost OrElse (polozka.CisloRiadku < 1 OrElse polozka.CisloRiadku > 16) AndAlso (polozka.CisloRiadku < 18 OrElse polozka.CisloRiadku > 25) Then Throw New InvalidOperationException("Výkaz obsahuje nepodporovanú položku DSN.")
            If polozka.Mnozstvo < 0 Then Throw New InvalidOperationException("Množstvo DSN nesmie byť záporné.")
            ' Row 20 maps to 3, so its code must be "2b" and its rate 0.15.
            Dim riadokDodania As Integer = If(polozka.CisloRiadku >= 18, polozka.CisloRiadku - 17, polozka.CisloRiadku)
            If riadokDodania <= 8 Then
                If RiadokPrvehoDodania(polozka.KodSadzby) <> riadokDodania Then Throw New InvalidOperationException("Kód sadzby a riadok výkazu DSN sa nezhodujú.")
                If polozka.Sadzba <> SadzbaPodlaZakona(polozka.KodSadzby) Then Throw New InvalidOperationException("Sadzba položky DSN nezodpovedá zákonnej sadzbe.")
            End If
        Next

        ' Items without a source document each form their own group through their own Oid.
        ' Quantities are summed per row and document and rounded once, and tax is taken from that
        ' rounded sum. For example, 1.004 + 1.004 at rate 0.15 gives 2.008, rounded to 2.01, with
        ' tax 0.3015 rounded to 0.30.
        For Each group In polozky.GroupBy(Function(p) New With {Key .Riadok = p.CisloRiadku, Key .Doklad = If(p.ZdrojDokladOid = Guid.Empty, p.Oid, p.ZdrojDokladOid)})
            Dim platnaSadzba As Decimal = group.First().Sadzba
            If group.Any(Function(p) p.Sadzba <> platnaSadzba) Then Throw New InvalidOperationException("Jedno dodanie DSN obsahuje rôzne sadzby v rovnakej kategórii.")
            Dim zaklad As Decimal = ZaokruhliZaklad(group.Sum(Function(p) p.Mnozstvo))
            mnozstvaPodlaRiadkov(group.Key.Riadok) += zaklad
            danePodlaRiadkov(group.Key.Riadok) += VypocitajDan(zaklad, platnaSadzba)
        Next

        ' R17 totals the tax of rows 1–16.
        Dim r17 As Decimal = 0
        For riadok = 1 To 16
            vykaz.NastavMnozstvoADanRiadku(riadok, mnozstvaPodlaRiadkov(riadok), danePodlaRiadkov(riadok))
            r17 += danePodlaRiadkov(riadok)
        Next
        vykaz.R17DanSpolu = r17
        Dim r25 As Decimal = 0
        For riadok = 18 To 25
            vykaz.NastavRozdielyRiadku(riadok, mnozstvaPodlaRiadkov(riadok), danePodlaRiadkov(riadok))
            r25 += danePodlaRiadkov(riadok)
        Next
        ' The tax due is R17 minus the total tax of rows 18–25. R27 is always reset to zero.
        vykaz.R26DanNaUhradu = r17 - r25
        vykaz.R27RozdielDane = 0
        vykaz.VysledkyNapocitane = True
    End Sub

    ''' <summary>
    ''' Does not check the lock state. It throws if the count, any source link or any copied field
    ''' differs. ZiskajTuzemskeDodania can also throw here on an invalid rate or quantity.
    ''' </summary>
    Public Shared Sub OverAktualnostDodani(ByVal vykaz As tDnsVykaz)
        If vykaz Is Nothing Then Throw New ArgumentNullException(NameOf(vykaz))
        Dim uow = vykaz.Uow
        Dim od As Date = New Date(vykaz.Rok, vykaz.Mesiac, 1)
        Dim dodania As List(Of tPolFS) = ZiskajTuzemskeDodania(uow, od, od.AddMonths(1))
        Dim polozky As List(Of tDnsVykazPolozka) = vykaz.Polozky.Cast(Of tDnsVykazPolozka)().Where(Function(p) p.Cast = eDnsCastVykazu.DanovaPovinnost AndAlso p.CisloRiadku >= 1 AndAlso p.CisloRiadku <= 8).ToList()
        ' The duplicate check must come before ToDictionary, which would otherwise throw on a
        ' repeated source Oid.
        If dodania.Count <> polozky.Count OrElse polozky.Select(Function(p) p.ZdrojPolozkaOid).Distinct().Count() <> polozky.Count Then Throw New InvalidOperationException("Zdrojové dodania DSN sa zmenili. Výkaz treba skontrolovať.")
        Dim polozkaByZdroj As Dictionary(Of Guid, tDnsVykazPolozka) = polozky.ToDictionary(Function(p) p.ZdrojPolozkaOid)
        For Each polozkaFS In dodania
            Dim polozka As tDnsVykazPolozka = Nothing
            If Not polozkaByZdroj.TryGetValue(polozkaFS.Oid, polozka) Then Throw New InvalidOperationException("Vo výkaze chýba tuzemské dodanie DSN.")
            Dim dokladVS As tDokladVE = CType(polozkaFS.DokladFS, tDokladVE)
            Dim sadzba As tSadzbaDSN = polozkaFS.SkladKarta.Katalog.SadzbaDSN
            If polozka.ZdrojDokladOid <> dokladVS.Oid OrElse polozka.DatumDanovejPovinnosti <> dokladVS.Datum OrElse Not polozka.CisloRiadku = RiadokPrvehoDodania(sadzba.Kod) OrElse polozka.KodSadzby <> sadzba.Kod OrElse polozka.Mj <> sadzba.MJ OrElse polozka.Mnozstvo <> polozkaFS.DSNVydajDanMnozstvo OrElse polozka.Sadzba <> sadzba.Sadzba Then Throw New InvalidOperationException("Zdrojové dodanie DSN sa zmenilo. Výkaz treba skontrolovať.")
        Next
    End Sub

    ''' <summary>
    ''' The criteria filter in the database, with an exclusive upper date. JeKandidatNaPrveDodanie
    ''' then drops lines whose document is not a tDokladVE. A single card with a bad rate, or with a
    ''' DSNMnozstvoNaMJ that is not positive, aborts the whole selection.
    ''' </summary>
    Private Shared Function ZiskajTuzemskeDodania(ByVal uow As UnitOfWorkEcoSun, ByVal od As Date, ByVal datumDo As Date) As List(Of tPolFS)
        Dim kriteria = CriteriaOperator.Parse("DokladFS Is Not Null And DokladFS.DL = True And DokladFS.NeevidovatDSN = False And DokladFS.Dobropis = False And SkladKarta.Katalog.SadzbaDSN Is Not Null And Vydaj_mj_SKL > 0 And DokladFS.Datum >= ? And DokladFS.Datum < ?", od, datumDo)
        Dim polozky As List(Of tPolFS) = New List(Of tPolFS)()

        For Each polozka In New XPCollection(Of tPolFS)(uow, kriteria)
            If Not JeKandidatNaPrveDodanie(polozka) Then Continue For
            OverSadzbu(polozka.SkladKarta.Katalog.SadzbaDSN)
            If polozka.DSNMnozstvoNaMJ <= 0 Then Throw New InvalidOperationException("Na skladovej karte DSN chýba kladný objem alebo hmotnosť.")
            polozky.Add(polozka)
        Next

        Return polozky
    End Function

    ''' <summary>
    ''' Returns True on the first credit-note line in the month that has a DSN rate and a nonzero
    ''' stock receipt or issue. Documents that are not tDokladVE, or that are flagged NeevidovatDSN,
    ''' are skipped.
    ''' </summary>
    Public Shared Function MaVratkyVyrobcu(ByVal vykaz As tDnsVykaz) As Boolean
        If vykaz Is Nothing Then Throw New ArgumentNullException(NameOf(vykaz))
        Dim uow = vykaz.Uow
        Dim od As Date = New Date(vykaz.Rok, vykaz.Mesiac, 1)
        Dim datumDo As Date = od.AddMonths(1)
        Dim kriteria = CriteriaOperator.Parse("DokladFS Is Not Null And DokladFS.Dobropis = True And SkladKarta.Katalog.SadzbaDSN Is Not Null And DokladFS.Datum >= ? And DokladFS.Datum < ?", od, datumDo)

        For Each polozkaFS In New XPCollection(Of tPolFS)(uow, kriteria)
            Dim dokladVS = TryCast(polozkaFS.DokladFS, tDokladVE)
            If dokladVS Is Nothing OrElse dokladVS.NeevidovatDSN Then Continue For
            If polozkaFS.Prijem_mj_SKL <> 0 OrElse polozkaFS.Vydaj_mj_SKL <> 0 Then Return True
        Next

        Return False
    End Function

    ''' <summary>
    ''' Rows 1 and 3 share a rate, as do rows 5 and 7. An unknown code throws ArgumentException
    ''' inside RiadokPrvehoDodania before Case Else is reached.
    ''' </summary>
    Public Shared Function SadzbaPodlaZakona(ByVal kodSadzby As String) As Decimal
        Select Case RiadokPrvehoDodania(kodSadzby)
            Case 1, 3 : Return 0.15D
            Case 2 : Return 1.05D
            Case 4 : Return 4.3D
            Case 5, 7 : Return 0.3D
            Case 6 : Return 2.1D
            Case 8 : Return 8.6D
            Case Else : Throw New InvalidOperationException("Neznámy riadok DSN.")
        End Select
    End Function

    Public Shared Sub OverSadzbu(ByVal sadzba As tSadzbaDSN)
        If sadzba Is Nothing Then Throw New ArgumentNullException(NameOf(sadzba))
        ' Rows 4 and 8 (codes "2c" and "3d") require pieces; every other row requires kilograms.
        Dim jednotka As eMjDSN = If(RiadokPrvehoDodania(sadzba.Kod) = 4 OrElse RiadokPrvehoDodania(sadzba.Kod) = 8, eMjDSN.DSNMJ_Kus, eMjDSN.DSNMJ_KG)
        If sadzba.Sadzba <> SadzbaPodlaZakona(sadzba.Kod) OrElse sadzba.MJ <> jednotka Then Throw New InvalidOperationException("Sadzba alebo jednotka DSN na karte nezodpovedá zákonu.")
    End Sub

    ''' <summary>
    ''' Rounds midpoints away from zero, so 2.345 becomes 2.35 and 2.344 becomes 2.34.
    ''' </summary>
    Public Shared Function ZaokruhliZaklad(ByVal mnozstvo As Decimal) As Decimal
        Return Math.Round(mnozstvo, 2, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' Negative inputs are rejected. For example, 12.35 × 1.05 = 12.9675, which rounds to 12.97.
    ''' </summary>
    Public Shared Function VypocitajDan(ByVal zaokruhlenyZaklad As Decimal, ByVal sadzba As Decimal) As Decimal
        If zaokruhlenyZaklad < 0 OrElse sadzba < 0 Then Throw New ArgumentOutOfRangeException()
        Return Math.Round(zaokruhlenyZaklad * sadzba, 2, MidpointRounding.AwayFromZero)
    End Function

End Class
