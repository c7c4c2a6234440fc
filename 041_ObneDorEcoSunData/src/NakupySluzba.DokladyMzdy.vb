' Carries purchase records and their reservations from the source year's unit of work into the
' target year's, then brings each target stock card in line with its source card.
' PripravRocnyPrenos supplies both the purchase transfer list and the list of card pairs. Every
' source object involved is checked against the database before any writes and again just before
' commit. The target context's Prenos flag stays on while the target objects change. The target
' commits only if every card's purchases add up to its stock.
Imports System.Runtime.CompilerServices
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public NotInheritable Class NakupySluzba

  Private Shared Sub VykonajRocnyPrenos(zdroj As UnitOfWorkEcoSun, ciel As UnitOfWorkEcoSun, rokCiel As Integer)
    ' The transfer goes ahead when either side is Zapnute, and stops only when neither is.
    If Not Zapnute(zdroj) AndAlso Not Zapnute(ciel) Then
      Return
    End If
    ' The list starts as Nothing but is read right after the call, so PripravRocnyPrenos must
    ' assign it.
    Dim poriadokPrenosu As List(Of Tuple(Of tKarta, tKarta)) = Nothing
    Dim rezervacie = PripravRocnyPrenos(zdroj, ciel, rokCiel, poriadokPrenosu, False)
    ' Card sources, purchase sources and reservation sources go into one list, with null sources
    ' left out and Distinct keeping each object to a single check.
    Dim zdrojoveObjekty = poriadokPrenosu.Select(Function(p) CType(p.Item1, XpoEcoSun)).
      Concat(rezervacie.Where(Function(p) Not p.Zdroj Is Nothing).Select(Function(p) p.Zdroj)).
      Concat(rezervacie.SelectMany(Function(p) p.Rezervacie).Where(Function(p) Not p.Zdroj Is Nothing).Select(Function(p) p.Zdroj)).
      Distinct.ToList
    OverSnimkuZdrojovehoRoka(zdrojoveObjekty)
    Dim kontext = Kontekst(ciel)
    ' The previous flag value is kept so the Finally block can restore it even when a validation
    ' throws.
    Dim prenosPovoleny = kontext.Prenos
    kontext.Prenos = True
    Try
      For Each prenos In rezervacie
        Dim nakupCiel = prenos.Ciel
        Dim nakupZdroj = prenos.Zdroj
        ' A missing target purchase takes prenos.Identita as its key, with the source year end and
        ' target year start as its dates. When a source purchase exists, its purchase details
        ' replace those defaults and its supplier is looked up in the target by Oid.
        If nakupCiel Is Nothing Then
          nakupCiel = New tKartaStavNakup(ciel) With {.Oid = prenos.Identita,
                                    .Karta = prenos.Karta,
                                    .NakupOid = prenos.Identita,
                                    .ZdrojRok = Rok(zdroj),
                                    .DatumNakupu = zdroj.AplikaciaData.ROT.AppRok.RokuKoniec,
                                    .DatumDostupnosti = ciel.AplikaciaData.ROT.AppRok.RokuZaciatok,
                                    .ZdrojPopis = "Prenesený neidentifikovaný počiatočný stav"}
          If Not nakupZdroj Is Nothing Then
            nakupCiel.NakupOid = nakupZdroj.NakupOid
            nakupCiel.ZdrojPolFSOid = nakupZdroj.ZdrojPolFSOid
            nakupCiel.ZdrojRok = nakupZdroj.ZdrojRok
            nakupCiel.DatumNakupu = nakupZdroj.DatumNakupu
            nakupCiel.ZdrojPopis = nakupZdroj.ZdrojPopis
            nakupCiel.NakupnaCena_mj = nakupZdroj.NakupnaCena_mj
            If Not nakupZdroj.Dodavatel Is Nothing Then
              nakupCiel.Dodavatel = ciel.GetObjectByKey(Of tOrganizacia)(nakupZdroj.Dodavatel.Oid)
            End If
          End If
        End If
        ' Existing and new purchases alike get their transfer amounts overwritten, so a repeated
        ' run updates records instead of adding new ones.
        Povol(nakupCiel)
        nakupCiel.DruhPovodu = prenos.Druh
        nakupCiel.PociatocnyStav_mj = prenos.Pociatocny
        nakupCiel.PrenesenyZaklad_mj = prenos.Preneseny
        nakupCiel.PrenesenaZRoka = Rok(zdroj)
        nakupCiel.PrenesenaDoRoka = 0

        For Each prenosRezervacia In prenos.Rezervacie
          Dim rezervaciaCiel = prenosRezervacia.Ciel
          Dim rezervaciaZdroj = prenosRezervacia.Zdroj
          If rezervaciaCiel Is Nothing Then
            ' A new reservation keeps the source reservation's Oid. This branch reads
            ' rezervaciaZdroj and its Organizacia without a null check.
            rezervaciaCiel = New tRezervaciaNakupu(ciel) With {.Oid = rezervaciaZdroj.Oid, .Nakup = nakupCiel, .Organizacia = ciel.GetObjectByKey(Of tOrganizacia)(rezervaciaZdroj.Organizacia.Oid), .DatumRezervacie = rezervaciaZdroj.DatumRezervacie, .PlatnostDo = rezervaciaZdroj.PlatnostDo, .Poznamka = rezervaciaZdroj.Poznamka, .SkupinaOid = rezervaciaZdroj.SkupinaOid}
            If Not rezervaciaZdroj.Obchodnik Is Nothing Then
              rezervaciaCiel.Obchodnik = ciel.GetObjectByKey(Of tUzivatel)(rezervaciaZdroj.Obchodnik.Oid)
            End If
            If Not rezervaciaZdroj.PolozkaOPF Is Nothing Then
              rezervaciaCiel.PolozkaOPF = ciel.GetObjectByKey(Of tPolOPF)(rezervaciaZdroj.PolozkaOPF.Oid)
            End If
          End If
          Povol(rezervaciaCiel)
          rezervaciaCiel.PociatocnyZostatok_mj = prenosRezervacia.Pociatocny
          rezervaciaCiel.PrenesenyZostatok_mj = prenosRezervacia.Preneseny
          rezervaciaCiel.PrenesenaZRoka = Rok(zdroj)
          rezervaciaCiel.PrenesenaDoRoka = 0
        Next

        ' Rezervovane_mj is recomputed from the purchase's reservations after their balances are
        ' set.
        nakupCiel.Rezervovane_mj = NakupySluzba.Rezervacie(nakupCiel).Sum(Function(r) r.Zostatok_mj)
      Next

      For Each prevodZasoby In poriadokPrenosu
        Dim ciePolFs = prevodZasoby.Item2
        ' Deficits on the target card are settled before its opening stock is replaced.
        VyrovnajPociatocnyDeficit(ciePolFs, True)
        PokryDeficit(ciePolFs)
        ' If the source Stav12 is 10 and the target Stav00 is 7, then rozdiel is 3, Stav00 becomes
        ' 10 and the catalog's Stav00 goes up by 3.
        Dim rozdiel = prevodZasoby.Item1.Stav12 - ciePolFs.Stav00
        ciePolFs.Stav00 = prevodZasoby.Item1.Stav12
        ciePolFs.AktualizujStav()
        If rozdiel <> 0 Then
          ciePolFs.Katalog.Stav00 += rozdiel
          ciePolFs.Katalog.AktualizujStav()
        End If
        ciePolFs.NakupyInicializovane = True
        Dim karta = ciePolFs.Oid
        ' With no purchase row in StavPohybu 2, the card's purchase tracking restarts at the
        ' target year start, with no opening purchase.
        If Not (From p In New XPQuery(Of tPolFsNakup)(ciel) Where p.Karta.Oid = karta AndAlso p.StavPohybu = 2).Any Then
          ciePolFs.NakupyOd = ciel.AplikaciaData.ROT.AppRok.RokuZaciatok
          ciePolFs.NakupyPociatocnyNakupOid = Guid.Empty
        End If
        ciePolFs.NakupyPreneseneDoRoka = 0
        Dim vydajeMimoNakupov = (From p In Riadky(Of tPolFsNakup)(ciel, (From p In New XPQuery(Of tPolFsNakup)(ciel) Where p.Karta.Oid = karta)) Where p.Nakup Is Nothing).Sum(Function(p) p.Vydaj_mj)
        ' Purchase stock minus issues not tied to a purchase must equal the card's stock. For
        ' example, 12 minus 2 must be 10. Otherwise the throw comes before CommitChanges, so
        ' nothing is saved.
        If Nakupy(ciePolFs).Sum(Function(n) n.Stav_mj) - vydajeMimoNakupov <> ciePolFs.Stav Then
          Throw New ExceptionValidaciaCommit("Cieľový sklad nesúhlasí s nákupmi. Najprv zaveďte historické doklady cieľa a zopakujte aktualizáciu.")
        End If
        ciePolFs.NakupyPrenosRozpracovany = False
      Next
      ' A second check right before commit catches changes made to the source while the target was
      ' being written.
      OverSnimkuZdrojovehoRoka(zdrojoveObjekty)
      ciel.CommitChanges()
    Finally
      kontext.Prenos = prenosPovoleny
    End Try
  End Sub

  ''' <summary>
  ''' For each object, an XPView reads the stored optimistic lock value by key within the object's
  ''' own unit of work. It throws if the row is missing or if the stored value differs from the one
  ''' held in memory.
  ''' </summary>
  Private Shared Sub OverSnimkuZdrojovehoRoka(objekty As List(Of XpoEcoSun))
    For Each objekt In objekty
      Dim info = objekt.ClassInfo
      Using pohlad = New XPView(objekt.Uow, objekt.GetType)
        pohlad.Properties.Add(New ViewProperty("Verzia", SortDirection.None, New OperandProperty(info.OptimisticLockFieldName), False, True))
        pohlad.Criteria = New BinaryOperator(info.KeyProperty.Name, info.KeyProperty.GetValue(objekt))
        If pohlad.Count <> 1 OrElse CInt(pohlad(0)("Verzia")) <> CInt(info.OptimisticLockField.GetValue(objekt)) Then
          Throw New ExceptionValidaciaCommit("Zdroj ročného prenosu sa počas prípravy zmenil. Zopakujte aktualizáciu z čerstvej UOW.")
        End If
      End Using
    Next
  End Sub

End Class
