' Defines a persisted code-list entry for a kind of asset movement, holding a code, a name, a
' movement type, an analytic account and a document kind. Every setter goes through
' SetPropertyValue so the XPO session records the change. The class attributes tie the table to
' the listed applications and give it singular and plural display names. KodNazov is computed from
' Kod and Nazov rather than stored, and LogString reports the entry by its name.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Druh pohybu majetku
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun_FS)>
<Aplikacia(eAplikaciaTyp.WebEcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.POM)>
<ZachovatPriCisteni(eZachovat.Vsetky)>
<NazovTabulky("Druh pohybu majetku", "Druhy pohybu majetku")>
Public Class tDruhPohybuMajetok
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared by all instances and marked NonPersistent, so the form type assigned here is never
    ''' written to the table.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Computed from the alias expression instead of a stored column, so XPO can also use it in
    ''' criteria and sorting; Kod "A1" with Nazov "Test" gives "A1 Test".
    ''' </summary>
    <PersistentAlias("Kod+' '+Nazov")>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tDokladTyp), "EcoSunDataRes", "KodNazov", "Kód+Názov")>
    Public ReadOnly Property KodNazov As String
        Get
            Return EvaluateAlias("KodNazov")
        End Get
    End Property

    Private _kod As String
    ''' <summary>
    ''' Indexed makes XPO create a database index on the code column, which speeds lookups by code
    ''' but does not make codes unique.
    ''' </summary>
    <Indexed>
    <DXDisplayName(GetType(tDruhPohybuMajetok), "EcoSunDataRes", "Kod", "Kód")>
    Property Kod() As String
        Get
            Return Me._kod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Kod), Me._kod, value)
        End Set
    End Property

    Private _nazov As String
    <DXDisplayName(GetType(tDruhPohybuMajetok), "EcoSunDataRes", "NazovPohybu", "Názov")>
    Property Nazov() As String
        Get
            Return Me._nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov), Me._nazov, value)
        End Set
    End Property

    Private _typ As eTypPohybuMajetok
    <DXDisplayName(GetType(tDruhPohybuMajetok), "EcoSunDataRes", "Typ", "Typ")>
    Property Typ() As eTypPohybuMajetok
        Get
            Return Me._typ
        End Get
        Set(ByVal value As eTypPohybuMajetok)
            SetPropertyValue(NameOf(Typ), Me._typ, value)
        End Set
    End Property

    Private _ucet As tUcetAnalytika
    <DXDisplayName(GetType(tDruhPohybuMajetok), "EcoSunDataRes", "Ucet", "Účet")>
    Property Ucet() As tUcetAnalytika
        Get
            Return Me._ucet
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue(NameOf(Ucet), Me._ucet, value)
        End Set
    End Property

    Private _VfpZnakv As Boolean
    Property VfpZnakv() As Boolean
        Get
            Return Me._VfpZnakv
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(VfpZnakv), Me._VfpZnakv, value)
        End Set
    End Property

    Private _VfpZnaku As String
    ''' <summary>
    ''' Size(1) limits the stored column to one character.
    ''' </summary>
    <Size(1)>
    Property VfpZnaku() As String
        Get
            Return Me._VfpZnaku
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(VfpZnaku), Me._VfpZnaku, value)
        End Set
    End Property

    Private _druhDokladu As tDruhUctDokladu
    ''' <summary>
    ''' Persistent maps this reference to the column DruhUctDokladu instead of one named after the
    ''' property; the value is stored as a reference to a tDruhUctDokladu record.
    ''' </summary>
    <DXDisplayName(GetType(tDruhPohybuMajetok), "EcoSunDataRes", "DruhDokladu", "Druh dokladu")>
    <ShowInGrid>
    <Persistent("DruhUctDokladu")>
    Property DruhDokladu() As tDruhUctDokladu
        Get
            Return Me._druhDokladu
        End Get
        Set(ByVal value As tDruhUctDokladu)
            SetPropertyValue(NameOf(DruhDokladu), Me._druhDokladu, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns only the name, so an entry whose Nazov was never set logs as Nothing.
    ''' </summary>
    <DXDisplayName(GetType(tDruhPohybuMajetok), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Nazov
        End Get
    End Property

End Class
