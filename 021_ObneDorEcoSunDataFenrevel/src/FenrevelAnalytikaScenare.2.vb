Imports System.Globalization
Imports ObneDor.Fw.Data
''' <summary>
''' Pomocne funkcie datovych obdobi.
''' </summary>
Public NotInheritable Class FenrevelAnalytikaObdobia

    ''' <summary>
    ''' The class holds only shared members and cannot be instantiated.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Vrati datum zaciatku casoveho obdobia.
    ''' </summary>
    ''' <param name="datum">Datum vo vnutri casoveho obdobia.</param>
    ''' <param name="clenenie">Casove clenenie.</param>
    ''' <returns>Datum zaciatku casoveho obdobia.</returns>
    Public Shared Function Zaciatok(datum As Date,
                                    clenenie As FenrevelAnalytikaClenenie) As Date

        ' The result has no time part, so time-of-day values never shift a period boundary.
        Select Case clenenie
            Case FenrevelAnalytikaClenenie.Den
                Return datum.Date

            Case FenrevelAnalytikaClenenie.Tyzden
                ' Weeks start on Monday. (DayOfWeek + 6) Mod 7 turns Sunday (0) into 6 and
                ' Monday (1) into 0, so a Sunday steps back six days.
                Return datum.Date.AddDays(-((CInt(datum.DayOfWeek) + 6) Mod 7))

            Case FenrevelAnalytikaClenenie.Kvartal
                ' The month is rounded down to the first month of its quarter. For example,
                ' month 8 gives (7 \ 3) * 3 + 1 = 7.
                Return New Date(datum.Year, (datum.Month - 1) \ 3 * 3 + 1, 1)

            Case FenrevelAnalytikaClenenie.Rok
                Return New Date(datum.Year, 1, 1)

            Case FenrevelAnalytikaClenenie.Mesiac
                Return New Date(datum.Year, datum.Month, 1)

            Case Else
                ' An unknown breakdown throws an exception instead of guessing a period.
                Throw New ArgumentException("Neznáme časové členenie.")
        End Select
    End Function

    ''' <summary>
    ''' Vrati datum zaciatku dalsieho casoveho obdobia.
    ''' </summary>
    ''' <param name="zaciatok">
    ''' Datum zaciatku casoveho obdobia.
    ''' <br/>
    ''' Mal by byt v podobnom formate ako vrati funkcia Zaciatok.
    ''' </param>
    ''' <param name="clenenie">Casove clenenie.</param>
    ''' <returns>
    ''' Datum zaciatku dalsieho casoveho obdobia.
    ''' </returns>
    Public Shared Function Dalsie(zaciatok As Date,
                                  clenenie As FenrevelAnalytikaClenenie) As Date

        ' The input is expected to be a period start. AddMonths clamps to the month's last
        ' day, so a later day such as the 31st can drift to an earlier day in following
        ' months.
        Select Case clenenie
            Case FenrevelAnalytikaClenenie.Den
                Return zaciatok.AddDays(1)

            Case FenrevelAnalytikaClenenie.Tyzden
                Return zaciatok.AddDays(7)

            Case FenrevelAnalytikaClenenie.Kvartal
                Return zaciatok.AddMonths(3)

            Case FenrevelAnalytikaClenenie.Rok
                Return zaciatok.AddYears(1)

            Case FenrevelAnalytikaClenenie.Mesiac
                Return zaciatok.AddMonths(1)

            Case Else
                Throw New ArgumentException("Neznáme časové členenie.")
        End Select
    End Function

    ''' <summary>
    ''' Vrati datum konca casoveho obdobia.
    ''' </summary>
    ''' <param name="datum">Datum vo vnutri casoveho obdobia.</param>
    ''' <param name="clenenie">Casove clenenie.</param>
    ''' <returns>Datum konca casoveho obdobia.</returns>
    Public Shared Function Koniec(datum As Date,
                                  clenenie As FenrevelAnalytikaClenenie) As Date

        ' The end is the day before the next period's start, as a date with no time part. For
        ' Den this returns the same day as Zaciatok.
        Return Dalsie(Zaciatok(datum, clenenie), clenenie).AddDays(-1)
    End Function

    ''' <summary>
    ''' Vrati popis casoveho obdobia.
    ''' </summary>
    ''' <param name="datum">Datum vo vnutri casoveho obdobia.</param>
    ''' <param name="clenenie">Casove clenenie.</param>
    ''' <returns>Popis casoveho obdobia.</returns>
    Public Shared Function Popis(datum As Date,
                                 clenenie As FenrevelAnalytikaClenenie) As String

        Select Case clenenie
            Case FenrevelAnalytikaClenenie.Rok
                Return datum.ToString("yyyy")
            Case FenrevelAnalytikaClenenie.Kvartal
                ' The quarter number uses the same grouping as in Zaciatok. For example, month
                ' 8 gives Q3.
                Return "Q" & ((datum.Month - 1) \ 3 + 1).ToString(CultureInfo.InvariantCulture) & " / " & datum.ToString("yyyy")
            Case FenrevelAnalytikaClenenie.Tyzden
                ' The week label shows the Monday the week starts on, not the given date.
                Return "Týždeň od " & Zaciatok(datum, clenenie).ToString("dd.MM.yyyy")
            Case FenrevelAnalytikaClenenie.Den
                Return datum.ToString("dd.MM.yyyy")
            Case Else
                ' Mesiac and any other value fall through to a month label here. Zaciatok and
                ' Dalsie throw on an unknown value instead.
                Return datum.ToString("MM.yyyy")
        End Select
    End Function

    ''' <summary>
    ''' Vrati filter datumoveho obdobia podla predvolby.
    ''' </summary>
    ''' <param name="f">Aktualny filter.</param>
    ''' <param name="volba">Pozadovana predvolba obdobia.</param>
    ''' <param name="dnes">Aktualny den.</param>
    ''' <param name="hospOd">Zaciatok hospodarskeho roka.</param>
    ''' <param name="hospDo">Koniec hospodarskeho roka.</param>
    ''' <returns>Filter s datumami obdobia nastavenymi podla predvolby.</returns>
    Public Shared Function Predvolba(f As FenrevelAnalytikaFilter,
                                     volba As FenrevelAnalytikaPredvolbaObdobia,
                                     dnes As Date,
                                     Optional hospOd As Date? = Nothing,
                                     Optional hospDo As Date? = Nothing) As FenrevelAnalytikaFilter

        ' All changes are made to the filter returned by PreZdroj, never to f itself.
        Dim nf = f.PreZdroj(f.Zdroj)

        ' A custom choice returns the filter from PreZdroj with its dates left as they are,
        ' and without calling Over.
        If volba = FenrevelAnalytikaPredvolbaObdobia.Vlastne Then Return nf

        'Velke obdobie
        nf.DatumDo = dnes.Date

        Select Case volba
            Case FenrevelAnalytikaPredvolbaObdobia.Dnes
                nf.DatumOd = dnes.Date

            Case FenrevelAnalytikaPredvolbaObdobia.Tyzden
                nf.DatumOd = Zaciatok(dnes, FenrevelAnalytikaClenenie.Tyzden)

            Case FenrevelAnalytikaPredvolbaObdobia.Mesiac,
                 FenrevelAnalytikaPredvolbaObdobia.MesiacRovnakeDni
                nf.DatumOd = Zaciatok(dnes, FenrevelAnalytikaClenenie.Mesiac)

            Case FenrevelAnalytikaPredvolbaObdobia.Kvartal
                nf.DatumOd = Zaciatok(dnes, FenrevelAnalytikaClenenie.Kvartal)

            Case FenrevelAnalytikaPredvolbaObdobia.Rok
                nf.DatumOd = Zaciatok(dnes, FenrevelAnalytikaClenenie.Rok)

            Case FenrevelAnalytikaPredvolbaObdobia.Poslednych12Mesiacov
                ' The range covers one year back, including today. For example, the 15th gives
                ' a start on the 16th of the same month a year earlier. On February 29,
                ' AddYears(-1) gives February 28, so the start is March 1.
                nf.DatumOd = dnes.Date.AddYears(-1).AddDays(1)

            Case FenrevelAnalytikaPredvolbaObdobia.HospodarskyRok
                ' The fiscal year must contain today, or the preset is rejected. hospDo is
                ' used only for this check, since DatumDo stays today.
                If Not hospOd.HasValue OrElse Not hospDo.HasValue OrElse
                   hospOd.Value.Date > dnes.Date OrElse
                   hospDo.Value.Date < dnes.Date Then Throw New ArgumentException("Hospodársky rok dnešného dátumu nie je dostupný.")

                nf.DatumOd = hospOd.Value.Date

            Case Else
                Throw New ArgumentException("Neznáma predvoľba obdobia.")
        End Select

        'Malé obdobie
        If volba = FenrevelAnalytikaPredvolbaObdobia.MesiacRovnakeDni Then
            ' Because DatumOd is the first of the current month, AddMonths(-1) lands on the
            ' first of the previous month without any day clamping.
            Dim pmOd = nf.DatumOd.AddMonths(-1)
            ' Both ranges get the same day count, capped at the previous month's length. For
            ' example, if today is the 31st and the previous month has 30 days, pDni is 30, so
            ' both ranges run from the 1st to the 30th and the current range stops a day
            ' before today.
            Dim pDni = Math.Min(dnes.Day, Date.DaysInMonth(pmOd.Year, pmOd.Month))

            ' This overrides the DatumDo of today set above, so the current range always has
            ' exactly pDni days.
            nf.DatumDo = nf.DatumOd.AddDays(pDni - 1)

            nf.Porovnanie = FenrevelAnalytikaPorovnanie.VlastneObdobie
            nf.PorovnanieOd = pmOd
            nf.PorovnanieDo = pmOd.AddDays(pDni - 1)
        End If

        'Over
        nf.Over()
        Return nf
    End Function

