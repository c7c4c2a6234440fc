' Defines a persistent XPO record for one child row, which stores either a link to a tPamRodina
' record or typed-in name, birth date and birth number, along with twelve monthly integer values
' and twelve monthly flags. The read-only properties are PersistentAlias expressions that XPO
' evaluates. They either pick values from the linked record or fall back to the local fields, or
' they total the monthly columns. No setter here derives any value, so each stored field changes
' only when something assigns its property. Each row can hang under a tPamRocneZDPrijmy parent and
' a tPamRocneZD parent through two separate associations.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.FW.Data

''' <summary>
''' The class attributes give the table caption, the table kind and the application the table
''' belongs to. They carry metadata only and add no behaviour to the instances.
''' </summary>
<NazovTabulky("RZD - Deti DB", "RZD - Deti DB")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Pamatova)>
<Aplikacia(eAplikaciaTyp.Dochadzka)>
Public Class tPamRocneZDDeti : Inherits XpoEcoSun

    'priradenie FORMv do atributov tabulky - Formy je treba umiestnit sem, aby to bol matadata v assembly a nie externy subor
    'odpada do controlov pre UserControly generickej definicie WHERE

    <NonPersistent> Public Shared EditForm As Type
    ''' <summary>
    ''' GridForm, like EditForm above, is Shared, so one value serves every instance of the type in
    ''' the process. NonPersistent keeps XPO from mapping it to a column.
    ''' </summary>
    <NonPersistent> Public Shared GridForm As Type
    ''' <summary>
    ''' Platnost is Shared and typed as Object, so any value can be stored and callers must cast it
    ''' themselves. Like the form types, it is never saved.
    ''' </summary>
    <NonPersistent> Public Shared Platnost As Object

    ''' <summary>
    ''' BandAttribute on the properties below refers to these constants, so properties that share
    ''' one constant end up in the same band. Reusing the constant instead of a literal keeps their
    ''' texts identical.
    ''' </summary>
    Public Const STR_BandDatabaza As String = "Databáza"
    Public Const STR_BandDoplnene As String = "Doplnené"


    ''' <summary>
    ''' XPO needs this session constructor to create and load instances. The object is tracked by
    ''' the given unit of work and is only saved when that unit of work commits.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' When Dieta is set and its Meno is non-empty, the name aliases below take the linked record's
    ''' Meno and Priezvisko and ignore the local name fields.
    ''' </summary>
    <BandAttribute(STR_BandDatabaza), ShowInGrid(True)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "Dieta", "Dieťa")>
    Public Property Dieta() As tPamRodina
        Get
            Return _dieta
        End Get
        Set(ByVal Value As tPamRodina)
            ' SetPropertyValue writes Value into the field passed by reference and raises the
            ' change notification that marks the object as modified. The name string must match
            ' the property name exactly.
            SetPropertyValue(Of tPamRodina)("Dieta", _dieta, Value)
        End Set
    End Property

    ''' <summary>
    ''' Size(100) limits the mapped column to 100 characters. This property has no band and is
    ''' hidden in the grid, and no alias in this class reads it.
    ''' </summary>
    <Size(100), ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "KalendarneMesiace", "Kalendárne mesiace")>
    Public Property KalendarneMesiace() As String
        Get
            Return _kalendarneMesiace
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("KalendarneMesiace", _kalendarneMesiace, value)
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so an unassigned birth date holds Date.MinValue rather than Nothing.
    ''' </summary>
    <BandAttribute(STR_BandDoplnene), ShowInGrid(True), Size(100)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "DatumNarodenia", "Dátum narodenia")>
    Public Property DatumNarodenia() As Date
        Get
            Return _datumNarodenia
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("DatumNarodenia", _datumNarodenia, value)
        End Set
    End Property

    ''' <summary>
    ''' This local birth number is used by RodneCisloPreDB only when the linked Dieta has no birth
    ''' number of its own.
    ''' </summary>
    <BandAttribute(STR_BandDoplnene), ShowInGrid(True), Size(100)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "RodneCislo", "Rodné číslo")>
    Public Property RodneCislo() As String
        Get
            Return _rodneCislo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("RodneCislo", _rodneCislo, value)
        End Set
    End Property

    <BandAttribute(STR_BandDoplnene), ShowInGrid(True), Size(100)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "Meno", "Meno")>
    Public Property Meno() As String
        Get
            Return _meno
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Meno", _meno, value)
        End Set
    End Property

    <BandAttribute(STR_BandDoplnene), ShowInGrid(True), Size(100)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "Priezvisko", "Priezvisko")>
    Public Property Priezvisko() As String
        Get
            Return _priezvisko
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Priezvisko", _priezvisko, value)
        End Set
    End Property

    ''' <summary>
    ''' The choice depends only on Dieta.Meno: if Dieta is not set or its Meno is empty, the local
    ''' Meno and Priezvisko are used. Trim removes the stray space when a part is empty, for example
    ''' Meno "" and Priezvisko "B" give " B", which becomes "B".
    ''' </summary>
    <PersistentAlias("Trim(iif(IsNullOrEmpty(Dieta.Meno),Concat(Meno,' ', Priezvisko),Concat(Dieta.Meno, ' ', Dieta.Priezvisko)))"), ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "DietaPreDB", "Dieťa pre DB")>
    Public ReadOnly Property DietaPreDB() As String
        Get
            ' EvaluateAlias runs the PersistentAlias expression above against this object and
            ' returns an Object, which VB converts to String on return.
            Return EvaluateAlias("DietaPreDB")
        End Get
    End Property

    ''' <summary>
    ''' This alias follows the same rule as DietaPreDB, with the surname placed first. For example,
    ''' local Priezvisko "B" and Meno "A" give "B A" when Dieta.Meno is empty.
    ''' </summary>
    <PersistentAlias("Trim(iif(IsNullOrEmpty(Dieta.Meno),Concat(Priezvisko,' ',Meno),Concat(Dieta.Priezvisko,' ',Dieta.Meno)))"), ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "PriezviskoMenoDB", "Priezvisko a meno")>
    Public ReadOnly Property PriezviskoMenoDB() As String
        Get
            Return EvaluateAlias("PriezviskoMenoDB")
        End Get
    End Property

    ''' <summary>
    ''' The birth number is chosen independently of the name. A row can therefore show the local
    ''' name together with the linked record's birth number when the linked Meno is empty but its
    ''' RodneCislo is not.
    ''' </summary>
    <PersistentAlias("Trim(iif(IsNullOrEmpty(Dieta.RodneCislo),RodneCislo,Dieta.RodneCislo))"), ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "RodneCisloPreDB", "Rodné číslo pre DB")>
    Public ReadOnly Property RodneCisloPreDB() As String
        Get
            Return EvaluateAlias("RodneCisloPreDB")
        End Get
    End Property

    ''' <summary>
    ''' The fallback tests Dieta.DatumNarodenia on its own, separately from the name and
    ''' birth-number choices.
    ''' </summary>
    <PersistentAlias("Trim(iif(IsNullOrEmpty(Dieta.DatumNarodenia),DatumNarodenia,Dieta.DatumNarodenia))"), ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "DatumNarodeniaPreDB", "Dátum narodenia pre DB")>
    Public ReadOnly Property DatumNarodeniaPreDB() As Date
        Get
            ' CDate converts the evaluated result, and .Date drops any time part, so callers
            ' always get midnight of the chosen day.
            Return CDate(EvaluateAlias("DatumNarodeniaPreDB")).Date
        End Get
    End Property

    ''' <summary>
    ''' SumaDB is a stored amount that is set from outside. Nothing in this class computes it from
    ''' the monthly values.
    ''' </summary>
    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "SumaDB", "Suma DB")>
    Public Property SumaDB() As Decimal
        Get
            Return _SumaDB
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("SumaDB", _SumaDB, Value)
        End Set
    End Property

    ''' <summary>
    ''' DBMes01 to DBMes12 are plain integers that default to 0, and DBMes00 adds all twelve of
    ''' them.
    ''' </summary>
    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "DBMes01", "Január")>
    Public Property DBMes01() As Integer
        Get
            Return _dBMes01
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("DBMes01", _dBMes01, Value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "DBMes02", "Február")>
    Public Property DBMes02() As Integer
        Get
            Return _dBMes02
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("DBMes02", _dBMes02, Value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "DBMes03", "Marec")>
    Public Property DBMes03() As Integer
        Get
            Return _dBMes03
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("DBMes03", _dBMes03, Value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "DBMes04", "Apríl")>
    Public Property DBMes04() As Integer
        Get
            Return _dBMes04
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("DBMes04", _dBMes04, Value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "DBMes05", "Máj")>
    Public Property DBMes05() As Integer
        Get
            Return _dBMes05
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("DBMes05", _dBMes05, Value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "DBMes06", "Jún")>
    Public Property DBMes06() As Integer
        Get
            Return _dBMes06
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("DBMes06", _dBMes06, Value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "DBMes07", "Júl")>
    Public Property DBMes07() As Integer
        Get
            Return _dBMes07
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("DBMes07", _dBMes07, Value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "DBMes08", "August")>
    Public Property DBMes08() As Integer
        Get
            Return _dBMes08
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("DBMes08", _dBMes08, Value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "DBMes09", "September")>
    Public Property DBMes09() As Integer
        Get
            Return _dBMes09
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("DBMes09", _dBMes09, Value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "DBMes10", "Október")>
    Public Property DBMes10() As Integer
        Get
            Return _dBMes10
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("DBMes10", _dBMes10, Value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "DBMes11", "November")>
    Public Property DBMes11() As Integer
        Get
            Return _dBMes11
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("DBMes11", _dBMes11, Value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "DBMes12", "December")>
    Public Property DBMes12() As Integer
        Get
            Return _dBMes12
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue(Of Integer)("DBMes12", _dBMes12, Value)
        End Set
    End Property

    ''' <summary>
    ''' The sum is written as an XPO criteria expression, so it can be evaluated in memory or used
    ''' in queries. For example, DBMes01 = 10, DBMes02 = 5 and all other months at 0 give 15.
    ''' Because Integer fields are never Nothing, the sum is always defined.
    ''' </summary>
    <PersistentAlias("DBMes01+DBMes02+DBMes03+DBMes04+DBMes05+DBMes06+DBMes07+DBMes08+DBMes09+DBMes10+DBMes11+DBMes12"), ShowInGrid(True)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "DBMes00", "DB Mesiace 1-12")>
    Public ReadOnly Property DBMes00() As Integer
        Get
            ' The Object returned by EvaluateAlias is converted to Integer on return.
            Return EvaluateAlias("DBMes00")
        End Get
    End Property


    ''' <summary>
    ''' Strana is a stored integer shown in the grid. No alias in this class depends on it.
    ''' </summary>
    <ShowInGrid(True)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "Strana", "Strana")>
    Public Property Strana() As Integer
        Get
            Return _strana
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Strana", _strana, value)
        End Set
    End Property

    ''' <summary>
    ''' RZDdbPreMes01 to RZDdbPreMes12 are monthly flags that default to False. RZDdbPreMes00 and
    ''' PocetMesiacovDetiBonus count how many of them are True.
    ''' </summary>
    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "RZDdbPreMes01", "Január pre DB")>
    Public Property RZDdbPreMes01() As Boolean
        Get
            Return _rZDdbPreMes01
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("RZDdbPreMes01", _rZDdbPreMes01, value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "RZDdbPreMes02", "Február pre DB")>
    Public Property RZDdbPreMes02() As Boolean
        Get
            Return _rZDdbPreMes02
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("RZDdbPreMes02", _rZDdbPreMes02, value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "RZDdbPreMes03", "Marec pre DB")>
    Public Property RZDdbPreMes03() As Boolean
        Get
            Return _rZDdbPreMes03
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("RZDdbPreMes03", _rZDdbPreMes03, value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "RZDdbPreMes04", "Apríl pre DB")>
    Public Property RZDdbPreMes04() As Boolean
        Get
            Return _rZDdbPreMes04
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("RZDdbPreMes04", _rZDdbPreMes04, value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "RZDdbPreMes05", "Máj pre DB")>
    Public Property RZDdbPreMes05() As Boolean
        Get
            Return _rZDdbPreMes05
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("RZDdbPreMes05", _rZDdbPreMes05, value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "RZDdbPreMes06", "Jún pre DB")>
    Public Property RZDdbPreMes06() As Boolean
        Get
            Return _rZDdbPreMes06
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("RZDdbPreMes06", _rZDdbPreMes06, value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "RZDdbPreMes07", "Júl pre DB")>
    Public Property RZDdbPreMes07() As Boolean
        Get
            Return _rZDdbPreMes07
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("RZDdbPreMes07", _rZDdbPreMes07, value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "RZDdbPreMes08", "August pre DB")>
    Public Property RZDdbPreMes08() As Boolean
        Get
            Return _rZDdbPreMes08
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("RZDdbPreMes08", _rZDdbPreMes08, value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "RZDdbPreMes09", "September pre DB")>
    Public Property RZDdbPreMes09() As Boolean
        Get
            Return _rZDdbPreMes09
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("RZDdbPreMes09", _rZDdbPreMes09, value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "RZDdbPreMes10", "Október pre DB")>
    Public Property RZDdbPreMes10() As Boolean
        Get
            Return _rZDdbPreMes10
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("RZDdbPreMes10", _rZDdbPreMes10, value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "RZDdbPreMes11", "November pre DB")>
    Public Property RZDdbPreMes11() As Boolean
        Get
            Return _rZDdbPreMes11
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("RZDdbPreMes11", _rZDdbPreMes11, value)
        End Set
    End Property

    <ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "RZDdbPreMes12", "December pre DB")>
    Public Property RZDdbPreMes12() As Boolean
        Get
            Return _rZDdbPreMes12
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("RZDdbPreMes12", _rZDdbPreMes12, value)
        End Set
    End Property

    ''' <summary>
    ''' Each True flag adds 1, so the result lies between 0 and 12. For example, January, February
    ''' and December set to True give 3.
    ''' </summary>
    <PersistentAlias("iif(RZDdbPreMes01=True,1,0)+iif(RZDdbPreMes02=True,1,0)+iif(RZDdbPreMes03=True,1,0)+iif(RZDdbPreMes04=True,1,0)+iif(RZDdbPreMes05=True,1,0)+iif(RZDdbPreMes06=True,1,0)+iif(RZDdbPreMes07=True,1,0)+iif(RZDdbPreMes08=True,1,0)+iif(RZDdbPreMes09=True,1,0)+iif(RZDdbPreMes10=True,1,0)+iif(RZDdbPreMes11=True,1,0)+iif(RZDdbPreMes12=True,1,0)"), ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "RZDdbPreMes00", "Mesiace pre DB 1-12")>
    Public ReadOnly Property RZDdbPreMes00() As Integer
        Get
            ' The counted value comes back as an Object and is converted to Integer on return.
            Return EvaluateAlias("RZDdbPreMes00")
        End Get
    End Property


    <PersistentAlias("iif(RZDdbPreMes01=True,1,0)+iif(RZDdbPreMes02=True,1,0)+iif(RZDdbPreMes03=True,1,0)
                     +iif(RZDdbPreMes04=True,1,0)+iif(RZDdbPreMes05=True,1,0)+iif(RZDdbPreMes06=True,1,0)
                     +iif(RZDdbPreMes07=True,1,0)+iif(RZDdbPreMes08=True,1,0)+iif(RZDdbPreMes09=True,1,0)
                     +iif(RZDdbPreMes10=True,1,0)+iif(RZDdbPreMes11=True,1,0)+iif(RZDdbPreMes12=True,1,0)"),
     ShowInGrid(False)>
    <DXDisplayName(GetType(tPamRocneZDDeti), "EcoSunDataRes", "PocetMesiacovDetiBonus", "Počet mesiacov pre DB v RZD")>
    Public ReadOnly Property PocetMesiacovDetiBonus() As Integer
        Get
            ' The alias expression here is identical to the one on RZDdbPreMes00, so both
            ' properties return the same count. Editing one formula without the other would make
            ' them disagree.
            Return EvaluateAlias("PocetMesiacovDetiBonus")
        End Get
    End Property

    ''' <summary>
    ''' Poradie is an auto-property that is not saved. It starts at 0 on every loaded instance and
    ''' keeps only what callers assign during the object's lifetime.
    ''' </summary>
    <NonPersistent>
    Public Property Poradie As Integer

    ''' <summary>
    ''' The override returns an empty string for every instance, so this type contributes no text
    ''' wherever LogString is read.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' XPO pairs this reference with the collection in tPamRocneZDPrijmy that carries the same
    ''' association name, so the name must match on both sides. Persistent sets the foreign-key
    ''' column name to RocneZDPrijmy.
    ''' </summary>
    <Association("RocneZDPrijmy-DetiNaPotvrdenie", GetType(tPamRocneZDPrijmy))>
    <Persistent("RocneZDPrijmy")>
    Public Property RocneZDPrijmy() As tPamRocneZDPrijmy
        Get
            Return _rocneZDprijmy
        End Get
        Set(value As tPamRocneZDPrijmy)
            SetPropertyValue(Of tPamRocneZDPrijmy)("RocneZDPrijmy", _rocneZDprijmy, value)
        End Set
    End Property

    ''' <summary>
    ''' The backing fields below are written only through SetPropertyValue in their setters, which
    ''' keeps change tracking intact. Assigning them directly would skip the modification notice.
    ''' </summary>
    Private _dieta As tPamRodina
    Private _kalendarneMesiace As String

    Private _datumNarodenia As Date
    Private _rodneCislo As String
    Private _meno As String
    Private _priezvisko As String
    ''' <summary>
    ''' SumaDB's field is named with a capital letter, unlike the others. Its name still has to be
    ''' passed by reference together with the exact property name "SumaDB".
    ''' </summary>
    Private _SumaDB As Decimal
    Private _dBMes01 As Integer
    Private _dBMes02 As Integer
    Private _dBMes03 As Integer
    Private _dBMes04 As Integer
    Private _dBMes05 As Integer
    Private _dBMes06 As Integer
    Private _dBMes07 As Integer
    Private _dBMes08 As Integer
    Private _dBMes09 As Integer
    Private _dBMes10 As Integer
    Private _dBMes11 As Integer
    Private _dBMes12 As Integer
    Private _strana As Integer
    ''' <summary>
    ''' These twelve flags start as False on a new object, so a freshly created row counts 0 months
    ''' until flags are set.
    ''' </summary>
    Private _rZDdbPreMes01 As Boolean
    Private _rZDdbPreMes02 As Boolean
    Private _rZDdbPreMes03 As Boolean
    Private _rZDdbPreMes04 As Boolean
    Private _rZDdbPreMes05 As Boolean
    Private _rZDdbPreMes06 As Boolean
    Private _rZDdbPreMes07 As Boolean
    Private _rZDdbPreMes08 As Boolean
    Private _rZDdbPreMes09 As Boolean
    Private _rZDdbPreMes10 As Boolean
    Private _rZDdbPreMes11 As Boolean
    Private _rZDdbPreMes12 As Boolean
    ''' <summary>
    ''' This field backs the RocneZDPrijmy association. A null value means the row is not attached
    ''' to that parent.
    ''' </summary>
    Private _rocneZDprijmy As tPamRocneZDPrijmy

    ''' <summary>
    ''' This second association is independent of RocneZDPrijmy, so a row may be linked to either
    ''' parent, to both or to neither. The name must match the collection declared in tPamRocneZD,
    ''' and the foreign-key column is named RocneZD.
    ''' </summary>
    <Association("RocneZD-RocneZDDetiBonus", GetType(tPamRocneZD))>
    <Persistent("RocneZD")>
    Public Property RocneZD() As tPamRocneZD
        Get
            Return _rocneZD
        End Get
        Set(value As tPamRocneZD)
            SetPropertyValue(Of tPamRocneZD)("RocneZD", _rocneZD, value)
        End Set
    End Property

    ''' <summary>
    ''' This field backs RocneZD and is declared after its property. Its position has no effect on
    ''' mapping, because XPO maps the public property.
    ''' </summary>
    Private _rocneZD As tPamRocneZD
End Class
