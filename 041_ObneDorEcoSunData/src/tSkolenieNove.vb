' Persists a training session: its trainer, the training and certificate classifiers, a name,
' dates, a done flag and a notification state, plus aggregated attachments and participants. The
' note is written through a setter that also passes the value on for a separate text property,
' which is kept as a delayed, load-on-demand column. Participants are tSkolenieUcastnik records
' linked back through their Skolenie property under one shared association name.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.My.Resources
Imports Fw = ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel


<Fw.Data.Aplikacia(eAplikaciaTyp.FwEcoSun),
    Fw.Data.NazovTabulky("Školenie", "Školenia")>
Public Class tSkolenieNove
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

#Region "members"

    <DXDisplayNameAttribute(GetType(tSkolenieNove), "EcoSunDataRes", "Skolitel", "Školiteľ")>
    Public Property Skolitel As tOsoba

    <DXDisplayNameAttribute(GetType(tSkolenieNove), "EcoSunDataRes", "TypSkolenia", "Typ školenia")>
    Public Property TypSkolenia As tTypSkolenie

    <DXDisplayNameAttribute(GetType(tSkolenieNove), "EcoSunDataRes", "DruhSkolenia", "Druh školenia")>
    Public Property DruhSkolenia As tDruhSkolenie

    <DXDisplayNameAttribute(GetType(tSkolenieNove), "EcoSunDataRes", "TypOsvedcenia", "Typ osvedčenia")>
    Public Property TypOsvedcenia As tTypOsvedcenie

    <DXDisplayNameAttribute(GetType(tSkolenieNove), "EcoSunDataRes", "KategoriaOsvedcenia", "Kategória osvedčenia")>
    Public Property KategoriaOsvedcenia As tKategoriaOsvedcenie

    <DXDisplayName(GetType(tSkolenieNove), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String

    <DXDisplayName(GetType(tSkolenieNove), "EcoSunDataRes", "Termin", "Termín")>
    Public Property Termin As DateTime

    <DXDisplayName(GetType(tSkolenieNove), "EcoSunDataRes", "K datumu", "K dátumu")>
    Public Property KDatumu As DateTime

    ''' <summary>
    ''' New records start as not done.
    ''' </summary>
    <ShowInGrid(InGrid.Zobraz)>
    <DXDisplayNameAttribute(GetType(tSkolenieNove), "EcoSunDataRes", "Vykonane", "Vykonané")>
    Public Property Vykonane As Boolean = False

    ''' <summary>
    ''' Aggregated makes the attachments part of this object, so XPO deletes them with it.
    ''' GetCollection returns the association's collection, which is cast here to XPCollectionSun.
    ''' </summary>
    <Aggregated, Association("Skolenie-Prilohy", GetType(tPriloha))>
    <DXDisplayName(GetType(tSkolenieNove), "EcoSunDataRes", "Pro_tSkolenieNove_Prilohy_Prilohy_Caption", "Prilohy")>
    Public ReadOnly Property Prilohy As Fw.Data.XPCollectionSun
        Get
            Return CType(GetCollection("Prilohy"), Fw.Data.XPCollectionSun)
        End Get
    End Property

    <GroupFieldAttribute("Doplnkové polia"), Size(SizeAttribute.Unlimited), DXDisplayNameAttribute(GetType(tSkolenieNove), "EcoSunDataRes", "Poznamka", "Poznámka"), RtfObsah>
    Public Overloads Property Poznamka As String
        Get
            Return _Poznamka
        End Get
        Set(ByVal Value As String)
            ' SetPropertyValue stores the value and raises change notification. SetRtfText then
            ' receives the same value for PoznamkaText, so each assignment also passes it on to
            ' that property.
            SetPropertyValue("Poznamka", _Poznamka, Value)
            SetRtfText("PoznamkaText", Value)
        End Set
    End Property

    ''' <summary>
    ''' Delayed keeps this large column out of the initial load, and the XPDelayedProperty field
    ''' below fetches it on first read.
    ''' </summary>
    <Delayed("_poznamkaDataText"), Size(SizeAttribute.Unlimited), DXDisplayNameAttribute(GetType(tSkolenieNove), "EcoSunDataRes", "PoznamkaText", "Poznámka text")>
    Public Property PoznamkaText As String
        Get
            Return _poznamkaDataText.Value
        End Get
        Set(value As String)
            _poznamkaDataText.Value = value
        End Set
    End Property

    Private ReadOnly _poznamkaDataText As New DevExpress.Xpo.XPDelayedProperty
    Private _Poznamka As String

    ''' <summary>
    ''' New records start with the notification not yet sent.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tSkolenieNove), "EcoSunDataRes", "StavNotifikacieSkolenie", "Stav notifikácie školenie")>
    Public Property StavNotifikacie As eStavNotifikacieSkolenie = eStavNotifikacieSkolenie.NebolaOdoslana

#End Region


    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

    ''' <summary>
    ''' Pairs with tSkolenieUcastnik.Skolenie by the same association name. Aggregation means the
    ''' participants are removed along with the session.
    ''' </summary>
    <Aggregated, Association("SkolenieUcastnici-SkolenieNove", GetType(tSkolenieUcastnik))>
    <DXDisplayName(GetType(tSkolenieNove), "EcoSunDataRes", "Ucastnici", "Účastníci")>
    Public ReadOnly Property Ucastnici As Fw.Data.XPCollectionSun
        Get
            Return CType(GetCollection("Ucastnici"), Fw.Data.XPCollectionSun)
        End Get
    End Property

End Class
