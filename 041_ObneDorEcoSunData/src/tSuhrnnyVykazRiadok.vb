' Defines one persisted row of a summary report: a document's organization, number, VAT
' identification number, country code, identification number, a single amount and an
' eSuhrnnyVykazKod code. Rows are owned by tSuhrnnyVykaz through the aggregated
' "SuhrnnyVykaz-Riadky" association, so they are deleted together with their report. Every setter
' uses SetPropertyValue, so edits are tracked by the owning unit of work.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Utils
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<AplikaciaAttribute(eAplikaciaTyp.DataRoc),
    NazovTabulkyAttribute("Riadok súhrnného výkazu", "Riadky súhrnného výkazu")>
Public Class tSuhrnnyVykazRiadok

    Inherits XpoEcoSunRocna
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _organizacia As tOrganizacia
    <DXDisplayName(GetType(tSuhrnnyVykazRiadok), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia() As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(ByVal Value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("Organizacia", _organizacia, Value)
        End Set
    End Property

    Private _CisloDokladu As Long
    <DXDisplayName(GetType(tSuhrnnyVykazRiadok), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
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

    Private _ICDPHDokladu As String
    ''' <summary>
    ''' Unlike KodStatu and IdCislo, this string has no Size attribute, so its column gets XPO's
    ''' default string size; it shares the "Čísla" group with CisloDokladu.
    ''' </summary>
    <DXDisplayName(GetType(tSuhrnnyVykazRiadok), "EcoSunDataRes", "ICDPHDokladu", "IČDPH dokladu")>
    <GroupField("Čísla")>
    <Filtering.FilterLookup>
    Public Property ICDPHDokladu() As String
        Get
            Return _ICDPHDokladu
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("ICDPHDokladu", _ICDPHDokladu, Value)
        End Set
    End Property

    Private _kodStatu As String
    <Size(4)>
    Public Property KodStatu() As String
        Get
            Return _kodStatu
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("KodStatu", _kodStatu, Value)
        End Set
    End Property

    Private _idCislo As String
    <Size(18)>
    Public Property IdCislo() As String
        Get
            Return _idCislo
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("IdCislo", _idCislo, Value)
        End Set
    End Property

    Private _hodnota As Decimal
    ''' <summary>
    ''' The row holds one amount, not the base and VAT pairs that tOssVykazRiadok keeps.
    ''' </summary>
    Public Property Hodnota() As Decimal
        Get
            Return _hodnota
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("Hodnota", _hodnota, Value)
        End Set
    End Property
    Private _kod As eSuhrnnyVykazKod
    Public Property Kod() As eSuhrnnyVykazKod
        Get
            Return _kod
        End Get
        Set(ByVal Value As eSuhrnnyVykazKod)
            SetPropertyValue(Of eSuhrnnyVykazKod)("Kod", _kod, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tSuhrnnyVykazRiadok), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Private _Vykaz As tSuhrnnyVykaz
    ''' <summary>
    ''' Setting Vykaz adds the row to that report's Riadky collection; the association name must
    ''' stay identical to the one on tSuhrnnyVykaz.Riadky.
    ''' </summary>
    <Association("SuhrnnyVykaz-Riadky"), DXDisplayName(GetType(tSuhrnnyVykazRiadok), "EcoSunDataRes", "Vykaz", "Výkaz")>
    Public Property Vykaz() As tSuhrnnyVykaz
        Get
            Return _Vykaz
        End Get
        Set(ByVal Value As tSuhrnnyVykaz)
            SetPropertyValue(Of tSuhrnnyVykaz)("Vykaz", _Vykaz, Value)
        End Set
    End Property
    ''' <summary>
    ''' Clears the member via XPObjectObneDor.ClearMemberValue, then sets KontrolovatReferencie to
    ''' False through late binding on theObject before the base call. That assignment fails at run
    ''' time for an object without such a member.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As XPMemberInfo) As Object
        XPObjectObneDor.ClearMemberValue(theObject, member)
        theObject.KontrolovatReferencie = False
        Return MyBase.ClearReferences(theObject, member)
    End Function
End Class
