' Persistent XPO record of an OSS report covering either one month or one quarter, owning a
' collection of rows and carrying its period, state, version and description. OnChanged keeps
' Mesiac, Kvartal, TypObdobia, Rok, DatumOd, DatumDo and Popis consistent. Choosing a month or a
' quarter clears the other, fills a missing year and derives the date range. Switching TypObdobia
' instead re-derives the range from DatumOd through MesiacKvartal. These assignments re-enter
' OnChanged, so the order of steps inside each branch matters. PredchVykaz and Napocet are
' computed on first access and then cached on the instance.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulky("OSS výkaz", "OSS výkazy"), Aplikacia(eAplikaciaTyp.ROT_EKasa)>
Public Class tOssVykaz : Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Set once the PredchVykaz lookup has found nothing, so later reads return Nothing without
    ''' querying again.
    ''' </summary>
    Private NeexistujePredchVykaz As Boolean = False
    ''' <summary>
    ''' Cached result of the PredchVykaz lookup.
    ''' </summary>
    Private _PredchVykaz As tKontrolnyVykaz


    <NonPersistent()> Public Shared EditForm As Type
#Region "Constructor"
    ''' <summary>
    ''' Registers a tOssVykazValidator through ValidatorGlobal and attaches it to this instance;
    ''' this runs for both new and loaded objects.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        InitValidator(ValidatorGlobal.PridajValidator(New tOssVykazValidator))
    End Sub

    ''' <summary>
    ''' Runs only for newly created objects and defaults the period type to monthly; because this
    ''' goes through TypObdobia, OnChanged can run MesiacKvartal unless application logic is
    ''' switched off.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        Me.TypObdobia = eOssPlatca.Mesačný
    End Sub

    Private _popis As String
    <DXDisplayNameAttribute(GetType(tOssVykaz), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Popis", _popis, value)
        End Set
    End Property
#End Region

    <DXDisplayNameAttribute(GetType(tOssVykaz), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Contributes nothing to the log text for this type.
            Return String.Empty
        End Get
    End Property

    Private _verziaOssV As eVerziaOssV
    Public Property VerziaOssV() As eVerziaOssV
        Get
            Return _verziaOssV
        End Get
        Set
            SetPropertyValue(Of eVerziaOssV)("VerziaOssV", _verziaOssV, Value)
        End Set
    End Property


    Private _Mesiac As Integer
    Public Property Mesiac() As Integer
        Get
            Return _Mesiac
        End Get
        Set
            SetPropertyValue(Of Integer)("Mesiac", _Mesiac, Value)
        End Set
    End Property

    Private _Kvartal As Integer
    Public Property Kvartal() As Integer
        Get
            Return _Kvartal
        End Get
        Set
            SetPropertyValue(Of Integer)("Kvartal", _Kvartal, Value)
        End Set
    End Property

    Private _Rok As Integer
    Public Property Rok() As Integer
        Get
            Return _Rok
        End Get
        Set
            SetPropertyValue(Of Integer)("Rok", _Rok, Value)
        End Set
    End Property

    Private _datumOd As Date
    <DXDisplayNameAttribute(GetType(tOssVykaz), "EcoSunDataRes", "DatumOd", "DatumOd")>
    Public Property DatumOd() As Date
        Get
            Return _datumOd
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumOd", _datumOd, value)
        End Set
    End Property

    Private _datumDo As Date
    <DXDisplayNameAttribute(GetType(tOssVykaz), "EcoSunDataRes", "DatumDo", "DatumDo")>
    Public Property DatumDo() As Date
        Get
            Return _datumDo
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumDo", _datumDo, value)
        End Set
    End Property
    Private _CestaNaUlozenieDanPrehl As String
    <Size(255), ShowInGrid(InGrid.Nie), DXDisplayNameAttribute(GetType(tOssVykaz), "EcoSunDataRes", "CestaNaUlozenieDanPrehl", "Cesta na uloženie daňových prehľadov")>
    Public Property CestaNaUlozenieDanPrehl() As String
        Get
            Return _CestaNaUlozenieDanPrehl
        End Get
        Set
            SetPropertyValue(Of String)("CestaNaUlozenieDanPrehl", _CestaNaUlozenieDanPrehl, Value)
        End Set
    End Property

    Private _datumDodatocDP As Date
    <DXDisplayNameAttribute(GetType(tOssVykaz), "EcoSunDataRes", "DatumDodatocDP", "Dátum vyhlásenia")>
    Public Property DatumDodatocDP() As Date
        Get
            Return _datumDodatocDP
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumDodatocDP", _datumDodatocDP, value)
        End Set
    End Property

    Private _TypObdobia As eOssPlatca
    <DXDisplayNameAttribute(GetType(tOssVykaz), "EcoSunDataRes", "TypObdobia", "Typ obdobia")>
    Public Property TypObdobia() As eOssPlatca
        Get
            Return _TypObdobia
        End Get
        Set(ByVal value As eOssPlatca)
            SetPropertyValue("TypObdobia", _TypObdobia, value)
        End Set
    End Property

    Private _PotrebnyPrepocet As Boolean
    <DXDisplayNameAttribute(GetType(tOssVykaz), "EcoSunDataRes", "PotrebnyPrepocet", "Potrebný prepočet")>
    Public Property PotrebnyPrepocet() As Boolean
        Get
            Return _PotrebnyPrepocet
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PotrebnyPrepocet", _PotrebnyPrepocet, value)
        End Set
    End Property

    Private _Uzavrety As Boolean
    <DXDisplayNameAttribute(GetType(tOssVykaz), "EcoSunDataRes", "Uzavrety", "Uzavretý")>
    Public Property Uzavrety() As Boolean
        Get
            Return _Uzavrety
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Uzavrety", _Uzavrety, value)
        End Set
    End Property

    Private _stavOss As eOssVykazStav
    Public Property StavOss() As eOssVykazStav
        Get
            Return _stavOss
        End Get
        Set
            SetPropertyValue(Of eOssVykazStav)("StavOss", _stavOss, Value)
        End Set
    End Property

    ''' <summary>
    ''' Rows belong to this report: as an aggregated association they are saved and deleted together
    ''' with it.
    ''' </summary>
    <AggregatedAttribute, Association("OssVykaz-Riadky", GetType(tOssVykazRiadok)), DXDisplayNameAttribute(GetType(tOssVykaz), "EcoSunDataRes", "RiadkyOSS", "RiadkyOSS")>
    Public ReadOnly Property Riadky() As XPCollectionSun
        Get
            Return CType(GetCollection("Riadky"), XPCollectionSun)
        End Get
    End Property

    Public ReadOnly Property PredchVykaz As tKontrolnyVykaz
        Get
            If NeexistujePredchVykaz = True Then Return Nothing
            If _PredchVykaz Is Nothing Then
                ' Looks for a tKontrolnyVykaz whose DatumDo is the day before this report's
                ' DatumOd, e.g. DatumOd 1.4.2024 searches for DatumDo 31.3.2024. A hit and a miss
                ' both stay cached, so a later change of DatumOd does not refresh the result.
                _PredchVykaz = UoW.FindObject(Of tKontrolnyVykaz)(CriteriaOperator.Parse("DatumDo=?", Me.DatumOd.AddDays(-1)))
                If _PredchVykaz Is Nothing Then
                    NeexistujePredchVykaz = True
                End If
            End If
            Return _PredchVykaz
        End Get
    End Property

    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        ' With application logic switched off, only the base notification runs and no fields are
        ' synchronised.
        If AplikacnaLogikaVypnuta = True Then Return

        If propertyName = "TypObdobia" Then
            ' Re-derives Rok, DatumDo and the month or quarter from the current DatumOd.
            MesiacKvartal()
            Me.EndEdit()
        End If
        If propertyName = "Kvartal" Then
            ' A zero quarter, as set when a month is chosen, leaves the other fields alone, so the
            ' month and quarter branches do not keep clearing each other.
            If Me.Kvartal > 0 Then
                Me.Mesiac = 0
                ' Changing the type re-enters OnChanged and runs MesiacKvartal on the old DatumOd;
                ' the explicit dates below are assigned after that.
                Me.TypObdobia = eOssPlatca.Kvartálny
                ' When no year is set, the application year is used if it is calendar, otherwise
                ' DajRokVykazu.
                If Me.Rok = 0 Then
                    If AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny = True Then
                        Me.Rok = AplikaciaDataEcoSun.ROT.AppRok.Rok
                    Else
                        Me.Rok = DajRokVykazu()
                    End If
                End If

                ' Dates are recomputed only when the quarter really changes to a positive value.
                ' Quarters 1 to 3 start in January, April and July; any other value, 4 included,
                ' starts in October.
                If CInt(oldValue) <> CInt(newValue) And CInt(newValue) > 0 Then
                    If CInt(newValue) = 1 Then
                        Me.DatumOd = New Date(Me.Rok, 1, 1)
                    ElseIf CInt(newValue) = 2 Then
                        Me.DatumOd = New Date(Me.Rok, 4, 1)
                    ElseIf CInt(newValue) = 3 Then
                        Me.DatumOd = New Date(Me.Rok, 7, 1)
                    Else
                        Me.DatumOd = New Date(Me.Rok, 10, 1)
                    End If

                    ' DatumOd is always a quarter start here, so the first test applies: 1.4.2024
                    ' + 3 months - 1 day = 30.6.2024. The other two lines would end a range
                    ' started mid-quarter at the quarter's end.
                    If Me.DatumOd.Month = 1 Or Me.DatumOd.Month = 4 Or Me.DatumOd.Month = 7 Or Me.DatumOd.Month = 10 Then Me.DatumDo = Me.DatumOd.AddMonths(3).AddDays(-1)
                    If Me.DatumOd.Month = 2 Or Me.DatumOd.Month = 5 Or Me.DatumOd.Month = 8 Or Me.DatumOd.Month = 11 Then Me.DatumDo = Me.DatumOd.AddMonths(2).AddDays(-1)
                    If Me.DatumOd.Month = 3 Or Me.DatumOd.Month = 6 Or Me.DatumOd.Month = 9 Or Me.DatumOd.Month = 12 Then Me.DatumDo = Me.DatumOd.AddMonths(1).AddDays(-1)

                    ' Example: Kvartal 2 in 2024 gives "Kvartál 2/2024".
                    Me.Popis = "Kvartál " & Me.Kvartal.ToString & "/" & Me.Rok.ToString
                End If
            End If
            Me.EndEdit()
        End If

        If propertyName = "Mesiac" Then
            ' For a positive month, the branch clears the quarter, marks the type monthly and
            ' fills a missing year the same way as the quarter branch.
            If Me.Mesiac > 0 Then
                Me.Kvartal = 0
                Me.TypObdobia = eOssPlatca.Mesačný
                If Me.Rok = 0 Then
                    If AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny = True Then
                        Me.Rok = AplikaciaDataEcoSun.ROT.AppRok.Rok
                    Else
                        Me.Rok = DajRokVykazu()
                    End If
                End If

                If CInt(oldValue) <> CInt(newValue) And CInt(newValue) > 0 Then
                    ' The end date is the day before the 1st of the next month, e.g. month 2 of
                    ' 2024 gives 1.3.2024 - 1 day = 29.2.2024. December is handled separately
                    ' because month 13 cannot be constructed, and values above 12 set no dates.
                    If CInt(newValue) < 12 Then
                        Me.DatumOd = New Date(Me.Rok, CInt(newValue), 1)
                        Me.DatumDo = New Date(Me.Rok, CInt(newValue) + 1, 1).AddDays(-1)
                    ElseIf CInt(newValue) = 12 Then
                        Me.DatumOd = New Date(Me.Rok, 12, 1)
                        Me.DatumDo = New Date(Me.Rok, 12, 31)
                    End If
                    ' The month is zero-padded, so 3/2024 becomes "Mesiac 03/2024".
                    Me.Popis = "Mesiac " & Me.Mesiac.ToString("D2") & "/" & Me.Rok.ToString
                End If
            End If
            Me.EndEdit()
        End If

        If propertyName = "DatumOd" Then
            If IsDBNull(Me.DatumOd) Then Me.DatumOd = New Date(Now.Year, Now.Month, 1)
            Me.EndEdit()
        End If

        If propertyName = "DatumDo" Then
            If IsDBNull(Me.DatumDo) Then
            End If
            Me.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Takes DatumOd as the fixed point and rebuilds Rok, DatumDo and either Mesiac or Kvartal from
    ''' it, depending on TypObdobia; each assignment can re-enter OnChanged.
    ''' </summary>
    Public Sub MesiacKvartal()
        If AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny = True Then
            Me.Rok = AplikaciaDataEcoSun.ROT.AppRok.Rok
        Else
            Me.Rok = Me.DajRokVykazu()
        End If
        If Me.TypObdobia = eOssPlatca.Mesačný Then
            ' The range runs one calendar month from DatumOd: 1.3 gives 31.3, while 15.3 gives
            ' 14.4.
            Me.DatumDo = Me.DatumOd.AddMonths(1).AddDays(-1)
            Me.Mesiac = Me.DatumOd.Month
            Me.Kvartal = 0
        Else
            Me.Mesiac = 0
            ' For quarterly reports, DatumDo becomes the end of the quarter containing DatumOd's
            ' month, e.g. 1.2 + 2 months - 1 day = 31.3.
            If Me.DatumOd.Month = 1 Or Me.DatumOd.Month = 4 Or Me.DatumOd.Month = 7 Or Me.DatumOd.Month = 10 Then Me.DatumDo = Me.DatumOd.AddMonths(3).AddDays(-1)
            If Me.DatumOd.Month = 2 Or Me.DatumOd.Month = 5 Or Me.DatumOd.Month = 8 Or Me.DatumOd.Month = 11 Then Me.DatumDo = Me.DatumOd.AddMonths(2).AddDays(-1)
            If Me.DatumOd.Month = 3 Or Me.DatumOd.Month = 6 Or Me.DatumOd.Month = 9 Or Me.DatumOd.Month = 12 Then Me.DatumDo = Me.DatumOd.AddMonths(1).AddDays(-1)

            ' The quarter is read from either the start or the end month; e.g. DatumOd 1.2 with
            ' DatumDo 31.3 matches only the first test, giving 1.
            If Me.DatumOd.Month = 1 Or Me.DatumDo.Month = 3 Then Me.Kvartal = 1
            If Me.DatumOd.Month = 4 Or Me.DatumDo.Month = 6 Then Me.Kvartal = 2
            If Me.DatumOd.Month = 7 Or Me.DatumDo.Month = 9 Then Me.Kvartal = 3
            If Me.DatumOd.Month = 10 Or Me.DatumDo.Month = 12 Then Me.Kvartal = 4
        End If
    End Sub

    ''' <summary>
    ''' Returns DatumOd's year when a date is set. For an unset DatumOd (the Date default that
    ''' Nothing compares to), it returns the start year of the current application period when
    ''' ROT.Obdobie lies within 1..PocetObdobi, and otherwise the year in which the application year
    ''' starts.
    ''' </summary>
    Private Function DajRokVykazu() As Integer
        If Me.DatumOd = Nothing Then
            If AplikaciaDataEcoSun.ROT.Obdobie > 0 AndAlso AplikaciaDataEcoSun.ROT.Obdobie <= AplikaciaDataEcoSun.ROT.AppRok.PocetObdobi Then
                Return AplikaciaDataEcoSun.ROT.AppRok.ZaciatokObdobia(AplikaciaDataEcoSun.ROT.Obdobie).Year
            Else
                Return AplikaciaDataEcoSun.ROT.AppRok.RokuZaciatok.Year
            End If
        Else
            Return Me.DatumOd.Year
        End If
    End Function

    ''' <summary>
    ''' Clears the member on the given object and turns off its reference checking before the base
    ''' implementation runs.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        XPObjectObneDor.ClearMemberValue(theObject, member)
        theObject.KontrolovatReferencie = False
        Return MyBase.ClearReferences(theObject, member)
    End Function

    Private _Napocet As OssVykazBase
    Public ReadOnly Property Napocet As OssVykazBase
        Get
            ' Built once per instance from VerziaOssV, and only PlatnyOd_2021_10 yields an
            ' OssVykaz_2021_10. For any other version the getter returns Nothing and tries again
            ' on the next read. A later change of VerziaOssV does not replace an object that is
            ' already built.
            If _Napocet Is Nothing Then
                Select Case Me.VerziaOssV
                    Case eVerziaOssV.PlatnyOd_2021_10
                        _Napocet = New OssVykaz_2021_10(Me.oAplikaciaData, Me)
                    Case Else

                End Select
                Return _Napocet
            Else
                Return _Napocet
            End If
        End Get
    End Property
End Class
