' Persisted XPO class for a collection campaign: its name, description, dates, payment type,
' target year, age limit and money amounts. It is mapped into the tMelvavelKazualia table.
' PozadovaneSuma is derived: setting either rate (NavrhHodnota, NavrhHodnota1) or either payer
' count (PocetPlatenychClenov, PocetPlatenychClenov1) recomputes it as rate times count for the
' base and reduced groups, added together. Payments hang off the aggregated Platby collection. The
' constructor registers a tMelvavelZbierkyValidator, whose NovyZaznam sets TypKazualie to Zbierka,
' a due date of 31 December of the application year, and a creation time on new records.
Imports DevExpress.Xpo

Imports System
Imports System.ComponentModel

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

''' <summary>
''' Zbierky 
''' </summary>
<MapInheritance(MapInheritanceType.ParentTable)> _
<Aplikacia(eAplikaciaTyp.Ecclesia)> _
Public Class tMelvavelZbierky
    Inherits tMelvavelKazualia

#Region "Form"
    ''' <summary>
    ''' Campaigns are stored in the tMelvavelKazualia table (ParentTable mapping), and TypKazualie tells
    ''' them apart from other rows there. These shared fields belong to the class, not to any row,
    ''' and are never stored.
    ''' </summary>
    <NonPersistent()> _
    Public Shared EditForm As System.Type
    <NonPersistent()> _
    Public Shared GridForm As System.Type

    <NonPersistent()> _
    Public Shared Platnost As Object

#End Region

