''' <summary>
''' One business year of the application: its name (Rok), where it starts, whether it is a calendar
''' year, how many periods (months) it has, and its state for the ledgers (PU, JU, FENREVEL).
''' Periods are numbered from 1 (the first month from RokuZaciatok) to PocetObdobi; period 0 stands
''' for the opening balances and starts with the year.
''' </summary>
Public Class AppRok
    Private _rokuKoniec As Date

    ''' <summary>The year's name, e.g. "2024"; HlavneRoky is keyed by it.</summary>
    Public Property Rok As String
    Public Property PopisRoku As String
    Public Property JeKalendarny As Boolean = True
    Public Property RokuZaciatok As Date
    ''' <summary>Last day of the year; unless set, the day before the same date a year after RokuZaciatok.</summary>
    Public Property RokuKoniec As Date
        Get
            If _rokuKoniec = Date.MinValue AndAlso RokuZaciatok <> Date.MinValue Then Return RokuZaciatok.Date.AddMonths(PocetObdobi).AddDays(-1)
            Return _rokuKoniec
        End Get
        Set(value As Date)
            _rokuKoniec = value
        End Set
    End Property
    Public Property PocetObdobi As Integer = 12
    Public Property KonverziaRoku As Boolean
    Public Property VerziaDatRoku As Integer
    Public Property VerziaDatRokuPred As Integer
    Public Property BolaZmenaUzivatelov As Boolean
    Public Property UzavretyPU As Boolean
    Public Property UzavretyJU As Boolean
    Public Property UzavretyFENREVEL As Boolean
    Public Property InicializaciaPU As eInicializaciaRoka
    Public Property InicializaciaJU As eInicializaciaRoka
    Public Property InicializaciaFENREVEL As eInicializaciaRoka
    Public Property MesiacePU As String
    Public Property MesiaceJU As String
    Public Property MesiaceFENREVEL As String
    Public Property ResetPU As Boolean
    Public Property ResetFENREVEL As Boolean

    ''' <summary>First day of the period; period 0 (opening balances) starts with the year.</summary>
    Public Function ZaciatokObdobia(pObdobie As Integer) As Date
        Return RokuZaciatok.Date.AddMonths(Math.Max(pObdobie, 1) - 1)
    End Function

    ''' <summary>Last day of the period.</summary>
    Public Function KoniecObdobia(pObdobie As Integer) As Date
        Return ZaciatokObdobia(pObdobie).AddMonths(1).AddDays(-1)
    End Function

    Public Function ObsahujeDatum(pDatum As Date) As Boolean
        Return pDatum.Date >= RokuZaciatok.Date AndAlso pDatum.Date <= RokuKoniec.Date
    End Function

    ''' <summary>The period holding the date; False (and 0) when the date lies outside the year.</summary>
    Public Function TryObdobieZDatumu(pDatum As Date, ByRef pObdobie As Integer) As Boolean
        pObdobie = 0
        If Not ObsahujeDatum(pDatum) Then Return False
        pObdobie = (pDatum.Year - RokuZaciatok.Year) * 12 + pDatum.Month - RokuZaciatok.Month + 1
        Return pObdobie >= 1 AndAlso pObdobie <= PocetObdobi
    End Function

    Public Function ObdobieZDatumu(pDatum As Date) As Integer
        Dim obdobie As Integer
        TryObdobieZDatumu(pDatum, obdobie)
        Return obdobie
    End Function

    ''' <summary>The calendar year and month of a period as yyyymm, e.g. 202403.</summary>
    Public Function KalendarnyRokMesiac(pObdobie As Integer) As Integer
        Dim d = ZaciatokObdobia(pObdobie)
        Return d.Year * 100 + d.Month
    End Function

    ''' <summary>The period as text: its month and calendar year, e.g. "03/2024".</summary>
    Public Function PopisObdobia(pObdobie As Integer) As String
        Dim d = ZaciatokObdobia(pObdobie)
        Return d.ToString("MM\/yyyy", Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Overrides Function ToString() As String
        Return If(String.IsNullOrEmpty(PopisRoku), Rok, PopisRoku)
    End Function
End Class

''' <summary>
''' The year, period and application an application data object works in (ROT).
''' </summary>
Public Class AppRokObdobieTyp
    Implements IDisposable
    Public Property AppRok As AppRok
    Public Property Obdobie As Integer
    Public Property Aplikacia As eAplikaciaTyp

    ''' <summary>Calendar year and month of the period as yyyymm; for a period outside the year, year*100+period.</summary>
    Public ReadOnly Property ObdobieRokMesiac As Integer
        Get
            If AppRok Is Nothing Then Return 0
            If Obdobie >= 1 AndAlso Obdobie <= AppRok.PocetObdobi AndAlso AppRok.RokuZaciatok <> Date.MinValue Then Return AppRok.KalendarnyRokMesiac(Obdobie)
            Dim rok As Integer
            Integer.TryParse(AppRok.Rok, rok)
            Return rok * 100 + Obdobie
        End Get
    End Property

    ''' <summary>The period as two digits, e.g. "03".</summary>
    Public ReadOnly Property ObdobieStr As String
        Get
            Return Obdobie.ToString("00")
        End Get
    End Property
    ''' <summary>Drops the year it points to; the object is not used after this.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        AppRok = Nothing
    End Sub
End Class

''' <summary>
''' The years of a data environment (HlavneRoky, keyed by year name) and the year/period/application
''' combinations opened so far (ROT, keyed "year;period;application").
''' </summary>
Public Class ROTDict
    Implements IDisposable

    Public HlavneRoky As New Dictionary(Of String, AppRok)
    Public ROT As New Dictionary(Of String, AppRokObdobieTyp)

    ''' <summary>The year holding the date, or Nothing.</summary>
    Public Function RokPreDatum(pDatum As Date) As AppRok
        Return HlavneRoky.Values.FirstOrDefault(Function(r) r.ObsahujeDatum(pDatum))
    End Function

    ''' <summary>The year that ends the day before the given one starts.</summary>
    Public Function PredoslyRok(pRok As AppRok) As AppRok
        If pRok Is Nothing Then Return Nothing
        Return RokPreDatum(pRok.RokuZaciatok.Date.AddDays(-1))
    End Function

    ''' <summary>The year that starts the day after the given one ends.</summary>
    Public Function NasledujuciRok(pRok As AppRok) As AppRok
        If pRok Is Nothing Then Return Nothing
        Return RokPreDatum(pRok.RokuKoniec.Date.AddDays(1))
    End Function

    ''' <summary>The years overlapping the range, in order of their start.</summary>
    Public Function RokyPretinajuceRozsah(pOd As Date, pDo As Date) As IEnumerable(Of AppRok)
        Return HlavneRoky.Values.Where(Function(r) r.RokuZaciatok.Date <= pDo.Date AndAlso r.RokuKoniec.Date >= pOd.Date).OrderBy(Function(r) r.RokuZaciatok).ToList()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        HlavneRoky.Clear()
        ROT.Clear()
    End Sub
End Class
