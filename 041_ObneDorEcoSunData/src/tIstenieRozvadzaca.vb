' Defines the persistent XPO record for a switchboard protective device: its type, kind,
' manufacturer, tripping characteristic, rated current, residual current and pole count. Most
' properties are plain values stored through SetPropertyValue. CeleOznacenie is a PersistentAlias
' that joins manufacturer, characteristic and numeric ratings into one label evaluated by XPO.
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
<NazovTabulky("Istenie rozvádzača", "Istenia rozvádzačov")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Obycajny)>
Public Class tIstenieRozvadzaca
    Inherits XpoEcoSun
    ''' <summary>
    ''' Shared Type slot for all instances; NonPersistent excludes it from mapping.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <Persistent>
    <DXDisplayName(GetType(tIstenieRozvadzaca), "EcoSunDataRes", "TypIstenia", "Typ istenia")>
    <ShowInGridAttribute(InGrid.Defaultne)>
    Public Property TypIstenia() As EnumTypIstenia
        Get
            Return _typIstenia
        End Get
        Set(ByVal value As EnumTypIstenia)
            SetPropertyValue("TypIstenia", _typIstenia, value)
        End Set
    End Property
    Dim _typIstenia As EnumTypIstenia

    ''' <summary>
    ''' Reference to a tDruhIstenia record; even without an explicit Persistent attribute, XPO maps
    ''' a public read-write property.
    ''' </summary>
    <DXDisplayName(GetType(tIstenieRozvadzaca), "EcoSunDataRes", "DruhIstenia", "Druh istenia")>
    Public Property DruhIstenia() As tDruhIstenia
        Get
            Return _druhIstenia
        End Get
        Set(ByVal value As tDruhIstenia)
            SetPropertyValue("DruhIstenia", _druhIstenia, value)
        End Set
    End Property
    Dim _druhIstenia As tDruhIstenia

    <DXDisplayName(GetType(tIstenieRozvadzaca), "EcoSunDataRes", "Vyrobca", "Výrobca")>
    Public Property Vyrobca() As tCisVyrobca
        Get
            Return _vyrobca
        End Get
        Set(ByVal value As tCisVyrobca)
            SetPropertyValue("Vyrobca", _vyrobca, value)
        End Set
    End Property
    Dim _vyrobca As tCisVyrobca

    ''' <summary>
    ''' This enum is stored separately from the DruhVypinacejCharakteristiky reference below, and
    ''' the CeleOznacenie label uses only that reference's Nazov, not this value.
    ''' </summary>
    <Persistent>
    <ShowInGridAttribute(InGrid.Nepovinne)>
    <DXDisplayName(GetType(tIstenieRozvadzaca), "EcoSunDataRes", "VypinaciaCharakteristika", "Vypínacia charakteristika")>
    Public Property VypinaciaCharakteristika() As EnumVypinaciaCharakteristika
        Get
            Return _VypinaciaCharakteristika
        End Get
        Set(ByVal value As EnumVypinaciaCharakteristika)
            SetPropertyValue("VypinaciaCharakteristika", _VypinaciaCharakteristika, value)
        End Set
    End Property
    Dim _VypinaciaCharakteristika As EnumVypinaciaCharakteristika

    <DXDisplayName(GetType(tIstenieRozvadzaca), "EcoSunDataRes", "DruhVypinacejCharakteristiky", "Vypínacia charakteristika")>
    Public Property DruhVypinacejCharakteristiky() As tDruhVypinacejCharakteristiky
        Get
            Return _druhVypinacejCharakteristiky
        End Get
        Set(ByVal value As tDruhVypinacejCharakteristiky)
            SetPropertyValue("DruhVypinacejCharakteristiky", _druhVypinacejCharakteristiky, value)
        End Set
    End Property
    Dim _druhVypinacejCharakteristiky As tDruhVypinacejCharakteristiky

    ''' <summary>
    ''' Rated current in amperes; the label appends 'A' to it.
    ''' </summary>
    <DXDisplayName(GetType(tIstenieRozvadzaca), "EcoSunDataRes", "MenovityPrud", "Menovitý prúd (A)")>
    <ShowInGridAttribute(InGrid.Nepovinne)>
    Public Property MenovityPrud As Decimal
        Get
            Return _MenovityPrud
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("MenovityPrud", _MenovityPrud, value)
        End Set
    End Property
    Dim _MenovityPrud As Decimal

    ''' <summary>
    ''' Residual current in milliamperes; unlike the other numbers, the label also omits it when it
    ''' is zero, not only when it is null.
    ''' </summary>
    <DXDisplayName(GetType(tIstenieRozvadzaca), "EcoSunDataRes", "RozdielovyPrud", "Rozdielový prúd (mA)")>
    <ShowInGridAttribute(InGrid.Nepovinne)>
    Public Property RozdielovyPrud As Decimal
        Get
            Return _RozdielovyPrud
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("RozdielovyPrud", _RozdielovyPrud, value)
        End Set
    End Property
    Dim _RozdielovyPrud As Decimal

    <DXDisplayName(GetType(tIstenieRozvadzaca), "EcoSunDataRes", "PocetPolov", "Počet pólov")>
    <ShowInGridAttribute(InGrid.Nepovinne)>
    Public Property PocetPolov As Integer
        Get
            Return _PocetPolov
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("PocetPolov", _PocetPolov, value)
        End Set
    End Property
    Dim _PocetPolov As Integer

    ''' <summary>
    ''' Builds the label left to right. It starts with the manufacturer's Skratka, or its Nazov when
    ''' Skratka is empty. A space follows only when Nazov is non-empty, so a Skratka with an empty
    ''' Nazov runs straight into the characteristic. Then come the characteristic's Nazov,
    ''' MenovityPrud with 'A', '/' with PocetPolov, and '/' with RozdielovyPrud and 'mA'. Trim drops
    ''' edge spaces. Example: 'XY', 'B', 16 A, 3 poles, 30 mA gives 'XY B' + '16A' + '/3' + '/30mA',
    ''' with the numbers in the text form of the conversion. A null manufacturer or characteristic
    ''' adds nothing.
    ''' </summary>
    <DXDisplayName(GetType(tIstenieRozvadzaca), "EcoSunDataRes", "CeleOznacenie", "Celé označenie")>
    <ShowInGridAttribute(InGrid.Defaultne)>
    <PersistentAlias("Trim(Concat(iif(IsNullOrEmpty(Vyrobca.Skratka),iif(IsNullOrEmpty(Vyrobca.Nazov),'',trim(Vyrobca.Nazov)),trim(Vyrobca.Skratka)), iif(IsNullOrEmpty(Vyrobca.Nazov),'',' '), iif(IsNullOrEmpty(DruhVypinacejCharakteristiky.Nazov),'',trim(DruhVypinacejCharakteristiky.Nazov)), iif(IsNullOrEmpty(MenovityPrud),'',Concat(trim(MenovityPrud),'A')), iif(IsNullOrEmpty(PocetPolov),'',Concat('/',trim(PocetPolov))), iif(IsNullOrEmpty(RozdielovyPrud) Or RozdielovyPrud = 0,'',Concat('/',trim(RozdielovyPrud),'mA'))))")>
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