#Region "Properties"

    ''' <summary>
    ''' Size(50) sizes the column at 50 characters, so longer names do not fit the stored field.
    ''' </summary>
    Private _Nazov As String
    <Size(50), _
     ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelZbierky), "EcoSunDataRes", "Nazov", "Názov")> _
    Public Property Nazov() As String
        Get
            Return _Nazov
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Nazov", _Nazov, Value)
        End Set
    End Property

    ''' <summary>
    ''' With no Size attribute, XPO uses its default string column size, which is 100 characters.
    ''' </summary>
    Private _Popis As String
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelZbierky), "EcoSunDataRes", "Popis", "Popis")> _
    Public Property Popis() As String
        Get
            Return _Popis
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Popis", _Popis, Value)
        End Set
    End Property


    ''' <summary>
    ''' The validator's NovyZaznam fills this with Now() when the record is created. It is not
    ''' updated afterwards.
    ''' </summary>
    Private _DatumVytvoreniaZbierky As DateTime
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelZbierky), "EcoSunDataRes", "DatumVytvoreniaZbierky", "Dátum vytvorenia")> _
    Public Property DatumVytvoreniaZbierky() As DateTime
        Get
            Return _DatumVytvoreniaZbierky
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("DatumVytvoreniaZbierky", _DatumVytvoreniaZbierky, value)
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class updates this date when a payment is added to Platby, so callers must
    ''' set it.
    ''' </summary>
    Private _DatumPoslPlatby As DateTime
    <ShowInGrid(), _
    DXDisplayName(GetType(tMelvavelZbierky), "EcoSunDataRes", "DatumPoslPlatby", "Dátum poslednej platby")> _
    Public Property DatumPoslPlatby() As DateTime
        Get
            Return _DatumPoslPlatby
        End Get
        Set(ByVal Value As DateTime)
            SetPropertyValue("DatumPoslPlatby", _DatumPoslPlatby, Value)
        End Set
    End Property

    Private _TypPlatby As EnumTypPlatby
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", "TypPlatby", "Typ platby")> _
    Public Property TypPlatby() As EnumTypPlatby
        Get
            Return _TypPlatby
        End Get
        Set(ByVal value As EnumTypPlatby)
            SetPropertyValue("TypPlatby", _TypPlatby, value)
        End Set
    End Property

    Private _povinnaPLatba As Boolean
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelZbierky), "EcoSunDataRes", "PovinnaPLatba", "Povinná platba")> _
    Public Property PovinnaPLatba() As Boolean
        Get
            Return _povinnaPLatba
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PovinnaPLatba", _povinnaPLatba, value)
        End Set
    End Property

    ''' <summary>
    ''' ZaRok is stored separately from the due date. The validator takes that date's year from the
    ''' application year, not from ZaRok, so the two can differ.
    ''' </summary>
    Private _ZaRok As Integer
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelZbierky), "EcoSunDataRes", "ZaRok", "Za rok")> _
    Public Property ZaRok() As Integer
        Get
            Return _ZaRok
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ZaRok", _ZaRok, value)
        End Set
    End Property

    ''' <summary>
    ''' The age limit is stored only. No code in this class filters or computes anything by it.
    ''' </summary>
    Private _vekovaHranica As Integer
    <ShowInGrid(), _
    DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", "VekovaHranica", "Veková hranica")> _
    Public Property VekovaHranica() As Integer
        Get
            Return _vekovaHranica
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("VekovaHranica", _vekovaHranica, value)
        End Set
    End Property

    ''' <summary>
    ''' The validator initialises this to 31 December of the application year; after that it is
    ''' whatever callers assign.
    ''' </summary>
    Private _DatumPovinnostiZaplateniaCP As DateTime
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", "DatumPovinnostiZaplateniaCP", "Dátum povinnosti zaplatenia")> _
    Public Property DatumPovinnostiZaplateniaCP() As DateTime
        Get
            Return _DatumPovinnostiZaplateniaCP
        End Get
        Set(ByVal Value As DateTime)
            SetPropertyValue("DatumPovinnostiZaplateniaCP", _DatumPovinnostiZaplateniaCP, Value)
        End Set
    End Property


    ''' <summary>
    ''' The paid and missing amounts are plain stored values. This class does not keep
    ''' ChybajucaHodnota equal to PozadovaneSuma minus ZaplatenaHodnota.
    ''' </summary>
    Private _ZaplatenaHodnota As Decimal
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", "ZaplatenaHodnota", "Zaplatená hodnota")> _
    Public Property ZaplatenaHodnota() As Decimal
        Get
            Return _ZaplatenaHodnota
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("ZaplatenaHodnota", _ZaplatenaHodnota, Value)
        End Set
    End Property

    Private _ChybajucaHodnota As Decimal
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", "ChybajucaHodnota", "Chýbajúca hodnota")> _
   Public Property ChybajucaHodnota() As Decimal
        Get
            Return _ChybajucaHodnota
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("ChybajucaHodnota", _ChybajucaHodnota, Value)
        End Set
    End Property

    ''' <summary>
    ''' The setter is public, but any later assignment to one of the four inputs overwrites a value
    ''' set here by hand.
    ''' </summary>
    Private _PozadovaneSuma As Decimal
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", "PozadovaneSuma", "Požadovaná suma")> _
    Public Property PozadovaneSuma() As Decimal
        Get
            Return _PozadovaneSuma
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("PozadovaneSuma", _PozadovaneSuma, Value)
        End Set
    End Property

    ''' <summary>
    ''' Base suggested amount per payer, which feeds the PozadovaneSuma formula.
    ''' </summary>
    Private _NavrhHodnota As Decimal
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", "NavrhHodnota", "Základná Navrhovaná čiastka")> _
    Public Property NavrhHodnota() As Decimal
        Get
            Return _NavrhHodnota
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("NavrhHodnota", _NavrhHodnota, Value)
            ' The formula reads the current values of all four inputs, so setting them one by one
            ' recomputes each time and is complete only after the last. For example, rates 10 and
            ' 5 with counts 30 and 4 give 10*30 + 5*4 = 320. Setting NavrhHodnota = 10 first while
            ' both counts are 0 gives 0. Each Integer count is widened to Decimal before it is
            ' multiplied.
            PozadovaneSuma = NavrhHodnota * PocetPlatenychClenov + NavrhHodnota1 * PocetPlatenychClenov1
        End Set
    End Property

    ''' <summary>
    ''' Reduced suggested amount, paid by the PocetPlatenychClenov1 group.
    ''' </summary>
    Private _NavrhHodnota1 As Decimal
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", "NavrhHodnota1", "Znížená Navrhovaná čiastka")> _
    Public Property NavrhHodnota1() As Decimal
        Get
            Return _NavrhHodnota1
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("NavrhHodnota1", _NavrhHodnota1, Value)
            ' This is the same formula as in NavrhHodnota. Keep all four copies identical, or the
            ' result will depend on which input was set last.
            PozadovaneSuma = NavrhHodnota * PocetPlatenychClenov + NavrhHodnota1 * PocetPlatenychClenov1
        End Set
    End Property

    ''' <summary>
    ''' Number of payers at the base rate, multiplied by NavrhHodnota.
    ''' </summary>
    Private _pocetPlatenychClenov As Integer
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", "PocetPlatenychClenov", "Platiaci základnú čiastku")> _
    Public Property PocetPlatenychClenov() As Integer
        Get
            Return _pocetPlatenychClenov
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("PocetPlatenychClenov", _pocetPlatenychClenov, value)
            ' Changing the count recomputes the total straight away. For example, with
            ' NavrhHodnota = 10, going from 30 to 31 payers adds 10 to PozadovaneSuma.
            PozadovaneSuma = NavrhHodnota * PocetPlatenychClenov + NavrhHodnota1 * PocetPlatenychClenov1
        End Set
    End Property

    ''' <summary>
    ''' Number of payers at the reduced rate, multiplied by NavrhHodnota1.
    ''' </summary>
    Private _pocetPlatenychClenov1 As Integer
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", "PocetPlatenychClenov1", "Platiaci zníženú čiastku")> _
    Public Property PocetPlatenychClenov1() As Integer
        Get
            Return _pocetPlatenychClenov1
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("PocetPlatenychClenov1", _pocetPlatenychClenov1, value)
            PozadovaneSuma = NavrhHodnota * PocetPlatenychClenov + NavrhHodnota1 * PocetPlatenychClenov1
        End Set
    End Property

    ''' <summary>
    ''' UzGeneroval is not shown in the grid, and nothing in this class sets it. It keeps whatever
    ''' callers store.
    ''' </summary>
    Private _uzGeneroval As Boolean
    <DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", "UzGeneroval", "Už generoval")> _
    Public Property UzGeneroval() As Boolean
        Get
            Return _uzGeneroval
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("UzGeneroval", _uzGeneroval, value)
        End Set
    End Property

    ''' <summary>
    ''' This stored count is not derived from Platby, so it can differ from the number of linked
    ''' payments unless callers keep it in step.
    ''' </summary>
    Private _pocetUzZapltenychClenov As Integer
    <ShowInGrid(), _
     DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", "pocetUzZapltenychClenov", "Počet už zaplatených členov")> _
    Public Property pocetUzZapltenychClenov() As Integer
        Get
            Return _pocetUzZapltenychClenov
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("pocetUzZapltenychClenov", _pocetUzZapltenychClenov, value)
        End Set
    End Property

#End Region

#Region "Collections"
    ''' <summary>
    ''' Aggregated means payments belong to the campaign, and XPO deletes them along with it. The
    ''' association name must match the one on the tMelvavelPlatba side.
    ''' </summary>
    <DevExpress.Xpo.Aggregated()> _
     <Association("Zbierka-Platba", GetType(tMelvavelPlatba))> _
    <DXDisplayName(GetType(tMelvavelZbierky), "EcoSunDataRes", "Platby", "Platby")> _
    Public ReadOnly Property Platby() As XPCollectionSun
        Get
            ' The string passed to GetCollection must equal the property name, because XPO finds
            ' the association member by that name.
            Return CType(GetCollection("Platby"), XPCollectionSun)
        End Get
    End Property

#End Region


    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' This runs on every construction. It hands a fresh validator, built from the session's
        ' AplikaciaData, to ValidatorGlobal.PridajValidator and binds the returned one to this
        ' object. That AplikaciaData is where NovyZaznam later reads the application year.
        InitValidator(ValidatorGlobal.PridajValidator(New tMelvavelZbierkyValidator(session.AplikaciaData)))
    End Sub

    ''' <summary>
    ''' Every instance returns an empty string for this base-class member.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return ""
        End Get
    End Property

End Class
