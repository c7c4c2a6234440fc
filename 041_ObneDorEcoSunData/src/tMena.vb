' Currency record with a code of at most three characters, a name, a count, nominal values and
' separate rounding modes for sale and purchase prices. It also reads exchange rates from stored
' tKurzovyListok records. The instance method finds the rate for the business day before a given
' date. The shared method finds the newest rate for a currency code and can write status lines to
' a caller-supplied StringWriter. Both return zero when they find no matching rate.
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Financie), TypTabulky(TypTabulkyAttribute.Ciselnik.BezCiselnika), NazovTabulky("Mena", "Meny")>
<KeyPropertyForImport("KodMeny")>
Public Class tMena
    Inherits XpoEcoSun

    Public Shared EditForm As Type

#Region "Public Properties"
    <Size(3)>
    <DevExpress.Xpo.DisplayName("Kód meny")>
    <DXDisplayName(GetType(tMena), "EcoSunDataRes", "KodMeny", "Kód meny")>
    Public Property KodMeny As String

    <Size(50)>
    <DevExpress.Xpo.DisplayName("Názov meny")>
    <DXDisplayName(GetType(tMena), "EcoSunDataRes", "tMenaNazov", "Názov meny")>
    Public Property Nazov As String

    <DXDisplayName(GetType(tMena), "EcoSunDataRes", "PocetMeny", "PocetMeny")>
    Public Property PocetMeny As Integer

    <DXDisplayName(GetType(tMena), "EcoSunDataRes", "NominalneHodnoty", "Nominálne hodnoty")>
    Public Property NominalneHodnoty As String

    <DXDisplayName(GetType(tMena), "EcoSunDataRes", "ZaokruhleniePredajnychCienCM", "Zaokrúhlenie predajných cien")>
    Public Property ZaokruhleniePredajnychCienCM As eZaokruhlenieMena 'zaokruhľovanie ceny pri priamom predaži CM

    <DXDisplayName(GetType(tMena), "EcoSunDataRes", "ZaokruhlenieNakupnychCienCM", "Zaokrúhlenie nákupných cien")>
    Public Property ZaokruhlenieNakupnychCienCM As eZaokruhlenieMena 'zaokruhľovanie ceny pri príjme CM

    <DXDisplayName(GetType(tMena), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Picks the previous business day and reads that day's middle rate for this currency. A Monday
    ''' steps back three days to Friday, a Sunday two days to Friday, and any other day one day
    ''' back, so a Saturday also maps to Friday.
    ''' </summary>
    Public Function DajKurzPreDatum(ByVal lDatumKurzu As Date) As Decimal
        Dim lKurz As tKurzovyListok = Nothing
        Dim lDatumKoniec As Date

        If lDatumKurzu.DayOfWeek = DayOfWeek.Monday Then
            lDatumKoniec = lDatumKurzu.AddDays(-3)
        ElseIf lDatumKurzu.DayOfWeek = DayOfWeek.Sunday Then
            lDatumKoniec = lDatumKurzu.AddDays(-2)
        Else
            lDatumKoniec = lDatumKurzu.AddDays(-1)
        End If

        ' Only the date part is compared, so a time component in the input does not stop a match.
        ' The search runs in this object's own unit of work.
        lKurz = Uow.FindObject(Of tKurzovyListok)(CriteriaOperator.Parse("Mena = ? And Datum = ?", Me, lDatumKoniec.Date))
        ' A missing rate yields zero rather than an exception, so callers cannot tell a stored
        ' zero from an absent record.
        Return If(lKurz Is Nothing, Decimal.Zero, lKurz.Stred)
    End Function

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    'vypočíta aktuálny kurz meny k EUR. Použiteľné v prípade, keď je EUR mena prvým zadaným parametrom
    Public Shared Function DajAktualnyKurzECB(ByVal kodMeny As String, ByVal uow As UnitOfWorkEcoSun, Optional ByRef log As System.IO.StringWriter = Nothing) As Decimal
        Dim lKodMeny As String = kodMeny
        Dim lMenaEuro As tMena
        Dim lKurz As tKurzovyListok
        Dim lHlaska1 As String = "Kurzový lístok stiahnutý úspešne"
        Dim lHlaska2 As String = "Kurzový lístok sa nepodarilo stiahnuť"
        Dim lHlaska3 As String = "Kurzový lístok nebolo potrebné stiahnuť"

        ' The code is matched without regard to case, and only the first matching currency is
        ' used.
        lMenaEuro = (From m In New XPQuery(Of tMena)(uow) Where m.KodMeny.ToLower = lKodMeny.ToLower).FirstOrDefault
        ' Returning Nothing from a Decimal function gives zero, the same result as when no rate is
        ' found.
        If lMenaEuro Is Nothing Then Return Nothing
        ' LastOrDefault after ordering by Datum selects the newest stored rate for the currency.
        lKurz = (From l In New XPQuery(Of tKurzovyListok)(uow) Where l.Mena.Oid = lMenaEuro.Oid Order By l.Datum).LastOrDefault

        ' The cutoff is yesterday's date. A rate dated today or yesterday is used as it is, while
        ' an older or missing rate leads to the refresh branch.
        Dim lPosledneDvaDni As Date = DateAdd(DateInterval.Day, -1, Now)
        If lKurz Is Nothing OrElse lKurz.Datum.Date < lPosledneDvaDni.Date Then
            ' After NacitajKurzListok reports True, the same query runs again so that any record
            ' stored in the meantime is picked up.
            If uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.NacitajKurzListok Then
                lKurz = (From l In New XPQuery(Of tKurzovyListok)(uow) Where l.Mena.Oid = lMenaEuro.Oid Order By l.Datum).LastOrDefault
                If log IsNot Nothing Then log.WriteLine($"{Now} | {lHlaska1} pre dátum {lKurz.Datum.Date}")
            Else
                ' The writer's accumulated text is checked first, so the failure line appears at
                ' most once however many calls share the same log.
                If log IsNot Nothing AndAlso Not log.ToString.Contains(lHlaska2) Then
                    log.WriteLine($"{Now} | {lHlaska2}")
                    If lKurz IsNot Nothing Then log.WriteLine($"{Now} | Na precenenie použitý už existujúci kurzový lístok z {lKurz.Datum.Date}")
                End If
            End If

        Else
            ' The "not needed" line is written only while the log has no status line of any of the
            ' three kinds, so a shared log keeps just the first outcome.
            If log IsNot Nothing AndAlso Not log.ToString.Contains(lHlaska1) AndAlso Not log.ToString.Contains(lHlaska2) AndAlso Not log.ToString.Contains(lHlaska3) Then log.WriteLine($"{Now} | {lHlaska3} - použitý už existujúci kurzový lístok z {lKurz.Datum.Date}")
        End If
        Return If(lKurz Is Nothing, Decimal.Zero, lKurz.Stred)
    End Function

End Class
