' Persistent row of an accounting-closure definition. Each row belongs to one tUctZavDefinicia
' through "UZDefinicia-UZRiadky" and owns an aggregated collection of tUctZavDefiniciaDetail lines
' through "UZDefiniciaRiadok-UZDetaily". Besides its number, order number, label, texts in three
' languages and enum classifications, it exposes SumarnyRiadok. That value is an alias evaluated
' over the detail lines, so whether a row is summary follows from its details rather than from a
' stored flag. The two public fields above are transient and never saved.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

'=============================================================================================================================================
' POZOR: AK POUZÍVAJÚ INÉ TRIEDY CASE STATEMENTY NA ENUM Z TEJTO TABULKY, TAK SA MUSIA PREROBIŤ DEFAULT PRÍKAZOM, LEBO AK DOJDE KU ROZŠÍRENIU
' HODNÔT ENUMU, PROGRAM MUSÍ FUNGOVAŤ BEZ PREKLADU
'=============================================================================================================================================

<Aplikacia(eAplikaciaTyp.EcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nomenklatura)>
<NazovTabulky("Riadok definície účt.závierky", "Riadky definície účt.závierky")>
Public Class tUctZavDefiniciaRiadok
    Inherits XpoEcoSun
    ' makro UctovnictvoVytvoriťVýkazDefiníciu ju pri generovaní dáva na don
    <NonPersistent()>
    Public Pouzity As Boolean = False
    ' makro UctovnictvoVytvoriťVýkazDefiníciu ju pri generovaní dáva na don
    <NonPersistent()>
    Public PouziteHS As String = String.Empty

    ''' <summary>
    ''' The backing fields are written only through SetPropertyValue in the setters, so XPO sees
    ''' each change. Assigning them directly would bypass change tracking.
    ''' </summary>
    Private _Definicia As tUctZavDefinicia
    Private _cisloRiadku As Decimal
    Private _porCislo As Decimal
    Private _oznacenie As String
    Private _popis As String
    Private _popisEN As String
    Private _popisDE As String
    Private _zadatManualne As Boolean
    Private _Vykaz As eUctZavVykaz
    Private _zaradenie As eUctZavZaradenie
    Private _lenText As Boolean
    Private _xmlPath As String

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' This is the other end of the parent's Riadky collection, so assigning a definition moves the
    ''' row into that definition's collection.
    ''' </summary>
    <Association("UZDefinicia-UZRiadky")>
    <DXDisplayName(GetType(tUctZavDefiniciaRiadok), "EcoSunDataRes", "Definicia", "Definícia")>
    Public Property Definicia() As tUctZavDefinicia
        Get
            Return _Definicia
        End Get
        Set(ByVal value As tUctZavDefinicia)
            SetPropertyValue(Of tUctZavDefinicia)("Definicia", _Definicia, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated: deleting the row also deletes its detail lines.
    ''' </summary>
    <Association("UZDefiniciaRiadok-UZDetaily", GetType(tUctZavDefiniciaDetail)), Aggregated>
    <DXDisplayName(GetType(tUctZavDefiniciaRiadok), "EcoSunDataRes", "Detaily", "Detaily")>
    Public ReadOnly Property Detaily As XPCollectionSun
        Get
            Return CType(GetCollection("Detaily"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Uses the same Decimal type as the OdCislaRiadku and DoCislaRiadku bounds on the detail
    ''' lines.
    ''' </summary>
    <DXDisplayName(GetType(tUctZavDefiniciaRiadok), "EcoSunDataRes", "CisloRiadku", "Číslo riadku")>
    Public Property CisloRiadku() As Decimal
        Get
            Return _cisloRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CisloRiadku", _cisloRiadku, value)
        End Set
    End Property

    ''' <summary>
    ''' PorCislo is the second sort key of the parent's Riadky, after Vykaz, so it decides the order
    ''' of rows within one Vykaz. CisloRiadku plays no part in that ordering.
    ''' </summary>
    <DXDisplayName(GetType(tUctZavDefiniciaRiadok), "EcoSunDataRes", "PorCislo", "P.Č.")>
    Public Property PorCislo() As Decimal
        Get
            Return _porCislo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PorCislo", _porCislo, value)
        End Set
    End Property

    <Size(10)>
    <DXDisplayName(GetType(tUctZavDefiniciaRiadok), "EcoSunDataRes", "Oznacenie", "Označenie")>
    Public Property Oznacenie() As String
        Get
            Return _oznacenie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Oznacenie", _oznacenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlimited size maps the description to a long-text column. PopisEN and PopisDE have no Size
    ''' attribute, so they get XPO's default string length.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Popis", _popis, value)
        End Set
    End Property

    Public Property PopisEN() As String
        Get
            Return _popisEN
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PopisEN", _popisEN, value)
        End Set
    End Property

    Public Property PopisDE() As String
        Get
            Return _popisDE
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PopisDE", _popisDE, value)
        End Set
    End Property

    <DXDisplayName(GetType(tUctZavDefiniciaDetail), "EcoSunDataRes", "ZadatManualne", "Zadať manuálne")>
    Public Property ZadatManualne() As Boolean
        Get
            Return _zadatManualne
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("ZadatManualne", _zadatManualne, value)
        End Set
    End Property

    <DXDisplayName(GetType(tUctZavDefiniciaRiadok), "EcoSunDataRes", "Vykaz", "Výkaz")>
    Public Property Vykaz() As eUctZavVykaz
        Get
            Return _Vykaz
        End Get
        Set(ByVal value As eUctZavVykaz)
            SetPropertyValue(Of eUctZavVykaz)("Vykaz", _Vykaz, value)
        End Set
    End Property

    <DXDisplayName(GetType(tUctZavDefiniciaRiadok), "EcoSunDataRes", "Zaradenie", "Zaradenie")>
    Public Property Zaradenie() As eUctZavZaradenie
        Get
            Return _zaradenie
        End Get
        Set(ByVal value As eUctZavZaradenie)
            SetPropertyValue(Of eUctZavZaradenie)("Zaradenie", _zaradenie, value)
        End Set
    End Property

    <DXDisplayName(GetType(tUctZavDefiniciaRiadok), "EcoSunDataRes", "LenText", "Text.riadok")>
    Public Property LenText() As Boolean
        Get
            Return _lenText
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("LenText", _lenText, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDphDefiniciaVykazRiadok), "EcoSunDataRes", "XmlPath", "XML cesta")>
    Public Property XmlPath() As String
        Get
            Return _xmlPath
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("XmlPath", _xmlPath, value)
        End Set
    End Property

    ''' <summary>
    ''' The alias is in XPO criteria language and is True when at least one detail has DoCislaRiadku
    ''' above 0. Details with 0 and 12 give True, while details that are all 0, or no details at
    ''' all, give False. Because it is a persistent alias, the same expression can also be used in
    ''' queries.
    ''' </summary>
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tUctZavDefiniciaRiadok), "EcoSunDataRes", "SumarnyRiadok", "Sumárny riadok")>
    <PersistentAlias("Detaily[DoCislaRiadku>0].Exists()")>
    Public ReadOnly Property SumarnyRiadok As Boolean
        Get
            ' EvaluateAlias runs the alias expression against this object, and Convert.ToBoolean
            ' turns the result into a Boolean.
            Return Convert.ToBoolean(EvaluateAlias("SumarnyRiadok"))
        End Get
    End Property

    <DXDisplayName(GetType(tUctZavDefiniciaRiadok), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The log text is the description, which may be Nothing.
            Return Popis
        End Get
    End Property

End Class
