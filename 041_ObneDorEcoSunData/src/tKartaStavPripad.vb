' Persists the stock-card state for one case (tPripad) as an XPO object, and holds the loan
' calculation and two non-persistent result row types. DajKartaStavPripad creates a state whose
' Oid stays the same for each card–case pair through a tOidKatalog entry. In Welsalio mode,
' OnSaving records the case's receipt total on cards whose warehouse is marked Zapozickovy, and
' OnSaved compares it with the new total to switch the case's status. VypocitajZapozickyWelsalio
' replays the case's delivery-note lines in date order through SpracujPohybyZapoziciekWelsalio and
' UplatniPohybZapozicky, matching returns against open loan balances, and PridajRiadokZapozicky
' turns each closed portion or still open balance into a tGenerovanieZapozicky row with its day
' count. GetPolSum narrows the base class's line sums to this card and case.
Imports System.ComponentModel
Imports System.Drawing
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraMap
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.StredneSkoly)>
<NazovTabulky("Stav na karte pre pripad", "Stavy na kartách pre prípady")>
<MapInheritance(MapInheritanceType.ParentTable)>
Partial Public Class tKartaStavPripad
    Inherits tKartaStavBase

    Public Shared EditForm As System.Type
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _pripad As tPripad
    Public Property Pripad As tPripad
        Get
            Return _pripad
        End Get
        Set(ByVal Value As tPripad)
            SetPropertyValue(NameOf(Pripad), _pripad, Value)
        End Set
    End Property

    ''' <summary>
    ''' Carries the case's receipt total from OnSaving to OnSaved of the same save; it is not
    ''' stored, so OnSaved compares against whatever the last OnSaving on this instance computed, or
    ''' 0 if none ran.
    ''' </summary>
    <NonPersistent>
    Private Property sucetPrijemPred As Decimal

    Private _cenaBezDPH As Decimal
    Public Property CenaBezDPH As Decimal
        Get
            Return _cenaBezDPH
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(NameOf(CenaBezDPH), _cenaBezDPH, Value)
        End Set
    End Property

    ''' <summary>
    ''' Besides the bulk-delete codes, TagNum1 is read by the loan calculation as the default rate:
    ''' the opening balance and every balance from a loan that is not a named movement take this
    ''' value as Percento.
    ''' </summary>
    Private _tagNum1 As Decimal
    ''' <summary>
    ''' hromadne mazanie karta stav
    ''' 1 je prijem
    ''' 2 je vydaj 
    ''' 21 je prijem len bez cena aktualna
    ''' </summary>
    ''' <returns></returns>
    Public Property TagNum1 As Decimal
        Get
            Return _tagNum1
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(NameOf(TagNum1), _tagNum1, Value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get

            Dim lKartaKatalogNazov As String
            Dim lZakazka As String

            ' Each ?. yields Nothing when a link is missing and & turns that into an empty part,
            ' so the text is built even for a state without card, warehouse, catalog or case.
            lKartaKatalogNazov = Karta?.Sklad?.Cislo & " " & Karta?.Katalog?.CisloNazov
            lZakazka = Pripad?.Popis

            Return $"{lKartaKatalogNazov} {lZakazka}"
        End Get


    End Property

    ''' <summary>
    ''' Opens its own unit of work, loads both objects by key and lets DajKartaStavPripad create and
    ''' commit the state; if either key finds nothing, nothing is created.
    ''' </summary>
    Public Shared Sub PridajKartaStavPripad(lKartaOid As Guid, lZakazkaOid As Guid, lAplikaciaData As AplikaciaDataEcosun)


        Using uow = New UnitOfWorkEcoSun(lAplikaciaData)

            Dim lKarta = uow.GetObjectByKey(Of tKarta)(lKartaOid)
            Dim lZakazka = uow.GetObjectByKey(Of tPripad)(lZakazkaOid)

            DajKartaStavPripad(uow, lKarta, lZakazka, True)
        End Using


    End Sub

    ''' <summary>
    ''' Creates a new state for the card and case in the given unit of work. Its Oid comes from the
    ''' tOidKatalog entry keyed by both Oids, so repeated calls for one pair reuse one Oid; on first
    ''' use a fresh Guid is made and recorded in a new entry. Changes are committed only when
    ''' lCommit is True, otherwise the caller's unit of work holds them.
    ''' </summary>
    Public Shared Function DajKartaStavPripad(uowstav As UnitOfWorkEcoSun, lsKarta As tKarta, lsZakazka As tPripad, lCommit As Boolean) As tKartaStavPripad
        ' Both objects are required; without either, no state and no catalog entry are made.
        If lsKarta Is Nothing Or lsZakazka Is Nothing Then Return Nothing

        ' Objects still without an Oid get a new one first, so each half of the catalog key is
        ' specific to its object.
        If Guid.Empty.Equals(lsKarta.Oid) Then
            lsKarta.Oid = Guid.NewGuid
        End If
        If Guid.Empty.Equals(lsZakazka.Oid) Then
            lsZakazka.Oid = Guid.NewGuid
        End If
        ' The key is the card Oid's text directly followed by the case Oid's text; the order is
        ' fixed, so the same pair always finds the same entry.
        Dim lId = lsKarta.Oid.ToString & lsZakazka.Oid.ToString
        Dim lOidkatalog = uowstav.FindObject(Of tOidKatalog)(CriteriaOperator.Parse("Id=?", lId))
        Dim lOid As Guid

        If Not lOidkatalog Is Nothing Then
            lOid = lOidkatalog.OidOriginal

        Else
            lOid = Guid.NewGuid

        End If

        Dim lKartaStavPripad As tKartaStavPripad = Nothing
        If Not lsKarta Is Nothing And Not lsZakazka Is Nothing Then
            lKartaStavPripad = New tKartaStavPripad(uowstav) With {
                .Oid = lOid,
                .Karta = lsKarta,
                .Pripad = lsZakazka
            }
            ' The catalog entry is written only on first use; later calls find it and reuse its
            ' OidOriginal.
            If lOidkatalog Is Nothing Then
                lOidkatalog = New tOidKatalog(uowstav) With {
                    .Id = lId,
                    .OidOriginal = lOid,
                    .TypID = OriginalOID.HladaneSkupiny.KSDIM.ToString
                }
            End If

            If lCommit Then uowstav.CommitChanges()
        End If

        Return lKartaStavPripad

    End Function

    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Return
        End If

        ' Sums Prijem over all states of this case whose card's warehouse has Zapozickovy set,
        ' queried through this object's own unit of work before the save completes.
        If AplikaciaDataEcoSun.SpolocneAppData.Welsalio Then
            sucetPrijemPred = (From s In New XPQuery(Of tKartaStavPripad)(Uow)
                               Where s.Pripad.Oid = Pripad.Oid AndAlso s.Karta.Sklad.Zapozickovy
                               Select s.Prijem).Sum
        End If
    End Sub

    ''' <summary>
    ''' Works in a separate unit of work and commits the status on its own. Status changes only on a
    ''' transition: from zero to nonzero total receipts the case becomes Zahájená; from nonzero to
    ''' zero it becomes Ukončená if some year has a movement 150 or 250 document for the case,
    ''' otherwise Nezahájené. Example: totals 0 then 12 set Zahájená, 12 then 20 change nothing, 12
    ''' then 0 take the second branch.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        If AplikacnaLogikaVypnuta Then Return
        If AplikaciaDataEcoSun.SpolocneAppData.Welsalio Then
            Using uowNew = New UnitOfWorkEcoSun(oAplikaciaData)
                ' GetObjectByOid brings the case into the new unit of work, so its Stav can be set
                ' and committed there.
                Dim lPripad = uowNew.GetObjectByOid(Of tPripad)(Pripad)
                Dim lPripadOid = Pripad.Oid
                Dim lsucetPrijem = (From s In New XPQuery(Of tKartaStavPripad)(uowNew)
                                    Where s.Pripad.Oid = lPripad.Oid AndAlso s.Karta.Sklad.Zapozickovy
                                    Select s.Prijem).Sum

                ' If no status record with that text exists, FirstOrDefault yields Nothing and the
                ' case's status is cleared; the same holds for the two later lookups.
                If sucetPrijemPred = 0 AndAlso Not lsucetPrijem = 0 Then
                    lPripad.Stav = (From s In New XPQuery(Of tStavPripadu)(uowNew)
                                    Where s.Stav = "Zahájená"
                                    Select s).FirstOrDefault
                End If

                Dim lDokladySOdbernymiZasadzkami As Boolean = False

                ' Each accounting year's start year opens its own unit of work through
                ' VytvorUOWPodlaRoka; the loop stops at the first year with a matching line. This
                ' search runs on every save in this mode, whether or not the total drops to zero.
                Dim rokyPohybov = (From r In New XPQuery(Of tUctovnyRok)(uowNew) Select r.Zaciatok.Year).ToList()
                For Each rok In rokyPohybov
                    Using uow As UnitOfWorkEcoSun = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(oAplikaciaData, rok, eAplikaciaTyp.StredneSkoly, "1")

                        Dim lCntPohybFS = (From r In New XPQuery(Of tPolFS)(uow)
                                           Where r.DokladFS.Zakazka.Oid = lPripadOid AndAlso (r.DokladFS.Tpoh = 150 OrElse r.DokladFS.Tpoh = 250)).Count
                        If lCntPohybFS > 0 Then
                            lDokladySOdbernymiZasadzkami = True
                            Exit For
                        End If
                    End Using
                Next


                If sucetPrijemPred <> 0 AndAlso lsucetPrijem = 0 Then
                    If lDokladySOdbernymiZasadzkami Then
                        lPripad.Stav = (From s In New XPQuery(Of tStavPripadu)(uowNew) Where s.Stav = "Ukončená"
                                        Select s).FirstOrDefault()
                    Else
                        lPripad.Stav = (From s In New XPQuery(Of tStavPripadu)(uowNew) Where s.Stav = "Nezahájené"
                                        Select s).FirstOrDefault()

                    End If
                End If
                ' Commits the status change, or nothing when no transition happened.
                uowNew.CommitChanges()
            End Using

        End If
    End Sub

    ''' <summary>
    ''' Returns the loan rows for odDatumu to doDatumu: one row for each part of a balance closed by
    ''' a return, ending at the return date, and one for each balance still open at the end, ending
    ''' at doDatumu. A reversed range gives an empty list.
    ''' </summary>
    Public Function VypocitajZapozickyWelsalio(odDatumu As Date, doDatumu As Date, datumVylukyOd As Date,
                                             datumVylukyDo As Date) As List(Of tGenerovanieZapozicky)
        Dim riadky As New List(Of tGenerovanieZapozicky)

        If odDatumu > doDatumu Then Return riadky

        Dim zostatky As New List(Of ZostatokZapozicky)


        ' Načítanie pohybov a priradenie k predpokladaným zápožičaniam
        SpracujPohybyZapoziciekWelsalio(doDatumu, zostatky, Sub(zostatok, kusy, vratenie) PridajRiadokZapozicky(riadky, zostatok, kusy, odDatumu, vratenie.Datum.Date, datumVylukyOd, datumVylukyDo, vratenie))

        ' Pre všetky zostatky, ktoré „ručia“ (v rámci odDatumu až doDatumu), vygenerujeme položky
        For Each zostatok In zostatky
            ' Balances left after all movements are still out at doDatumu, so they produce rows
            ' without a return and their pieces count as carried over.
            PridajRiadokZapozicky(riadky, zostatok, zostatok.Kusy, odDatumu, doDatumu, datumVylukyOd, datumVylukyDo, Nothing)
        Next

        Return riadky
    End Function

    ''' <summary>
    ''' Written from the caller (VypocitajZapozickyWelsalio): the case's loan movements up to doDatumu in date order run
    ''' through UplatniPohybZapozicky against the open balances. The opening state comes first as a balance of its own
    ''' (document number 0, at the year's start, rate TagNum1); then every delivery-note line of this card and case: a
    ''' receipt to the case is a loan (+), an issue a return (-), with the line's movement code and TagNum1 as its rate.
    ''' </summary>
    Private Sub SpracujPohybyZapoziciekWelsalio(doDatumu As Date, zostatky As List(Of ZostatokZapozicky), zapisVratenie As Action(Of ZostatokZapozicky, Decimal, PohybZapozicky))
        ' Returns larger than all open balances are kept here and offset against later loans;
        ' passed ByRef, it lives across all lines of one call.
        Dim prebytokVrateni As Decimal = 0D
        ' The opening state enters as a balance with document number 0, which
        ' PridajRiadokZapozicky reads as an opening state; a zero or negative Stav00 adds none.
        If Stav00 > 0 Then
            Dim pociatok As New PohybZapozicky With {.Datum = Uow.AplikaciaData.ROT.AppRok.RokuZaciatok.Date, .Kusy = Stav00, .Percento = TagNum1}
            zostatky.Add(New ZostatokZapozicky With {.Pohyb = pociatok, .Kusy = Stav00, .Percento = TagNum1})
        End If

        Dim kartaOid As Guid = Karta.Oid
        Dim pripadOid As Guid = Pripad.Oid
        ' One day past doDatumu with a strict less-than, so documents dated at any time on
        ' doDatumu are included.
        Dim doDna As Date = doDatumu.Date.AddDays(1)
        Dim polozky As List(Of tPolFS) = New XPQuery(Of tPolFS)(Uow).Where(Function(p) p.SkladKarta.Oid = kartaOid AndAlso p.Zakazka.Oid = pripadOid AndAlso
                                                                             p.DokladFS.DL AndAlso p.DokladFS.Datum < doDna).ToList()
        ' Date order matters because returns settle only balances made by earlier lines; OrderBy
        ' keeps the query order among lines of the same date.
        For Each pol As tPolFS In polozky.OrderBy(Function(p) p.DokladFS.Datum)
            ' Net pieces per line: receipt and issue on one line count only as their difference,
            ' and a zero result changes nothing in UplatniPohybZapozicky.
            Dim pohyb As New PohybZapozicky With {.Datum = pol.DokladFS.Datum, .CisloDokladu = pol.DokladFS.Cislo, .Kusy = pol.Prijem_mj - pol.Vydaj_mj,
                                                  .KodPohybu = pol.DokladFS.Typ.TypPohybu.Kod, .Percento = pol.TagNum1}
            UplatniPohybZapozicky(pohyb, zostatky, prebytokVrateni, zapisVratenie)
        Next
    End Sub

    ''' <summary>
    ''' Uplatní pohyb (výdaj/vrátenie) voči zoznamu zostatkov.
    ''' Pri vrátení zavolá zapisVratenie pre každý použitý zostatok.
    ''' </summary>
    Private Sub UplatniPohybZapozicky(
    pohyb As PohybZapozicky,
    zostatky As List(Of ZostatokZapozicky),
    ByRef prebytokVrateni As Decimal,
    zapisVratenie As Action(Of ZostatokZapozicky, Decimal, PohybZapozicky))

        ' Named movement means code 154 or 254 always, or code 155 or 255 with a nonzero line
        ' rate; AndAlso binds tighter than OrElse, so the second part is one group. Named loans
        ' keep their own rate, and named returns first settle balances with the same rate.
        Dim jeMenovityPohyb = Not (pohyb.KodPohybu <> 154 AndAlso pohyb.KodPohybu <> 254) OrElse
        (pohyb.KodPohybu = 155 OrElse pohyb.KodPohybu = 255) AndAlso pohyb.Percento <> 0

        If pohyb.Kusy > 0 Then
            ' Napožičanie: ak je vo vzduchoprázdnom (prebytokVrateni), uspokojíme hneď,
            ' inak vytvoríme nový zostatok.
            Dim uspokojit = Math.Min(pohyb.Kusy, prebytokVrateni)
            prebytokVrateni -= uspokojit
            ' Example: with 3 surplus returned pieces, a loan of 5 clears the surplus and opens a
            ' balance of 2; a loan of 2 opens nothing and leaves 1 surplus.
            Dim neuspokojene = pohyb.Kusy - uspokojit
            If neuspokojene > 0 Then
                zostatky.Add(New ZostatokZapozicky With {
                                    .Pohyb = pohyb,
                                    .Kusy = neuspokojene,
                                    .Percento = If(jeMenovityPohyb, pohyb.Percento, TagNum1)
                                })
            End If
        ElseIf pohyb.Kusy < 0 Then
            ' Vrátenie: uspokojíme zostatky (pri menovitom pohybe prednostne s rovnakým Percento)
            ' popri tom zapíšeme vrátenie
            Dim kandidáti As IEnumerable(Of ZostatokZapozicky) = zostatky
            ' OrderByDescending on a Boolean puts matching rates first and, as a stable sort,
            ' keeps the added order, oldest first, within each group; other returns take balances
            ' purely oldest first.
            If jeMenovityPohyb Then
                kandidáti = kandidáti.OrderByDescending(Function(z) z.Percento = pohyb.Percento)
            End If

            Dim vratit = -pohyb.Kusy
            ' Example: balances 4 at rate 10 and 3 at rate 20, named return of 5 at rate 20: 3
            ' come from the rate 20 balance, 2 from the rate 10 one, two rows are written, and 2
            ' at rate 10 remain.
            For Each z In kandidáti
                Dim pouzitie = Math.Min(z.Kusy, vratit)
                ' The callback gets the balance before its pieces are lowered, together with the
                ' amount taken from it and the return movement.
                If zapisVratenie Is Nothing Then

                Else
                    zapisVratenie(z, pouzitie, pohyb)
                End If
                z.Kusy -= pouzitie
                vratit -= pouzitie
                If vratit = 0 Then Exit For
            Next


            ' Emptied balances are dropped only after the loop, because the list itself may be the
            ' sequence being enumerated.
            zostatky.RemoveAll(Function(x) x.Kusy = 0)
            ' What the balances could not cover becomes surplus for later loans; with no open
            ' balances, the whole return goes there.
            prebytokVrateni += vratit
        End If

    End Sub

    ''' <summary>
    ''' Pridá jeden riadok požičania.
    ''' Niekedy bude informácia v Naplnene aj že vyprazdnili, 
    ''' </summary>
    Private Sub PridajRiadokZapozicky(
    riadky As List(Of tGenerovanieZapozicky),
    zostatok As ZostatokZapozicky,
    kusy As Decimal,
    odDatumu As Date,
    doDatumu As Date,
    datumVylukyOd As Date,
    datumVylukyDo As Date,
    vratenieMozno As PohybZapozicky)
        ' The row starts at the later of the movement date and odDatumu and ends at doDatumu,
        ' which is the return date for closed parts; a row starting after its end is skipped, so
        ' returns before odDatumu produce nothing.
        Dim datumPohybu = zostatok.Pohyb.Datum.Date
        Dim odDatumuRiadku = If(datumPohybu < odDatumu, odDatumu, datumPohybu)

        If odDatumuRiadku > doDatumu Then Return

        ' Both ends count: 5 to 10 March gives 6 days.
        Dim pocetDni = (doDatumu - odDatumuRiadku).Days + 1

        ' The exclusion applies only when both bounds are set; it is clipped to the row's range,
        ' and no overlap subtracts nothing. Row 5–10 March with exclusion 8–20 March removes 8–10,
        ' leaving 3 days.
        If datumVylukyOd <> Date.MinValue AndAlso
       datumVylukyDo <> Date.MinValue Then
            Dim datumVylukyOdPoMin = If(datumVylukyOd > odDatumuRiadku, datumVylukyOd, odDatumuRiadku)
            Dim datumVylukyDoPoMin = If(datumVylukyDo < doDatumu, datumVylukyDo, doDatumu)
            pocetDni -= Math.Max(0, (datumVylukyDoPoMin - datumVylukyOdPoMin).Days + 1)
        End If


        ' Balances loaned before odDatumu and the opening state are shown as opening state: their
        ' pieces go to PocStav instead of Prijem.
        Dim jePocBezVratena = datumPohybu < odDatumu OrElse zostatok.Pohyb.CisloDokladu = 0 'cislo dokladu 0 je kvoli doteraz nevyuzivaju cisla dokladov
        Dim pohybText = If(jePocBezVratena, $"{odDatumuRiadku:d} Počiatočný stav: {kusy}",
                        $"Požičané: {kusy} z dátumu {datumPohybu:d} dokladom {zostatok.Pohyb.CisloDokladu}")

        ' Only return rows get the second text line, the Vydaj pieces and Naplnene; rows without a
        ' return keep their pieces in PrenosKusy.
        If vratenieMozno IsNot Nothing Then
            pohybText &= $"{vbCrLf}Vrátenie: {kusy} z dátumu {vratenieMozno.Datum:d} dokladom {vratenieMozno.CisloDokladu}"
        End If

        ' kDatum is the movement date for open balances and the return date for closed parts.
        riadky.Add(New tGenerovanieZapozicky(Uow) With {
                   .KartaStavPripad = Me,
                   .Percento = zostatok.Percento,
                   .Kusy = kusy,
                   .PocStav = If(jePocBezVratena, kusy, 0),
                   .Prijem = If(jePocBezVratena, 0, kusy),
                   .Vydaj = If(vratenieMozno Is Nothing, 0, kusy),
                   .PrenosKusy = If(vratenieMozno Is Nothing, kusy, 0),
                   .OdDatum = odDatumuRiadku,
                   .DoDatum = doDatumu,
                   .PocetDni = pocetDni,
                   .PoznamkaText = pohybText,
                   .Naplnene = vratenieMozno IsNot Nothing,
                   .kDatum = If(vratenieMozno Is Nothing, datumPohybu, doDatumu)
               })
    End Sub

#Region "Helper triedy"
    ''' <summary>
    ''' Prezentuje jeden pohyb pri výpočte (napožičanie alebo vrátenie).
    ''' </summary>
    Private Class PohybZapozicky
        Public Property Datum As Date
        ''' <summary>
        ''' Zero marks the opening state in PridajRiadokZapozicky.
        ''' </summary>
        Public Property CisloDokladu As Long
        ''' <summary>
        ''' Positive for a loan, negative for a return; the opening state is always positive.
        ''' </summary>
        Public Property Kusy As Decimal
        ''' <summary>
        ''' Left at zero for the opening state, which never goes through UplatniPohybZapozicky.
        ''' </summary>
        Public Property KodPohybu As Integer
        Public Property Percento As Decimal
    End Class

    ''' <summary>
    ''' Reprezentuje zostatok, ktorý sa ešte nevyriešil (počiatočný stav alebo nevratené požičanie z minulosti).
    ''' </summary>
    Private Class ZostatokZapozicky
        ''' <summary>
        ''' The movement that opened the balance; its date and document number set the row's start
        ''' and text.
        ''' </summary>
        Public Property Pohyb As PohybZapozicky
        ''' <summary>
        ''' Pieces still out, lowered by returns; the balance is removed once this reaches zero.
        ''' </summary>
        Public Property Kusy As Decimal
        ''' <summary>
        ''' Copied from the movement for named loans, otherwise TagNum1.
        ''' </summary>
        Public Property Percento As Decimal
    End Class

    ''' <summary>
    ''' Result row of the loan calculation, created in the state's unit of work but not stored,
    ''' holding the period, the pieces split by kind and the day count.
    ''' </summary>
    <NonPersistent>
    Public Class tGenerovanieZapozicky
        Inherits XPObjectObneDor

        Public Sub New(session As UnitOfWorkEcoSun)
            MyBase.New(session)
        End Sub

        Private _KartaStavPripad As tKartaStavPripad
        Public Property KartaStavPripad As tKartaStavPripad
            Get
                Return _KartaStavPripad
            End Get
            Set(ByVal Value As tKartaStavPripad)
                SetPropertyValue(NameOf(KartaStavPripad), _KartaStavPripad, Value)
            End Set
        End Property

        ''' <summary>
        ''' An auto-property, so unlike the others it does not go through SetPropertyValue.
        ''' </summary>
        <ShowInGrid(InGrid.Always)>
        <DXDisplayName(GetType(tGenerovanieZapozicky), "EcoSunDataRes", NameOf(Percento), "Percento")>
        Public Property Percento As Decimal

        Private _naplnene As Boolean
        Public Property Naplnene As Boolean
            Get
                Return _naplnene
            End Get
            Set(ByVal Value As Boolean)
                SetPropertyValue(NameOf(Naplnene), _naplnene, Value)
            End Set
        End Property

        Private _PocStav As Decimal
        <DXDisplayName(GetType(tGenerovanieZapozicky), "EcoSunDataRes", NameOf(PocStav), "Poč.stav")>
        Public Property PocStav As Decimal
            Get
                Return _PocStav
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue(NameOf(PocStav), _PocStav, Value)
            End Set
        End Property

        Private _PrenosKusy As Decimal
        ''' <summary>
        ''' Pieces still loaned at the period end; zero on return rows.
        ''' </summary>
        Public Property PrenosKusy As Decimal
            Get
                Return _PrenosKusy
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue(NameOf(PrenosKusy), _PrenosKusy, Value)
            End Set
        End Property

        Private _kusy As Decimal
        Public Property Kusy As Decimal
            Get
                Return _kusy
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue(NameOf(Kusy), _kusy, Value)
            End Set
        End Property

        Private _prijem As Decimal
        <DXDisplayName(GetType(tGenerovanieZapozicky), "EcoSunDataRes", NameOf(Prijem), "Zapožičanie")>
        Public Property Prijem As Decimal
            Get
                Return _prijem
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue(NameOf(Prijem), _prijem, Value)
            End Set
        End Property

        Private _vydaj As Decimal
        <DXDisplayName(GetType(tGenerovanieZapozicky), "EcoSunDataRes", NameOf(Vydaj), "Vrátenie")>
        Public Property Vydaj As Decimal
            Get
                Return _vydaj
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue(NameOf(Vydaj), _vydaj, Value)
            End Set
        End Property

        Private _PocetDni As Decimal
        <DXDisplayName(GetType(tGenerovanieZapozicky), "EcoSunDataRes", NameOf(PocetDni), "Počet dní")>
        Public Property PocetDni As Decimal
            Get
                Return _PocetDni
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue(NameOf(PocetDni), _PocetDni, Value)
            End Set
        End Property

        Private _kDatum As Date
        <DXDisplayName(GetType(tGenerovanieZapozicky), "EcoSunDataRes", NameOf(kDatum), "K dátumu")>
        Public Property kDatum As Date
            Get
                Return _kDatum
            End Get
            Set(ByVal Value As Date)
                SetPropertyValue(NameOf(kDatum), _kDatum, Value)
            End Set
        End Property

        Private _odDatum As Date
        <DXDisplayName(GetType(tGenerovanieZapozicky), "EcoSunDataRes", NameOf(OdDatum), "Od dátumu")>
        Public Property OdDatum As Date
            Get
                Return _odDatum
            End Get
            Set(ByVal Value As Date)
                SetPropertyValue(NameOf(OdDatum), _odDatum, Value)
            End Set
        End Property

        Private _doDatum As Date
        <DXDisplayName(GetType(tGenerovanieZapozicky), "EcoSunDataRes", NameOf(DoDatum), "Do dátumu")>
        Public Property DoDatum As Date
            Get
                Return _doDatum
            End Get
            Set(ByVal Value As Date)
                SetPropertyValue(NameOf(DoDatum), _doDatum, Value)
            End Set
        End Property

        ''' <summary>
        ''' The note text lives in an XPDelayedProperty and is read and written through its Value.
        ''' </summary>
        Dim PoznamkaDataText As New XPDelayedProperty
        <Delayed(NameOf(PoznamkaDataText))>
        <Size(SizeAttribute.Unlimited)>
        <DXDisplayName(GetType(tGenerovanieZapozicky), "EcoSunDataRes", NameOf(PoznamkaText), "Poznámka text")>
        Public Property PoznamkaText As String
            Get
                Return CStr(PoznamkaDataText.Value)
            End Get
            Set(ByVal Value As String)
                PoznamkaDataText.Value = Value
            End Set
        End Property

        Private _hs As tHS

        <DXDisplayName(GetType(tGenerovanieZapozicky), "EcoSunDataRes", NameOf(tGenerovanieZapozicky.HS), "HS")>
        Public Property HS() As tHS
            Get
                Return _hs
            End Get
            Set(ByVal Value As tHS)
                SetPropertyValue(NameOf(HS), _hs, Value)
            End Set
        End Property

        Public Overrides ReadOnly Property LogString As String
            Get
                Return String.Empty
            End Get
        End Property
    End Class

    <VisibleForReport>
    <NonPersistent>
    <NazovTabulky("Generovanie zákazky", "Generovanie zákaziek")>
    Public Class tGenerovanieZakazky
        Inherits XPObjectObneDor

        Public Sub New(session As UnitOfWorkEcoSun)
            MyBase.New(session)
            ' Each instance registers a tGenerovanieZakazkyValidator through ValidatorGlobal and
            ' hands it to InitValidator.
            InitValidator(ValidatorGlobal.PridajValidator(New tGenerovanieZakazkyValidator))
        End Sub

        Private _KartaStavPripad As tKartaStavPripad
        Public Property KartaStavPripad As tKartaStavPripad
            Get
                Return _KartaStavPripad
            End Get
            Set(ByVal Value As tKartaStavPripad)
                SetPropertyValue(NameOf(KartaStavPripad), _KartaStavPripad, Value)
            End Set
        End Property

        Private _kusy As Decimal
        Public Property Kusy As Decimal
            Get
                Return _kusy
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue(NameOf(Kusy), _kusy, Value)
            End Set
        End Property

        Private _kusySrot As Decimal
        Public Property KusySrot As Decimal
            Get
                Return _kusySrot
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue(NameOf(KusySrot), _kusySrot, Value)
            End Set
        End Property

        Private _kusyPoskodene As Decimal
        Public Property KusyPoskodene As Decimal
            Get
                Return _kusyPoskodene
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue(NameOf(KusyPoskodene), _kusyPoskodene, Value)
            End Set
        End Property


        Private _poslednyPohyb As Date
        <DXDisplayName(GetType(tGenerovanieZapozicky), "EcoSunDataRes", NameOf(PoslednyPohyb), "Posledný pohyb")>
        Public Property PoslednyPohyb As Date
            Get
                Return _poslednyPohyb
            End Get
            Set(ByVal Value As Date)
                SetPropertyValue(NameOf(PoslednyPohyb), _poslednyPohyb, Value)
            End Set
        End Property

        Private _zapozicnaCena As Decimal
        <DXDisplayName(GetType(tGenerovanieZapozicky), "EcoSunDataRes", NameOf(_zapozicnaCena), "Cena/ks/deň")>
        Public Property ZapozicnaCena As Decimal
            Get
                Return _zapozicnaCena
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue(NameOf(ZapozicnaCena), _zapozicnaCena, Value)
            End Set
        End Property

        <NonPersistent>
        Public ReadOnly Property Obrazok As Image

            Get
                ' Reads the catalog's image path on every access and loads a new Image when the
                ' file exists, otherwise returns Nothing; KartaStavPripad, its card and catalog
                ' must be set.
                Dim lcestaNaObrazok = KartaStavPripad.Karta.Katalog.CestaNaObrazokW

                If System.IO.File.Exists(lcestaNaObrazok) Then
                    Return System.Drawing.Image.FromFile(lcestaNaObrazok)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        Public Overrides ReadOnly Property LogString As String
            Get
                Return String.Empty
            End Get
        End Property


    End Class

#End Region



    ''' <summary>
    ''' Written from the caller (tKartaStavBase.PrepocetKomplet): lines of this card and case; only PI and VI post to case states.
    ''' </summary>
    Protected Overrides Function GetPolSum(Optional in_datum As Date = Nothing) As IQueryable(Of PolSum)
        ' The Oids are copied into locals so the query compares against fixed values; in_datum is
        ' passed on to SumyPoloziek unchanged.
        Dim kartaOid As Guid = Karta.Oid
        Dim pripadOid As Guid = Pripad.Oid
        Return SumyPoloziek(New XPQuery(Of tPolFS)(Uow).AsQueryable().Where(Function(p) p.SkladKarta.Oid = kartaOid And p.Zakazka.Oid = pripadOid And
                                                                (p.DokladFS.Tpoh = eTpoh.PI Or p.DokladFS.Tpoh = eTpoh.VI)), in_datum)
    End Function
End Class
