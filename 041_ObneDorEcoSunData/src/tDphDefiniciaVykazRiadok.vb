' Persistent XPO line of a VAT report definition. It belongs to a tDphDefiniciaVykaz through the
' association "tDphVykazDefinicia-Riadky" and owns its tDphDefiniciaVykazDetail rows through
' DphDetaily. Besides the line number and description, it stores an XML path, a sign-based
' application mode, a flag for the excess deduction from the previous period and a report group.
' Every setter goes through SetPropertyValue for XPO change tracking.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Zasoby)> _
<TypTabulky(TypTabulkyAttribute.Ciselnik.PrednastavenaCiselnikova)> _
<NazovTabulky("Riadok definície výkazu DPH", "Riadky definície výkazu DPH")> _
Public Class tDphDefiniciaVykazRiadok
    Inherits XpoEcoSun

    ''' <summary>
    ''' The association name must match the one on the tDphDefiniciaVykaz collection, or XPO cannot
    ''' link the two ends.
    ''' </summary>
    Private _dphVykazDefinicia As tDphDefiniciaVykaz
    <Association("tDphVykazDefinicia-Riadky")>
    <DXDisplayName(GetType(tDphDefiniciaVykazRiadok), "EcoSunDataRes", "DphVykazDefinicia", "DphVykazDefinicia")>
    Public Property DphVykazDefinicia() As tDphDefiniciaVykaz
        Get
            Return _dphVykazDefinicia
        End Get
        Set(ByVal value As tDphDefiniciaVykaz)
            SetPropertyValue(Of tDphDefiniciaVykaz)("DphVykazDefinicia", _dphVykazDefinicia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDphDefiniciaVykazRiadok), "EcoSunDataRes", "DphDetaily", "DphDetaily")>
    <Aggregated, Association("tDphVykazDefiniciaRiadok-Detaily", GetType(tDphDefiniciaVykazDetail))>
    Public ReadOnly Property DphDetaily() As XPCollectionSun
        Get
            ' GetCollection returns the XPO collection for this association. The CType succeeds
            ' only if the session creates collections of type XPCollectionSun.
            Return CType(GetCollection("DphDetaily"), XPCollectionSun)
        End Get
    End Property

    Private _xmlPath As String
    <DXDisplayName(GetType(tDphDefiniciaVykazRiadok), "EcoSunDataRes", "XmlPath", "XmlPath")>
    Public Property XmlPath() As String
        Get
            Return _xmlPath
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("XmlPath", _xmlPath, value)
        End Set
    End Property

    Private _riadok As String
    <DXDisplayName(GetType(tDphDefiniciaVykazRiadok), "EcoSunDataRes", "Riadok", "Riadok")>
    <Size(100), Indexed>
    Public Property Riadok() As String
        Get
            Return _riadok
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Riadok", _riadok, value)
        End Set
    End Property

    Private _popis As String
    <DXDisplayName(GetType(tDphDefiniciaVykazRiadok), "EcoSunDataRes", "Popis", "Popis")>
    <Size(150)>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Popis", _popis, value)
        End Set
    End Property

    Private _Uplatnit As eUplatnitPodlaZnamienka
    <DXDisplayName(GetType(tDphDefiniciaVykazRiadok), "EcoSunDataRes", "Uplatnit", "Uplatniť")>
    Public Property Uplatnit() As eUplatnitPodlaZnamienka
        Get
            Return Me._Uplatnit
        End Get
        Set(value As eUplatnitPodlaZnamienka)
            SetPropertyValue(Of eUplatnitPodlaZnamienka)("Uplatnit", _Uplatnit, value)
        End Set
    End Property

    Private _NOodpocitanyOdDP As Boolean
    ''' <summary>
    ''' The display-name key differs from the property name, so criteria and SetPropertyValue must
    ''' use NOodpocitanyOdDP.
    ''' </summary>
    <DXDisplayName(GetType(tDphDefiniciaVykazRiadok), "EcoSunDataRes", "NadmernyOdpocetZpredoslehoObdobia", "NadmernyOdpocetZpredoslehoObdobia")>
    Public Property NOodpocitanyOdDP() As Boolean
        Get
            Return Me._NOodpocitanyOdDP
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NOodpocitanyOdDP", _NOodpocitanyOdDP, value)
        End Set
    End Property

    Private _Skupina As eSkupinaVykazuDPH
    <DXDisplayName(GetType(tDphDefiniciaVykazRiadok), "EcoSunDataRes", "Skupina", "Skupina pre výkaz DPH")>
    Public Property Skupina() As eSkupinaVykazuDPH
        Get
            Return Me._Skupina
        End Get
        Set(value As eSkupinaVykazuDPH)
            SetPropertyValue(Of eSkupinaVykazuDPH)("Skupina", _Skupina, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDphDefiniciaVykazRiadok), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Popis
        End Get
    End Property

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
End Class
