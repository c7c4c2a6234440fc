' Defines the persistent XPO record for a switchboard cable: a cable kind reference, a conductor
' kind, a wire count and a wire diameter. CeleOznacenie is a PersistentAlias that joins these into
' one label, which XPO can evaluate both for display and in criteria.
Option Strict On
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Tools
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Enums
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.PrehliadkovaKniha)>
<NazovTabulky("Kábel rozvádzača", "Káble rozvádzačov")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Obycajny)>
Public Class tKabelRozvadzaca
    Inherits XpoEcoSun
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Supplies the Kod that opens the label; without a Kod the label starts directly with the wire
    ''' count.
    ''' </summary>
    <DXDisplayName(GetType(tKabelRozvadzaca), "EcoSunDataRes", "DruhKablaRozvadzaca", "Druh kábla rozvádzača")>
    Public Property DruhKablaRozvadzaca() As tDruhKablaRozvadzaca
        Get
            Return _DruhKablaRozvadzaca
        End Get
        Set(ByVal value As tDruhKablaRozvadzaca)
            SetPropertyValue("DruhKablaRozvadzaca", _DruhKablaRozvadzaca, value)
        End Set
    End Property
    Dim _DruhKablaRozvadzaca As tDruhKablaRozvadzaca

    <Persistent>
    <DXDisplayName(GetType(tKabelRozvadzaca), "EcoSunDataRes", "DruhVodica", "Druh vodiča")>
    <ShowInGridAttribute(InGrid.Defaultne)>
    Public Property DruhVodica() As EnumDruhVodica
        Get
            Return _DruhVodica
        End Get
        Set(ByVal value As EnumDruhVodica)
            SetPropertyValue("DruhVodica", _DruhVodica, value)
        End Set
    End Property
    Dim _DruhVodica As EnumDruhVodica

    <DXDisplayName(GetType(tKabelRozvadzaca), "EcoSunDataRes", "PocetDrotov", "Počet drôtov")>
    <ShowInGridAttribute(InGrid.Nepovinne)>
    Public Property PocetDrotov As Integer
        Get
            Return _PocetDrotov
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("PocetDrotov", _PocetDrotov, value)
        End Set
    End Property
    Dim _PocetDrotov As Integer

    <DXDisplayName(GetType(tKabelRozvadzaca), "EcoSunDataRes", "PriemerDrotu", "Priemer drôtu")>
    <ShowInGridAttribute(InGrid.Nepovinne)>
    Public Property PriemerDrotu As Decimal
        Get
            Return _PriemerDrotu
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PriemerDrotu", _PriemerDrotu, value)
        End Set
    End Property
    Dim _PriemerDrotu As Decimal


    ''' <summary>
    ''' Concatenates the kind's Kod plus a space when Kod is non-empty, then PocetDrotov, DruhVodica
    ''' as text, and 'x' followed by PriemerDrotu; Trim removes edge spaces. Example: Kod 'C', 3
    ''' wires and diameter 1.5 give 'C 3', then the conductor text, then 'x1.5'. Only null or empty
    ''' parts are skipped, and no separator is placed between the wire count and the conductor kind.
    ''' </summary>
    <DXDisplayName(GetType(tKabelRozvadzaca), "EcoSunDataRes", "CeleOznacenie", "Celé označenie")>
    <ShowInGridAttribute(InGrid.Defaultne)>
    <PersistentAlias("Trim(Concat(iif(IsNullOrEmpty(DruhKablaRozvadzaca.Kod),'',trim(DruhKablaRozvadzaca.Kod)), iif(IsNullOrEmpty(DruhKablaRozvadzaca.Kod),'',' '), iif(IsNullOrEmpty(PocetDrotov),'',trim(PocetDrotov)), iif(IsNullOrEmpty(DruhVodica),'',trim(DruhVodica)), iif(IsNullOrEmpty(PriemerDrotu),'',Concat('x',trim(PriemerDrotu)))))")>
    Public ReadOnly Property CeleOznacenie As String
        Get
            ' Evaluates the alias against this instance and converts the result to String.
            Return CStr(EvaluateAlias("CeleOznacenie"))
        End Get
    End Property

    ''' <summary>
    ''' Every record contributes empty text for the base LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
