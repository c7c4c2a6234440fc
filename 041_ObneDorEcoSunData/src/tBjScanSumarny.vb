' Stores and builds a production scan summary: one persisted record per working day, shift,
' workstation and product, holding good-piece, defective-piece and loss-time figures. Each figure
' is kept twice, once as counted from scans and once as a total that can be corrected by hand, and
' the difference is exposed as a correction alias. GenerujDataPrePracoviskoZaDen recounts a day's
' scans per shift and product and writes both columns, leaving a hand-corrected total untouched.
' Derived values such as DefectRate and Efficiency are computed from the totals against a fixed
' 480-minute shift. The Box members hold extra state for rows tied to a production plan,
' distinguished by a non-zero BoxPocetKusov.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Sumár skenovania výroby", "Sumáre skenovania výroby")>
Public Class tBjScanSumarny
    Inherits XpoEcoSun

    Private _Datum As Date
    Private _Smena As eTypZmeny
    Private _Pracovisko As tBjPracovisko
    Private _ProduktOid As Guid
    ''' <summary>
    ''' Good, NG and LossTime receive the values counted from scans on every regeneration, while the
    ''' matching Celkom fields hold totals that keep a manual correction.
    ''' </summary>
    Private _Good As Integer
    Private _GoodCelkom As Integer
    Private _NG As Integer
    Private _NGCelkom As Integer
    Private _LossTime As Integer
    Private _LossTimeCelkom As Integer
    Private _BoxSkryty As Boolean
    Private _BoxPocetKusov As Integer
    ''' <summary>
    ''' Guid.Empty here means the summary is not tied to any production plan.
    ''' </summary>
    Private _BoxPlanOid As Guid

    Sub New(pSession As UnitOfWorkEcoSun)
        MyBase.New(pSession)
        ' Every new instance starts visible; BoxZobrazit is not persisted, so an object loaded
        ' from the database gets the same default.
        BoxZobrazit = True
    End Sub

    <Indexed>
    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("Datum", _Datum, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "Smena", "Smena")>
    Public Property Smena As eTypZmeny
        Get
            Return _Smena
        End Get
        Set(value As eTypZmeny)
            SetPropertyValue(Of eTypZmeny)("Smena", _Smena, value)
        End Set
    End Property

    ''' <summary>
    ''' Evaluated from Datum by the database alias, so it can be filtered and grouped in queries;
    ''' Produkt compares it with the application's current year.
    ''' </summary>
    <PersistentAlias("GetYear(Datum)")>
    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "Rok", "Rok")>
    Public ReadOnly Property Rok As Integer
        Get
            Return EvaluateAlias("Rok")
        End Get
    End Property

    <Indexed>
    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "Pracovisko", "Pracovisko")>
    Public Property Pracovisko As tBjPracovisko
        Get
            Return _Pracovisko
        End Get
        Set(value As tBjPracovisko)
            SetPropertyValue(Of tBjPracovisko)("Pracovisko", _Pracovisko, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "ProduktOid", "Produkt Oid")>
    Public Property ProduktOid As Guid
        Get
            Return _ProduktOid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("ProduktOid", _ProduktOid, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "Produkt", "Produkt")>
    Public ReadOnly Property Produkt As tKarta
        Get
            ' Products of the current application year are found in this record's own unit of
            ' work; for any other year a separate unit of work for that year is opened, searched
            ' by ProduktOid and disposed when the getter leaves.
            If Rok.ToString() = Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok Then
                Return Uow.FindObjectByOid(Of tKarta)(ProduktOid)
            Else
                Using UowRok As UnitOfWorkEcoSun = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, Rok, eAplikaciaTyp.EcoSun, "1")
                    Return UowRok.FindObjectByOid(Of tKarta)(ProduktOid)
                End Using
            End If
        End Get
    End Property

    ''' <summary>
    ''' Resolved through the workstation's machine name, so it is empty or null when the workstation
    ''' or its machine is missing.
    ''' </summary>
    <PersistentAlias("Pracovisko.Stroj.Nazov")>
    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "Mch", "MCH")>
    Public ReadOnly Property Mch As String
        Get
            Return EvaluateAlias("Mch")
        End Get
    End Property

    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "Model", "Model")>
    Public ReadOnly Property Model As String
        Get
            ' Returns an empty string rather than null when the product, its catalog entry or the
            ' name is missing.
            If String.IsNullOrEmpty(Produkt?.Katalog?.Nazov) Then
                Return String.Empty
            Else
                Return Produkt.Katalog.Nazov
            End If
        End Get
    End Property

    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "Code", "Code")>
    Public ReadOnly Property Code As String
        Get
            If String.IsNullOrEmpty(Produkt?.Katalog?.Cislo) Then
                Return String.Empty
            Else
                Return Produkt.Katalog.Cislo
            End If
        End Get
    End Property

    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "Good", "Dobré")>
    Public Property Good As Integer
        Get
            Return _Good
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Good", _Good, value)
        End Set
    End Property

    ''' <summary>
    ''' Korekcny stlpec(privedie stav z 3 stlpcov do 2 so zledovanim korekcie)
    ''' </summary>
    <PersistentAlias("GoodCelkom - Good")>
    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "GoodKorekcia", "Dobré, korekcia")>
    Public ReadOnly Property GoodKorekcia As Integer
        Get
            ' Database-side difference between the total and the scanned value, e.g. GoodCelkom 12
            ' and Good 10 give a correction of 2.
            Return EvaluateAlias("GoodKorekcia")
        End Get
    End Property

    Public ReadOnly Property GoodKorekciaZadana As Boolean
        Get
            ' A record for which NovyZaznam is set never counts as corrected, so the generator
            ' fills its totals from scans.
            Return Not NovyZaznam AndAlso GoodKorekcia <> 0
        End Get
    End Property

    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "GoodCelkom", "Dobré, celkom")>
    Public Property GoodCelkom As Integer
        Get
            Return _GoodCelkom
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("GoodCelkom", _GoodCelkom, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "NG", "Chybné")>
    Public Property NG As Integer
        Get
            Return _NG
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("NG", _NG, value)
        End Set
    End Property

    ''' <summary>
    ''' Korekcny stlpec(privedie stav z 3 stlpcov do 2 so zledovanim korekcie)
    ''' </summary>
    <PersistentAlias("NGCelkom - NG")>
    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "NGKorekcia", "Chybné, korekcia")>
    Public ReadOnly Property NGKorekcia As Integer
        Get
            Return EvaluateAlias("NGKorekcia")
        End Get
    End Property

    Public ReadOnly Property NGKorekciaZadana As Boolean
        Get
            Return Not NovyZaznam AndAlso NGKorekcia <> 0
        End Get
    End Property

    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "NGCelkom", "Chybné, celkom")>
    Public Property NGCelkom As Integer
        Get
            Return _NGCelkom
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("NGCelkom", _NGCelkom, value)
        End Set
    End Property

    <NonPersistent>
    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "DefectRate", "DefectRate")>
    Public ReadOnly Property DefectRate As Decimal
        Get
            ' Guards against dividing by zero when the day has no good and no defective pieces.
            If (GoodCelkom + NGCelkom) = 0 Then
                Return 0
            End If
            ' Worked example: NGCelkom 5 and GoodCelkom 95 give 5 / 100 = 0.05.
            Return NGCelkom / (GoodCelkom + NGCelkom)
        End Get
    End Property

    <NonPersistent>
    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "Uptime", "Uptime")>
    Public ReadOnly Property Uptime As Integer
        Get
            ' Fixed shift length in minutes (8 hours), used as the denominator for Efficiency and
            ' returned by BoxUptime.
            Return 60 * 8
        End Get
    End Property

    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "LossTime", "LossTime")>
    Public Property LossTime As Integer
        Get
            Return _LossTime
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("LossTime", _LossTime, value)
        End Set
    End Property

    ''' <summary>
    ''' Korekcny stlpec(privedie stav z 3 stlpcov do 2 so zledovanim korekcie)
    ''' </summary>
    <PersistentAlias("LossTimeCelkom - LossTime")>
    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "LossTimeKorekcia", "LossTime, korekcia")>
    Public ReadOnly Property LossTimeKorekcia As Integer
        Get
            Return EvaluateAlias("LossTimeKorekcia")
        End Get
    End Property

    Public ReadOnly Property LossTimeKorekciaZadana As Boolean
        Get
            Return Not NovyZaznam AndAlso LossTimeKorekcia <> 0
        End Get
    End Property

    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "LossTimeCelkom", "LossTime, celkom")>
    Public Property LossTimeCelkom As Integer
        Get
            Return _LossTimeCelkom
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("LossTimeCelkom", _LossTimeCelkom, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBjScanSumarny), "EcoSunDataRes", "Efficiency", "Efficiency")>
    Public ReadOnly Property Efficiency As Decimal
        Get
            ' Share of the 480-minute shift not lost, e.g. LossTimeCelkom 48 gives 1 - 48/480 =
            ' 0.9; a loss time above 480 gives a negative value.
            Return 1 - (LossTimeCelkom / Uptime)
        End Get
    End Property

    Public Shared Sub GenerujDataPrePracoviskoZaDen(pPracovisko As tBjPracovisko, pDatum As Date)
        ' When this setting is on, summaries are built by BjKrabiceSkenovanie instead and none of
        ' the counting below runs.
        If TorteVanVypocet.Zapnuty(pPracovisko.AplikaciaDataEcoSun) Then
            BjKrabiceSkenovanie.GenerujSumare(pPracovisko, pDatum)
            Exit Sub
        End If
        Dim lDatum As Date = pDatum.Date
        ' Times are dropped from the date so the summary lookup below compares whole days.
        Dim lScany As List(Of tBjScan) = tBjScan.VratSkenyZaPracovnyDenPracovisko(lDatum, pPracovisko)
        Dim lStavy As New Dictionary(Of (eTypZmeny, tKarta), clsStav)
        For lCyklus As Integer = 0 To lScany.Count - 1
            Dim lScan = lScany(lCyklus)

            ' Links each scan to the one before it in the returned list, regardless of shift or
            ' product; the first scan gets Nothing.
            lScan.Predchadzajuci = If(lCyklus > 0, lScany(lCyklus - 1), Nothing)

            ' Groups scans by shift and product, creating an empty counter the first time a pair
            ' is seen.
            If Not lStavy.ContainsKey((lScan.Smena, lScan.Produkt)) Then lStavy.Add((lScan.Smena, lScan.Produkt), New clsStav)
            Select Case lScan.Typ
                Case tBjScan.eTypScan.Dobry
                    lStavy((lScan.Smena, lScan.Produkt)).Dobre += 1
                Case tBjScan.eTypScan.Chybny
                    lStavy((lScan.Smena, lScan.Produkt)).Zle += 1
            End Select
            ' Loss minutes are added for every scan, good or defective, within its group.
            lStavy((lScan.Smena, lScan.Produkt)).Prestoj += lScan.PrestojMin
        Next

        For Each iStav In lStavy
            ' Only rows with BoxPocetKusov 0 are reused, so plan-related box rows are never
            ' overwritten by this recount.
            Dim lSkenSumarny As tBjScanSumarny = (From s As tBjScanSumarny In New XPQuery(Of tBjScanSumarny)(pPracovisko.Uow)
                                                  Where s.Datum.Date = lDatum AndAlso s.Smena = iStav.Key.Item1 AndAlso s.Pracovisko.Oid = pPracovisko.Oid AndAlso s.ProduktOid = iStav.Key.Item2.Oid AndAlso s.BoxPocetKusov = 0).FirstOrDefault
            If lSkenSumarny Is Nothing Then
                lSkenSumarny = New tBjScanSumarny(pPracovisko.Uow)
                lSkenSumarny.Datum = lDatum
                lSkenSumarny.Smena = iStav.Key.Item1
                lSkenSumarny.Pracovisko = pPracovisko
                lSkenSumarny.ProduktOid = iStav.Key.Item2.Oid
            End If
            ' Totals are checked before Good, NG and LossTime change, because each correction is
            ' computed against the previously stored scanned value; a corrected total is kept as
            ' entered.
            If Not lSkenSumarny.GoodKorekciaZadana Then
                lSkenSumarny.GoodCelkom = iStav.Value.Dobre
            End If
            If Not lSkenSumarny.NGKorekciaZadana Then
                lSkenSumarny.NGCelkom = iStav.Value.Zle
            End If
            If Not lSkenSumarny.LossTimeKorekciaZadana Then
                lSkenSumarny.LossTimeCelkom = iStav.Value.Prestoj
            End If
            ' Scanned values are always refreshed, so for a corrected record the correction alias
            ' becomes the kept total minus the new count, e.g. total 12 with a new count of 11
            ' gives 1.
            lSkenSumarny.Good = iStav.Value.Dobre
            lSkenSumarny.NG = iStav.Value.Zle
            ' The decimal sum of loss minutes is converted to Integer on assignment, rounding to
            ' the nearest whole number with ties going to the even one.
            lSkenSumarny.LossTime = iStav.Value.Prestoj
        Next

        ' All created and changed summaries of the day are committed together through the
        ' workstation's unit of work.
        pPracovisko.Uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Per shift-and-product counter used only while a day's scans are being summed.
    ''' </summary>
    Private Class clsStav
        Public Dobre As Integer
        Public Zle As Integer
        Public Prestoj As Decimal
    End Class

    Public Overrides Function ToString() As String
        Return $"Dátum: {Datum:G}, Smena: {Smena}, Dobré: {GoodCelkom}, Chybné: {NGCelkom}, DefectRate: {DefectRate:n2}%"
    End Function

    Public Overrides ReadOnly Property LogString As String
        Get
            Return $"{Datum:G}"
        End Get
    End Property

    Public Property BoxSkryty As Boolean
        Get
            Return _BoxSkryty
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("BoxSkryty", _BoxSkryty, value)
        End Set
    End Property

    Public Property BoxPocetKusov As Integer
        Get
            Return _BoxPocetKusov
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("BoxPocetKusov", _BoxPocetKusov, value)
        End Set
    End Property

    ''' <summary>
    ''' Oid planu vyroby
    ''' </summary>
    Public Property BoxPlanOid As Guid
        Get
            Return _BoxPlanOid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("BoxPlanOid", _BoxPlanOid, value)
        End Set
    End Property

    ''' <summary>
    ''' Krabice plan vyroby
    ''' </summary>
    <NonPersistent>
    Public Property BoxPlan As tBjPlanVyroby
        Get
            ' Only the plan's Oid is persisted; the plan object is looked up on each read and
            ' Nothing stands for no plan.
            If BoxPlanOid = Guid.Empty Then Return Nothing
            Return Uow.FindObjectByOid(Of tBjPlanVyroby)(BoxPlanOid)
        End Get
        Set(value As tBjPlanVyroby)
            BoxPlanOid = If(value Is Nothing, Guid.Empty, value.Oid)
        End Set
    End Property
    <NonPersistent>
    Public Property BoxDobreKusy As Integer?
    <NonPersistent>
    Public Property BoxMaRozpis As Boolean
    <NonPersistent>
    Public Property BoxAktivny As Boolean
    <NonPersistent>
    Public Property BoxPocetNaZobrazenie As Integer?
    <NonPersistent>
    Public Property BoxZobrazit As Boolean
    <NonPersistent>
    Public ReadOnly Property BoxUptime As Integer?
        Get
            ' The integer is used as a condition, so any non-zero piece count returns Nothing and
            ' only a count of 0 returns the 480-minute uptime.
            If BoxPocetKusov Then
                Return Nothing
            End If
            Return Uptime
        End Get
    End Property
    ''' <summary>
    ''' Zotriedenie planu vyroby
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property BoxPoradie As Integer
        Get
            ' Sort key: rows without a piece count come first unless they have a breakdown, which
            ' places them last at Integer.MaxValue; other rows sort by their piece count.
            If BoxPocetKusov = 0 Then
                If BoxMaRozpis = True Then
                    Return Integer.MaxValue
                Else
                    Return 0
                End If
            Else
                Return BoxPocetKusov
            End If
        End Get
    End Property

    ''' <summary>
    ''' Summary shift choices, where 0 means the whole day and 1 to 3 are individual shifts; the
    ''' Description attributes supply the display text.
    ''' </summary>
    Public Enum eSmenaPreSumarny As Integer
        <Description("Celý deň")>
        CelyDen = 0
        <Description("Ranná")>
        Ranna = 1
        <Description("Poobedná")>
        Poobedna = 2
        <Description("Nočná")>
        Nocna = 3
    End Enum
End Class
