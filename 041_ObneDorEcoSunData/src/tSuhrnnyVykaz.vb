' Models a persisted summary report covering one month or one quarter of a year, holding its
' period, state flags, version and its owned tSuhrnnyVykazRiadok rows. OnChanged keeps the period
' fields consistent: choosing Mesiac or Kvartal zeroes the other, sets TypObdobia, fills Rok if it
' is zero, derives DatumOd and DatumDo, and writes Popis, while a change of TypObdobia reruns
' MesiacKvartal to rebuild Mesiac, Kvartal and DatumDo from DatumOd. These handlers assign further
' properties, so one edit can cascade through several OnChanged calls. VerziaSV picks the
' calculation object that Napocet returns, and PredchVykaz finds the tKontrolnyVykaz that ends the
' day before this period starts.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
<AplikaciaAttribute(eAplikaciaTyp.DataRoc),
    NazovTabulkyAttribute("Súhrnný výkaz", "Súhrnné výkazy")>
Public Class tSuhrnnyVykaz
    Inherits XpoEcoSunRocna


    <NonPersistent()>
    Public Shared EditForm As Type

    ''' <summary>
    ''' Each new instance registers a fresh tSuhrnnyVykazValidator through
    ''' ValidatorGlobal.PridajValidator and initializes its validation with what that call returns.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tSuhrnnyVykazValidator))
    End Sub

    Private _popis As String

    ''' <summary>
    ''' The Mesiac and Kvartal handlers overwrite this value, for example with "Kvartál 2/" followed
    ''' by Rok, so a hand-entered description is replaced whenever the period changes.
    ''' </summary>
    <DXDisplayName(GetType(tSuhrnnyVykaz), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("Popis", _popis, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tSuhrnnyVykaz), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Private _verziaSV As eVerziaSV
    ''' <summary>
    ''' Read only on the first access to Napocet, so changing it afterwards does not rebuild an
    ''' already created Napocet.
    ''' </summary>
    Public Property VerziaSV() As eVerziaSV
        Get
            Return _verziaSV
        End Get
        Set(ByVal Value As eVerziaSV)
            SetPropertyValue(Of eVerziaSV)("VerziaSV", _verziaSV, Value)
        End Set
    End Property

    ' mesiac a kvartal
    Private _Mesiac As Integer
    ''' <summary>
    ''' Once OnChanged has run, at most one of Mesiac and Kvartal is non-zero, unless
    ''' AplikacnaLogikaVypnuta is set: a positive Mesiac forces Kvartal to 0, and a positive Kvartal
    ''' forces Mesiac to 0.
    ''' </summary>
    Public Property Mesiac() As Integer
        Get
            Return _Mesiac
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("Mesiac", _Mesiac, Value)
        End Set
    End Property

    Private _Kvartal As Integer
    Public Property Kvartal() As Integer
        Get
            Return _Kvartal
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("Kvartal", _Kvartal, Value)
        End Set
    End Property

    Private _Rok As Integer
    ''' <summary>
    ''' Zero counts as unset: the Mesiac and Kvartal handlers fill it from the application year, or
    ''' from DajRokVykazu when that year is not calendar based.
    ''' </summary>
    Public Property Rok() As Integer
        Get
            Return _Rok
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("Rok", _Rok, Value)
        End Set
    End Property

    Private _datumOd As Date
    <DXDisplayName(GetType(tSuhrnnyVykaz), "EcoSunDataRes", "DatumOd", "DatumOd")>
    Public Property DatumOd() As Date
        Get
            Return _datumOd
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(Of Date)("DatumOd", _datumOd, Value)
        End Set
    End Property

    Private _datumDo As Date
    <DXDisplayName(GetType(tSuhrnnyVykaz), "EcoSunDataRes", "DatumDo", "DatumDo")>
    Public Property DatumDo() As Date
        Get
            Return _datumDo
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(Of Date)("DatumDo", _datumDo, Value)
        End Set
    End Property

    Private _CestaNaUlozenieDanPrehl As String
    <Size(255)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tSuhrnnyVykaz), "EcoSunDataRes", "CestaNaUlozenieDanPrehl", "Cesta na uloženie daňových prehľadov")>
    Public Property CestaNaUlozenieDanPrehl() As String
        Get
            Return _CestaNaUlozenieDanPrehl
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("CestaNaUlozenieDanPrehl", _CestaNaUlozenieDanPrehl, Value)
        End Set
    End Property

    Private _datumDodatocDP As Date
    <DXDisplayName(GetType(tSuhrnnyVykaz), "EcoSunDataRes", "DatumDodatocDP", "Dátum vyhlásenia")>
    Public Property DatumDodatocDP() As Date
        Get
            Return _datumDodatocDP
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(Of Date)("DatumDodatocDP", _datumDodatocDP, Value)
        End Set
    End Property

    Private _TypObdobia As eSuhrnnyPlatca
    ''' <summary>
    ''' Every newly constructed report starts as Mesačný via AfterConstruction; the Kvartal and
    ''' Mesiac handlers switch it to Kvartálny or Mesačný.
    ''' </summary>
    <DXDisplayName(GetType(tSuhrnnyVykaz), "EcoSunDataRes", "TypObdobia", "Typ obdobia")>
    Public Property TypObdobia As eSuhrnnyPlatca
        Get
            Return _TypObdobia
        End Get
        Set(ByVal Value As eSuhrnnyPlatca)
            SetPropertyValue(Of eSuhrnnyPlatca)("TypObdobia", _TypObdobia, Value)
        End Set
    End Property

    Private _PotrebnyPrepocet As Boolean
    <DXDisplayName(GetType(tSuhrnnyVykaz), "EcoSunDataRes", "PotrebnyPrepocet", "Potrebný prepočet")>
    Public Property PotrebnyPrepocet As Boolean
        Get
            Return _PotrebnyPrepocet
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("PotrebnyPrepocet", _PotrebnyPrepocet, Value)
        End Set
    End Property

    Private _Uzavrety As Boolean
    <DXDisplayName(GetType(tSuhrnnyVykaz), "EcoSunDataRes", "Uzavrety", "Uzavretý")>
    Public Property Uzavrety As Boolean
        Get
            Return _Uzavrety
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("Uzavrety", _Uzavrety, Value)
        End Set
    End Property

    Private _stavSV As eSuhrnnyVykazStav

    Public Property StavSV() As eSuhrnnyVykazStav
        Get
            Return _stavSV
        End Get
        Set(ByVal Value As eSuhrnnyVykazStav)
            SetPropertyValue(Of eSuhrnnyVykazStav)("StavSV", _stavSV, Value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes the rows part of the report, so deleting the report deletes its rows; the
    ''' name "SuhrnnyVykaz-Riadky" must match the one on tSuhrnnyVykazRiadok.Vykaz.
    ''' </summary>
    <Association("SuhrnnyVykaz-Riadky", GetType(tSuhrnnyVykazRiadok)), Aggregated, DXDisplayName(GetType(tSuhrnnyVykaz), "EcoSunDataRes", "RiadkySV", "RiadkySV")>
    Public ReadOnly Property Riadky() As XPCollectionSun
        Get
            Return CType(GetCollection("Riadky"), XPCollectionSun)
        End Get
    End Property
    ''' <summary>
    ''' Remembers a failed lookup, so PredchVykaz queries at most once per instance. Neither this
    ''' flag nor _PredchVykaz is reset when DatumOd changes, so the first answer stays for the
    ''' object's lifetime.
    ''' </summary>
    Private NeexistujePredchVykaz As Boolean = False
    Private _PredchVykaz As tKontrolnyVykaz
    Public ReadOnly Property PredchVykaz As tKontrolnyVykaz
        Get
            If NeexistujePredchVykaz Then
                Return Nothing
            End If
            If _PredchVykaz Is Nothing Then
                ' Looks for a tKontrolnyVykaz whose DatumDo equals the day before this DatumOd; a
                ' DatumOd of 1 April matches one ending on 31 March.
                _PredchVykaz = Uow.FindObject(Of tKontrolnyVykaz)(CriteriaOperator.Parse("DatumDo=?", DatumOd.AddDays(-1)))
                If _PredchVykaz Is Nothing Then
                    NeexistujePredchVykaz = True
                End If
            End If
            Return _PredchVykaz
        End Get
    End Property
    ''' <summary>
    ''' AfterConstruction runs only for newly created objects, not for loaded ones. If the monthly
    ''' default changes TypObdobia, OnChanged then runs MesiacKvartal.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        TypObdobia = eSuhrnnyPlatca.Mesačný
    End Sub
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        ' The base handler always runs first; all period logic below is skipped while
        ' AplikacnaLogikaVypnuta is true.
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If AplikacnaLogikaVypnuta Then
            Exit Sub
        End If

        If propertyName = "TypObdobia" Then
            MesiacKvartal()
            Me.EndEdit()
        End If

        If propertyName = "Kvartal" Then
            ' A zero or negative Kvartal only reaches EndEdit; a positive one clears Mesiac and
            ' switches the type to quarterly before the dates are set.
            If Kvartal > 0 Then
                Mesiac = 0
                TypObdobia = eSuhrnnyPlatca.Kvartálny
                If Rok = 0 Then
                    If AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
                        Rok = AplikaciaDataEcoSun.ROT.AppRok.Rok
                    Else
                        Rok = DajRokVykazu()
                    End If
                End If
                ' Dates are rebuilt only when the quarter number really changed. The values 1, 2
                ' and 3 map to January, April and July; any other positive value, including those
                ' above 4, falls to October.
                If Not CInt(oldValue) = CInt(newValue) And CInt(newValue) > 0 Then
                    If CInt(newValue) = 1 Then
                        DatumOd = New Date(Rok, 1, 1)
                    ElseIf CInt(newValue) = 2 Then
                        DatumOd = New Date(Rok, 4, 1)
                    ElseIf CInt(newValue) = 3 Then
                        DatumOd = New Date(Rok, 7, 1)
                    Else
                        DatumOd = New Date(Rok, 10, 1)
                    End If

                    ' DatumOd was just set to a quarter's first month, so only the first branch
                    ' can apply here: Kvartal 3 gives DatumOd 1 July and DatumDo 1 October minus
                    ' one day, which is 30 September.
                    If DatumOd.Month = 1 Or DatumOd.Month = 4 Or DatumOd.Month = 7 Or DatumOd.Month = 10 Then
                        DatumDo = DatumOd.AddMonths(3).AddDays(-1)
                    ElseIf DatumOd.Month = 2 Or DatumOd.Month = 5 Or DatumOd.Month = 8 Or DatumOd.Month = 11 Then
                        DatumDo = DatumOd.AddMonths(2).AddDays(-1)
                    ElseIf DatumOd.Month = 3 Or DatumOd.Month = 6 Or DatumOd.Month = 9 Or DatumOd.Month = 12 Then
                        DatumDo = DatumOd.AddMonths(1).AddDays(-1)
                    End If

                    Popis = "Kvartál " & Kvartal.ToString & "/" & Rok.ToString
                End If
            End If
            Me.EndEdit()
        End If

        If propertyName = "Mesiac" Then
            If Mesiac > 0 Then
                Kvartal = 0
                TypObdobia = eSuhrnnyPlatca.Mesačný
                If Rok = 0 Then
                    If AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
                        Rok = AplikaciaDataEcoSun.ROT.AppRok.Rok
                    Else
                        Rok = DajRokVykazu()
                    End If
                End If
                If Not CInt(oldValue) = CInt(newValue) And CInt(newValue) > 0 Then
                    ' Months 1 to 11 end the day before the next month starts, so Mesiac 2 yields
                    ' 28 or 29 February depending on the leap year. December is handled on its own
                    ' because New Date with month 13 throws. Values above 12 set no dates but
                    ' still rewrite Popis, whose D2 format pads 3 to "03".
                    If CInt(newValue) < 12 Then
                        DatumOd = New Date(Rok, CInt(newValue), 1)
                        DatumDo = New Date(Rok, CInt(newValue) + 1, 1).AddDays(-1)
                    ElseIf CInt(newValue) = 12 Then
                        DatumOd = New Date(Rok, 12, 1)
                        DatumDo = New Date(Rok, 12, 31)
                    End If
                    Popis = "Mesiac " & Mesiac.ToString("D2") & "/" & Rok.ToString
                End If
            End If
            Me.EndEdit()
        End If

        If propertyName = "DatumOd" Then
            If IsDBNull(DatumOd) Then
                DatumOd = New Date(Now.Year, Now.Month, 1)
            End If
            Me.EndEdit()
        End If

        If propertyName = "DatumDo" Then
            If IsDBNull(DatumDo) Then
            End If
            Me.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Called by the TypObdobia handler. Unlike the Mesiac and Kvartal handlers, which fill Rok
    ''' only when it is zero, it overwrites Rok every time.
    ''' </summary>
    Public Sub MesiacKvartal()

        If AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
            Rok = AplikaciaDataEcoSun.ROT.AppRok.Rok
        Else
            Rok = DajRokVykazu()
        End If

        If TypObdobia = eSuhrnnyPlatca.Mesačný Then
            ' Monthly: DatumDo is one month after DatumOd minus a day, so DatumOd must be the
            ' first of a month to cover a whole month.
            DatumDo = DatumOd.AddMonths(1).AddDays(-1)
            Mesiac = DatumOd.Month
            Kvartal = 0
        Else
            Mesiac = 0
            ' Quarterly: DatumDo becomes the end of the quarter containing DatumOd's month. A
            ' DatumOd of 1 February adds two months and steps back a day to 31 March; a start day
            ' other than the first shifts DatumDo by the same amount.
            If DatumOd.Month = 1 Or DatumOd.Month = 4 Or DatumOd.Month = 7 Or DatumOd.Month = 10 Then
                DatumDo = DatumOd.AddMonths(3).AddDays(-1)
            ElseIf DatumOd.Month = 2 Or DatumOd.Month = 5 Or DatumOd.Month = 8 Or DatumOd.Month = 11 Then
                DatumDo = DatumOd.AddMonths(2).AddDays(-1)
            ElseIf DatumOd.Month = 3 Or DatumOd.Month = 6 Or DatumOd.Month = 9 Or DatumOd.Month = 12 Then
                DatumDo = DatumOd.AddMonths(1).AddDays(-1)
            End If

            ' Kvartal comes from DatumOd's month when that month opens a quarter, and otherwise
            ' from DatumDo's month; with DatumOd on 1 February, DatumDo is 31 March and Kvartal
            ' becomes 1.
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

    Private Function DajRokVykazu() As Integer
        ' Comparing a Date with Nothing compares it with its default value, so an unset DatumOd
        ' falls through to the application data, while a set one supplies its own year.
        If Not DatumOd = Nothing Then
            Return DatumOd.Year
        End If
        ' When the current period lies in 1..PocetObdobi, the year in which that period starts is
        ' used; otherwise the year in which the application year begins.
        If AplikaciaDataEcoSun.ROT.Obdobie > 0 AndAlso AplikaciaDataEcoSun.ROT.Obdobie <= AplikaciaDataEcoSun.ROT.AppRok.PocetObdobi Then
            Return AplikaciaDataEcoSun.ROT.AppRok.ZaciatokObdobia(AplikaciaDataEcoSun.ROT.Obdobie).Year
        Else
            Return AplikaciaDataEcoSun.ROT.AppRok.RokuZaciatok.Year
        End If
    End Function

    ''' <summary>
    ''' Same pattern as in the row classes: clear the member, switch off KontrolovatReferencie on
    ''' the late-bound object, then call the base.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As XPMemberInfo) As Object
        XPObjectObneDor.ClearMemberValue(theObject, member)
        theObject.KontrolovatReferencie = False
        Return MyBase.ClearReferences(theObject, member)
    End Function

    Private _Napocet As SuhrnnyVykazBase
    Public ReadOnly Property Napocet As SuhrnnyVykazBase
        Get
            ' Built once, on first access, for the current VerziaSV. Only
            ' eVerziaSV.PlatnyOd_2014_10 has a case, so for any other version Napocet returns
            ' Nothing and every access tries again.
            If _Napocet Is Nothing Then
                Select Case VerziaSV
                    Case eVerziaSV.PlatnyOd_2014_10
                        _Napocet = New SuhrnnyVykaz_2014_10(oAplikaciaData, Me)
                End Select
            End If
            Return _Napocet
        End Get
    End Property

End Class
