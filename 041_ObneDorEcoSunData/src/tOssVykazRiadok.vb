' Describes one persisted row of an OSS report: a single document's organization, number, date,
' country, type and VAT data, its currency with two exchange rates, and its amounts, kept as base
' and VAT pairs in three forms. The row is tied to its parent tOssVykaz through the
' "OssVykaz-Riadky" association and is classed by an eOssVykazKod value. Every setter passes
' through SetPropertyValue, so edits are tracked by the unit of work that owns the row. Nothing in
' the class derives one value from another, so code that fills a row must set each amount and rate
' itself.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Utils
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<AplikaciaAttribute(eAplikaciaTyp.DataRoc),
     NazovTabulkyAttribute("Riadok OSS výkazu", "Riadky OSS výkazu")>
Public Class tOssVykazRiadok
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' A row can only be built inside a UnitOfWorkEcoSun; the session is handed on to
    ''' XpoEcoSunRocna, and the row is written to the database when that unit of work commits.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _organizacia As tOrganizacia
    <DXDisplayName(GetType(tOssVykazRiadok), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia() As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(ByVal Value As tOrganizacia)
            ' SetPropertyValue stores the new value in the backing field and raises the change
            ' notification only when the value actually differs, which marks the row as modified;
            ' writing _organizacia directly would skip both, and the same holds for every setter
            ' below.
            SetPropertyValue(Of tOrganizacia)("Organizacia", _organizacia, Value)
        End Set
    End Property

    Private _CisloDokladu As Long
    ''' <summary>
    ''' Stored as Long, so a document number must be purely numeric and any leading zeros are lost.
    ''' </summary>
    <DXDisplayName(GetType(tOssVykazRiadok), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
    <GroupField("Čísla")>
    <Filtering.FilterLookup>
    Public Property CisloDokladu() As Long
        Get
            Return _CisloDokladu
        End Get
        Set(ByVal Value As Long)
            SetPropertyValue(Of Long)("CisloDokladu", _CisloDokladu, Value)
        End Set
    End Property

    Private _datumDokladu As Date
    <DXDisplayName(GetType(tOssVykazRiadok), "EcoSunDataRes", "DatumDokladu", "Dátum dokladu")>
    Public Property DatumDokladu() As Date
        Get
            Return _datumDokladu
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(Of Date)("DatumDokladu", _datumDokladu, Value)
        End Set
    End Property

    Private _kodStatu As String
    ''' <summary>
    ''' Size(4) sets the column width for the country code; DruhDokladu and TypDPH use the same
    ''' width, while KodMeny is limited to three characters.
    ''' </summary>
    <DXDisplayName(GetType(tOssVykazRiadok), "EcoSunDataRes", "KodStatu", "Kód štátu")>
    <Size(4)>
    Public Property KodStatu() As String
        Get
            Return _kodStatu
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("KodStatu", _kodStatu, Value)
        End Set
    End Property

    Private _druhDokladu As String
    <DXDisplayName(GetType(tOssVykazRiadok), "EcoSunDataRes", "DruhDokladu", "Druh dokladu")>
    <Size(4)>
    Public Property DruhDokladu() As String
        Get
            Return _druhDokladu
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("DruhDokladu", _druhDokladu, Value)
        End Set
    End Property

    Private _typDPH As String
    <Size(4), DXDisplayName(GetType(tOssVykazRiadok), "EcoSunDataRes", "TypDPH", "Typ DPH")>
    Public Property TypDPH() As String
        Get
            Return _typDPH
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("TypDPH", _typDPH, Value)
        End Set
    End Property

    ''' <summary>
    ''' The rate is stored as given; no amount in the row is recomputed when it changes.
    ''' </summary>
    Private _percentoDPH As Decimal
    <DXDisplayName(GetType(tOssVykazRiadok), "EcoSunDataRes", "PercentoDPH", "Percento DPH")>
    Public Property PercentoDPH() As Decimal
        Get
            Return _percentoDPH
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PercentoDPH", _percentoDPH, Value)
        End Set
    End Property

    Private _kodMeny As String
    <Size(3), DXDisplayName(GetType(tOssVykazRiadok), "EcoSunDataRes", "KodMeny", "Kód meny")>
    Public Property KodMeny() As String
        Get
            Return _kodMeny
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("KodMeny", _kodMeny, Value)
        End Set
    End Property

    Private _kurzFakturovany As Decimal
    ''' <summary>
    ''' KurzFakturovany and KurzOSS sit side by side, so a row can record both the rate on the
    ''' document and the rate used for the report; the class converts no amount with either.
    ''' </summary>
    <DXDisplayName(GetType(tOssVykazRiadok), "EcoSunDataRes", "KurzFakturovany", "Kurz fakturovaný")>
    Public Property KurzFakturovany() As Decimal
        Get
            Return _kurzFakturovany
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("KurzFakturovany", _kurzFakturovany, Value)
        End Set
    End Property

    Private _kurzOSS As Decimal
    <DXDisplayName(GetType(tOssVykazRiadok), "EcoSunDataRes", "KurzOSS", "Kurz OSS")>
    Public Property KurzOSS() As Decimal
        Get
            Return _kurzOSS
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("KurzOSS", _kurzOSS, Value)
        End Set
    End Property

    Private _idCislo As String
    ''' <summary>
    ''' Size(18) makes this the widest string column in the row.
    ''' </summary>
    <Size(18)> Public Property IdCislo() As String
        Get
            Return _idCislo
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("IdCislo", _idCislo, Value)
        End Set
    End Property

    Private _hodnota As Decimal
    ''' <summary>
    ''' A single amount next to the three base and VAT pairs below; nothing here ties it to them.
    ''' </summary>
    Public Property Hodnota() As Decimal
        Get
            Return _hodnota
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("Hodnota", _hodnota, Value)
        End Set
    End Property

    Private _hodnotaEUz As Decimal
    ''' <summary>
    ''' The amount pairs share one pattern: per their captions the suffix z holds the base and d the
    ''' VAT, for EUR (EU), CM and the report itself (OS). Keep each pair together when adding or
    ''' changing a form.
    ''' </summary>
    <DXDisplayName(GetType(tOssVykazRiadok), "EcoSunDataRes", "HodnotaEUz", "Základ v EUR")>
    Public Property HodnotaEUz() As Decimal
        Get
            Return _hodnotaEUz
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("HodnotaEUz", _hodnotaEUz, Value)
        End Set
    End Property

    Private _hodnotaEUd As Decimal
    <DXDisplayName(GetType(tOssVykazRiadok), "EcoSunDataRes", "HodnotaEUd", "DPH v EUR")>
    Public Property HodnotaEUd() As Decimal
        Get
            Return _hodnotaEUd
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("HodnotaEUd", _hodnotaEUd, Value)
        End Set
    End Property

    Private _hodnotaCMz As Decimal
    <DXDisplayName(GetType(tOssVykazRiadok), "EcoSunDataRes", "HodnotaCMz", "Základ v CM")>
    Public Property HodnotaCMz() As Decimal
        Get
            Return _hodnotaCMz
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("HodnotaCMz", _hodnotaCMz, Value)
        End Set
    End Property

    Private _hodnotaCMd As Decimal
    <DXDisplayName(GetType(tOssVykazRiadok), "EcoSunDataRes", "HodnotaCMd", "DPH v CM")>
    Public Property HodnotaCMd() As Decimal
        Get
            Return _hodnotaCMd
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("HodnotaCMd", _hodnotaCMd, Value)
        End Set
    End Property

    Private _hodnotaOSz As Decimal
    <DXDisplayName(GetType(tOssVykazRiadok), "EcoSunDataRes", "HodnotaOSz", "Základ pre výkaz")>
    Public Property HodnotaOSz() As Decimal
        Get
            Return _hodnotaOSz
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("HodnotaOSz", _hodnotaOSz, Value)
        End Set
    End Property

    Private _hodnotaOSd As Decimal
    <DXDisplayName(GetType(tOssVykazRiadok), "EcoSunDataRes", "HodnotaOSd", "DPH pre výkaz")>
    Public Property HodnotaOSd() As Decimal
        Get
            Return _hodnotaOSd
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("HodnotaOSd", _hodnotaOSd, Value)
        End Set
    End Property

    Private _kod As eOssVykazKod
    ''' <summary>
    ''' Until set, the code holds the enum's zero value, as any unassigned .NET enum field does.
    ''' </summary>
    Public Property Kod() As eOssVykazKod
        Get
            Return _kod
        End Get
        Set(ByVal Value As eOssVykazKod)
            SetPropertyValue(Of eOssVykazKod)("Kod", _kod, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tOssVykazRiadok), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Private _Vykaz As tOssVykaz
    ''' <summary>
    ''' Reference side of the "OssVykaz-Riadky" association; the name must match the one on the
    ''' collection in tOssVykaz, and setting Vykaz is what places the row in that report's
    ''' collection.
    ''' </summary>
    <Association("OssVykaz-Riadky"), DXDisplayName(GetType(tOssVykazRiadok), "EcoSunDataRes", "Vykaz", "Výkaz")>
    Public Property Vykaz() As tOssVykaz
        Get
            Return _Vykaz
        End Get
        Set(ByVal Value As tOssVykaz)
            SetPropertyValue(Of tOssVykaz)("Vykaz", _Vykaz, Value)
        End Set
    End Property
    ''' <summary>
    ''' Clears the member through XPObjectObneDor.ClearMemberValue, switches off
    ''' KontrolovatReferencie on the object, then defers to the base. Because theObject is typed
    ''' Object, that assignment is late-bound and throws at run time if the object has no such
    ''' member.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As XPMemberInfo) As Object
        XPObjectObneDor.ClearMemberValue(theObject, member)
        theObject.KontrolovatReferencie = False
        Return MyBase.ClearReferences(theObject, member)
    End Function
End Class
