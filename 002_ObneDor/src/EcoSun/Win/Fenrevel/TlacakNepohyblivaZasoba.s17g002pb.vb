Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

' s17g002pb: the data of the non-moving stock report (TlacakNepohyblivaZasoba.2/.3; its date check is .4's DajZoznamPorusenychPravidiel), built from the
' class's own pieces: DajNZPolozky (the period's delivery-note movements per card and kind), GetKartyStav (the card's
' stock in a month), TempPohybPolozkyFn / PohybovaKartaPohybFn (the report row with / without movements).
Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakNepohyblivaZasoba

    ''' <summary>
    ''' Cards of the chosen warehouses, groups and main suppliers (an empty choice: all) whose movement of the ticked kinds
    ''' (VE, VI issued; PE, PI received) in the period is zero, or below the given percentage of the card's stock at the
    ''' period's end. ignorujNulovyDispStav leaves out cards with no available stock; the window's "ignore cards with
    ''' zero stock" leaves out cards whose stock at the end is zero.
    ''' </summary>
    Private Function DajNepohybliveZasoby(datumOd As Date, datumDo As Date, sklady As List(Of String), skupiny As List(Of String), dodavatelia As List(Of String),
                                          ajVE As Boolean, ajVI As Boolean, ajPE As Boolean, ajPI As Boolean, ignorujNulovyDispStav As Boolean) As XPCollectionSunDisplay
        Dim karty As IQueryable(Of tKarta) = New XPQuery(Of tKarta)(Uow)
        If sklady.Count > 0 Then karty = karty.Where(Function(k) sklady.Contains(k.Sklad.Cislo))
        If skupiny.Count > 0 Then karty = karty.Where(Function(k) skupiny.Contains(k.Katalog.KartaSkupina.Skupina))
        If dodavatelia.Count > 0 Then karty = karty.Where(Function(k) dodavatelia.Contains(k.Katalog.HlavnyDodavatel.Organizacia.Nazov))
        Dim zoznamKariet As List(Of tKarta) = karty.ToList

        Dim pohybyPodlaKarty = DajNZPolozky(datumOd, datumDo, Uow).ToLookup(Function(p) p.Oid)
        Dim obdobieDo As Integer = Uow.AplikaciaData.ROT.AppRok.ObdobieZDatumu(datumDo)
        Dim stavy As Dictionary(Of Guid, Decimal) = If(GetKartyStav(zoznamKariet.Select(Function(k) k.Oid).ToList, obdobieDo, Uow),
                                                      New List(Of TempStav)).ToDictionary(Function(s) s.Oid, Function(s) s.Stav)

        Dim vysledok As New XPCollectionSunDisplay(CType(Uow, Session), GetType(tTlacakNepohyblivaZasoba), False)
        For Each karta As tKarta In zoznamKariet
            Dim stav As Decimal = 0
            stavy.TryGetValue(karta.Oid, stav)
            If ignorovatKartySnulovymStavom AndAlso stav = 0 Then Continue For
            If ignorujNulovyDispStav AndAlso karta.DisponibilnyStav = 0 Then Continue For

            Dim pohyby = pohybyPodlaKarty(karta.Oid).ToList
            Dim pohyb As Decimal = pohyby.Where(Function(p) (ajVE AndAlso p.Tpoh = eTpoh.VE) OrElse (ajVI AndAlso p.Tpoh = eTpoh.VI)).Sum(Function(p) p.SumVydaj) +
                                   pohyby.Where(Function(p) (ajPE AndAlso p.Tpoh = eTpoh.PE) OrElse (ajPI AndAlso p.Tpoh = eTpoh.PI)).Sum(Function(p) p.SumPrijem)
            Dim nepohybliva As Boolean = pohyb = 0 OrElse
                (zahrnutAjSPercentomPohybuMenejAko > 0 AndAlso stav <> 0 AndAlso Math.Abs(pohyb) < Math.Abs(stav) * zahrnutAjSPercentomPohybuMenejAko / 100D)
            If Not nepohybliva Then Continue For

            Dim skladCislo As String = karta.Sklad?.Cislo
            Dim skupina As String = karta.Katalog?.KartaSkupina?.Nazov
            Dim dodavatel As String = karta.Katalog?.HlavnyDodavatel?.Organizacia?.Nazov
            Dim riadok As tTlacakNepohyblivaZasoba
            If pohyby.Count > 0 Then
                riadok = TempPohybPolozkyFn(karta.Oid, skladCislo, karta.Katalog?.Cislo, karta.Katalog?.Nazov, skupina, dodavatel, pohyby)
                riadok.OidKarty = karta.Oid
            Else
                riadok = PohybovaKartaPohybFn(karta.Oid, skladCislo, karta.Katalog?.Cislo, karta.Katalog?.Nazov, skupina, dodavatel)
            End If
            riadok.KonStavVMJ = stav
            riadok.DispStav = karta.DisponibilnyStav
            riadok.SpodnyLimit = karta.SpodnyLimit
            vysledok.Add(riadok)
        Next
        Return vysledok
    End Function

End Class
End Namespace
