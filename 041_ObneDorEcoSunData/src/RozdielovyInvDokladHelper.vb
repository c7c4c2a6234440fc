' Generates inventory difference documents. For the inventory number and warehouse of
' DokladInventura, it first marks the matching inventory documents. It then builds a per-card
' dictionary, computes each card's stock at DatumInv, and creates internal issue documents whose
' rows post each card's Rozdiel. GenerujRozdieloveDoklady produces either one combined document or
' separate surplus and shortage documents, and either variant can be split per product group. All
' generated documents share the lazily created Uow and are committed one by one, while progress
' and results are reported only through the Priebeh and Hlasenie events.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


Partial Public Class RozdielovyInvDokladHelper

    ''' <summary>
    ''' Progress channel: each phase opens with infoValue -1 and a total in info3, then passes a
    ''' running counter, and ends with a call whose infoValue is -3 and whose texts are empty.
    ''' </summary>
    Public Event Priebeh(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)
    ''' <summary>
    ''' Result messages; this class raises lTyp -1 with failure texts and 0 with success texts.
    ''' </summary>
    Public Event Hlasenie(lTyp As Integer, lText As String)

    Private appData As AplikaciaDataEcosun

    ''' <summary>
    ''' Holds the value of appData.IgnorujNastavniaZapornehoStavu saved by ZaporneStavyIgnorovat and
    ''' written back by ZaporneStavyObnovit.
    ''' </summary>
    Private NastavniaZapornehoStavu As Boolean
    ''' <summary>
    ''' GenerujDoklad sets this True when a card's inventory and stock quantities are equal. It is
    ''' reset only in VytvorRozdielovyDoklad, where it chooses between the two failure messages.
    ''' </summary>
    Private lZhodneStavy As Boolean

    Private invDoklady As XPCollectionSun

    ''' <summary>
    ''' Keyed by card Oid, with the inventory data, the computed StavSklad and Rozdiel per card;
    ''' cards added only from the warehouse enter with 0.
    ''' </summary>
    Private lPolozkyDict As Dictionary(Of Guid, PolozkyHladane)
    ''' <summary>
    ''' Distinct product groups of the cards in lPolozkyDict, keyed by group Oid.
    ''' DopocitajStavyPoloziek rebuilds it, and it drives per-group documents and the expected
    ''' document count.
    ''' </summary>
    Private lTovaroveSkupiny As Dictionary(Of Guid, tKartaSkupina)

    Private _uow As UnitOfWorkEcoSun

    ''' <summary>
    ''' Created on first use and kept for the object's lifetime, so stock computation and every
    ''' generated document work in the same unit of work. Each GenerujDoklad ends with a commit or
    ''' rollback on it.
    ''' </summary>
    Private ReadOnly Property Uow As UnitOfWorkEcoSun
        Get
            If _uow Is Nothing Then _uow = New UnitOfWorkEcoSun(appData)
            Return _uow
        End Get
    End Property

    Private _datumInv As Date
    Public Property DatumInv() As Date
        Get
            DatumInv = _datumInv
        End Get
        Set(ByVal value As Date)
            _datumInv = value
        End Set
    End Property

    Private _dokladInventura As tDokladInventura
    Public Property DokladInventura() As tDokladInventura
        Get
            DokladInventura = _dokladInventura
        End Get
        Set(ByVal value As tDokladInventura)
            _dokladInventura = value
        End Set
    End Property

    Private _rozdelitDoklad As Boolean
    Public Property RozdelitDoklad() As Boolean
        Get
            RozdelitDoklad = _rozdelitDoklad
        End Get
        Set(ByVal value As Boolean)
            _rozdelitDoklad = value
        End Set
    End Property

    Private _typDokladu As tDokladTyp
    Public Property TypDokladu() As tDokladTyp
        Get
            TypDokladu = _typDokladu
        End Get
        Set(ByVal value As tDokladTyp)
            _typDokladu = value
        End Set
    End Property

    Private _typDokladuPrebytok As tDokladTyp
    Public Property TypDokladuPrebytok() As tDokladTyp
        Get
            TypDokladuPrebytok = _typDokladuPrebytok
        End Get
        Set(ByVal value As tDokladTyp)
            _typDokladuPrebytok = value
        End Set
    End Property

    Private _typDokladuManko As tDokladTyp
    Public Property TypDokladuManko() As tDokladTyp
        Get
            TypDokladuManko = _typDokladuManko
        End Get
        Set(ByVal value As tDokladTyp)
            _typDokladuManko = value
        End Set
    End Property

    Private _popisDokladu As String
    Public Property PopisDokladu() As String
        Get
            PopisDokladu = _popisDokladu
        End Get
        Set(ByVal value As String)
            _popisDokladu = value
        End Set
    End Property

    Private _popisDokladuPrebytok As String
    Public Property PopisDokladuPrebytok() As String
        Get
            PopisDokladuPrebytok = _popisDokladuPrebytok
        End Get
        Set(ByVal value As String)
            _popisDokladuPrebytok = value
        End Set
    End Property

    Private _popisDokladuManko As String
    Public Property PopisDokladuManko() As String
        Get
            PopisDokladuManko = _popisDokladuManko
        End Get
        Set(ByVal value As String)
            _popisDokladuManko = value
        End Set
    End Property

    Private _vytvoritDokladyPodlaTS As Boolean
    Public Property VytvoritDokladyPodlaTS() As Boolean
        Get
            VytvoritDokladyPodlaTS = _vytvoritDokladyPodlaTS
        End Get
        Set(ByVal value As Boolean)
            _vytvoritDokladyPodlaTS = value
        End Set
    End Property

    Private _ocenitOkamzitouPriemCenou As Boolean
    Public Property OcenitOkamzitouPriemCenou() As Boolean
        Get
            OcenitOkamzitouPriemCenou = _ocenitOkamzitouPriemCenou
        End Get
        Set(ByVal value As Boolean)
            _ocenitOkamzitouPriemCenou = value
        End Set
    End Property

    Private _sposobUpravyStavovKariet As eSposobUpravyStavovKariet
    Public Property SposobUpravyStavovKariet() As eSposobUpravyStavovKariet
        Get
            SposobUpravyStavovKariet = _sposobUpravyStavovKariet
        End Get
        Set(ByVal value As eSposobUpravyStavovKariet)
            _sposobUpravyStavovKariet = value
        End Set
    End Property

    ''' <summary>
    ''' DokladInventura, including its Sklad for SkladOid, must be set before generation, otherwise
    ''' these getters throw.
    ''' </summary>
    Private ReadOnly Property CisloInv() As Integer
        Get
            Return _dokladInventura.Cislo
        End Get
    End Property

    Private ReadOnly Property SkladOid() As Guid
        Get
            SkladOid = _dokladInventura.Sklad.Oid
        End Get
    End Property

    Public Sub New(lAppData As AplikaciaDataEcosun)
        appData = lAppData

    End Sub

    ''' <summary>
    ''' Pair this with ZaporneStavyObnovit and call it first. A second call before restoring
    ''' overwrites the saved value with True, and Obnovit without a prior call writes back the
    ''' field's default False.
    ''' </summary>
    Public Sub ZaporneStavyIgnorovat()
        NastavniaZapornehoStavu = appData.IgnorujNastavniaZapornehoStavu
        appData.IgnorujNastavniaZapornehoStavu = True
    End Sub
    Public Sub ZaporneStavyObnovit()
        appData.IgnorujNastavniaZapornehoStavu = NastavniaZapornehoStavu
    End Sub

    ''' <summary>
    ''' RozdelitDoklad selects split mode with surplus and shortage documents. The result is True
    ''' when at least one document was created.
    ''' </summary>
    Public Function GenerujRozdieloveDoklady() As Boolean
        If _rozdelitDoklad Then
            Return VytvorRozdieloveDokladyPrebytkyManka()
        Else
            Return VytvorRozdielovyDoklad()
        End If
    End Function

    Private Function VytvorRozdielovyDoklad() As Boolean
        Dim pocetDokladov As Integer
        Dim pocetVytvorenychDokladov As Integer

        ' Reset so that the message after a zero result reflects only this run.
        lZhodneStavy = False

        ' Loads every inventory document with the same number and warehouse, not only
        ' DokladInventura itself.
        invDoklady = New XPCollectionSun(Uow, GetType(tDokladInventura), CriteriaOperator.Parse("Cislo = ? And Sklad.Oid = ?", CisloInv, SkladOid))
        ' The mark is committed in a separate unit of work, so it stays even when no difference
        ' document is created afterwards.
        DoplnInfoZdrojovymDokladom(invDoklady)

        If Not invDoklady Is Nothing AndAlso invDoklady.Count > 0 Then
            If Not PripravPolozkyPreRozdielovyDoklad(CisloInv, SkladOid, _datumInv) Then Return False

            ' Expected number of documents for the message: one per product group (at least one),
            ' or exactly one without per-group mode. Example: 3 groups with VytvoritDokladyPodlaTS
            ' gives 3, and 2 created documents are reported as (2/3).
            pocetDokladov = IIf(lTovaroveSkupiny.Count = 0, 1, lTovaroveSkupiny.Count)
            pocetDokladov = IIf(_vytvoritDokladyPodlaTS, pocetDokladov, 1)

            pocetVytvorenychDokladov = VytvorInternyDoklad(_typDokladu, _popisDokladu, _datumInv, eTypVyslednehoDokladu.InternyVydaj)

            If pocetVytvorenychDokladov = 0 Then
                If lZhodneStavy Then
                    RaiseEvent Hlasenie(-1, "Nebol vygenerovaný rozdielový doklad – všetky stavy na kartách sa zhodujú s inventúrou.")
                Else
                    RaiseEvent Hlasenie(-1, "Nebol vygenerovaný rozdielový doklad - buď už bol vygenerovaný, alebo sa zmenil stav na kartách voči inventúre.")
                End If
                Return False
            Else
                If pocetVytvorenychDokladov = 1 AndAlso pocetDokladov = pocetVytvorenychDokladov Then
                    RaiseEvent Hlasenie(0, "Rozdielový doklad bol vygenerovaný úspešne")
                Else
                    RaiseEvent Hlasenie(0, $"Rozdielové doklady boli vygenerované úspešne ({pocetVytvorenychDokladov}/{pocetDokladov})")
                End If
                Return True
            End If

        Else
            RaiseEvent Hlasenie(-1, $"Pre číslo inventúry {CisloInv} na sklade '{DokladInventura.Sklad.Nazov}' nie je evidovaný žiadny doklad!")
            Return False
        End If

    End Function

    Private Function VytvorRozdieloveDokladyPrebytkyManka() As Boolean
        Dim pocetDokladov As Integer
        Dim pocetVytvorenychDokladovPrebytk As Integer
        Dim pocetVytvorenychDokladovManka As Integer
        Dim sInternyPrebytok As String
        Dim sInternyManko As String

        ' Same preparation as VytvorRozdielovyDoklad; lZhodneStavy is not reset here because the
        ' messages below do not read it.
        invDoklady = New XPCollectionSun(Uow, GetType(tDokladInventura), CriteriaOperator.Parse("Cislo = ? And Sklad.Oid = ?", CisloInv, SkladOid))
        DoplnInfoZdrojovymDokladom(invDoklady)

        If Not invDoklady Is Nothing AndAlso invDoklady.Count > 0 Then
            If Not PripravPolozkyPreRozdielovyDoklad(CisloInv, SkladOid, _datumInv) Then Return False

            pocetDokladov = IIf(lTovaroveSkupiny.Count = 0, 1, lTovaroveSkupiny.Count)
            pocetDokladov = IIf(_vytvoritDokladyPodlaTS, pocetDokladov, 1)

            ' Both calls run over the same dictionary. GenerujDoklad keeps only negative Rozdiel
            ' for surplus and positive Rozdiel for shortage, and each call commits its own
            ' documents, so one kind can succeed while the other creates none.
            pocetVytvorenychDokladovPrebytk = VytvorInternyDoklad(_typDokladuPrebytok, _popisDokladuPrebytok, _datumInv, eTypVyslednehoDokladu.InternyVydaj_Prebytok)
            pocetVytvorenychDokladovManka = VytvorInternyDoklad(_typDokladuManko, _popisDokladuManko, _datumInv, eTypVyslednehoDokladu.InternyVydaj_Manko)

            sInternyPrebytok = $"Rozdielové doklady pre prebytky boli vygenerované úspešne ({pocetVytvorenychDokladovPrebytk}/{pocetDokladov})"
            sInternyManko = $"Rozdielové doklady pre manká boli vygenerované úspešne ({pocetVytvorenychDokladovManka}/{pocetDokladov})"

            ' Success is reported when either kind produced a document, and the message names only
            ' the kinds that did.
            If pocetVytvorenychDokladovPrebytk = 0 AndAlso pocetVytvorenychDokladovManka = 0 Then
                RaiseEvent Hlasenie(-1, "Nebol vygenerovaný žiadny doklad")
                Return False
            Else
                If pocetVytvorenychDokladovPrebytk > 0 AndAlso pocetVytvorenychDokladovManka = 0 Then
                    RaiseEvent Hlasenie(0, sInternyPrebytok)
                ElseIf pocetVytvorenychDokladovPrebytk = 0 AndAlso pocetVytvorenychDokladovManka > 0 Then
                    RaiseEvent Hlasenie(0, sInternyManko)
                Else
                    RaiseEvent Hlasenie(0, sInternyPrebytok & Environment.NewLine & sInternyManko)
                End If
                Return True
            End If

        Else
            RaiseEvent Hlasenie(-1, $"Pre číslo inventúry {CisloInv} na sklade '{DokladInventura.Sklad.Nazov}' nie je evidovaný žiadny doklad!")
            Return False
        End If

    End Function

    Private Sub DoplnInfoZdrojovymDokladom(invDoklady As XPCollectionSun)
        ' Oids are taken from the already loaded collection and re-read in a fresh unit of work,
        ' so the flag change is committed without touching Uow.
        Dim lListOid As IEnumerable(Of Guid) = invDoklady.Cast(Of tDokladInventura).Select(Function(d) d.Oid)

        Using xUow As New UnitOfWorkEcoSun(appData)
            Dim xpoDoklady = New XPQuery(Of tDokladInventura)(xUow)

            For Each dok As tDokladInventura In xpoDoklady.Where(Function(d) lListOid.Contains(d.Oid))
                dok.RozdielovyInventurnyDoklad = True

            Next

            xUow.CommitChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Runs three filling steps in order: inventory items first, then warehouse cards (which must
    ''' not overwrite inventory entries), then stock at the date. Any exception closes the phase, is
    ''' reported through Hlasenie, and returns False.
    ''' </summary>
    Private Function PripravPolozkyPreRozdielovyDoklad(lCisloDokladu As Integer, lSkladOid As Guid, lDatum As Date) As Boolean
        RaiseEvent Priebeh("Prepočet stavov kariet", "Načítanie skladových kariet", "1", -1, False, False)

        Try
            NaplnPolozkyInventuryDoDict(lCisloDokladu, lSkladOid)
            DoplnPolozkySkladuDoDict(lSkladOid)

            ' Closes the loading phase before DopocitajStavyPoloziek opens its own counted phase.
            RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)

            DopocitajStavyPoloziek(Uow, lDatum)

        Catch ex As Exception

            RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
            RaiseEvent Hlasenie(-1, $"Nepodarilo sa vykonať prepočet položiek - '{ex.Message}'")

            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Returns how many documents GenerujDoklad actually saved. In per-group mode one document is
    ''' attempted per entry of lTovaroveSkupiny, so with no groups none is attempted; otherwise a
    ''' single document covers all cards.
    ''' </summary>
    Private Function VytvorInternyDoklad(lTypDokladu As tDokladTyp, lPopis As String, lDatum As Date, lTypVyslednehoDokladu As eTypVyslednehoDokladu) As Integer
        Dim pocetDokladov As Integer = 0
        Dim lPopisPolozky As String

        If _vytvoritDokladyPodlaTS Then
            For Each lSkupina As tKartaSkupina In lTovaroveSkupiny.Values
                If lSkupina Is Nothing Then
                    lPopisPolozky = lPopis & " - Nezaradené"
                Else
                    lPopisPolozky = lPopis + " - " + lSkupina.Nazov
                End If
                pocetDokladov += GenerujDoklad(lTypDokladu, lDatum, lPopisPolozky, lTypVyslednehoDokladu, lSkupina)
            Next
        Else
            pocetDokladov += GenerujDoklad(lTypDokladu, lDatum, lPopis, lTypVyslednehoDokladu)
        End If

        Return pocetDokladov
    End Function


    ''' <summary>
    ''' Adds warehouse cards according to SposobUpravyStavovKariet. NaVsetkychKomisnych adds
    ''' consignment cards (catalogue character or card type Komis), while NaVsetkychSkladovych falls
    ''' out of the Select to the query for cards where neither is Komis. Any other value adds
    ''' nothing, and cards without a catalogue are excluded by both queries.
    ''' </summary>
    Private Sub DoplnPolozkySkladuDoDict(lSkladOid As Guid)
        Dim lZoznamOid As List(Of Guid)

        Dim xpoKarty = New XPQuery(Of tKarta)(Uow)

        Select Case _sposobUpravyStavovKariet
            Case eSposobUpravyStavovKariet.NaVsetkychKomisnych
                lZoznamOid = xpoKarty.Where(Function(pol) pol.Katalog IsNot Nothing AndAlso (pol.Katalog.Charakter = eCharakterKarty.Komis Or pol.Typ = eTypKarty.Komis) And pol.Sklad.Oid = lSkladOid).Select(Function(pol) pol.Oid).ToList

                DoplnZoznamOidDoDict(lZoznamOid)
                Exit Sub
            Case eSposobUpravyStavovKariet.NaVsetkychSkladovych

            Case Else
                Exit Sub
        End Select

        lZoznamOid = xpoKarty.Where(Function(pol) pol.Katalog IsNot Nothing AndAlso pol.Katalog.Charakter <> eCharakterKarty.Komis And pol.Typ <> eTypKarty.Komis And pol.Sklad.Oid = lSkladOid).Select(Function(pol) pol.Oid).ToList

        DoplnZoznamOidDoDict(lZoznamOid)


    End Sub

    Private Sub DoplnZoznamOidDoDict(lOidList As List(Of Guid))
        For Each lOid As Guid In lOidList
            ' Entries already present from the inventory are kept; only new cards are added with
            ' 0, so an inventoried card is never reset.
            If Not lPolozkyDict.ContainsKey(lOid) Then lPolozkyDict.Add(lOid, New PolozkyHladane(lOid, 0))
        Next
    End Sub

    ''' <summary>
    ''' Fills StavSklad for every card in lPolozkyDict with its stock at lDate and rebuilds
    ''' lTovaroveSkupiny from the cards' catalogue groups. If FindObject cannot find a card Oid,
    ''' lKarta stays Nothing and the next line throws, which PripravPolozkyPreRozdielovyDoklad turns
    ''' into a failure message.
    ''' </summary>
    Private Sub DopocitajStavyPoloziek(lUow As UnitOfWorkEcoSun, lDate As Date)
        Dim lKarta As tKarta

        RaiseEvent Priebeh("Prepočet stavov kariet", String.Empty, lPolozkyDict.Count.ToString, -1, True, False)

        Dim i As Integer = 0

        lTovaroveSkupiny = New Dictionary(Of Guid, tKartaSkupina)

        For Each lOid As Guid In lPolozkyDict.Keys
            lKarta = lUow.FindObject(Of tKarta)(CriteriaOperator.Parse("Oid = ?", lOid))

            lPolozkyDict(lOid).StavSklad = lKarta.VratStavkDatumu2(lDate)

            ' Cards without a group add nothing, and the key check keeps each group only once.
            If Not lKarta.Katalog.KartaSkupina Is Nothing AndAlso Not lTovaroveSkupiny.ContainsKey(lKarta.Katalog.KartaSkupina.Oid) Then
                lTovaroveSkupiny.Add(lKarta.Katalog.KartaSkupina.Oid, lKarta.Katalog.KartaSkupina)
            End If

            i += 1
            RaiseEvent Priebeh($"{i}/{lPolozkyDict.Count} Karta {lKarta.KatalogCisloNazov}", String.Empty, String.Empty, i, True, False)
        Next

        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
    End Sub

    Private Function GenerujDoklad(lTypDokladu As tDokladTyp, lDatum As Date, lPopis As String, lTypVyslednehoDokladu As eTypVyslednehoDokladu) As Integer
        Return GenerujDoklad(lTypDokladu, lDatum, lPopis, lTypVyslednehoDokladu, Nothing)
    End Function

    ''' <summary>
    ''' Builds one tDokladVI header in Uow, then adds a tPolFS row for each dictionary item that
    ''' passes the filter and has a non-zero Rozdiel. With at least one row it commits and returns
    ''' 1; otherwise it rolls back so the empty header is not saved, and returns 0.
    ''' </summary>
    Private Function GenerujDoklad(lTypDokladu As tDokladTyp, lDatum As Date, lPopis As String, lTypVyslednehoDokladu As eTypVyslednehoDokladu, lSkupina As tKartaSkupina) As Integer
        Dim lDokladVI As tDokladVI
        Dim lPolFS As tPolFS
        Dim lKarta As tKarta

        Dim pocetPoloziekDoDokladu As Integer

        RaiseEvent Priebeh("Prepočet stavov kariet", "Generovanie rozdielového dokladu", lPolozkyDict.Count.ToString(), -1, True, False)

        lDokladVI = New tDokladVI(Uow)
        ' Type and warehouse are fetched again by Oid so the header references objects loaded in
        ' Uow.
        lDokladVI.Typ = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Oid = ?", lTypDokladu.Oid))
        lDokladVI.Popis = lPopis
        lDokladVI.Datum = lDatum
        lDokladVI.DatumV = lDatum
        lDokladVI.Sklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse("Oid = ?", SkladOid))

        pocetPoloziekDoDokladu = 0

        For Each lItem As PolozkyHladane In lPolozkyDict.Values
            ' Cancellation is checked per item and the flag is cleared for the next run; rows
            ' added before it are still committed below.
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If

            ' AndAlso binds tighter than OrElse, so the combined type takes every item, the
            ' surplus type only negative Rozdiel, and the shortage type only positive. Example:
            ' Rozdiel 2 goes to a shortage document, and -2 goes to a surplus document.
            If lTypVyslednehoDokladu = eTypVyslednehoDokladu.InternyVydaj OrElse
                lTypVyslednehoDokladu = eTypVyslednehoDokladu.InternyVydaj_Prebytok AndAlso lItem.Rozdiel < 0 OrElse
                lTypVyslednehoDokladu = eTypVyslednehoDokladu.InternyVydaj_Manko AndAlso lItem.Rozdiel > 0 Then

                ' A zero difference adds no row; equal quantities only set lZhodneStavy for the
                ' message.
                If lItem.Rozdiel = 0 Then
                    If lItem.StavInv = lItem.StavSklad Then lZhodneStavy = True
                Else
                    If lSkupina Is Nothing Then
                        lKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Oid = ?", lItem.Oid))
                    Else
                        ' With a group, the criteria return Nothing for a card outside that group,
                        ' and the next line skips it.
                        lKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Oid = ? And Katalog.KartaSkupina.Oid = ?", lItem.Oid, lSkupina.Oid))
                    End If
                    If lKarta Is Nothing Then Continue For

                    lPolFS = New tPolFS(Uow)
                    ' Both the unit-of-measure quantity and the issue take the signed Rozdiel, so
                    ' a surplus row carries a negative issue.
                    lPolFS.Vydaj_mj = lItem.Rozdiel
                    lPolFS.Vydaj = lItem.Rozdiel
                    lPolFS.MJ = lKarta.Katalog.MJ
                    lPolFS.DokladFS = lDokladVI
                    lPolFS.SkladKarta = lKarta
                    pocetPoloziekDoDokladu += 1

                    lDokladVI.Polozky.Add(lPolFS)

                    RaiseEvent Priebeh($"{pocetPoloziekDoDokladu}/{lPolozkyDict.Count} Karta {lPolFS.SkladKarta.KatalogCisloNazov}", String.Empty, String.Empty, pocetPoloziekDoDokladu, True, False)
                End If
            End If

        Next

        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
        ' Commits the shared Uow, giving one transaction per generated document.
        If lDokladVI.Polozky.Count > 0 Then
            Uow.CommitTransaction()
            Return 1
        Else
            Uow.RollbackTransaction()
            Return 0
        End If
    End Function


End Class
