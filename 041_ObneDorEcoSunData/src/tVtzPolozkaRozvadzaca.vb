' Defines a persistent XPO record that can belong to a tVtzZariadenieElektricke through the
' ZariadenieElektricke-PolozkyRozvadzaca association. Each property keeps its value in a private
' field and writes it through SetPropertyValue, so the owning session tracks every change before
' the record is committed. References to tKabelRozvadzaca, tIstenieRozvadzaca and
' tDruhPolozkyRozvadzaca are stored as foreign keys. The enum and integer properties are stored as
' plain column values.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.PozarnaOchrana)>
<NazovTabulky("Položka rozvádzača", "Položky rozvádzača")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tVtzPolozkaRozvadzaca
    Inherits XpoEcoSun

    ''' <summary>
    ''' These shared Type fields are excluded from the table by NonPersistent, so they hold no
    ''' per-record data.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Binds the new record to the given unit of work, so every read, write and commit of this
    ''' object goes through that session.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so a new record reads Cislo as empty before
    ''' anything is assigned.
    ''' </summary>
    Dim _cislo As String = String.Empty
    ''' <summary>
    ''' SizeAttribute(20) limits the stored column to 20 characters.
    ''' </summary>
    <SizeAttribute(20), ShowInGrid()>
    <DXDisplayName(GetType(tVtzPolozkaRozvadzaca), "EcoSunDataRes", "Cislo", "Číslo položky")>
    Public Property Cislo As String
        Get
            Return _cislo
        End Get
        Set(ByVal Value As String)
            ' SetPropertyValue assigns Value to the field and raises change notification only when
            ' Value differs from the current value.
            SetPropertyValue("Cislo", _cislo, Value)
        End Set
    End Property

    Dim _poradie As Integer
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVtzPolozkaRozvadzaca), "EcoSunDataRes", "Poradie", "Poradie položky")>
    Public Property Poradie As Integer
        Get
            Return _poradie
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("Poradie", _poradie, Value)
        End Set
    End Property

    ''' <summary>
    ''' This enum property and DruhPolozkyRozvadzac below share the same display caption. This one
    ''' is stored as the enum's numeric value, while the other is stored as a reference to a
    ''' tDruhPolozkyRozvadzaca record.
    ''' </summary>
    Dim _DruhPolozkyRozvadzaca As EnumDruhPolozkyRozvadzaca
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVtzPolozkaRozvadzaca), "EcoSunDataRes", "DruhPolozkyRozvadzaca", "Druh položky rozvádzača")>
    Public Property DruhPolozkyRozvadzaca As EnumDruhPolozkyRozvadzaca
        Get
            Return _DruhPolozkyRozvadzaca
        End Get
        Set(ByVal Value As EnumDruhPolozkyRozvadzaca)
            SetPropertyValue("DruhPolozkyRozvadzaca", _DruhPolozkyRozvadzaca, Value)
        End Set
    End Property

    Dim _druhPolozkyRozvadzac As tDruhPolozkyRozvadzaca
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVtzPolozkaRozvadzaca), "EcoSunDataRes", "DruhPolozkyRozvadzac", "Druh položky rozvádzača")>
    Public Property DruhPolozkyRozvadzac As tDruhPolozkyRozvadzaca
        Get
            Return _druhPolozkyRozvadzac
        End Get
        Set(ByVal Value As tDruhPolozkyRozvadzaca)
            SetPropertyValue("DruhPolozkyRozvadzac", _druhPolozkyRozvadzac, Value)
        End Set
    End Property

    ''' <summary>
    ''' Nazov has no Persistent attribute, but XPO stores public read-write properties by default,
    ''' so it is still a table column.
    ''' </summary>
    Dim _nazov As String
    <ShowInGrid()>
    <DXDisplayName(GetType(tVtzPolozkaRozvadzaca), "EcoSunDataRes", "Nazov", "Názov / Obvod")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Nazov", _nazov, Value)
        End Set
    End Property

    Dim _kabelRozvadzac As tKabelRozvadzaca
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVtzPolozkaRozvadzaca), "EcoSunDataRes", "KabelRozvadzac", "Vodič / Kábel")>
    Public Property KabelRozvadzac As tKabelRozvadzaca
        Get
            Return _kabelRozvadzac
        End Get
        Set(ByVal Value As tKabelRozvadzaca)
            SetPropertyValue("KabelRozvadzac", _kabelRozvadzac, Value)
        End Set
    End Property

    Dim _istenieRozvadzac As tIstenieRozvadzaca
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tVtzPolozkaRozvadzaca), "EcoSunDataRes", "IstenieRozvadzac", "Istenie")>
    Public Property IstenieRozvadzac As tIstenieRozvadzaca
        Get
            Return _istenieRozvadzac
        End Get
        Set(ByVal Value As tIstenieRozvadzaca)
            SetPropertyValue("IstenieRozvadzac", _istenieRozvadzac, Value)
        End Set
    End Property

    Dim _pocetMeraniIzolacnehoOdporu As Integer
    <Persistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tMeranieRozvadzaca), "EcoSunDataRes", "PocetMeraniIzolacnehoOdporu", "Počet meraní izolačného odporu")>
    Public Property PocetMeraniIzolacnehoOdporu As Integer
        Get
            Return _pocetMeraniIzolacnehoOdporu
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("PocetMeraniIzolacnehoOdporu", _pocetMeraniIzolacnehoOdporu, Value)
        End Set
    End Property


    ''' <summary>
    ''' Returns an empty string, so this record adds no text wherever the base class uses LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Dim _zariadenieElektricke As tVtzZariadenieElektricke
    ''' <summary>
    ''' This is the many-to-one side of the association. XPO keeps the owner's matching collection
    ''' in step when this reference is set or cleared.
    ''' </summary>
    <Association("ZariadenieElektricke-PolozkyRozvadzaca", GetType(tVtzZariadenieElektricke))>
    Public Property ZariadenieElektricke As tVtzZariadenieElektricke
        Get
            Return _zariadenieElektricke
        End Get
        Set(ByVal Value As tVtzZariadenieElektricke)
            SetPropertyValue("ZariadenieElektricke", _zariadenieElektricke, Value)
        End Set
    End Property

End Class
