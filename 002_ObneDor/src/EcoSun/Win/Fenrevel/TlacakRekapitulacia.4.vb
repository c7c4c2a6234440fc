' Builds the rows of the margin recap report, either for one accounting month or for a date range.
' It groups stock-card and document-line data through XPO views by goods group, and optionally by
' warehouse. Every query adds the same grouping aliases through PridajSkupinovePoliaMarza, so
' DajKlucMarza yields matching keys and later queries merge into rows that earlier ones created.
' The monthly path reads per-month columns of tKarta; the date-range path starts from a stock
' value and adds sums of tPolFS lines. Both paths end in FiltrujAZoradRiadkyMarza, and Option
' Compare Text makes VB string equality here, such as the year check, ignore case.
Option Compare Text

Imports System.Collections.Generic
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakRekapitulacia
    Inherits TlacakEcoSun

#Region " Marža "

    ''' <summary>
    ''' Column names carry the month as two digits: obdobie 3 reads VE03, SumaVE03, Trzba03, Marza03
    ''' and A_Hodnota03 for the period, and columns 01 through 03 for the year-to-date sums. Each VE
    ''' column is valued at the same month's Katalog.CenaPriem. Rows are stored with Add, so the
    ''' grouped view must return each key once. The DL 204-00 step must run afterwards because it
    ''' adds onto these rows.
    ''' </summary>
    Private Function DajRiadkyMarzaZaObdobie(obdobie As Integer, poSkladoch As Boolean) As List(Of tRekapitulaciaPohyb)
        Dim obdobieText As String = obdobie.ToString("D2")
        Dim riadky As New Dictionary(Of Tuple(Of String, String, String, String), tRekapitulaciaPohyb)

        Using view As New XPView(CType(Uow, Session), GetType(tKarta))
            view.Criteria = DajCriteriaMarza(String.Empty) 'prazdny prefix, pace u View projekcia nazvov stlpcov

            PridajSkupinovePoliaMarza(view, String.Empty, poSkladoch)

            view.Properties.AddRange(
                New ViewProperty("VydajSkladObdobie", SortDirection.None, $"Sum([VE{obdobieText}] * [Katalog.CenaPriem{obdobieText}])", False, True),
                New ViewProperty("VydajPredajObdobie", SortDirection.None, $"Sum([SumaVE{obdobieText}])", False, True),
                New ViewProperty("TrzbaObdobie", SortDirection.None, $"Sum([Trzba{obdobieText}])", False, True),
                New ViewProperty("MarzaUctovnaObdobie", SortDirection.None, $"Sum([Marza{obdobieText}])", False, True),
                New ViewProperty("VydajSkladOdZaciatkuRoka", SortDirection.None, DajVyrazSumyZaObdobiaMarza("VE", obdobie, "Katalog.CenaPriem"), False, True),
                New ViewProperty("VydajPredajOdZaciatkuRoka", SortDirection.None, DajVyrazSumyZaObdobiaMarza("SumaVE", obdobie), False, True),
                New ViewProperty("TrzbaOdZaciatkuRoka", SortDirection.None, DajVyrazSumyZaObdobiaMarza("Trzba", obdobie), False, True),
                New ViewProperty("MarzaUctovnaOdZaciatkuRoka", SortDirection.None, DajVyrazSumyZaObdobiaMarza("Marza", obdobie), False, True),
                New ViewProperty("StavHodnota", SortDirection.None, $"Sum([A_Hodnota{obdobieText}])", False, True))

            For Each row As ViewRecord In view
                Dim riadok As tRekapitulaciaPohyb = VytvorRiadokMarza(row, obdobieText, poSkladoch)
                riadok.VydajSkladObdobie = DajDecimalMarza(row, "VydajSkladObdobie")
                riadok.VydajPredajObdobie = DajDecimalMarza(row, "VydajPredajObdobie")
                riadok.TrzbaObdobie = DajDecimalMarza(row, "TrzbaObdobie")
                riadok.MarzaUctovnaObdobie = DajDecimalMarza(row, "MarzaUctovnaObdobie")
                ' Business margin is the sales value of issues minus their stock value, e.g. 150 -
                ' 110 = 40; the accounting margin comes from the Marza columns instead.
                riadok.MarzaObchodnaObdobie = riadok.VydajPredajObdobie - riadok.VydajSkladObdobie
                riadok.VydajSkladOdZaciatkuRoka = DajDecimalMarza(row, "VydajSkladOdZaciatkuRoka")
                riadok.TrzbaOdZaciatkuRoka = DajDecimalMarza(row, "TrzbaOdZaciatkuRoka")
                riadok.MarzaUctovnaOdZaciatkuRoka = DajDecimalMarza(row, "MarzaUctovnaOdZaciatkuRoka")
                ' The year-to-date sales value of issues is only used to derive this margin; the
                ' row does not keep it.
                riadok.MarzaObchodnaOdZaciatkuRoka = DajDecimalMarza(row, "VydajPredajOdZaciatkuRoka") - riadok.VydajSkladOdZaciatkuRoka
                riadok.StavHodnota = DajDecimalMarza(row, "StavHodnota")
                riadky.Add(DajKlucMarza(row, poSkladoch), riadok)
            Next
        End Using

        ' Does nothing unless PripocitatTrzbuDL204Marza is true. It adds revenue with += and can
        ' create rows for groups that have no tKarta totals.
        DoplnTrzbuDL204MarzaZaObdobie(riadky, obdobie, poSkladoch)
        Return FiltrujAZoradRiadkyMarza(riadky.Values)
    End Function

    ''' <summary>
    ''' True only when the shared application data has the AZ flag set and the application year is
    ''' "2026". The date-range revenue expression reads the same switch, so both paths change
    ''' together.
    ''' </summary>
    Private Function PripocitatTrzbuDL204Marza() As Boolean
        Return CType(Uow.AplikaciaDataEcoSun, AplikaciaData).SpolocneAppData.AZ AndAlso
               Uow.AplikaciaData.ROT.AppRok.Rok = "2026"
    End Function

    ''' <summary>
    ''' Adds revenue from VE delivery-note lines that are not invoiced and whose document type code
    ''' is 204-00, over months 1 to obdobie. For obdobie 3, lines from months 1, 2 and 3 go into
    ''' year-to-date revenue, but only month 3 lines go into period revenue. New rows get the same
    ''' two-digit month label as the monthly rows.
    ''' </summary>
    Private Sub DoplnTrzbuDL204MarzaZaObdobie(riadky As Dictionary(Of Tuple(Of String, String, String, String), tRekapitulaciaPohyb), obdobie As Integer, poSkladoch As Boolean)
        If Not PripocitatTrzbuDL204Marza() Then Exit Sub

        Using view As New XPView(CType(Uow, Session), GetType(tPolFS))
            view.Criteria = SpojCriteriaMarza(
                DajCriteriaMarza("SkladKarta."),
                CriteriaOperator.Parse("[SkladKarta] Is Not Null And [DokladFS.Tpoh] = ? And [DokladFS.DL] And Not [DokladFS.FA] And [DokladFS.Typ.Kod] = ? And [DokladFS.ObdobieMesiac] >= 1 And [DokladFS.ObdobieMesiac] <= ?", eTpoh.VE, "204-00", obdobie))

            ' The SkladKarta. prefix reaches the warehouse and goods-group fields through the
            ' line's stock card, so the aliases and keys match the tKarta query.
            PridajSkupinovePoliaMarza(view, "SkladKarta.", poSkladoch)
            view.Properties.AddRange(
                New ViewProperty("TrzbaObdobie", SortDirection.None, $"Sum(Iif([DokladFS.ObdobieMesiac] = {obdobie}, [SpoluBezDPH], 0))", False, True),
                New ViewProperty("TrzbaKumulativne", SortDirection.None, "Sum([SpoluBezDPH])", False, True))

            For Each row As ViewRecord In view
                Dim riadok As tRekapitulaciaPohyb = DajAleboVytvorRiadokMarza(riadky, row, obdobie.ToString("D2"), poSkladoch)
                riadok.TrzbaObdobie += DajDecimalMarza(row, "TrzbaObdobie")
                riadok.TrzbaOdZaciatkuRoka += DajDecimalMarza(row, "TrzbaKumulativne")
            Next
        End Using
    End Sub

    ''' <summary>
    ''' The month comes from datumDo, so a range spanning several months still reads one month's
    ''' price columns. For example, obdobie 5 gives "05" and "04", and obdobie 1 gives "00" as the
    ''' previous text. The label has the form dd.MM.yyyy - dd.MM.yyyy.
    ''' </summary>
    Private Function DajRiadkyMarzaZaDatumy(datumOd As Date, datumDo As Date, poSkladoch As Boolean) As List(Of tRekapitulaciaPohyb)
        Dim obdobie As Integer = Uow.AplikaciaData.ROT.AppRok.ObdobieZDatumu(datumDo)
        Dim obdobieText As String = obdobie.ToString("D2")
        Dim predchadzajuceObdobieText As String = (obdobie - 1).ToString("D2")
        Dim obdobiePopis As String = datumOd.ToString("dd.MM.yyyy") & " - " & datumDo.ToString("dd.MM.yyyy")
        ' Base rows must exist first: the stock step adds onto the StavHodnota set here, while the
        ' two movement passes assign separate sets of fields.
        Dim riadky As Dictionary(Of Tuple(Of String, String, String, String), tRekapitulaciaPohyb) =
            DajZakladneRiadkyMarzaZaDatumy(predchadzajuceObdobieText, obdobieText, obdobiePopis, poSkladoch)
        Dim zaciatokRoka As Date = Uow.AplikaciaData.ROT.AppRok.RokuZaciatok.Date

        ' The first pass fills the period fields for datumOd to datumDo. The second, with
        ' kumulativne set, fills the year-to-date fields from the start of the application year to
        ' datumDo.
        DoplnPohybyMarzaZaDatumy(riadky, datumOd.Date, datumDo.Date, obdobiePopis, poSkladoch, False)
        DoplnPohybyMarzaZaDatumy(riadky, zaciatokRoka, datumDo.Date, obdobiePopis, poSkladoch, True)
        ' Runs last because it adds the current month's net movement onto the base stock value.
        DoplnStavMarzaZaDatumy(riadky, zaciatokRoka, datumDo.Date, obdobie, obdobieText, obdobiePopis, poSkladoch)

        Return FiltrujAZoradRiadkyMarza(riadky.Values)
    End Function

    ''' <summary>
    ''' Values the Stav column of the month before the end month at the end month's average
    ''' catalogue price; e.g. Stav04 of 10 at CenaPriem05 of 2.50 gives 25. Indexer assignment means
    ''' a repeated key keeps the last row.
    ''' </summary>
    Private Function DajZakladneRiadkyMarzaZaDatumy(predchadzajuceObdobieText As String, obdobieText As String, obdobiePopis As String, poSkladoch As Boolean) As Dictionary(Of Tuple(Of String, String, String, String), tRekapitulaciaPohyb)
        Dim riadky As New Dictionary(Of Tuple(Of String, String, String, String), tRekapitulaciaPohyb)

        Using view As New XPView(CType(Uow, Session), GetType(tKarta))
            view.Criteria = DajCriteriaMarza(String.Empty) 'prazdny prefix, pace u View projekcia nazvov stlpcov

            PridajSkupinovePoliaMarza(view, String.Empty, poSkladoch)
            view.Properties.Add(
                New ViewProperty("StavHodnota", SortDirection.None, $"Sum([Stav{predchadzajuceObdobieText}] * [Katalog.CenaPriem{obdobieText}])", False, True))

            For Each row As ViewRecord In view
                Dim riadok As tRekapitulaciaPohyb = VytvorRiadokMarza(row, obdobiePopis, poSkladoch)
                riadok.StavHodnota = DajDecimalMarza(row, "StavHodnota")
                riadky(DajKlucMarza(row, poSkladoch)) = riadok
            Next
        End Using

        Return riadky
    End Function

    ''' <summary>
    ''' The upper date bound is the day after datumDo, compared with &lt;, so the whole of datumDo
    ''' is included. Only VE lines of delivery notes or invoices count. Stock value and sales value
    ''' of issues are summed over delivery-note lines only, while revenue and accounting margin use
    ''' all matching lines.
    ''' </summary>
    Private Sub DoplnPohybyMarzaZaDatumy(riadky As Dictionary(Of Tuple(Of String, String, String, String), tRekapitulaciaPohyb), datumOd As Date, datumDo As Date, obdobiePopis As String, poSkladoch As Boolean, kumulativne As Boolean)
        Using view As New XPView(CType(Uow, Session), GetType(tPolFS))
            view.Criteria = SpojCriteriaMarza(
                DajCriteriaMarza("SkladKarta."),
                CriteriaOperator.Parse("[SkladKarta] Is Not Null And [DokladFS.Datum] >= ? And [DokladFS.Datum] < ? And ([DokladFS.DL] Or [DokladFS.FA]) And [DokladFS.Tpoh] = ?", datumOd.Date, datumDo.Date.AddDays(1), eTpoh.VE))

            PridajSkupinovePoliaMarza(view, "SkladKarta.", poSkladoch)

            'podla nastavenia Abse urcit hodnotu skladoveho vydaja
            Dim vydajSkladAggregate As String = "[SpoluPriemCena]"
            ' With the Abse flag, cards of type eTypKarty.ZasobaEvidovana take their stock value
            ' from NakladyNakup and other cards keep SpoluPriemCena. The card type enters the
            ' expression as its integer value.
            If CType(oAplikaciaWin.AplikaciaDataEcoSun, AplikaciaData).SpolocneAppData.Abse Then
                vydajSkladAggregate = $"Iif([SkladKarta.Typ] = {CInt(eTypKarty.ZasobaEvidovana)}, [NakladyNakup], [SpoluPriemCena])"
            End If

            'Trzba v marzovom reporte zodpoveda praktickej trzbe bez DPH.
            'Od roku 2026 v AZ sa hodnota DL bez FA
            'v subanalytike 204-00 pripocitava ako uctovna trzba.
            Dim trzbaAggregate As String = If(
                PripocitatTrzbuDL204Marza(),
                "Iif([DokladFS.DL] And Not [DokladFS.FA] And [DokladFS.Typ.Kod] = '204-00', [SpoluBezDPH], [TrzbaBezDPH])",
                "[TrzbaBezDPH]")

            view.Properties.AddRange(
                New ViewProperty("VydajSklad", SortDirection.None, $"Sum(Iif([DokladFS.DL], {vydajSkladAggregate}, 0))", False, True),
                New ViewProperty("VydajPredaj", SortDirection.None, "Sum(Iif([DokladFS.DL], [SpoluBezDPH], 0))", False, True),
                New ViewProperty("Trzba", SortDirection.None, $"Sum({trzbaAggregate})", False, True),
                New ViewProperty("MarzaUctovna", SortDirection.None, "Sum([Marza])", False, True))

            For Each row As ViewRecord In view
                Dim riadok As tRekapitulaciaPohyb = DajAleboVytvorRiadokMarza(riadky, row, obdobiePopis, poSkladoch)
                Dim vydajSklad As Decimal = DajDecimalMarza(row, "VydajSklad")
                Dim vydajPredaj As Decimal = DajDecimalMarza(row, "VydajPredaj")
                ' Each group appears once per view, so plain assignment is enough. A group found
                ' by only one pass keeps zeros in the other pass's fields.
                If kumulativne Then
                    riadok.VydajSkladOdZaciatkuRoka = vydajSklad
                    riadok.TrzbaOdZaciatkuRoka = DajDecimalMarza(row, "Trzba")
                    riadok.MarzaUctovnaOdZaciatkuRoka = DajDecimalMarza(row, "MarzaUctovna")
                    riadok.MarzaObchodnaOdZaciatkuRoka = vydajPredaj - vydajSklad
                Else
                    riadok.VydajSkladObdobie = vydajSklad
                    riadok.VydajPredajObdobie = vydajPredaj
                    riadok.TrzbaObdobie = DajDecimalMarza(row, "Trzba")
                    riadok.MarzaUctovnaObdobie = DajDecimalMarza(row, "MarzaUctovna")
                    riadok.MarzaObchodnaObdobie = vydajPredaj - vydajSklad
                End If
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Adds to the base stock value the net quantity movement of delivery-note lines that are dated
    ''' from the start of the year through datumDo and booked in the end month, valued at that
    ''' month's average price. Example: base 25, then 4 received and 6 issued at 2.50 gives 25 + (4
    ''' - 6) * 2.50 = 20.
    ''' </summary>
    Private Sub DoplnStavMarzaZaDatumy(riadky As Dictionary(Of Tuple(Of String, String, String, String), tRekapitulaciaPohyb), zaciatokRoka As Date, datumDo As Date, obdobie As Integer, obdobieText As String, obdobiePopis As String, poSkladoch As Boolean)
        Using view As New XPView(CType(Uow, Session), GetType(tPolFS))
            view.Criteria = SpojCriteriaMarza(
                DajCriteriaMarza("SkladKarta."),
                CriteriaOperator.Parse("[SkladKarta] Is Not Null And [DokladFS.Datum] >= ? And [DokladFS.Datum] < ? And [DokladFS.DL] And [DokladFS.ObdobieMesiac] = ?", zaciatokRoka, datumDo.Date.AddDays(1), obdobie))

            PridajSkupinovePoliaMarza(view, "SkladKarta.", poSkladoch)
            view.Properties.Add(
                New ViewProperty("ZmenaStavu", SortDirection.None, $"Sum(([Prijem_mj] - [Vydaj_mj]) * [SkladKarta.Katalog.CenaPriem{obdobieText}])", False, True))

            For Each row As ViewRecord In view
                Dim riadok As tRekapitulaciaPohyb = DajAleboVytvorRiadokMarza(riadky, row, obdobiePopis, poSkladoch)
                riadok.StavHodnota += DajDecimalMarza(row, "ZmenaStavu")
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Returns the row already stored for the record's key, or creates one labelled obdobiePopis
    ''' and stores it so later queries add into the same row.
    ''' </summary>
    Private Function DajAleboVytvorRiadokMarza(riadky As Dictionary(Of Tuple(Of String, String, String, String), tRekapitulaciaPohyb), zaznam As ViewRecord, obdobiePopis As String, poSkladoch As Boolean) As tRekapitulaciaPohyb
        Dim klucRiadka = DajKlucMarza(zaznam, poSkladoch)
        Dim riadok As tRekapitulaciaPohyb = Nothing
        If Not riadky.TryGetValue(klucRiadka, riadok) Then
            riadok = VytvorRiadokMarza(zaznam, obdobiePopis, poSkladoch)
            riadky.Add(klucRiadka, riadok)
        End If
        Return riadok
    End Function

    ''' <summary>
    ''' Without the warehouse split, SkladCislo is empty and SkladNazov takes the text from
    ''' GetSkladyCollection. An empty or missing goods-group name is shown as "Bez tovarovej
    ''' skupiny", but the key still uses the empty name.
    ''' </summary>
    Private Function VytvorRiadokMarza(zaznam As ViewRecord, obdobiePopis As String, poSkladoch As Boolean) As tRekapitulaciaPohyb
        Return New tRekapitulaciaPohyb(Uow) With {
            .FirmaNazov = Uow.AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia.Nazov,
            .Obdobie = obdobiePopis,
            .SkladCislo = If(poSkladoch, DajTextMarza(zaznam, "SkladCislo"), String.Empty),
            .SkladNazov = If(poSkladoch, DajTextMarza(zaznam, "SkladNazov"), GetSkladyCollection()),
            .TovSkupSkupina = DajTextMarza(zaznam, "TovSkupSkupina"),
            .TovSkupNazov = If(String.IsNullOrEmpty(DajTextMarza(zaznam, "TovSkupNazov")), "Bez tovarovej skupiny", DajTextMarza(zaznam, "TovSkupNazov"))
        }
    End Function

    ''' <summary>
    ''' The True argument before the last makes each property a grouping column, so aggregate
    ''' properties added later are summed per warehouse and goods group. prefix is empty for tKarta
    ''' views and "SkladKarta." for tPolFS views, and the aliases stay the same either way.
    ''' </summary>
    Private Sub PridajSkupinovePoliaMarza(view As XPView, prefix As String, poSkladoch As Boolean)
        If poSkladoch Then
            view.Properties.Add(
                New ViewProperty("SkladCislo", SortDirection.None, $"[{prefix}Sklad.Cislo]", True, True))
            view.Properties.Add(
                New ViewProperty("SkladNazov", SortDirection.None, $"[{prefix}Sklad.Nazov]", True, True))
        End If

        view.Properties.Add(
            New ViewProperty("TovSkupSkupina", SortDirection.None, $"[{prefix}Katalog.KartaSkupina.Skupina]", True, True))
        view.Properties.Add(
            New ViewProperty("TovSkupNazov", SortDirection.None, $"[{prefix}Katalog.KartaSkupina.Nazov]", True, True))
    End Sub

    ''' <summary>
    ''' Drops Nothing operands and joins the rest with And. If none are left it returns Nothing,
    ''' which sets no filter.
    ''' </summary>
    Private Shared Function SpojCriteriaMarza(ParamArray criteria() As CriteriaOperator) As CriteriaOperator
        Dim clausulas() As CriteriaOperator = (From c In criteria Where c IsNot Nothing).ToArray

        If clausulas.Length > 0 Then Return CriteriaOperator.And(clausulas)
        Return Nothing
    End Function

    ''' <summary>
    ''' Example: ("VE", 3, "Katalog.CenaPriem") gives Sum(([VE01] * [Katalog.CenaPriem01]) + ([VE02]
    ''' * [Katalog.CenaPriem02]) + ([VE03] * [Katalog.CenaPriem03])), so each month is priced at its
    ''' own rate. With obdobie below 1 the loop adds nothing and the text is Sum().
    ''' </summary>
    Private Function DajVyrazSumyZaObdobiaMarza(pole As String, obdobie As Integer, Optional nasobenePole As String = Nothing) As String
        Dim vyrazy As New List(Of String)
        For i As Integer = 1 To obdobie
            Dim obdobieText As String = i.ToString("D2")
            Dim vyraz As String = $"[{pole}{obdobieText}]"
            If Not String.IsNullOrEmpty(nasobenePole) Then
                vyraz &= $" * [{nasobenePole}{obdobieText}]"
            End If
            vyrazy.Add("(" & vyraz & ")")
        Next

        Return "Sum(" & String.Join(" + ", vyrazy) & ")"
    End Function

    ''' <summary>
    ''' The key always has four parts. Without the warehouse split the first two are empty, so all
    ''' warehouses of a goods group fall into one row. Null values read as empty text.
    ''' </summary>
    Private Function DajKlucMarza(zaznam As ViewRecord, poSkladoch As Boolean) As Tuple(Of String, String, String, String)
        Return Tuple.Create(
            If(poSkladoch, DajTextMarza(zaznam, "SkladCislo"), String.Empty),
            If(poSkladoch, DajTextMarza(zaznam, "SkladNazov"), String.Empty),
            DajTextMarza(zaznam, "TovSkupSkupina"),
            DajTextMarza(zaznam, "TovSkupNazov"))
    End Function

    Private Shared Function DajTextMarza(zaznam As ViewRecord, nazov As String) As String
        Dim hodnota = zaznam(nazov)
        If hodnota Is Nothing OrElse hodnota Is DBNull.Value Then Return String.Empty
        Return CStr(hodnota)
    End Function

    ''' <summary>
    ''' Null or DBNull, such as a sum over no lines, reads as 0, so the += and subtractions on rows
    ''' stay numeric.
    ''' </summary>
    Private Shared Function DajDecimalMarza(zaznam As ViewRecord, nazov As String) As Decimal
        Dim hodnota = zaznam(nazov)
        If hodnota Is Nothing OrElse hodnota Is DBNull.Value Then Return 0D
        Return CDec(hodnota)
    End Function

    ''' <summary>
    ''' A row stays if any listed amount is non-zero, so a row with only a stock value is kept. Rows
    ''' are sorted by warehouse number, then goods-group code, both as text.
    ''' </summary>
    Private Shared Function FiltrujAZoradRiadkyMarza(riadky As IEnumerable(Of tRekapitulaciaPohyb)) As List(Of tRekapitulaciaPohyb)
        Return (From rekapitulacia In riadky
                Where rekapitulacia.VydajSkladObdobie <> 0 OrElse
                      rekapitulacia.VydajPredajObdobie <> 0 OrElse
                      rekapitulacia.TrzbaObdobie <> 0 OrElse
                      rekapitulacia.MarzaUctovnaObdobie <> 0 OrElse
                      rekapitulacia.MarzaObchodnaObdobie <> 0 OrElse
                      rekapitulacia.VydajSkladOdZaciatkuRoka <> 0 OrElse
                      rekapitulacia.TrzbaOdZaciatkuRoka <> 0 OrElse
                      rekapitulacia.MarzaUctovnaOdZaciatkuRoka <> 0 OrElse
                      rekapitulacia.MarzaObchodnaOdZaciatkuRoka <> 0 OrElse
                      rekapitulacia.StavHodnota <> 0
                Order By rekapitulacia.SkladCislo, rekapitulacia.TovSkupSkupina).ToList
    End Function

    ''' <summary>
    ''' Per-line counterpart of the Abse stock-value expression in the date-range view: cards of
    ''' type ZasobaEvidovana return NakladyNakup, and everything else returns SpoluPriemCena. A line
    ''' without a stock card makes the type comparison Nothing, which If treats as false, so it
    ''' falls back to SpoluPriemCena.
    ''' </summary>
    Private Function DajPriemernuCenuSpolu(pol As tPolFS) As Decimal

        'ak je ABSE tak compatibility kod
        If CType(oAplikaciaWin.AplikaciaDataEcoSun, AplikaciaData).SpolocneAppData.Abse AndAlso pol.SkladKarta?.Typ = eTypKarty.ZasobaEvidovana Then
            Return pol.NakladyNakup
        End If

        Return pol.SpoluPriemCena
    End Function

#End Region

End Class
End Namespace
