' Builds a stock-ageing grid for the warehouse named by the TallatraSklad setting, and can move
' the oldest stock out with a transfer document. PoInit, the Prepocet button and each change of
' the date field all rebuild the grid through TrebaPrepocet and PrepocetZrenia. PrepocetZrenia
' walks each card's receipts oldest first, lets issues use them up, and sorts what is left into
' day buckets through inicializujStavyAgendyZrenia. The Uow property follows the selected date, so
' queries and new objects go to the unit of work of that date's year. PrevodDoSkladuHV reads the
' rows currently bound to the grid, so a recompute must have run first.
Option Compare Text

Imports System.ComponentModel
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridZrenia
    Inherits ObneDor.Fw.Win.uPanelGrid

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Falls back to Today until PanelLoaded is set, so Uow and PredInit can read a date before the
    ''' editor holds a value.
    ''' </summary>
    Private ReadOnly Property kDatumu As DateTime
        Get
            If PanelLoaded Then
                Return CDate(BarEditItemKDatumu.EditValue)
            End If
            Return Today
        End Get
    End Property

    Private _uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Re-evaluated on every read. It starts from the base unit of work, then switches to the unit
    ''' of work of the year that contains kDatumu. For calendar years this compares year numbers;
    ''' otherwise it looks the date up in ROTDict and keeps the current unit of work when no year is
    ''' found.
    ''' </summary>
    Public Shadows Property Uow As UnitOfWorkEcoSun
        Get
            If _uow Is Nothing Then _uow = DirectCast(MyBase.Uow, UnitOfWorkEcoSun)         'Nacitaj uow len doppocas.. ak este neexistuje.                                             
            If _uow.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
                If kDatumu.Year <> _uow.AplikaciaDataEcoSun.RokAkoInt Then
                    _uow = DirectCast(MyBase.Uow, UnitOfWorkEcoSun).DajUowRok(kDatumu.Year, False, "1")
                End If
            Else
                'pokial je kalendarny mozem chytit ROT aj z dict, nemusel by som ho volat z DB                                   
                Dim rokDatumu = _uow.AplikaciaDataEcoSun.ROTDict.RokPreDatum(kDatumu)
                If rokDatumu IsNot Nothing Then
                    If rokDatumu.Rok <> _uow.AplikaciaDataEcoSun.ROT.AppRok.Rok Then
                        _uow = DirectCast(MyBase.Uow, UnitOfWorkEcoSun).DajUowRok(rokDatumu.Rok, False, "1")
                    End If
                End If
            End If
            Return _uow
        End Get
        Set(value As UnitOfWorkEcoSun)
            _uow = value
        End Set
    End Property
    Public Overrides Sub PredInit()
        MyBase.PredInit()

        ' Seeds the date editor from kDatumu, which is Today unless the panel already counts as
        ' loaded, and gives the editor a fixed width.
        BarEditItemKDatumu.EditValue = kDatumu
        BarEditItemKDatumu.Size = New Size(120, 0)


    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()

        TrebaPrepocet()
    End Sub

    Private Sub BarButtonItemPrepocet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrepocet.ItemClick
        TrebaPrepocet()
    End Sub

    Private Sub BarEditItemKDatumu_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemKDatumu.EditValueChanged
        TrebaPrepocet()
    End Sub

    Private Sub BarButtonItemPrevodDoSkladuHV_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrevodDoSkladuHV.ItemClick
        PrevodDoSkladuHV()
    End Sub

    Private Sub TrebaPrepocet()
        ' Detaches the old collection before the freshly computed one is bound.
        GridControl.DataSource = Nothing
        GridControl.DataSource = PrepocetZrenia()
    End Sub

    ''' <summary>
    ''' Returns one row per stocked card, with receipts aged relative to kDatumu. The wait cursor is
    ''' ended only when the method reaches its end.
    ''' </summary>
    Public Function PrepocetZrenia() As XPCollectionSun(Of tAgendaZrenia)

        Fw.Win.AplikaciaWin.WaitCursorStart()
        Dim _rokAktualny As Double = oAplikaciaData.RokAkoInt
        Dim _rokPredchadzajuci As Double = _rokAktualny - 1

        Dim _datumAktualny As DateTime = kDatumu

        Dim uPre As UnitOfWorkEcoSun
        ' Cards still holding stock received last year need the previous year's unit of work. A
        ' non-calendar year has no arithmetic predecessor, so it is looked up, and a missing one
        ' aborts the recompute.
        If CType(Uow, UnitOfWorkEcoSun).AplikaciaData.ROT.AppRok.JeKalendarny Then
            uPre = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(CType(Uow, UnitOfWorkEcoSun).AplikaciaData, CType(_rokPredchadzajuci, Integer), eAplikaciaTyp.EcoSun, "1")
        Else
            Dim _ROTPred = DirectCast(Uow, UnitOfWorkEcoSun).AplikaciaData.ROTDict.PredoslyRok(DirectCast(Uow, UnitOfWorkEcoSun).AplikaciaData.ROT.AppRok)
            If _ROTPred Is Nothing Then Throw New Exception("Predchádzajúci účtovný rok nie je definovaný.")
            uPre = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(CType(Uow, UnitOfWorkEcoSun).AplikaciaData, _ROTPred.Rok, eAplikaciaTyp.EcoSun, "1")
        End If
        Dim vysledok As New XPCollectionSun(Of tAgendaZrenia)(Uow, False)

        Dim nast As tNastaveniaOasisGlobal = DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis

        Dim _skladCislo As String = nast.TallatraSklad
        Dim sklad As tSklad
        sklad = (From s As tSklad In New XPQuery(Of tSklad)(Uow) Where s.Cislo = _skladCislo).FirstOrDefault

        Dim karty As List(Of tKarta)
        karty = (From k As tKarta In New XPQuery(Of tKarta)(Uow) Where k.Sklad.Cislo = _skladCislo AndAlso k.Stav > 0).ToList
        Dim kartyPre = (From k As tKarta In New XPQuery(Of tKarta)(uPre) Where k.Sklad.Cislo = _skladCislo AndAlso k.Stav > 0).ToList            'kvoli prijmom vo vybranom roku

        ' Before 15 January, receipts from the previous year can still be under 16 days old. Those
        ' cards are aged as well and put into the result first, to be merged with this year's
        ' cards below.
        If _datumAktualny < New Date(_datumAktualny.Year, 1, 15) Then
            For Each kar As tKarta In kartyPre
                ' _doNeho holds the issues still to be covered. Going oldest first, a receipt
                ' larger than what remains is bucketed whole by its age, and a smaller one is
                ' subtracted from the remainder.
                Dim _doNeho As Decimal = kar.Vydaj
                Dim agendaZrenia As New tAgendaZrenia(Uow)
                agendaZrenia = inicializujAgenduZrenia(kar)
                For Each _polozka In kar.PolozkyFS.OrderBy(Function(p) p.DokladFS.Datum)
                    If _doNeho < _polozka.Prijem Then
                        ' Ages are whole days between the two dates, so the time of day plays no
                        ' part.
                        Dim _pocetDni = CInt((_datumAktualny.Date - _polozka.DokladFS.Datum.Date).TotalDays)
                        agendaZrenia = inicializujStavyAgendyZrenia(_pocetDni, agendaZrenia, _polozka)
                    Else
                        _doNeho -= _polozka.Prijem
                    End If
                Next

                vysledok.Add(agendaZrenia)


            Next
        End If



        For Each k As tKarta In karty
            ' These are the issues beyond the opening stock Stav00, which is treated as used
            ' first. Example: Stav00 3 and Vydaj 10 give 7. With receipts of 5, 4 and 6, the first
            ' is used up and 2 remains, so the 4 and the 6 are bucketed. With kDatumu on 20
            ' January, a receipt dated 5 January is 15 days old and goes to Stav15, and one dated
            ' 9 January goes to Stav11.
            Dim VydajViacakoPrijem = k.Vydaj - k.Stav00
            Dim agendaZrenia As tAgendaZrenia

            If _datumAktualny < New Date(_datumAktualny.Year, 1, 15) Then
                ' Matches a row built from the previous year's card by warehouse, catalogue
                ' number, name and unit.
                agendaZrenia = (From v As tAgendaZrenia In vysledok Where v.Sklad = _skladCislo AndAlso v.Cislo = k.Katalog.Cislo AndAlso v.Nazov = k.Katalog.Nazov AndAlso v.MJ = k.Katalog.MJ.Kod).FirstOrDefault
                ' When this year's issues exceed its receipts, the buckets filled from last year
                ' are cleared before this year's receipts are bucketed.
                If k.Vydaj > k.Prijem AndAlso agendaZrenia IsNot Nothing Then
                    vynulujAgenduZrenia(agendaZrenia)
                End If

                If agendaZrenia IsNot Nothing Then
                    ' Prijmy adds last year's closing Stav to this year's receipts, and it is read
                    ' before the next line changes Stav.
                    agendaZrenia.Prijmy = k.Prijem + agendaZrenia.Stav
                    agendaZrenia.Stav += k.Prijem - k.Vydaj
                    agendaZrenia.Vydaje = k.Vydaj
                Else
                    agendaZrenia = inicializujAgenduZrenia(k)
                    ' The whole opening stock goes into the oldest bucket.
                    agendaZrenia.Stav16aViac = k.Stav00
                End If
            Else
                agendaZrenia = inicializujAgenduZrenia(k)
                agendaZrenia.Stav16aViac = k.Stav00
            End If

            For Each _polozka In k.PolozkyFS.OrderBy(Function(p) p.DokladFS.Datum)
                If VydajViacakoPrijem < _polozka.Prijem Then
                    Dim pocetDni = CInt((_datumAktualny.Date - _polozka.DokladFS.Datum.Date).TotalDays)
                    agendaZrenia = inicializujStavyAgendyZrenia(pocetDni, agendaZrenia, _polozka)
                Else
                    VydajViacakoPrijem -= _polozka.Prijem
                End If
            Next

            vysledok.Add(agendaZrenia)

        Next


        Fw.Win.AplikaciaWin.WaitCursorEnd()
        Return vysledok
    End Function

    Public Sub PrevodDoSkladuHV()

        'Obsluha pre tlacitko prevodu z karet do karty HV 
        Dim kartyNaPrevod As New List(Of tAgendaZrenia)

        For Each karta As tAgendaZrenia In DirectCast(GridControl.DataSource, XPCollectionSun(Of tAgendaZrenia))
            ' Only rows holding stock that is 15 days old or older qualify.
            If karta.Stav16aViac > 0 Or karta.Stav15 > 0 Then
                kartyNaPrevod.Add(karta)
            End If
        Next

        ' Nothing happens when no row qualifies or the question is declined.
        If kartyNaPrevod.Count > 0 Then

            If Fw.Win.Info.Yn("Previesť všetky výrobky, ktoré sú na sklade 15 dní a viac do skladu hotových výrobkov?") Then

                ' Získaj potrebné informácie
                Dim nast As tNastaveniaOasisGlobal = DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
                Dim _cisloTypu As String = nast.TallatraTypDokladu
                Dim _skladCislo As String = nast.ObsaliaSklad
                Dim _skladZisk As String = nast.TallatraSklad
                ' The document's warehouse is the TallatraSklad one this panel reads; the
                ' counter-warehouse is ObsaliaSklad.
                Dim tObsaliaSklad = (From sO As tSklad In New XPQuery(Of tSklad)(Uow) Where sO.Cislo = _skladZisk).FirstOrDefault
                Dim tSklDODoklad = (From s As tSklad In New XPQuery(Of tSklad)(Uow) Where s.Cislo = _skladCislo).FirstOrDefault
                Dim _typDokladuT = (From t As tDokladTyp In New XPQuery(Of tDokladTyp)(Uow) Where t.Kod = _cisloTypu).FirstOrDefault
                ' The transfer document is dated kDatumu and uses the document type found by the
                ' TallatraTypDokladu code.
                Dim novydoklad As New tDokladVI(Uow)
                novydoklad.Typ = _typDokladuT
                novydoklad.Sklad = tObsaliaSklad
                novydoklad.Protisklad = tSklDODoklad
                novydoklad.Datum = kDatumu


                For Each karta As tAgendaZrenia In kartyNaPrevod
                    If karta.Stav16aViac > 0 Or karta.Stav15 > 0 Then
                        ' Finds the card with the same catalogue number in the document's
                        ' warehouse. The new line issues the row's Stav16aViac plus Stav15 from
                        ' that card, in the card's unit.
                        Dim skladKartaObsaliae As tKarta = (From k As tKarta In New XPQuery(Of tKarta)(Uow) Where k.Sklad.Oid = tObsaliaSklad.Oid AndAlso k.Katalog.Cislo = karta.Cislo).FirstOrDefault
                        Dim novapol As New tPolFS(Uow)
                        novapol.SetDokladFenrevel(novydoklad)
                        novapol.SkladKarta = skladKartaObsaliae
                        novapol.Vydaj = karta.Stav16aViac + karta.Stav15
                        novapol.MJ = skladKartaObsaliae.Katalog.MJ
                    End If

                Next

                ' Commits only when lines were attached to the document, then recomputes the grid
                ' from the saved state.
                If novydoklad.Polozky.Count > 0 Then
                    CType(Uow, UnitOfWorkEcoSun).CommitChanges()
                    GridControl.DataSource = PrepocetZrenia()
                End If

            End If

        Else

        End If

    End Sub

    ''' <summary>
    ''' Clears only the age buckets; Stav, Prijmy and Vydaje keep their values.
    ''' </summary>
    Public Sub vynulujAgenduZrenia(ByRef vyrobok As tAgendaZrenia)
        vyrobok.Stav16aViac = 0
        vyrobok.Stav15 = 0
        vyrobok.Stav14 = 0
        vyrobok.Stav13 = 0
        vyrobok.Stav12 = 0
        vyrobok.Stav11 = 0
        vyrobok.Stav10aMenej = 0
    End Sub

    ''' <summary>
    ''' Builds a row with empty buckets in the unit of work given by Uow, copying identity from the
    ''' card's warehouse and catalogue. Stav is Stav00 + Prijem - Vydaj, for example 3 + 12 - 10 =
    ''' 5.
    ''' </summary>
    Public Function inicializujAgenduZrenia(karta As tKarta) As tAgendaZrenia
        Return New tAgendaZrenia(Uow) With {.Sklad = karta.Sklad.Cislo,
                                    .Cislo = karta.Katalog.Cislo,
                                    .Nazov = karta.Katalog.Nazov,
                                    .MJ = karta.Katalog.MJ.Kod,
                                    .Stav = karta.Stav00 + karta.Prijem - karta.Vydaj,
                                    .Prijmy = karta.Prijem,
                                    .Vydaje = karta.Vydaj
                                    }
    End Function

    ''' <summary>
    ''' Adds the receipt quantity to one bucket chosen by its age in days. Over 15 goes to
    ''' Stav16aViac, 11 to 15 go to their own buckets, and anything under 11 goes to Stav10aMenej,
    ''' including zero or negative ages for receipts dated after kDatumu. The row passed in is
    ''' changed in place and also returned.
    ''' </summary>
    Public Function inicializujStavyAgendyZrenia(pocetDni As Integer, ByRef agendaZrenia As tAgendaZrenia, pohyb As tPolFS) As tAgendaZrenia

        Select Case pocetDni
            Case Is > 15
                agendaZrenia.Stav16aViac += pohyb.Prijem
            Case 15
                agendaZrenia.Stav15 += pohyb.Prijem
            Case 14
                agendaZrenia.Stav14 += pohyb.Prijem
            Case 13
                agendaZrenia.Stav13 += pohyb.Prijem
            Case 12
                agendaZrenia.Stav12 += pohyb.Prijem
            Case 11
                agendaZrenia.Stav11 += pohyb.Prijem
            Case Is < 11
                agendaZrenia.Stav10aMenej += pohyb.Prijem
        End Select

        Return agendaZrenia

    End Function

End Class
End Namespace
