' Prepares a tDokladFS for persistence: OnSaving runs a fixed chain of adjustments over the
' document and its Polozky items, then calls the base save, synchronizes through NakupySluzba and
' applies stock-position changes. Three early branches change this path. With
' AplikacnaLogikaVypnuta, only missing numbers are filled. Accounted or protected manually
' pre-posted documents are saved unchanged. Under Kaktus, a forbidden save deletes the object
' instead. The asset helpers create asset cards and movements in a separate unit of work.
' NastavDobropis writes the new number back to the original document through its own unit of work,
' opened for another year when needed.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public MustInherit Class tDokladFS
    Inherits tDoklad

    Protected Overrides Sub OnSaving()

        ' PripravDoklad runs first on every path, including the short-circuit and delete paths
        ' below.
        NakupySluzba.PripravDoklad(Me)

        ' With application logic off, only zero numbers are replaced by unique ones and none of
        ' the recalculation below runs; NastavDobropis relies on this to save the original
        ' document without side effects.
        If AplikacnaLogikaVypnuta Then
            If Cislo = 0 Then SetUniqueCislo()
            If CisloFa = 0 Then SetUniqueCisloFa()
            MyBase.OnSaving()
            NakupySluzba.SynchronizujDoklad(Me)
            Return
        End If

        ' Accounted documents, and manually pre-posted ones while protection is on, are saved as
        ' they stand so their posted data is not recomputed.
        If BolUctovany() OrElse (ManualnaKontaciaSluzba.OchranaBeznychZapisovZapnuta AndAlso ManualnaPredkontaciaFA) Then
            MyBase.OnSaving()
            NakupySluzba.SynchronizujDoklad(Me)
            Return
        End If


        ' The object is deleted from the unit of work rather than saved; neither the base OnSaving
        ' nor synchronization runs.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Kaktus AndAlso ZakazanySave Then
            Uow.Delete(Me)
            Return
        End If

        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Jaldebex Then
            ' The original tDokladVE is matched by CisloFa text, taken from the header
            ' CisloPovodnejFA if set, otherwise from the items' distinct non-empty CisloPovodnejFA
            ' values.
            If Dobropis AndAlso Not DL Then
                Dim PovodnaFA As tDokladVE

                If CisloPovodnejFA.IsNotEmpty() Then
                    PovodnaFA = (From x In New XPQuery(Of tDokladVE)(Uow)
                                 Where x.CisloFa.ToString = Me.CisloPovodnejFA).FirstOrDefault
                Else
                    Dim PovodneFa = (From x As tPolFS In Polozky
                                     Where x.CisloPovodnejFA IsNot Nothing AndAlso x.CisloPovodnejFA <> "" Select x.CisloPovodnejFA)?.
                                 Distinct()?.ToList()
                    ' Exactly one distinct item value is accepted; none or several leave PovodnaFA
                    ' Nothing, which aborts the save with the exception below.
                    If PovodneFa?.Count = 1 Then

                        PovodnaFA = (From x In New XPQuery(Of tDokladVE)(Uow)
                                     Where x.CisloFa.ToString = PovodneFa.First).FirstOrDefault
                    Else
                        PovodnaFA = Nothing
                    End If

                End If

                If PovodnaFA Is Nothing Then
                    Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace _
                                        & "Nenájdená pôvodná FA - buď je na položkách viac rôznych čísiel pôvodných FA " &
                                        "alebo nie je žiadne")
                Else
                    ' DL is set only when the negated total differs from the original's; e.g.
                    ' Celkom -50 against 100 gives 50 <> 100 and sets DL, while -100 against 100
                    ' leaves DL unchanged.
                    If Celkom * -1 <> PovodnaFA.Celkom Then DL = True
                End If
            End If
        End If

        If DL Then
            ' VyradenyZoSkladu is kept for DL documents only under Baz with movement type
            ' PredajPlatilaPolamanym.
            If Not oAplikaciaData.SpolocneAppData.Baz OrElse
           Typ?.TypPohybu?.Kod <> PovodnyTypPohybuBaza.PredajPlatilaPolamanym Then
                VyradenyZoSkladu = False
            End If

        End If

        ' CisloFa survives only on FA documents.
        If Not FA Then CisloFa = 0

        ' Cislo is cleared unless the document is DL or VyradenyZoSkladu, on existing records as
        ' well as new ones.
        If Not DL AndAlso Not VyradenyZoSkladu Then
            Cislo = 0
        End If

        ' Numbering and the back-link to the original document run only for new records, after the
        ' clearing above.
        If NovyZaznam Then
            NastavCislo()
            NastavDobropis()
        End If
        AktualizujCislaObj()

        If Uow.PesimistickeZamykanie Then OdomkniPolozky()


        PredkontaciaPoloziekBase()
        PrepocetSpotrebnejDane()

        ZmenPoradieRiadkuNaPolozkach()
        AktualizujVyrobneCisla()

        AktualizaciaHmotnostiKataloguIntrastat()

        If oAplikaciaData.SpolocneAppData.Belrelin Then
            PrepocitajCasovuNarocnost()
        End If

        ' A new summary FA forces synchronous card recalculation during this save.
        If JeNovaZbernaFA() Then SynchronnyPrepocetKariet = True


        NastavPovinnostEFaktura()

        ' The base save runs only after every adjustment above, so synchronization sees the final
        ' values; stock positions are changed last.
        MyBase.OnSaving()

        NakupySluzba.SynchronizujDoklad(Me)

        ZmenaSkladovejPozicie()

    End Sub


    ''' <summary>
    ''' Under LorreRex, when the movement type allows it, each item's stock card takes the value of
    ''' its SkladovaPoziciaNova member, read by name; items without a card or a value are skipped.
    ''' </summary>
    Private Sub ZmenaSkladovejPozicie()
        If Not oAplikaciaData.SpolocneAppData.LorreRex Then Return
        If Not Typ.ZmenaSkladovejPozicie Then Return
        For Each pol As tPolFS In Polozky
            If pol.SkladKarta Is Nothing Then Continue For
            Dim SkladovaPozicia As tSkladovaPozicia = pol.GetMemberValue("SkladovaPoziciaNova")

            If SkladovaPozicia IsNot Nothing Then
                pol.SkladKarta.SkladovaPozicia = SkladovaPozicia
            End If

        Next
    End Sub
    ''' <summary>
    ''' Under Rallevik, only for VE and PE documents of the listed movement codes, a catalogue
    ''' weight of zero is filled with intrastat weight per unit; a non-zero weight is never
    ''' overwritten.
    ''' </summary>
    Private Sub AktualizaciaHmotnostiKataloguIntrastat()
        If Not AplikaciaDataEcoSun.SpolocneAppData.Rallevik Then Return
        If Not (Me.Tpoh = eTpoh.VE Or Me.Tpoh = eTpoh.PE) Then Return
        For Each pol As tPolFS In Polozky
            If Typ IsNot Nothing AndAlso
               (Typ.TypPohybu.Kod = eTypPohybuVydajStandardny.Predaj Or
                Typ.TypPohybu.Kod = eTypPohybuVydajStandardny.Dobropis Or
                Typ.TypPohybu.Kod = eTypPohybuPrijmovyStandardny.Prijem Or
                Typ.TypPohybu.Kod = eTypPohybuPrijmovyStandardny.ObratPredaja Or
                Typ.TypPohybu.Kod = eTypPohybuIny.VydajnyPrijmovyDopytNaStrediskoVyroby) Then
                If pol.SkladKarta?.Katalog?.Hmotnost = 0 Then
                    ' E.g. a VE item with IntrastatHmotnost 12 and Vydaj_mj 4 gives 3; a quantity
                    ' of 0 divides by 1 instead, giving 12.
                    pol.SkladKarta.Katalog.Hmotnost = pol.IntrastatHmotnost /
                                                  If(Tpoh = eTpoh.VE, If(pol.Vydaj_mj = 0, 1, pol.Vydaj_mj),
                                                     If(pol.Prijem_mj = 0, 1, pol.Prijem_mj))
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' Each serial number is refreshed from its own item, only when the FenrevelModulyVyrCisla
    ''' setting is on.
    ''' </summary>
    Private Sub AktualizujVyrobneCisla()
        If Not AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyVyrCisla Then Return
        For Each pol As tPolFS In Polozky
            For Each vyrcislo As tVyrobneCislo In pol.VyrobneCisla
                vyrcislo.AktualizujPoliaPodlaPolozky(pol)
            Next
        Next

    End Sub

    ''' <summary>
    ''' Only DL documents register assets, and only for items whose stock belongs to a
    ''' MajetkovySklad; a Nothing Sklad fails the = True test.
    ''' </summary>
    Private Sub ZaradVyradMajetok()
        If Not DL Then Return
        Using UowMajetok = New UnitOfWorkEcoSun(Uow.AplikaciaDataEcoSun)
            Dim operacia = DajMajetkovuOperaciu()
            If operacia = eMajetkovaSkladovaOperacia.Nič Then Return
            For Each pol As tPolFS In Polozky
                If pol.SkladKarta Is Nothing Then Continue For
                If pol.SkladKarta?.Sklad?.MajetkovySklad = True Then
                    VykonajMajetkovuOperaciu(operacia, pol, UowMajetok)
                End If
            Next
        End Using
    End Sub
    ''' <summary>
    ''' The number of records to create is the rounded quantity minus records already linked to the
    ''' item's Oid, so a repeated save adds only the difference; e.g. Prijem_mj 5.4 rounds to 5 and,
    ''' with 3 cards existing, 2 are added.
    ''' </summary>
    Private Sub VykonajMajetkovuOperaciu(operacia As eMajetkovaSkladovaOperacia, pol As tPolFS, UowMajetok As UnitOfWorkEcoSun)

        If operacia = eMajetkovaSkladovaOperacia.Zaradenie Then
            Dim pocet As Decimal = Math.Round(pol.Prijem_mj, 0)
            Dim pocetZatialZaradeneho As Integer =
                (From v In Uow.Query(Of tOdpisovanyMajetok)()
                 Where v.OidPolFS = pol.Oid).Count
            If pocet <= pocetZatialZaradeneho Then Return
            pocet -= pocetZatialZaradeneho
            For i As Decimal = 1 To pocet
                ZaradDoMajetku(pol, UowMajetok)
            Next
        Else
            ' Disposal mirrors registration, using Vydaj_mj and existing tPohybMajetok records,
            ' and calls VyradzMajetku once per missing record.
            Dim pocet As Decimal = Math.Round(pol.Vydaj_mj, 0)
            Dim pocetZatialVyradeneho =
                (From v In Uow.Query(Of tPohybMajetok)()
                 Where v.OidPolFS = pol.Oid).Count
            If pocet <= pocetZatialVyradeneho Then Return
            pocet -= pocetZatialVyradeneho
            For i As Decimal = 1 To pocet
                VyradzMajetku(pol, UowMajetok)
            Next
        End If

    End Sub
    ''' <summary>
    ''' Creates one asset card and its initial movement in UowMajetok, committing them there.
    ''' </summary>
    Private Sub ZaradDoMajetku(pol As tPolFS, UowMajetok As UnitOfWorkEcoSun)

        Dim Karta As New tOdpisovanyMajetok(UowMajetok)

        Karta.CisloSkladovejKarty = pol.SkladKarta.Katalog.Cislo

        Karta.DokladFenrevel = $"{Tpoh} doklad: {Cislo}"

        Karta.OidPolFS = pol.Oid
        Karta.RokPolFS = Uow.AplikaciaData.ROT.AppRok.Rok
        Karta.Sklad = pol.SkladKarta.Sklad.Cislo

        ' The register number is one above the highest existing EvidCislo.
        Karta.EvidCislo = (From x In Uow.Query(Of tOdpisovanyMajetok)()
                           Select x.EvidCislo).Max + 1

        ' The name is cut to its first 100 characters.
        Karta.Nazov = Left(pol.SkladKarta.Katalog.Nazov, 100)
        ' Accounts, movement kind and depreciation groups are loaded by the Oids stored on the
        ' item's Sklad in UowMajetok, so they share the card's unit of work.
        Karta.UcetMajetku = UowMajetok.GetObjectByOid(Of tUcetAnalytika)(pol.SkladKarta.Sklad.UcetMajetku)
        Karta.UcetObstarania = UowMajetok.GetObjectByOid(Of tUcetAnalytika)(pol.SkladKarta.Sklad.UcetObstarania)
        Karta.UcetOdpisov = UowMajetok.GetObjectByOid(Of tUcetAnalytika)(pol.SkladKarta.Sklad.UcetOdpisov)
        Karta.DatumNadobudnutia = Me.Datum

        Dim Pohyb As New tPohybMajetok(UowMajetok)

        Dim cena As Decimal

        ' PE documents use the item's price without VAT; otherwise the catalogue average price for
        ' a period is used, the month of Datum in a calendar year, otherwise ObdobieMesiac.
        If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            cena = If(Tpoh = eTpoh.PE, pol.CenaBezDph, pol.Katalog.DajPriemernuCenu(Datum.Month))
        Else
            Dim obdobie As Integer = ObdobieMesiac
            ' An out-of-range period is derived from Datum; failing that, a date before year start
            ' maps to 1, any other to PocetObdobi clamped to 1..12, e.g. 15 periods give 12.
            If obdobie < 1 OrElse obdobie > 12 Then
                If Not Uow.AplikaciaData.ROT.AppRok.TryObdobieZDatumu(Datum, obdobie) Then
                    Dim maxObdobie As Integer = Math.Max(1, Math.Min(12, Uow.AplikaciaData.ROT.AppRok.PocetObdobi))
                    obdobie = If(Datum.Date < Uow.AplikaciaData.ROT.AppRok.RokuZaciatok.Date, 1, maxObdobie)
                End If
            End If
            cena = If(Tpoh = eTpoh.PE, pol.CenaBezDph, pol.Katalog.DajPriemernuCenu(obdobie))
        End If

        Pohyb.Karta = Karta

        ' The movement falls on the first day of the following month: 17 March plus one month is
        ' 17 April, minus 16 days gives 1 April.
        Pohyb.Datum = Karta.DatumNadobudnutia.AddMonths(1).AddDays((Karta.DatumNadobudnutia.Day - 1) * -1)
        Pohyb.DruhPohybu = UowMajetok.GetObjectByOid(Of tDruhPohybuMajetok)(pol.SkladKarta.Sklad.DruhPohybuMajetokZaradenie)
        Pohyb.Ciastka = cena

        Pohyb.CiastkaUctovna = cena

        Pohyb.DanovyOdpis = eMajetokOdpis.Rovnomerný
        Pohyb.UctovnyOdpis = eMajetokOdpis.Rovnomerný

        Pohyb.DanovyOdpis1rok = eMajetokOdpis1rok.Alikvotne
        Pohyb.UctovnyOdpis1rok = eMajetokOdpis1rok.Alikvotne

        Pohyb.DanovaSkupina = UowMajetok.GetObjectByOid(Of tDanovaOdpisSkupinaMajetok)(pol.SkladKarta.Sklad.DanovaSkupina)
        Pohyb.UctovnaSkupina = UowMajetok.GetObjectByOid(
            Of tUctovnaOdpisSkupinaMajetok)(pol.SkladKarta.Sklad.UctovnaSkupina)

        ' The card and movement are committed before PrepocetOdpisov, and its results are
        ' committed by the second call.
        UowMajetok.CommitChanges()

        Karta.PrepocetOdpisov(0, False)

        UowMajetok.CommitChanges()

    End Sub
    ''' <summary>
    ''' The outflow check comes after the inflow check, so when both hold Vyradenie wins; otherwise
    ''' the result is Nič.
    ''' </summary>
    Private Function DajMajetkovuOperaciu() As eMajetkovaSkladovaOperacia
        Dim vysledok As eMajetkovaSkladovaOperacia = eMajetkovaSkladovaOperacia.Nič
        If Me.TpohSkladPrijem Then
            If Typ.ZaraditDoMajetku Then vysledok = eMajetkovaSkladovaOperacia.Zaradenie
        End If
        If Me.TpohSkladVydaj Then
            If Typ.VyraditZMajetku Then vysledok = eMajetkovaSkladovaOperacia.Vyradenie
        End If
        Return vysledok
    End Function
    ''' <summary>
    ''' Only new items are pre-posted again; existing items keep their pre-posting.
    ''' </summary>
    Public Sub PredkontaciaPoloziekBase()

        For Each pol As tPolFS In Polozky


            If pol.NovyZaznam Then
                PredkontaciaPolozkyBase(pol)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Excise applies only with the FenrevelModulySpotrebnaDan setting, for the two TZ transfer
    ''' codes or under Lanrebex, and when Typ does not set NeuplatnitSpotrebnuDan; a missing Typ
    ''' counts as not set.
    ''' </summary>
    Private Function NapocitatSpotrebnuDan() As Boolean

        If Not AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulySpotrebnaDan Then Return False

        If Not (Typ?.TypPohybu?.Kod = eTypPohybuPresunovy.PresunSkladuMedziRadamiTZ OrElse
                Typ?.TypPohybu?.Kod = eTypPohybuPresunovy.PresunSkladuMedziRadamiTZNaslednyPrijem) AndAlso
           Not AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Lanrebex Then Return False

        If If(Typ?.NeuplatnitSpotrebnuDan, False) Then Return False

        Return True

    End Function

    Public Sub PrepocetSpotrebnejDane()
        ' Zeroing first means that items without a catalogue, and documents that do not qualify,
        ' end with excise 0 rather than a stale value.
        VynulujSpotrebnuDanPoloziek()

        If NapocitatSpotrebnuDan() Then

            For Each pol As tPolFS In Polozky

                If pol.Katalog Is Nothing Then Continue For

                If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Lanrebex Then

                    ' Under Lanrebex, the catalogue excise is copied to the item without scaling
                    ' by quantity or alcohol.
                    pol.SpotrebnaDan = pol.Katalog.SpotrebnaDan
                Else

                    ' Catalogue excise times PercentoLiehu is converted through the item's unit
                    ' before multiplying by Prijem; e.g. without a unit, 10 × 0.4 × 3 gives 12.
                    If pol.Katalog.SpotrebnaDanMJ IsNot Nothing Then

                        pol.SpotrebnaDan = pol.Katalog.SpotrebnaDanMJ.PrepocitajMJ(pol.Katalog.SpotrebnaDan *
                                                                                   pol.Katalog.PercentoLiehu, False) * pol.Prijem
                    Else

                        pol.SpotrebnaDan = pol.Katalog.SpotrebnaDan *
                                           pol.Katalog.PercentoLiehu * pol.Prijem
                    End If
                End If
            Next
        End If
    End Sub

    Public Sub PredkontaciaPolozkyBase(pol As tPolFS)
        ' prípadný prepočet predkontácie na položkách
        Dim Pred As tPredkontaciaOasis = DajPredKontaciu(pol)
        ' The item is re-posted only when the computed pre-posting code differs from the item's
        ' current one.
        If (Pred?.Kod <> pol.PredkontaciaKod) Then PredKontaciaPolozky(pol, Pred, eKohoPredkontovat.FADL, False)
    End Sub
    Private Sub VynulujSpotrebnuDanPoloziek()
        If Polozky.Count > 0 Then
            For Each pol As tPolFS In Polozky
                pol.SpotrebnaDan = 0
            Next
        End If
    End Sub


    ''' <summary>
    ''' Ak je potrebné a možnosť prepočíta číslo dokladu a príp. aj číslo FA pri skladových dokladoch
    ''' </summary>
    Private Sub NastavCislo()

        ' NehladatMaxCislaDokladu leaves both numbers as they are.
        If NehladatMaxCislaDokladu Then Return

        Dim PomCislo As Long = Cislo
        Dim PomCisloFA As Long = CisloFa

        SetCislo(Typ, eNastav.Vsetky)

        ' A change to either number flags PrepocetNorritecOnSaving.
        If Not (PomCislo = Cislo) Or Not (PomCisloFA = CisloFa) Then PrepocetNorritecOnSaving = True
    End Sub


    Private Sub NastavDobropis()
        ' Runs only while an original document Oid is pending; the Oid is cleared after writing,
        ' so the back-link is written once.
        If String.IsNullOrEmpty(_PomOidDobroDokl) Then Return

        Using PomUow = New UnitOfWorkEcoSun(oAplikaciaData)
            ' The original is looked up by Oid with the same runtime type, in a fresh unit of
            ' work.
            Dim lDok As tDokladFS = CType(PomUow.FindObject(Me.GetType(), CriteriaOperator.Parse("Oid = ? ", Guid.Parse(_PomOidDobroDokl))), tDokladFS)
            If lDok IsNot Nothing Then
                ' Switching off application logic makes the original's own save take the short
                ' branch of OnSaving.
                lDok.AplikacnaLogikaVypnuta = True
                ' PIVI documents store this Cislo as CisloDobropisu; PEVE documents store CisloFa.
                If TypeOf Me Is tDokladPIVI Then
                    CType(lDok, tDokladPIVI).CisloDobropisu = Cislo
                ElseIf TypeOf Me Is tDokladPEVE Then
                    CType(lDok, tDokladPEVE).CisloDobropisu = CisloFa
                End If

                _PomOidDobroDokl = Nothing

                NastavStornoNaObjednavkach(lDok)

                PomUow.CommitChanges()
            ElseIf RokPovoduDobropisu.IsNotEmpty() Then
                Dim Appy As AppRok = Nothing
                Dim PomUowRok As UnitOfWorkEcoSun
                If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(RokPovoduDobropisu, Appy) AndAlso Not Appy.JeKalendarny Then
                    PomUowRok = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(oAplikaciaData, RokPovoduDobropisu, eAplikaciaTyp.EcoSun, "1")
                Else
                    PomUowRok = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(oAplikaciaData, CInt(RokPovoduDobropisu), eAplikaciaTyp.EcoSun, "1")
                End If
                lDok = CType(PomUowRok.FindObject(Me.GetType(), CriteriaOperator.Parse("Oid = ? ", Guid.Parse(_PomOidDobroDokl))), tDokladFS)
                If lDok IsNot Nothing Then
                    lDok.AplikacnaLogikaVypnuta = True
                    If TypeOf Me Is tDokladPIVI Then
                        CType(lDok, tDokladPIVI).CisloDobropisu = Cislo
                    ElseIf TypeOf Me Is tDokladPEVE Then
                        CType(lDok, tDokladPEVE).CisloDobropisu = CisloFa
                    End If

                    _PomOidDobroDokl = Nothing
                    NastavStornoNaObjednavkach(lDok)

                    PomUow.CommitChanges()
                    PomUowRok.CommitChanges()
                End If
            End If
        End Using
    End Sub

End Class