End Class

''' <summary>
''' Ulozeny datovy filter.
''' </summary>
Public Class FenrevelAnalytikaUlozenyFilter

    ''' <summary>
    ''' Od datumu.
    ''' </summary>
    Public Property DatumOd As Date

    ''' <summary>
    ''' Do datumu.
    ''' </summary>
    Public Property DatumDo As Date

    ''' <summary>
    ''' Rezim porovnania vyvinu.
    ''' </summary>
    Public Property Porovnanie As FenrevelAnalytikaPorovnanie

    ''' <summary>
    ''' Od datumu porovnania.
    ''' </summary>
    Public Property PorovnanieOd As Date?

    ''' <summary>
    ''' Do datumu porovnania.
    ''' </summary>
    Public Property PorovnanieDo As Date?

    ''' <summary>
    ''' Zdroj dat.
    ''' </summary>
    Public Property Zdroj As FenrevelAnalytikaZdroj

    ''' <summary>
    ''' Automaticke datumove clenenie.
    ''' </summary>
    Public Property Clenenie As FenrevelAnalytikaClenenie

    ''' <summary>
    ''' Predvolba pre filtrovanie na katalogovu polozku.
    ''' </summary>
    Public Property Produkt As String

    ''' <summary>
    ''' Katalogovy identifikator pre filtrovanie.
    ''' </summary>
    Public Property KatalogOid As Guid

    ''' <summary>
    ''' Merna jednotka pre filtrovanie.
    ''' </summary>
    Public Property MJ As String

    ''' <summary>
    ''' Filtrovanie na Partnera.
    ''' </summary>
    Public Property Partner As String

    ''' <summary>
    ''' Sklad pre filtrovanie.
    ''' </summary>
    Public Property Sklad As String

    ''' <summary>
    ''' Zakazka pre filtrovanie.
    ''' </summary>
    Public Property Zakazka As String

    ''' <summary>
    ''' Stredisko pre filtrovanie.
    ''' </summary>
    Public Property Stredisko As String

    ''' <summary>
    ''' Presny rozsah katalogovych oid.
    ''' </summary>
    Public Property KatalogOids As New List(Of Guid)

    ''' <summary>
    ''' Presny rozsah produktovych klucov.
    ''' </summary>
    Public Property ProduktoveKluce As New List(Of String)

    ''' <summary>
    ''' Presny rozsah klucov partnerov.
    ''' </summary>
    Public Property PartnerKluce As New List(Of String)

    ''' <summary>
    ''' Presny rozsah skladovych oid.
    ''' </summary>
    Public Property SkladOids As New List(Of Guid)

    ''' <summary>
    ''' Presny rozsah strediskovych oid.
    ''' </summary>
    Public Property StrediskoOids As New List(Of Guid)

    ''' <summary>
    ''' Presny rozsah klucov dokladov.
    ''' </summary>
    Public Property DokladKluce As New List(Of String)

    ''' <summary>
    ''' Presny rozsah zakazkovych oid.
    ''' </summary>
    Public Property ZakazkaOids As New List(Of Guid)

    ''' <summary>
    ''' Vytvori ulozeny datovy filter zo zakladneho filtra.
    ''' </summary>
    Public Shared Function ZFiltra(f As FenrevelAnalytikaFilter) As FenrevelAnalytikaUlozenyFilter

        ' The copy is made without validation. Validation happens only when DoFiltra restores
        ' the filter.
        Dim r As New FenrevelAnalytikaUlozenyFilter

        r.DatumOd = f.DatumOd
        r.DatumDo = f.DatumDo
        r.Porovnanie = f.Porovnanie
        r.PorovnanieOd = f.PorovnanieOd
        r.PorovnanieDo = f.PorovnanieDo
        r.Zdroj = f.Zdroj
        r.Clenenie = f.Clenenie
        r.Produkt = f.Produkt
        r.KatalogOid = f.KatalogOid
        r.MJ = f.MJ
        r.Partner = f.Partner
        r.Sklad = f.Sklad
        r.Zakazka = f.Zakazka
        r.Stredisko = f.Stredisko

        ' AddRange copies the entries into this object's own lists, so later changes to f's
        ' collections do not reach the saved filter.
        r.KatalogOids.AddRange(f.KatalogOids)
        r.ProduktoveKluce.AddRange(f.ProduktoveKluce)
        r.PartnerKluce.AddRange(f.PartnerKluce)
        r.SkladOids.AddRange(f.SkladOids)
        r.StrediskoOids.AddRange(f.StrediskoOids)
        r.DokladKluce.AddRange(f.DokladKluce)
        r.ZakazkaOids.AddRange(f.ZakazkaOids)

        Return r
    End Function

    ''' <summary>
    ''' Vytvori zakladny filter z ulozeneho datoveho filtra.
    ''' </summary>
    Public Function DoFiltra() As FenrevelAnalytikaFilter

        Dim f As New FenrevelAnalytikaFilter

        f.DatumOd = DatumOd
        f.DatumDo = DatumDo
        f.Porovnanie = Porovnanie
        f.PorovnanieOd = PorovnanieOd
        f.PorovnanieDo = PorovnanieDo
        f.Zdroj = Zdroj
        f.Clenenie = Clenenie
        f.Produkt = Produkt
        f.KatalogOid = KatalogOid
        f.MJ = MJ
        f.Partner = Partner
        f.Sklad = Sklad
        f.Zakazka = Zakazka
        f.Stredisko = Stredisko

        ' Each list is checked for null and for a limit of 50000 entries before it is merged.
        ' UnionWith drops duplicate entries from the saved list.
        If KatalogOids Is Nothing OrElse KatalogOids.Count > 50000 Then Throw New ArgumentException("Neplatný rozsah presného filtra.")
        f.KatalogOids.UnionWith(KatalogOids)
        If ProduktoveKluce Is Nothing OrElse ProduktoveKluce.Count > 50000 Then Throw New ArgumentException("Neplatný rozsah presného filtra.")
        f.ProduktoveKluce.UnionWith(ProduktoveKluce)
        If PartnerKluce Is Nothing OrElse PartnerKluce.Count > 50000 Then Throw New ArgumentException("Neplatný rozsah presného filtra.")
        f.PartnerKluce.UnionWith(PartnerKluce)
        If SkladOids Is Nothing OrElse SkladOids.Count > 50000 Then Throw New ArgumentException("Neplatný rozsah presného filtra.")
        f.SkladOids.UnionWith(SkladOids)
        If StrediskoOids Is Nothing OrElse StrediskoOids.Count > 50000 Then Throw New ArgumentException("Neplatný rozsah presného filtra.")
        f.StrediskoOids.UnionWith(StrediskoOids)
        If DokladKluce Is Nothing OrElse DokladKluce.Count > 50000 Then Throw New ArgumentException("Neplatný rozsah presného filtra.")
        f.DokladKluce.UnionWith(DokladKluce)
        If ZakazkaOids Is Nothing OrElse ZakazkaOids.Count > 50000 Then Throw New ArgumentException("Neplatný rozsah presného filtra.")
        f.ZakazkaOids.UnionWith(ZakazkaOids)

        ' The restored filter is validated once all fields and ranges are filled in.
        f.Over()
        Return f
    End Function

