' Defines the persistent record of one DPH report for a monthly or quarterly period, with its
' totals, its definitions, its rows and its ledger links. OnChanged keeps Mesiac, Kvartal,
' TypObdobia, Rok, the period dates and Popis consistent; setting one of them reassigns the others
' and re-enters the handler. OnSaving and OnSaved work as a pair when a report is closed: OnSaving
' builds tDphUzavretyVykaz snapshot rows from the tDph items linked to the report, and OnSaved
' purges the rows left marked ToDelete. PredchVykaz and DodatocneDP navigate between reports, and
' VytvorDodatocneDP derives a supplementary report from this one. VytvorAktualizujSaldo turns the
' totals into a tSaldo record with its tSaldoPol prescription.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.UctovneVykazy),
 NazovTabulky("Výkaz DPH", "Výkazy DPH")>
Public Class tDphVykaz
    Inherits XpoEcoSunRocna


    ''' <summary>
    ''' The object returned by ValidatorGlobal.PridajValidator for a new tDphVykazValidator is
    ''' handed to InitValidator, so validation is set up when the object is constructed.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tDphVykazValidator))
    End Sub

    ''' <summary>
    ''' Set by OnSaving only when Uzavrety goes from False to True, and read by OnSaved to decide
    ''' whether marked snapshot rows are purged after the save.
    ''' </summary>
    Private PrebiehaUzavretie As Boolean = False

    <NonPersistent> Public Shared EditForm As System.Type

    Private _popis As String
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property


    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Dates are written with day and month without leading zeros and a four-digit year,
            ' separated by dots, after Popis and a space.
            Return Popis & " " & DatumOd.ToString("d.M.yyyy") & " " & DatumDo.ToString("d.M.yyyy")
        End Get
    End Property


    Private _Definicia As tDphDefiniciaVykaz
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "Definicia", "Definícia")>
    Public Property Definicia As tDphDefiniciaVykaz
        Get
            Return _Definicia
        End Get
        Set(value As tDphDefiniciaVykaz)
            SetPropertyValue(NameOf(Definicia), _Definicia, value)
        End Set
    End Property

    Private _DefiniciaKV As tKontrolnyDefiniciaVykaz
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "DefiniciaKV", "DefiníciaKV")>
    Public Property DefiniciaKV As tKontrolnyDefiniciaVykaz
        Get
            Return _DefiniciaKV
        End Get
        Set(value As tKontrolnyDefiniciaVykaz)
            SetPropertyValue(NameOf(DefiniciaKV), _DefiniciaKV, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated, so it is owned by this report; OnSaving copies StavDP (mapped to the control
    ''' report's states) and Uzavrety onto it whenever it is set.
    ''' </summary>
    Private _VykazKV As tKontrolnyVykaz
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "VykazKV", "VykazKV")>
    <Nekopirovat>
    <Aggregated>
    Public Property VykazKV As tKontrolnyVykaz
        Get
            Return _VykazKV
        End Get
        Set(value As tKontrolnyVykaz)
            SetPropertyValue(NameOf(VykazKV), _VykazKV, value)
        End Set
    End Property
    ''' <summary>
    ''' 1-12, 0 ak nie je výkaz mesačný 
    ''' </summary>
    Private _Mesiac As Integer
    ''' <summary>
    ''' Setting a value above zero in OnChanged clears Kvartal, switches TypObdobia to monthly and
    ''' recomputes DatumOd, DatumDo and Popis.
    ''' </summary>
    Public Property Mesiac As Integer
        Get
            Return _Mesiac
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(Mesiac), _Mesiac, value)
        End Set
    End Property

    Private _Kvartal As Integer
    ''' <summary>
    ''' Values 1 to 4 set the quarter dates in OnChanged; any higher value still changes TypObdobia
    ''' and Popis but leaves the dates untouched.
    ''' </summary>
    Public Property Kvartal As Integer
        Get
            Return _Kvartal
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(Kvartal), _Kvartal, value)
        End Set
    End Property

    Private _Rok As Integer
    Public Property Rok As Integer
        Get
            Return _Rok
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(Rok), _Rok, value)
        End Set
    End Property

    Private _datumOd As Date
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "DatumOd", "DatumOd")>
    Public Property DatumOd As Date
        Get
            Return _datumOd
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumOd), _datumOd, value)
        End Set
    End Property

    Private _datumDo As Date
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "DatumDo", "DatumDo")>
    Public Property DatumDo As Date
        Get
            Return _datumDo
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumDo), _datumDo, value)
        End Set
    End Property

    Private _datumDodatocDP As Date
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "DatumDodatocDP", "Dátum DDP")>
    Public Property DatumDodatocDP As Date
        Get
            Return _datumDodatocDP
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumDodatocDP), _datumDodatocDP, value)
        End Set
    End Property

    Private _datumVyhlasenia As Date
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "DatumVyhlasenia", "Dátum vyhlásenia")>
    Public Property DatumVyhlasenia As Date
        Get
            Return _datumVyhlasenia
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumVyhlasenia), _datumVyhlasenia, value)
        End Set
    End Property

    Private _danovaPovinnost As Decimal
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "DanovaPovinnost", "Daňová povinnosť")>
    Public Property DanovaPovinnost As Decimal
        Get
            Return _danovaPovinnost
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(DanovaPovinnost), _danovaPovinnost, value)
        End Set
    End Property

    Private _nadmernyOdpocet As Decimal
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "NadmernyOdpocet", "Nadmerný odpočet")>
    Public Property NadmernyOdpocet As Decimal
        Get
            Return _nadmernyOdpocet
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(NadmernyOdpocet), _nadmernyOdpocet, value)
        End Set
    End Property

    Private _OdpocNOzPredchObdobia As Decimal
    Public Property OdpocNOzPredchObdobia As Decimal
        Get
            Return _OdpocNOzPredchObdobia
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(OdpocNOzPredchObdobia), _OdpocNOzPredchObdobia, value)
        End Set
    End Property

    Private _TypObdobia As eDphPlatca
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "TypObdobia", "Typ obdobia")>
    Public Property TypObdobia As eDphPlatca
        Get
            Return _TypObdobia
        End Get
        Set(value As eDphPlatca)
            SetPropertyValue(NameOf(TypObdobia), _TypObdobia, value)
        End Set
    End Property

    Private _SplneniePodm79 As Boolean
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "SplneniePodm79", "Splnenie.podm.§79 ods.2")>
    Public Property SplneniePodm79 As Boolean
        Get
            Return _SplneniePodm79
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(SplneniePodm79), _SplneniePodm79, value)
        End Set
    End Property

    Private _NevzniklaPovinnost As Boolean
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "NevzniklaPovinnost", "Nevznikla povinnosť ani nárok")>
    Public Property NevzniklaPovinnost As Boolean
        Get
            Return _NevzniklaPovinnost
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(NevzniklaPovinnost), _NevzniklaPovinnost, value)
        End Set
    End Property

    Private _PotrebnyPrepocet As Boolean
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "PotrebnyPrepocet", "Potrebný prepočet")>
    Public Property PotrebnyPrepocet As Boolean
        Get
            Return _PotrebnyPrepocet
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PotrebnyPrepocet), _PotrebnyPrepocet, value)
        End Set
    End Property

    Private _Uzavrety As Boolean
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "Uzavrety", "Uzavretý")>
    Public Property Uzavrety As Boolean
        Get
            Return _Uzavrety
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Uzavrety), _Uzavrety, value)
        End Set
    End Property

    ''' <summary>
    ''' Besides being mirrored onto VykazKV in OnSaving, the value Dodatočné switches
    ''' VytvorAktualizujSaldo to reading row 037 instead of the header totals.
    ''' </summary>
    Private _stavDP As eDphVykazStav
    Public Property StavDP As eDphVykazStav
        Get
            Return _stavDP
        End Get
        Set(value As eDphVykazStav)
            SetPropertyValue(NameOf(StavDP), _stavDP, value)
        End Set
    End Property

    Private _CestaNaUlozenieDanPrehl As String
    <Size(255), ShowInGrid(InGrid.False)>
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "CestaNaUlozenieDanPrehl", "Cesta na uloženie daňových prehľadov")>
    Public Property CestaNaUlozenieDanPrehl As String
        Get
            Return _CestaNaUlozenieDanPrehl
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CestaNaUlozenieDanPrehl), _CestaNaUlozenieDanPrehl, value)
        End Set
    End Property
    Private _platitelDane As eDphPlatitelDane
    Public Property PlatitelDane As eDphPlatitelDane
        Get
            Return _platitelDane
        End Get
        Set(value As eDphPlatitelDane)
            SetPropertyValue(NameOf(PlatitelDane), _platitelDane, value)
        End Set
    End Property
    Private _NeuplatnitNO As Boolean
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "NeuplatnitNO", "Neuplatniť NO z predchádzajúceho mesiaca")>
    Public Property NeuplatnitNO As Boolean
        Get
            Return _NeuplatnitNO
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(NeuplatnitNO), _NeuplatnitNO, value)
        End Set
    End Property

    ''' <summary>
    ''' Rows of the report through the DphVykaz-Riadky association; VytvorAktualizujSaldo looks here
    ''' for the row whose definition is 037.
    ''' </summary>
    <Aggregated, DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "Riadky", "Riadky")>
    <Association("DphVykaz-Riadky", GetType(tDphVykazRiadok))>
    Public ReadOnly Property Riadky As XPCollectionSun
        Get
            Return GetCollection(NameOf(Riadky))
        End Get
    End Property
    Private _saldo As tSaldo
    Public Property Saldo As tSaldo
        Get
            Return _saldo
        End Get
        Set(value As tSaldo)
            SetPropertyValue(NameOf(Saldo), _saldo, value)
        End Set
    End Property

    ''' <summary>
    ''' The prescription item belonging to Saldo; VytvorAktualizujSaldo creates it with type Predpis
    ''' and copies date, document number and source onto it.
    ''' </summary>
    Private _Predpis As tSaldoPol
    Public Property Predpis As tSaldoPol
        Get
            Return _Predpis
        End Get
        Set(value As tSaldoPol)
            SetPropertyValue(NameOf(Predpis), _Predpis, value)
        End Set
    End Property
    Private _organizacia As tOrganizacia
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "Organizacia", "Organizacia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(NameOf(Organizacia), _organizacia, value)
        End Set
    End Property

    Private _ucetDP As tUcetAnalytika
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "UcetDP", "UcetDP")>
    Public Property UcetDP As tUcetAnalytika
        Get
            Return _ucetDP
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetDP), _ucetDP, value)
        End Set
    End Property

    Private _ucetNO As tUcetAnalytika
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "UcetNO", "UcetNO")>
    Public Property UcetNO As tUcetAnalytika
        Get
            Return _ucetNO
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetNO), _ucetNO, value)
        End Set
    End Property

    Private _HSdp As tHS
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "HSdp", "HSdp")>
    Public Property HSdp As tHS
        Get
            Return _HSdp
        End Get
        Set(value As tHS)
            SetPropertyValue(NameOf(HSdp), _HSdp, value)
        End Set
    End Property

    Private _HSno As tHS
    <DXDisplayNameAttribute(GetType(tDphVykaz), "EcoSunDataRes", "HSno", "HSno")>
    Public Property HSno As tHS
        Get
            Return _HSno
        End Get
        Set(value As tHS)
            SetPropertyValue(NameOf(HSno), _HSno, value)
        End Set
    End Property

    ''' <summary>
    ''' Caches a failed lookup so the queries in PredchVykaz run at most once per instance; once
    ''' True, PredchVykaz returns Nothing for the rest of this object's life.
    ''' </summary>
    Private NeexistujePredchVykaz As Boolean = False
    Private _PredchVykaz As tDphVykaz
    Public ReadOnly Property PredchVykaz As tDphVykaz
        Get
            If NeexistujePredchVykaz = True Then Return Nothing

            If _PredchVykaz Is Nothing Then
                ' The predecessor is the report whose DatumDo is the day before this DatumOd and
                ' which is not itself supplementary (empty OidZdrojaDodatocnehoDP); the hit is
                ' then passed through DataSpolfunEcoSun.DajDodatocneDP and that result is what
                ' gets cached.
                Dim najdeny As tDphVykaz = (From vykaz In Uow.Query(Of tDphVykaz)() Where vykaz.DatumDo.Date = DatumOd.AddDays(-1).Date And vykaz.OidZdrojaDodatocnehoDP = System.Guid.Empty Select vykaz).FirstOrDefault
                _PredchVykaz = DataSpolfunEcoSun.DajDodatocneDP(najdeny)
                If _PredchVykaz Is Nothing Then
                    ' When nothing matches in the current unit of work, the same query is repeated
                    ' in the previous accounting year's unit of work, covering a period whose
                    ' predecessor ends in the prior year.
                    Dim uowMinRok As UnitOfWorkSun = DajUowMinRok()
                    If uowMinRok IsNot Nothing Then
                        najdeny = (From vykaz In uowMinRok.Query(Of tDphVykaz)() Where vykaz.DatumDo.Date = DatumOd.AddDays(-1).Date And vykaz.OidZdrojaDodatocnehoDP = System.Guid.Empty Select vykaz).FirstOrDefault
                        _PredchVykaz = DataSpolfunEcoSun.DajDodatocneDP(najdeny)
                    End If
                End If
                If _PredchVykaz Is Nothing Then NeexistujePredchVykaz = True
            End If
            Return _PredchVykaz
        End Get
    End Property
    ''' <summary>
    ''' Finds the tUctovnyRok whose Nazov equals the application's current year, takes its Predosly
    ''' and opens that year through DatoveFunkcieEcosun.DajUowRoka; returns Nothing when the current
    ''' year record or its predecessor is missing.
    ''' </summary>
    Private Function DajUowMinRok() As UnitOfWorkSun
        Dim pred As tUctovnyRok
        Dim RK As String
        pred = (From r In Uow.Query(Of tUctovnyRok)() Where r.Nazov = Uow.AplikaciaData.ROT.AppRok.Rok Select r).FirstOrDefault

        If pred IsNot Nothing Then
            If pred.Predosly IsNot Nothing Then
                RK = pred.Predosly.Nazov
                Return DatoveFunkcieEcosun.DajUowRoka(RK, Uow, False, "1")
            End If
        Else
            Return Nothing
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Indexed Oid of the report this one supplements; Guid.Empty marks an ordinary report, which
    ''' is also what the PredchVykaz queries filter on.
    ''' </summary>
    Private _OidZdrojaDodatocnehoDP As Guid
    <Indexed>
    Public Property OidZdrojaDodatocnehoDP As Guid
        Get
            Return _OidZdrojaDodatocnehoDP
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(OidZdrojaDodatocnehoDP), _OidZdrojaDodatocnehoDP, value)
        End Set
    End Property

    Private _ZdrojDodatocnehoDP As tDphVykaz

    Public ReadOnly Property ZdrojDodatocnehoDP As tDphVykaz
        Get
            ' An ordinary report has no source, so no lookup is made.
            If OidZdrojaDodatocnehoDP = Guid.Empty Then Return Nothing

            If _ZdrojDodatocnehoDP Is Nothing Then
                ' Loaded by key once and cached; a later change of OidZdrojaDodatocnehoDP does not
                ' refresh the cached object.
                _ZdrojDodatocnehoDP = Uow.GetObjectByKey(Of tDphVykaz)(OidZdrojaDodatocnehoDP)
            End If
            Return _ZdrojDodatocnehoDP
        End Get
    End Property

    Private _dodatocneDP As tDphVykaz
    Public ReadOnly Property DodatocneDP As tDphVykaz
        Get
            ' Looks up a report whose OidZdrojaDodatocnehoDP points at this one; a found report is
            ' cached, while a Nothing result is looked up again on the next access.
            If _dodatocneDP Is Nothing Then _dodatocneDP = Uow.FindObject(Of tDphVykaz)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(OidZdrojaDodatocnehoDP)), Me))
            Return _dodatocneDP
        End Get
    End Property
    ''' <summary>
    ''' New reports start as monthly and flagged as needing recalculation.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        TypObdobia = eDphPlatca.Mesačný
        PotrebnyPrepocet = True
    End Sub

    ''' <summary>
    ''' Every assignment below goes through SetPropertyValue, so it fires OnChanged again for that
    ''' property unless the value is unchanged; AplikacnaLogikaVypnuta turns the whole
    ''' synchronisation off, as VytvorDodatocneDP relies on.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If AplikacnaLogikaVypnuta Then Return

        If propertyName = NameOf(TypObdobia) Then
            ' Rederives Rok, DatumDo, Mesiac and Kvartal from the current DatumOd for the newly
            ' chosen period type.
            MesiacKvartal()
            EndEdit()
        End If
        If propertyName = NameOf(Kvartal) Then
            If Kvartal > 0 Then
                Mesiac = 0
                ' Setting TypObdobia here runs MesiacKvartal through the branch above when the
                ' type actually changes, which derives Kvartal from the current DatumOd; the lines
                ' below read Kvartal as it stands after that.
                TypObdobia = eDphPlatca.Kvartálny
                If Rok = 0 Then Rok = Now.Year
                ' And evaluates both sides; oldValue and newValue are the values from this call,
                ' while the dates below use the current property.
                If CInt(oldValue) <> CInt(newValue) And CInt(newValue) > 0 Then
                    If Kvartal < 5 Then
                        ' The quarter's first month is Kvartal*3-2, so quarter 3 starts in month
                        ' 7, and DatumDo is three months later minus one day, the last day of
                        ' month 9.
                        DatumOd = New Date(Rok, Kvartal * 3 - 2, 1)
                        DatumDo = DatumOd.AddMonths(3).AddDays(-1)
                    End If
                    Popis = "Kvartál " & Kvartal.ToString & "/" & Rok.ToString
                End If
            End If
            EndEdit()
        End If
        If propertyName = NameOf(Mesiac) Then
            If Mesiac > 0 Then
                Kvartal = 0
                TypObdobia = eDphPlatca.Mesačný
                If Rok = 0 Then Rok = Now.Year
                If CInt(oldValue) <> CInt(newValue) And CInt(newValue) > 0 Then
                    ' For months 1 to 11 the end is the first of the next month minus one day;
                    ' month 2 therefore ends on the 28th or 29th depending on the year.
                    If CInt(newValue) < 12 Then
                        DatumOd = New Date(Rok, CInt(newValue), 1)
                        DatumDo = New Date(Rok, CInt(newValue) + 1, 1).AddDays(-1)
                    ElseIf CInt(newValue) = 12 Then
                        ' Month 12 is handled separately because New Date(Rok, 13, 1) would throw;
                        ' values above 12 match neither branch and leave the dates unchanged.
                        DatumOd = New Date(Rok, 12, 1)
                        DatumDo = New Date(Rok, 12, 31)
                    End If
                    ' The month is padded to two digits, so month 3 gives "Mesiac 03/" followed by
                    ' Rok.
                    Popis = "Mesiac " & Mesiac.ToString("D2") & "/" & Rok.ToString
                End If
            End If
            EndEdit()
        End If
        If propertyName = NameOf(DatumOd) Then
            If IsDBNull(DatumOd) Then DatumOd = New Date(Now.Year, Now.Month, 1)
            EndEdit()
        End If
        If propertyName = NameOf(DatumDo) Then
            If IsDBNull(DatumDo) Then
            End If
            EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Derives the rest of the period from DatumOd, which is expected to be the first day of a
    ''' month; a later day shifts DatumDo by the same amount.
    ''' </summary>
    Public Sub MesiacKvartal()
        Rok = DatumOd.Year
        If TypObdobia = eDphPlatca.Mesačný Then
            ' Monthly period: DatumDo is one month after DatumOd minus one day.
            DatumDo = DatumOd.AddMonths(1).AddDays(-1)
            Mesiac = DatumOd.Month
            Kvartal = 0
        Else
            Mesiac = 0
            ' A quarter ends after month 3, 6, 9 or 12, so a start in the quarter's first, second
            ' or third month adds 3, 2 or 1 months; a start in month 5 gives the last day of month
            ' 6.
            If DatumOd.Month = 1 Or DatumOd.Month = 4 Or DatumOd.Month = 7 Or DatumOd.Month = 10 Then
                ' kvartál sa začína 
                DatumDo = DatumOd.AddMonths(3).AddDays(-1)
            ElseIf DatumOd.Month = 2 Or DatumOd.Month = 5 Or DatumOd.Month = 8 Or DatumOd.Month = 11 Then
                DatumDo = DatumOd.AddMonths(2).AddDays(-1)
            ElseIf DatumOd.Month = 3 Or DatumOd.Month = 6 Or DatumOd.Month = 9 Or DatumOd.Month = 12 Then
                DatumDo = DatumOd.AddMonths(1).AddDays(-1)
            End If
            ' Kvartal is chosen from the start month or the end month, so the month 5 start above
            ' gets Kvartal 2 from DatumDo in month 6.
            If DatumOd.Month = 1 Or DatumDo.Month = 3 Then
                Kvartal = 1
            ElseIf DatumOd.Month = 4 Or DatumDo.Month = 6 Then
                Kvartal = 2
            ElseIf DatumOd.Month = 7 Or DatumDo.Month = 9 Then
                Kvartal = 3
            ElseIf DatumOd.Month = 10 Or DatumDo.Month = 12 Then
                Kvartal = 4
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the member through XPObjectObneDor.ClearMemberValue and turns off
    ''' KontrolovatReferencie on the late-bound object before the base implementation runs.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As Metadata.XPMemberInfo) As Object
        XPObjectObneDor.ClearMemberValue(theObject, member)
        theObject.KontrolovatReferencie = False
        Return MyBase.ClearReferences(theObject, member)
    End Function

    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()
        If AplikacnaLogikaVypnuta Then Return

        ' Compares the stored value with the current one; GetOldValue defaults to Nothing, which
        ' converts to False, so a report saved as closed on its first save counts as being closed
        ' now.
        Dim UzavretyVykazOld As Boolean = GetOldValue("Uzavrety", Nothing)
        ' Closing builds the snapshot; reopening deletes every snapshot row belonging to this
        ' report.
        If Not UzavretyVykazOld And Uzavrety Then
            ' oznac vsetky a vytvor neuzatvorene
            VytvorAktualizujUzavretePolozky()
            PrebiehaUzavretie = True
        ElseIf UzavretyVykazOld And Not Uzavrety Then
            ' vymaz uzatvorene polozky
            Uow.Delete(Of tDphUzavretyVykaz)(CriteriaOperator.Parse("Vykaz.Oid=?", Oid))
        End If

        If VykazKV IsNot Nothing Then
            ' Only these three states are mapped; any other StavDP leaves VykazKV.StavDP as it
            ' was.
            Select Case StavDP
                Case eDphVykazStav.Riadne
                    VykazKV.StavDP = eKontrolnyVykazStav.Riadny
                Case eDphVykazStav.Opravné
                    VykazKV.StavDP = eKontrolnyVykazStav.Opravný
                Case eDphVykazStav.Dodatočné
                    VykazKV.StavDP = eKontrolnyVykazStav.Dodatočný
            End Select
            VykazKV.Uzavrety = Uzavrety
        End If
    End Sub

    ''' <summary>
    ''' Marks all existing snapshot rows of this report ToDelete, then for every tDph linked to the
    ''' report finds the row by DphPolozkaOid or creates one, copies the item's properties and
    ''' unmarks it; rows whose item is no longer linked stay marked for OnSaved.
    ''' </summary>
    Private Sub VytvorAktualizujUzavretePolozky()
        ' vymaz vsetky
        Uow.BatchUpdate(Of tDphUzavretyVykaz)(Function() New tDphUzavretyVykaz(Uow) With {.ToDelete = True}, CriteriaOperator.Parse("Vykaz.Oid=?", Oid), False)

        Dim coll As New XPCollection(Of tDph)(Uow, CriteriaOperator.Parse("Vykaz.Oid=?", Oid))
        Dim LP As tDphUzavretyVykaz = Nothing
        For Each dph In coll
            ' The lookup matches on DphPolozkaOid alone, not on the report.
            LP = Uow.FindObject(Of tDphUzavretyVykaz)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphUzavretyVykaz.DphPolozkaOid)), dph.Oid))
            If LP Is Nothing Then
                LP = New tDphUzavretyVykaz(Uow)
                LP.DphPolozkaOid = dph.Oid
            End If
            LP.ImportPropertyFrom(dph, False)
            LP.ToDelete = False
        Next

    End Sub

    ''' <summary>
    ''' The delete criterion is ToDelete = True only, so it removes marked rows of any report, not
    ''' just this one.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        If PrebiehaUzavretie Then
            ' vymaz vsetky oznacene na vymazanie
            Uow.Delete(Of tDphUzavretyVykaz)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphUzavretyVykaz.ToDelete)), True))
        End If
    End Sub

    ''' <summary>
    ''' Creates a supplementary report for the same period, definitions, accounts and organisation;
    ''' totals, rows, Saldo, VykazKV and Uzavrety are not copied, and application logic is off so
    ''' OnChanged does not rewrite the copied dates and Popis.
    ''' </summary>
    Public Sub VytvorDodatocneDP()

        Dim nove As New tDphVykaz(Uow)
        nove.AplikacnaLogikaVypnuta = True
        nove.Definicia = Me.Definicia
        nove.DefiniciaKV = Me.DefiniciaKV
        nove.DatumOd = DatumOd
        nove.DatumDo = DatumDo
        nove.Mesiac = Mesiac
        nove.Kvartal = Kvartal
        nove.Rok = Rok
        nove.StavDP = eDphVykazStav.Dodatočné
        nove.TypObdobia = TypObdobia
        nove.PlatitelDane = PlatitelDane

        ' This link is what makes ZdrojDodatocnehoDP and DodatocneDP resolve between the two
        ' reports.
        nove.OidZdrojaDodatocnehoDP = Oid
        nove.Popis = Popis & " dodatočné"
        nove.Organizacia = Organizacia
        nove.UcetDP = UcetDP
        nove.UcetNO = UcetNO
        nove.HSdp = HSdp
        nove.HSno = HSno

        ' The new report is committed before the tDph items are detached from this one.
        Uow.CommitChanges()
        VynulujVykazNaDphPolozkach()
    End Sub

    Public Sub VynulujVykazNaDphPolozkach()
        ' Clears the report link and the three detail links on every tDph item whose Vykaz is this
        ' report, so those items are no longer tied to it.
        Uow.BatchUpdate(Of tDph)(Function() New tDph(Uow) With {.Vykaz = Nothing, .VykazDetailDPH = Nothing, .VykazDetailZaklad = Nothing, .KontrolnyVykazDetail = Nothing}, CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tDph.Vykaz)), Me), False)
    End Sub

    ''' <summary>
    ''' Creates Saldo and Predpis on first use, then rewrites all of their fields on every call.
    ''' </summary>
    Public Sub VytvorAktualizujSaldo()
        If Saldo Is Nothing Then Saldo = New tSaldo(Uow)
        If Predpis Is Nothing Then
            Predpis = New tSaldoPol(Uow)
            Predpis.Saldo = Saldo
            Predpis.Typ = eSaldoPolTyp.Predpis
        End If

        Dim dour As tDanovyUrad = Uow.VlastnaOrganizacia.DanovyUrad
        Saldo.OidZdroj = Oid
        Saldo.Tabulka = Me.GetType.ToString
        Saldo.RokZdroja = AplikaciaDataEcoSun.ROT.AppRok.Rok
        Saldo.Organizacia = dour
        Saldo.Datum = DatumDo
        ' The due date is 26 days after the period end.
        Saldo.DatumSplatnosti = DatumDo.AddDays(26)
        If Me.Mesiac <> 0 Then
            ' Monthly reports use "1100", the two-digit month and Rok, so month 3 gives "110003"
            ' followed by the year; quarterly reports use "11004", the quarter digit and Rok, so
            ' quarter 2 gives "110042" followed by the year.
            Saldo.VarSymbol = String.Format("1100{0:D2}{1}", Mesiac, Rok)
        Else
            Saldo.VarSymbol = String.Format("11004{0}{1}", Kvartal, Rok)
        End If
        ' The document number is the variable symbol read as a number, so the symbol must contain
        ' digits only.
        Saldo.CisloDokladu = CLng(Saldo.VarSymbol)
        Saldo.Dobropis = False
        Saldo.BankovyUcet = dour?.UcetDPH
        Saldo.VlastnyBU = Uow.VlastnaOrganizacia.HlavnyUcet
        Saldo.Zodpovedny = AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow)
        ' This replaces the tax office assigned above; the tax office is still the source of
        ' BankovyUcet.
        Saldo.Organizacia = Organizacia

        If StavDP = eDphVykazStav.Dodatočné Then
            ' A supplementary report takes its amount from the row with definition 037, which must
            ' exist because its Suma is read without a check; the absolute value is prescribed and
            ' the sign chooses liability or receivable.
            Dim vypDP As tDphVykazRiadok = (New XPCollection(Of tDphVykazRiadok)(Riadky)).FirstOrDefault(Function(x) x.Definicia.Riadok = "037")
            Saldo.Predpis = Math.Abs(vypDP.Suma)
            Predpis.Predpis = Math.Abs(vypDP.Suma)
            If vypDP.Suma > 0 Then
                Saldo.Typ = eTypNorritec.Záväzky
                Saldo.Agenda = eSaldoAgenda.InéZaväzky
            Else
                Saldo.Typ = eTypNorritec.Pohľadávky
                Saldo.Agenda = eSaldoAgenda.InéPohľadávky
            End If
            ' A zero NadmernyOdpocet selects the DP centre and account, otherwise the NO pair is
            ' used.
            If NadmernyOdpocet = 0 Then
                Saldo.HS = HSdp
                Saldo.Ucet = UcetDP
            Else
                Saldo.HS = HSno
                Saldo.Ucet = UcetNO
            End If
        Else
            If NadmernyOdpocet = 0 Then
                ' A negative DanovaPovinnost is prescribed as 0 rather than as a receivable.
                Saldo.Predpis = If(DanovaPovinnost > 0, DanovaPovinnost, 0)
                Predpis.Predpis = If(DanovaPovinnost > 0, DanovaPovinnost, 0)
                Saldo.Typ = eTypNorritec.Záväzky
                Saldo.Agenda = eSaldoAgenda.InéZaväzky
                Saldo.HS = HSdp
                Saldo.Ucet = UcetDP
            Else
                ' An excess deduction is prescribed as a receivable of NadmernyOdpocet, whatever
                ' DanovaPovinnost holds.
                Saldo.Predpis = NadmernyOdpocet
                Predpis.Predpis = NadmernyOdpocet
                Saldo.Typ = eTypNorritec.Pohľadávky
                Saldo.Agenda = eSaldoAgenda.InéPohľadávky
                Saldo.HS = HSno
                Saldo.Ucet = UcetNO
            End If
        End If

        ' The prescription repeats the saldo's date and document number and points back to this
        ' report and year.
        Predpis.Datum = Saldo.Datum
        Predpis.CisloDokladu = Saldo.CisloDokladu
        Predpis.OidZdroj = Oid
        Predpis.Tabulka = Me.GetType.ToString
        Predpis.RokZdroja = AplikaciaDataEcoSun.ROT.AppRok.Rok
    End Sub
    ''' <summary>
    ''' Gives Rok*100 plus the month or, with Mesiac 0, plus the quarter, so month 3 and quarter 3
    ''' of the same year produce the same number; VytvorAktualizujSaldo takes its document number
    ''' from the variable symbol instead.
    ''' </summary>
    Private Function CisloDokladu() As Long
        Dim CD As Long = 0
        If Mesiac <> 0 Then
            CD = Rok * 100 + Mesiac
        Else
            CD = Rok * 100 + Kvartal
        End If
        Return CD
    End Function

End Class
