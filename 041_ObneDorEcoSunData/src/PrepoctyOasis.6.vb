' Recalculates stock-card data in bulk: the last purchase price gathered across accounting years,
' the stock balances of cards, and purchase prices refreshed against a list of years. Each public
' routine reports through the Priebeh event. Before each item it checks
' PomocneFunkcie.ProgressCancelled and clears the flag when it stops. Each routine creates the
' shared uowPrepocet field at its start and disposes it after its main loop. The last-price
' routine first collects the newest purchase line for each card from every year into a dictionary
' keyed by card Oid, then writes those lines to the cards. The other two routines load each card
' by key into the shared karta field and replace uowPrepocet every 10000 cards.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Text
Partial Public Class PrepoctyOasis
    Implements IDisposable

#Region "1.PREPOČTY POSLEDNÝCH NÁKUPNÝCH CIEN"


    ''' <summary>
    ''' Vykoná prepočet poslednej nákupnej ceny
    ''' </summary>
    Public Sub PrepocetPoslednejNakupnejCeny()
        Dim nazovProgresu As String = "Prepočet poslednej nákupnej ceny"
        ' This unit of work is also the one the current year's lines are read through, and every
        ' card is written through it in the second loop.
        uowPrepocet = New UnitOfWorkEcoSun(oAplikaciaData)
        Dim zoznamRokov As IReadOnlyCollection(Of String) = DajUctovneRoky()

        Dim uowRoka As UnitOfWorkEcoSun
        RaiseEvent Priebeh(nazovProgresu, "Načítanie poslednej nákupnej ceny na skladových kartách", zoznamRokov.Count.ToString, -1, False, False)
        Dim dicKaPosNakupnaCena As New Dictionary(Of Guid, tPolFS)
        Dim iRok As Integer = 1
        For Each rok As String In zoznamRokov
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit Sub
            End If
            RaiseEvent Priebeh(nazovProgresu, $"Načítanie poslednej nákupnej ceny na skladových kartách za rok {rok}", String.Empty, iRok, True, False)
            ' Other years get their own unit of work from DajUowRoka, built with uowPrepocet. The
            ' application's current year reuses uowPrepocet itself.
            If rok <> oAplikaciaData.Rok() Then
                uowRoka = DatoveFunkcieEcosun.DajUowRoka(rok, uowPrepocet, False, "1")
            Else
                uowRoka = uowPrepocet
            End If

            ' The same dictionary passes through every year, so after the loop each card holds the
            ' newest purchase line found in any year.
            NastavPoslednePolozkyPreSkladovuKartu(dicKaPosNakupnaCena, uowRoka)
            iRok += 1
        Next
        ' The total is one more than the number of cards, so with 250 cards the messages run from
        ' "1/251" to "250/251".
        Dim count As Integer = dicKaPosNakupnaCena.Count + 1
        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
        RaiseEvent Priebeh(nazovProgresu, "Zápis poslednej nákupnej ceny na skladových kartách", count.ToString, -1, True, False)
        iRok = 1
        ' Cards are written in order of their stored line's document date, oldest first. iRok is
        ' reused here as the position counter and also advances for keys that no longer load.
        For Each karta As KeyValuePair(Of Guid, tPolFS) In dicKaPosNakupnaCena.OrderBy(Function(x) x.Value.DokladFS.Datum)
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If
            Dim kartaSkladu As tKarta = uowPrepocet.GetObjectByKey(Of tKarta)(karta.Key)
            If kartaSkladu IsNot Nothing Then
                ' The same purchase line is written onto both the card and its Katalog. The commit
                ' follows each card, so cards finished before a cancel stay saved.
                kartaSkladu.ZapisPoslednuNakupnuCenu(kartaSkladu, karta.Value)
                kartaSkladu.ZapisPoslednuNakupnuCenu(kartaSkladu.Katalog, karta.Value)
                uowPrepocet.CommitChanges()
                RaiseEvent Priebeh($"{iRok}/{count} Karta: {kartaSkladu.GetKatalog?.Cislo}", String.Empty, String.Empty, iRok, True, False)
            End If
            iRok += 1
        Next
        uowPrepocet?.Dispose()
        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
    End Sub

    ''' <summary>
    ''' Written from the caller (PrepocetPoslednejNakupnejCeny): the newest purchase line of every stock card in the
    ''' year's unit of work (receipts PE and the movement codes 151/152 that tKarta.DajPoslednyPolCore2 counts as
    ''' purchases) goes into the dictionary, unless a newer one from another year is already there.
    ''' </summary>
    Private Sub NastavPoslednePolozkyPreSkladovuKartu(dicKaPosNakupnaCena As Dictionary(Of Guid, tPolFS), uowRoka As UnitOfWorkEcoSun)
        ' ToList materializes the query in the year's unit of work, so grouping and ordering run
        ' in memory. Lines without a card are excluded because grouping reads SkladKarta.Oid.
        Dim nakupy As List(Of tPolFS) = New XPQuery(Of tPolFS)(uowRoka).Where(Function(p) p.SkladKarta IsNot Nothing AndAlso
                                                                            (p.DokladFS.Tpoh = eTpoh.PE OrElse p.DokladFS.Typ.TypPohybu.Kod = 151 OrElse p.DokladFS.Typ.TypPohybu.Kod = 152)).ToList()
        For Each skupina In nakupy.GroupBy(Function(p) p.SkladKarta.Oid)
            ' OrderByDescending is stable, so if two lines share the newest date, the one earlier
            ' in the list wins.
            Dim posledna As tPolFS = skupina.OrderByDescending(Function(p) p.DokladFS.Datum).First()
            Dim doterajsia As tPolFS = Nothing
            ' Because the comparison is strictly greater, an entry from an earlier-processed year
            ' stays when the new date is equal.
            If Not dicKaPosNakupnaCena.TryGetValue(skupina.Key, doterajsia) OrElse posledna.DokladFS.Datum > doterajsia.DokladFS.Datum Then
                dicKaPosNakupnaCena(skupina.Key) = posledna
            End If
        Next
    End Sub


    ''' <summary>
    ''' Prepocet stavov na kartach daneho skladu cez saldo_id 
    ''' </summary>
    ''' <param name="PopisCisloSkladu">Text pre popis v progrese</param>
    ''' <param name="oidSkladu">Oid Skladu , ktoreho sa prepocet tyka, ak je EmptyGuid oidSklad tak sa prepocitavaju vsetky karty vo vsetkych skladoch</param>
    Public Function PrepocetStavovVsetky(uow As UnitOfWorkEcoSun, oidSkladu As Guid, PopisCisloSkladu As String) As StringBuilder
        ' Gets one line for each card whose recalculation returns Zamknuty or Chyba. An empty
        ' builder means no card reported a problem.
        Dim chybneKarty As New StringBuilder()
        Dim nazovProgresu As String = $"Prepočet stavov kariet skl. {PopisCisloSkladu}"
        RaiseEvent Priebeh(nazovProgresu, "Načítanie skladových kariet", "1", -1, False, False)
        uowPrepocet = New UnitOfWorkEcoSun(oAplikaciaData)
        ' Card ids are read through the caller's uow, while the cards themselves are loaded
        ' through uowPrepocet.
        Dim query As New XPQuery(Of tKarta)(uow)
        Dim qZoznamKariet = From qkarty As tKarta In query
        If oidSkladu <> Guid.Empty Then qZoznamKariet = qZoznamKariet.Where(Function(karty) karty.Sklad.Oid = oidSkladu)
        ' This stays a deferred query. Count here, Count in each progress message and the For Each
        ' each evaluate it against uow.
        Dim zoznamIdKariet = (From karty In qZoznamKariet Select karty.Oid)
        Dim SpocItems As String = zoznamIdKariet.Count.ToString
        RaiseEvent Priebeh(nazovProgresu, String.Empty, SpocItems, -10, True, False)
        Dim poradie As Integer = 0
        For Each IdKarta As Guid In zoznamIdKariet

            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If
            poradie += 1
            ' At each multiple of 10000 the session is swapped before loading, so the 10000th card
            ' is loaded in a fresh unit of work and objects loaded earlier are released.
            If poradie Mod 10000 = 0 Then
                uowPrepocet.Dispose()
                uowPrepocet = New UnitOfWorkEcoSun(oAplikaciaData)
            End If
            karta = uowPrepocet.GetObjectByKey(Of tKarta)(IdKarta)
            RaiseEvent Priebeh($"{poradie}/{zoznamIdKariet.Count} Karta {karta.Katalog.Cislo}", String.Empty, String.Empty, poradie, True, False)
            ' Only the Zamknuty and Chyba outcomes are recorded. No commit is issued in this
            ' routine.
            Select Case karta.PrepocetStavov()

                Case eVysledokPrepoctu.Zamknuty
                    chybneKarty.AppendLine($"Nevykonaný prepočet stavu na karte {karta.Katalog.Cislo} - zamknutý stav")
                Case eVysledokPrepoctu.Chyba
                    chybneKarty.AppendLine($"Nevykonaný prepočet stavu na karte {karta.Katalog.Cislo} - chyba")

            End Select

        Next
        uowPrepocet?.Dispose()


        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)


        Return chybneKarty


    End Function

    ''' <summary>
    ''' Aktualizuje nakupné ceny na všetkých skladových kartách
    ''' </summary>
    Public Function PrepocetNakupnychCien() As StringBuilder
        Dim sb As New StringBuilder
        Dim nazovProgresu As String = "Prepočet posledných nákupných cien"
        RaiseEvent Priebeh(nazovProgresu, "Načítanie skladových kariet", "1", -1, False, False)
        uowPrepocet = New UnitOfWorkEcoSun(oAplikaciaData)
        ' The year list is passed to every AktualizujNakupnuCenu call and is reloaded after each
        ' session swap, so it always comes from the current unit of work.
        Dim roky As List(Of String) = DataSpolfunEcoSun.DajUctovneRokyPrePoslednuNC(uowPrepocet)
        Dim query As New XPQuery(Of tPolFS)(uowPrepocet)
        Dim qKarty = query.Where(Function(polozky) polozky.DokladFS.Tpoh = 100 Or polozky.DokladFS.Typ.TypPohybu.Kod = 151 Or polozky.DokladFS.Typ.TypPohybu.Kod = 152)
        ' Grouping by SkladKarta turns the matching purchase lines into distinct card Oids. ToList
        ' fixes the count used in progress messages.
        Dim zoznamIdKariet = (From pol In qKarty Group By pol.SkladKarta Into kg = Group Select New With {.Oid = SkladKarta.Oid}).ToList()
        Dim SpocItems As String = zoznamIdKariet.Count.ToString
        RaiseEvent Priebeh(nazovProgresu, String.Empty, SpocItems, -10, True, False)
        Dim poradie As Integer = 0
        For Each ItemKarty In zoznamIdKariet

            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If
            poradie += 1
            If poradie Mod 10000 = 0 Then
                uowPrepocet.Dispose()
                uowPrepocet = New UnitOfWorkEcoSun(oAplikaciaData)
                roky = DataSpolfunEcoSun.DajUctovneRokyPrePoslednuNC(uowPrepocet)
            End If
            karta = uowPrepocet.GetObjectByKey(Of tKarta)(ItemKarty.Oid)
            ' Keys that no longer resolve are skipped but still counted in poradie.
            If karta Is Nothing Then Continue For
            RaiseEvent Priebeh($"{poradie}/{zoznamIdKariet.Count} Karta {karta.Katalog.Cislo}", String.Empty, String.Empty, poradie, True, False)
            karta.AktualizujNakupnuCenu(Nothing, roky, False)
            ' Committing after each card keeps updates made before a cancel or a session swap.
            uowPrepocet.CommitChanges()
        Next
        uowPrepocet?.Dispose()

        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
        Return sb
    End Function
#End Region

End Class
