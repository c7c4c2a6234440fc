' Persistent packaging-material entry attached to a tKatalog item and a tMjPV record, each through
' its own association, describing the material, weight and flags for reuse, hazardous substances
' and plastic bags. The bag wall thickness and the material source are stored as nested enums
' whose Description attributes supply the display text. Every business property carries
' ShowInGrid(InGrid.Default) so it appears in grids by default. LogString yields an empty string,
' so log entries give no identifying text for these rows.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System

<Aplikacia(eAplikaciaTyp.Sklad)>
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.MaTriVxZnaky)>
<NazovTabulkyAttribute("Obalový materiál katalóg", "Obalový materiál katalóg")>
Public Class tObalovyMaterialKatalog
    Inherits XpoEcoSunRocna

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _katalog As tKatalog

    ''' <summary>
    ''' The association name must match the collection on tKatalog; ClearReference is applied to
    ''' this link and to no other property of the class.
    ''' </summary>
    <AssociationAttribute("Katalog-ObaloveMaterialy")>
    <DXDisplayName(GetType(tObalovyMaterialKatalog), "EcoSunDataRes", "Katalog", "Katalog")>
    <ClearReference>
    Public Property Katalog As tKatalog
        Get
            Return _katalog
        End Get
        Set(value As tKatalog)
            SetPropertyValue(Of tKatalog)(NameOf(Katalog), _katalog, value)
        End Set
    End Property

    Private _mjpv As tMjPV

    <ShowInGrid(InGrid.Default)>
    <AssociationAttribute("MJPV-ObaloveMaterialy")>
    <DXDisplayName(GetType(tObalovyMaterialKatalog), "EcoSunDataRes", "MJPV", "MJPV")>
    Public Property MJPV As tMjPV
        Get
            Return _mjpv
        End Get
        Set(value As tMjPV)
            SetPropertyValue(Of tMjPV)(NameOf(MJPV), _mjpv, value)
        End Set
    End Property

    Private _obalovaMaterial As tObalovyMaterial

    ''' <summary>
    ''' Plain reference without an association, so tObalovyMaterial gets no back collection of these
    ''' entries.
    ''' </summary>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tObalovyMaterialKatalog), "EcoSunDataRes", "ObalovyMaterial", "Obalový materiál")>
    Public Property ObalovyMaterial As tObalovyMaterial
        Get
            Return _obalovaMaterial
        End Get
        Set(value As tObalovyMaterial)
            SetPropertyValue(Of tObalovyMaterial)(NameOf(ObalovyMaterial), _obalovaMaterial, value)
        End Set
    End Property

    Private _hmotnost As Decimal

    ''' <summary>
    ''' Weight is a Decimal with no unit or range check in this class.
    ''' </summary>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tObalovyMaterialKatalog), "EcoSunDataRes", "Hmotnost", "Hmotnosť")>
    Public Property Hmotnost As Decimal
        Get
            Return _hmotnost
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Hmotnost), _hmotnost, value)
        End Set
    End Property

    Private _opakovanePouzitelny As Boolean

    ''' <summary>
    ''' The three Boolean flags start as False on a new object.
    ''' </summary>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tObalovyMaterialKatalog), "EcoSunDataRes", "OpakovanePouzitelny", "Opakovane použiteľný")>
    Public Property OpakovanePouzitelny As Boolean
        Get
            Return _opakovanePouzitelny
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(OpakovanePouzitelny), _opakovanePouzitelny, value)
        End Set
    End Property

    Private _nebezpecneLatky As Boolean

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tObalovyMaterialKatalog), "EcoSunDataRes", "NebezpecneLatky", "Nebezpečné látky")>
    Public Property NebezpecneLatky As Boolean
        Get
            Return _nebezpecneLatky
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(NebezpecneLatky), _nebezpecneLatky, value)
        End Set
    End Property

    Private _plastovaTaska As Boolean

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tObalovyMaterialKatalog), "EcoSunDataRes", "PlastovaTaska", "Plastová taška")>
    Public Property PlastovaTaska As Boolean
        Get
            Return _plastovaTaska
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(PlastovaTaska), _plastovaTaska, value)
        End Set
    End Property

    ''' <summary>
    ''' A new object starts at 0, which matches no member of the enum since its values start at 1,
    ''' until a value is assigned.
    ''' </summary>
    Private _hrubkaStenyTasky As eHrubkaStenyTasky

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tObalovyMaterialKatalog), "EcoSunDataRes", "HrubkaStenyTasky", "Hrúbka steny tašky")>
    Public Property HrubkaStenyTasky As eHrubkaStenyTasky
        Get
            Return _hrubkaStenyTasky
        End Get
        Set(value As eHrubkaStenyTasky)
            SetPropertyValue(Of eHrubkaStenyTasky)(NameOf(HrubkaStenyTasky), _hrubkaStenyTasky, value)
        End Set
    End Property

    ''' <summary>
    ''' Likewise starts at 0, outside the two defined members.
    ''' </summary>
    Private _zdrojObalu As eObalMatZdroj

    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tObalovyMaterialKatalog), "EcoSunDataRes", "ZdrojObalu", "Zdroj obalu")>
    Public Property ZdrojObalu As eObalMatZdroj
        Get
            Return _zdrojObalu
        End Get
        Set(value As eObalMatZdroj)
            SetPropertyValue(Of eObalMatZdroj)(NameOf(ZdrojObalu), _zdrojObalu, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Thicknesses are stored as 1, 2 and 3 in ascending order of the ranges named in the
    ''' descriptions, in micrometres.
    ''' </summary>
    Public Enum eHrubkaStenyTasky
        <Description("Do 15 µm")>
        do15 = 1
        <Description("Od 15 do 50 µm")>
        od15do50 = 2
        <Description("Od 50 µm")>
        od50 = 3
    End Enum

    ''' <summary>
    ''' Member names carry diacritics; the stored values are 1 and 2, so renaming a member does not
    ''' change saved data.
    ''' </summary>
    Public Enum eObalMatZdroj
        <Description("Primárny")>
        Primárny = 1
        <Description("Recyklát")>
        Recyklát = 2
    End Enum

End Class
