' Persistent XPO business object that holds one record of its table: a code, a name, Boolean
' flags, an enum value and references to two other persistent objects. Each property keeps its
' value in a private backing field and writes through SetPropertyValue, so XPO tracks every
' change. The constructor creates a new validator, registers it in the global validator list and
' binds it to the instance. Apart from the constructor, no member has logic of its own.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.AplikaciaEcoSun)> _
<TypTabulky(TypTabulkyAttribute.Ciselnik.Merna)> _
<NazovTabulky("Druh platidla", "Druhy platidiel")> _
<ZachovatPriCisteni(eZachovat.VsetkyInstancie)> _
Public Class tDruhPlatidla
    Inherits XpoEcoSunRocna

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        ' InitValidator receives the value that PridajValidator returns, so whatever the global
        ' list hands back is what gets attached to this object.
        Dim v As ValidatorBase = ValidatorGlobal.PridajValidator(New tDruhPlatidlaValidator)
        InitValidator(v)
    End Sub

    <Nekopirovat()> _
    Public Property Nemenit As Boolean
        Get
            Return _nemenit
        End Get
        Set(ByVal Value As Boolean)
            ' SetPropertyValue compares the new value with the old one, updates the backing field
            ' and raises the XPO change notification. Assigning _nemenit directly would skip that,
            ' and the change would not be tracked.
            SetPropertyValue("Nemenit", _nemenit, Value)
        End Set
    End Property
    Private _nemenit As Boolean

    ''' <summary>
    ''' Size(6) maps Kod to a column of at most 6 characters, so longer values do not fit in the
    ''' stored column.
    ''' </summary>
    <Size(6)> _
    <DXDisplayName(GetType(tDruhPlatidla), "EcoSunDataRes", "Kod", "Kód")> _
    Public Property Kod As String
        Get
            Return _kod
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Kod", _kod, Value)
        End Set
    End Property
    Private _kod As String


    ''' <summary>
    ''' Nazov is limited to 30 characters in the mapped column.
    ''' </summary>
    <Size(30)> _
    <DXDisplayName(GetType(tDruhPlatidla), "EcoSunDataRes", "Nazov", "Názov")> _
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Nazov", _nazov, Value)
        End Set
    End Property
    Private _nazov As String

    <DXDisplayName(GetType(tDruhPlatidla), "EcoSunDataRes", "OpravovatSumu", "Opravovať sumu")> _
    Public Property OpravovatSumu As Boolean
        Get
            Return _opravovatSumu
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("OpravovatSumu", _opravovatSumu, Value)
        End Set
    End Property
    Private _opravovatSumu As Boolean

    ''' <summary>
    ''' Ucet and PohybClenenie are references to other persistent objects. XPO stores them as keys
    ''' of those objects, and either one may be Nothing.
    ''' </summary>
    <DXDisplayName(GetType(tDruhPlatidla), "EcoSunDataRes", "Ucet", "Účet")> _
    Public Property Ucet As tUcetAnalytika
        Get
            Return _ucet
        End Get
        Set(ByVal Value As tUcetAnalytika)
            SetPropertyValue("Ucet", _ucet, Value)
        End Set
    End Property
    Private _ucet As tUcetAnalytika

    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "PohybClenenie", "Pohyb PD")> _
    Public Property PohybClenenie As tPohybCleneniePenaznyDennik
        Get
            Return _pohybClenenie
        End Get
        Set(ByVal Value As tPohybCleneniePenaznyDennik)
            SetPropertyValue("PohybClenenie", _pohybClenenie, Value)
        End Set
    End Property
    Private _pohybClenenie As tPohybCleneniePenaznyDennik

    <DXDisplayName(GetType(tDruhPlatidla), "EcoSunDataRes", "DruhPlatidla", "Druh platidla")> _
    Public Property DruhPlatidla As eDruhPlatidla
        Get
            Return _druhPlatidla
        End Get
        Set(ByVal Value As eDruhPlatidla)
            SetPropertyValue("DruhPlatidla", _druhPlatidla, Value)
        End Set
    End Property
    Private _druhPlatidla As eDruhPlatidla

    <DXDisplayName(GetType(tDruhPlatidla), "EcoSunDataRes", "ZadatOznacenie", "Zadať označenie")> _
    Public Property ZadatOznacenie As Boolean
        Get
            Return _zadatOznacenie
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("ZadatOznacenie", _zadatOznacenie, Value)
        End Set
    End Property
    Private _zadatOznacenie As Boolean


#Region "Override"
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
#End Region
End Class