End Class

''' <summary>
''' Ulozeny stlpec tabulky.
''' </summary>
Public Class FenrevelAnalytikaUlozenyStlpec

    ''' <summary>
    ''' Meno datoveho pola.
    ''' </summary>
    Public Property Pole As String

    ''' <summary>
    ''' Viditelnost stlpca.
    ''' </summary>
    Public Property Viditelny As Boolean

    ''' <summary>
    ''' Poradie stlpca.
    ''' </summary>
    Public Property Poradie As Integer

    ''' <summary>
    ''' Sirka stlpca.
    ''' </summary>
    Public Property Sirka As Integer

    ''' <summary>
    ''' Smer triedenia.
    ''' </summary>
    Public Property Triedenie As Integer

    ''' <summary>
    ''' Poradie triedenia.
    ''' </summary>
    Public Property PoradieTriedenia As Integer

    ''' <summary>
    ''' Index skupiny.
    ''' </summary>
    Public Property Skupina As Integer

End Class

''' <summary>
''' Ulozene nastavenie tabulky.
''' </summary>
Public Class FenrevelAnalytikaUlozenyGrid

    ''' <summary>
    ''' Zoznam stlpcov.
    ''' </summary>
    Public Property Stlpce As New List(Of FenrevelAnalytikaUlozenyStlpec)

    ''' <summary>
    ''' Ulozeny filter gridu.
    ''' </summary>
    Public Property Filter As String = String.Empty

    ''' <summary>
    ''' Ulozene vyhladavanie gridu.
    ''' </summary>
    Public Property Hladanie As String = String.Empty

    ''' <summary>
    ''' Overi nastavenie.
    ''' </summary>
    Public Sub Over()
        ' A null Filter or Hladanie counts as empty, but a null column list is rejected.
        If Stlpce Is Nothing OrElse Stlpce.Count > 500 OrElse
           If(Filter, String.Empty).Length > 100000 OrElse
           If(Hladanie, String.Empty).Length > 10000 Then Throw New ArgumentException("Príliš rozsiahle nastavenie tabuľky.")

        ' Names are compared with the default string comparer, so duplicates are detected
        ' case-sensitively.
        Dim names As New HashSet(Of String)

        For Each s In Stlpce
            ' Because OrElse short-circuits, names.Add runs only for a non-blank name of at
            ' most 512 characters. A repeated name then rejects the whole setting. Poradie,
            ' PoradieTriedenia and Skupina accept -1, and Triedenie must be 0 to 2.
            If s Is Nothing OrElse
               String.IsNullOrWhiteSpace(s.Pole) OrElse
               s.Pole.Length > 512 OrElse
               Not names.Add(s.Pole) OrElse
               s.Triedenie < 0 OrElse s.Triedenie > 2 OrElse
               s.Sirka < 0 OrElse s.Sirka > 20000 OrElse
               s.Poradie < -1 OrElse s.Poradie > 500 OrElse
               s.PoradieTriedenia < -1 OrElse s.PoradieTriedenia > 500 OrElse
               s.Skupina < -1 OrElse s.Skupina > 500 Then Throw New ArgumentException("Neplatné nastavenie stĺpca tabuľky.")
        Next
    End Sub

End Class

''' <summary>
''' Ulozena katalogova polozka.
''' </summary>
Public Class FenrevelAnalytikaUlozenyProdukt

    ''' <summary>
    ''' Kluc.
    ''' </summary>
    Public Property Kluc As String

    ''' <summary>
    ''' Parametre.
    ''' </summary>
    Public Property Parametre As New FenrevelAnalytikaScenare.ParametreProduktu

End Class
