' Holds one persisted record that stores the period's month and year through iObdobie, a health
' insurer reference, and the count, base, rate and amount values of a dividend report, together
' with an aggregated collection of attachment records. Each setter routes through
' SetPropertyValue, so XPO tracks the change and raises notification under the given name before
' the unit of work commits it. Nothing here derives one amount from another: every value stays as
' the caller set it. Mesiac and Rok mirror iMesiac and iRok as persistent aliases, so queries can
' filter on the period.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<NazovTabulky("Výkaz ZP dividendy", "Výkazy ZP dividendy")>
<TypTabulky (TypTabulkyAttribute.Ciselnik.Dovidkova)>
<Aplikacia(Fw.Base.eAplikaciaTyp.EcoSun)>
Public Class tVykazZdravotnaPoistovnaDividendy
    Inherits XpoEcoSunRocna
    Implements iObdobie

    ''' <summary>
    ''' Shared by every instance of the class rather than stored per record; NonPersistent keeps
    ''' these form types out of the mapped columns.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' An empty string means a change to this record adds no descriptive text to whatever the base
    ''' class logs.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

#Region "properties"
#Region "Content properties"

    Dim _mesiac As Integer
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaDividendy), "EcoSunDataRes", "Mesiac", "Mesiac")>
    Public Property iMesiac As Integer Implements iObdobie.iMesiac
        Get
            Return _mesiac
        End Get
        Set(value As Integer)
            ' The notification name is "Mesiac", not "iMesiac", so listeners and the alias below
            ' react under the same name that criteria use.
            SetPropertyValue("Mesiac", _mesiac, value)
        End Set
    End Property

    Dim _rok As Integer
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaDividendy), "EcoSunDataRes", "Rok", "Rok")>
    Public Property iRok As Integer Implements iObdobie.iRok
        Get
            Return _rok
        End Get
        Set(value As Integer)
            SetPropertyValue("Rok", _rok, value)
        End Set
    End Property

    ''' <summary>
    ''' iMesiac and iRok under the names that criteria, NameOf and SetPropertyValue use.
    ''' </summary>
    <PersistentAlias("iMesiac")>
    Public ReadOnly Property Mesiac As Integer
        Get
            Return iMesiac
        End Get
    End Property
    ''' <summary>
    ''' Like Mesiac, Rok is read straight from the interface property, so both names always give the
    ''' same number.
    ''' </summary>
    <PersistentAlias("iRok")>
    Public ReadOnly Property Rok As Integer
        Get
            Return iRok
        End Get
    End Property

    Private _zdravotnaPoistovna As tZdravPoistovna
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaDividendy), "EcoSunDataRes", "ZdravotnaPoistovna", "Zdravotná poisťovňa")>
    <Persistent("ZdravPoistovnaOrg")>
    Public Property ZdravPoistovna As tZdravPoistovna
        Get
            Return _zdravotnaPoistovna
        End Get
        Set(value As tZdravPoistovna)
            SetPropertyValue("ZdravPoistovna", _zdravotnaPoistovna, value)
        End Set
    End Property

    Private _pocetPoistenych As Integer
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaDividendy), "EcoSunDataRes", "PocetPoistenych", "Počet poistených")>
    Public Property PocetPoistenych As Integer
        Get
            Return _pocetPoistenych
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetPoistenych", _pocetPoistenych, value)
        End Set
    End Property

    ''' <summary>
    ''' Base, rate and premium are separate stored values. For example, a base of 1000 and a rate of
    ''' 14 do not make PoistneDividendy 140 unless some caller sets it that way.
    ''' </summary>
    Private _vymeriavaciZakladDividendy As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaDividendy), "EcoSunDataRes", "VymeriavaciZakladDividendy", "Vymeriavací základ")>
    Public Property VymeriavaciZakladDividendy As Decimal
        Get
            Return _vymeriavaciZakladDividendy
        End Get
        Set(value As Decimal)
            SetPropertyValue("VymeriavaciZakladDividendy", _vymeriavaciZakladDividendy, value)
        End Set
    End Property

    Private _sadzbaDividendy As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaDividendy), "EcoSunDataRes", "SadzbaDividendy", "Sadzba dividendy")>
    Public Property SadzbaDividendy As Decimal
        Get
            Return _sadzbaDividendy
        End Get
        Set(value As Decimal)
            SetPropertyValue("SadzbaDividendy", _sadzbaDividendy, value)
        End Set
    End Property

    Private _poistneDividendy As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaDividendy), "EcoSunDataRes", "PoistneDividendy", "Poistné dividendy")>
    Public Property PoistneDividendy As Decimal
        Get
            Return _poistneDividendy
        End Get
        Set(value As Decimal)
            SetPropertyValue("PoistneDividendy", _poistneDividendy, value)
        End Set
    End Property

    Private _vyplateneDividendy As Decimal
    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaDividendy), "EcoSunDataRes", "VyplateneDividendy", "Vyplatené dividendy")>
    Public Property VyplateneDividendy As Decimal
        Get
            Return _vyplateneDividendy
        End Get
        Set(value As Decimal)
            SetPropertyValue("VyplateneDividendy", _vyplateneDividendy, value)
        End Set
    End Property


    ''' <summary>
    ''' Aggregated makes the attachments part of this record in XPO, so they are removed together
    ''' with it; the association name must match the one declared on the attachment class.
    ''' </summary>
    <Aggregated>
    <Association("ZPVykazDividendy-ZPVykazPrilohaDividendy", GetType(tVykazZdravotnaPoistovnaPrilohaDividendy))>
    <DXDisplayName(GetType(tVykazZdravotnaPoistovnaDividendy), "EcoSunDataRes", "PrilohyVykazu", "Prílohy výkazu")>
    Public ReadOnly Property PrilohyVykazu() As XPCollectionSun
        Get
            ' The name passed to GetCollection must match the property name, or XPO cannot resolve
            ' the association.
            Return GetCollection("PrilohyVykazu")
        End Get
    End Property
#End Region
#End Region

End Class
