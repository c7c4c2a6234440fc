' An XPO persistent record that holds one employer's yearly income, insurance and tax-bonus
' figures, plus flags and month lists. Most members are plain stored values, and each setter goes
' through SetPropertyValue. Totals and yes/no checks are declared as PersistentAlias expressions
' over those stored values, so XPO can use them in criteria and EvaluateAlias can compute them in
' memory. Each record hangs under a tPamRocneZD parent through RocneZD and aggregates its own
' DetiNaBonus children. Reading DetiNaPotvrdenie lazily calls NaplnKolekciuPrePotvrdenie, which
' folds the employee's per-month family bonus rows into one tPamPracDanovyBonus per child and
' saves them into the record's session.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' The class inherits its persistence from XpoEcoSun, and every stored field below is written only
''' through SetPropertyValue, which stores the new value and reports the change under the given
''' property name, so that name must match the property exactly.
''' </summary>
<TypTabulky(), NazovTabulky("RZD - príjem", "RZD - príjmy")>
<Aplikacia(eAplikaciaTyp.eEcoSunDesktop)>
Public Class tPamRocneZDPrijmy
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared members belong to the type, not to a record, so one assignment applies to every
    ''' tPamRocneZDPrijmy; NonPersistent keeps them out of any mapping.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As System.Type
    <NonPersistent()>
    Public Shared GridForm As System.Type
    ''' <summary>
    ''' Declared without an As clause, so this shared member has type Object and accepts any value.
    ''' </summary>
    <NonPersistent()>
    Public Shared Platnost

    ''' <summary>
    ''' The record is bound to the given unit of work and is written or discarded together with that
    ''' session's other changes.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _rok As Integer
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "Rok", "Rok")>
    Public Property Rok As Integer
        Get
            Return _rok
        End Get
        Set(value As Integer)
            SetPropertyValue("Rok", _rok, value)
        End Set
    End Property

    ''' <summary>
    ''' No Size attribute is given, so the column takes the default string length mapping rather
    ''' than the explicit 100 used for MesiaceZuctCiselne.
    ''' </summary>
    Private _zamestnavatel As String
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "Zamestnavatel", "Zamestnávateľ")>
    Public Property Zamestnavatel As String
        Get
            Return _zamestnavatel
        End Get
        Set(value As String)
            SetPropertyValue("Zamestnavatel", _zamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Prijem is the base for PrijemPreManzela, CiastkovyZD and NulovyPrijem; PrijemDohoda,
    ''' PrijemZahranicie and the other income fields are not included in any of those expressions.
    ''' </summary>
    Private _prijem As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "Prijem", "Príjem")>
    Public Property Prijem As Decimal
        Get
            Return _prijem
        End Get
        Set(value As Decimal)
            SetPropertyValue("Prijem", _prijem, value)
        End Set
    End Property

    Private _prijemDohoda As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "PrijemDohoda", "Príjem z dohôd")>
    Public Property PrijemDohoda As Decimal
        Get
            Return _prijemDohoda
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrijemDohoda", _prijemDohoda, value)
        End Set
    End Property

    Private _prijemZahranicie As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "PrijemZahranicie", "Príjem v zahranici")>
    Public Property PrijemZahranicie As Decimal
        Get
            Return _prijemZahranicie
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrijemZahranicie", _prijemZahranicie, value)
        End Set
    End Property

    ''' <summary>
    ''' Prijem02 and Prijem03 are stored independently and feed none of the aliases in this class.
    ''' </summary>
    Private _prijem02 As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "Prijem02", "Príjem osl. od dane (200)")>
    Public Property Prijem02 As Decimal
        Get
            Return _prijem02
        End Get
        Set(value As Decimal)
            SetPropertyValue("Prijem02", _prijem02, value)
        End Set
    End Property

    Private _prijem03 As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "Prijem03", "Príjem osl. od dane (2000)")>
    Public Property Prijem03 As Decimal
        Get
            Return _prijem03
        End Get
        Set(value As Decimal)
            SetPropertyValue("Prijem03", _prijem03, value)
        End Set
    End Property

    ''' <summary>
    ''' Evaluated from the three stored insurance amounts, e.g. Socialne 1200, Zdravotne 600,
    ''' PoistneZahranicie 300 gives 2100; EvaluateAlias returns Object, which is converted
    ''' implicitly to Decimal on return.
    ''' </summary>
    <PersistentAlias("Socialne+Zdravotne+PoistneZahranicie")>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "Poistne", "Poistné spolu")>
    <ShowInGrid()>
    Public ReadOnly Property Poistne As Decimal
        Get
            Return EvaluateAlias("Poistne")
        End Get
    End Property

    ''' <summary>
    ''' Same as Poistne but without PoistneZahranicie; with the figures above the result is 1800.
    ''' </summary>
    <PersistentAlias("Socialne+Zdravotne")>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "PoistneSK", "Poistné SK spolu")>
    <ShowInGrid()>
    Public ReadOnly Property PoistneSK As Decimal
        Get
            Return EvaluateAlias("PoistneSK")
        End Get
    End Property

    ''' <summary>
    ''' This alias refers to another alias, so PoistneSK is expanded inside it. With Prijem 20000
    ''' and PoistneSK 1800 the result is 18200; nothing clamps it, so insurance larger than Prijem
    ''' yields a negative value.
    ''' </summary>
    <PersistentAlias("Prijem-PoistneSK")>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "PrijemPreManzela", "Príjem pre potvr. manžel")>
    <ShowInGrid()>
    Public ReadOnly Property PrijemPreManzela As Decimal
        Get
            Return EvaluateAlias("PrijemPreManzela")
        End Get
    End Property

    Private _socialne As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "Socialne", "Sociálne")>
    Public Property Socialne As Decimal
        Get
            Return _socialne
        End Get
        Set(value As Decimal)
            SetPropertyValue("Socialne", _socialne, value)
        End Set
    End Property

    Private _zdravotne As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "Zdravotne", "Zdravotné")>
    Public Property Zdravotne As Decimal
        Get
            Return _zdravotne
        End Get
        Set(value As Decimal)
            SetPropertyValue("Zdravotne", _zdravotne, value)
        End Set
    End Property

    Private _poistneZahranicie As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "PoistneZahranicie", "Poistne v zahranici")>
    Public Property PoistneZahranicie As Decimal
        Get
            Return _poistneZahranicie
        End Get
        Set(value As Decimal)
            SetPropertyValue("PoistneZahranicie", _poistneZahranicie, value)
        End Set
    End Property

    ''' <summary>
    ''' This result subtracts all insurance, including the foreign part, from Prijem only. For
    ''' example 20000 minus 2100 gives 17900. It can go below zero when insurance exceeds Prijem.
    ''' </summary>
    <PersistentAlias("Prijem-Poistne")>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "CiastkovyZD", "Čiastkový základ dane")>
    <ShowInGrid()>
    Public ReadOnly Property CiastkovyZD As Decimal
        Get
            Return EvaluateAlias("CiastkovyZD")
        End Get
    End Property

    Private _preddavokDan As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "PreddavokDan", "Preddavok na daň")>
    Public Property PreddavokDan As Decimal
        Get
            Return _preddavokDan
        End Get
        Set(value As Decimal)
            SetPropertyValue("PreddavokDan", _preddavokDan, value)
        End Set
    End Property

    Private _nczd As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "Nczd", "NČZD")>
    Public Property Nczd As Decimal
        Get
            Return _nczd
        End Get
        Set(value As Decimal)
            SetPropertyValue("Nczd", _nczd, value)
        End Set
    End Property

    Private _starobneDochSpor As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "StarobneDochSpor", "Starobne dôch. sporenie")>
    Public Property StarobneDochSpor As Decimal
        Get
            Return _starobneDochSpor
        End Get
        Set(value As Decimal)
            SetPropertyValue("StarobneDochSpor", _starobneDochSpor, value)
        End Set
    End Property

    Private _doplnkoveDochSpor As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "DoplnkoveDochSpor", "Doplnkové dôch. sporenie")>
    Public Property DoplnkoveDochSpor As Decimal
        Get
            Return _doplnkoveDochSpor
        End Get
        Set(value As Decimal)
            SetPropertyValue("DoplnkoveDochSpor", _doplnkoveDochSpor, value)
        End Set
    End Property

    Private _danovyBonus As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "DanovyBonus", "Daňový bonus")>
    Public Property DanovyBonus As Decimal
        Get
            Return _danovyBonus
        End Get
        Set(value As Decimal)
            SetPropertyValue("DanovyBonus", _danovyBonus, value)
        End Set
    End Property

    ''' <summary>
    ''' The two half-year bonus amounts are stored as given; this class neither derives them from
    ''' DanovyBonus nor checks them against it.
    ''' </summary>
    Private _danovyBonusDO_062022 As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "DanovyBonusDO_062022", "DB DO 06/2022")>
    Public Property DanovyBonusDO_062022 As Decimal
        Get
            Return _danovyBonusDO_062022
        End Get
        Set(value As Decimal)
            SetPropertyValue("DanovyBonusDO_062022", _danovyBonusDO_062022, value)
        End Set
    End Property

    Private _danovyBonusOD_072022 As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "DanovyBonusOD_072022", "DB OD 07/2022")>
    Public Property DanovyBonusOD_072022 As Decimal
        Get
            Return _danovyBonusOD_072022
        End Get
        Set(value As Decimal)
            SetPropertyValue("DanovyBonusOD_072022", _danovyBonusOD_072022, value)
        End Set
    End Property

    ''' <summary>
    ''' Twelve monthly bonus fields follow, one per calendar month, each stored independently; none
    ''' of them is summed into DanovyBonus here.
    ''' </summary>
    Private _dbJanuar As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "DbJul", "DB január")>
    Public Property DbJanuar As Decimal
        Get
            Return _dbJanuar
        End Get
        Set(value As Decimal)
            SetPropertyValue("DbJanuar", _dbJanuar, value)
        End Set
    End Property

    Private _dbFebruar As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "DbFebruar", "DB február")>
    Public Property DbFebruar As Decimal
        Get
            Return _dbFebruar
        End Get
        Set(value As Decimal)
            SetPropertyValue("DbFebruar", _dbFebruar, value)
        End Set
    End Property

    Private _dbMarec As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "DbMarec", "DB marec")>
    Public Property DbMarec As Decimal
        Get
            Return _dbMarec
        End Get
        Set(value As Decimal)
            SetPropertyValue("DbMarec", _dbMarec, value)
        End Set
    End Property

    Private _dbApril As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "DbApril", "DB apríl")>
    Public Property DbApril As Decimal
        Get
            Return _dbApril
        End Get
        Set(value As Decimal)
            SetPropertyValue("DbApril", _dbApril, value)
        End Set
    End Property

    Private _dbMaj As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "DbMaj", "DB máj")>
    Public Property DbMaj As Decimal
        Get
            Return _dbMaj
        End Get
        Set(value As Decimal)
            SetPropertyValue("DbMaj", _dbMaj, value)
        End Set
    End Property

    Private _dbJun As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "DbJun", "DB jún")>
    Public Property DbJun As Decimal
        Get
            Return _dbJun
        End Get
        Set(value As Decimal)
            SetPropertyValue("DbJun", _dbJun, value)
        End Set
    End Property

    Private _dbJul As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "DbJul", "DB júl")>
    Public Property DbJul As Decimal
        Get
            Return _dbJul
        End Get
        Set(value As Decimal)
            SetPropertyValue("DbJul", _dbJul, value)
        End Set
    End Property

    Private _dbAugust As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "DbAugust", "DB august")>
    Public Property DbAugust As Decimal
        Get
            Return _dbAugust
        End Get
        Set(value As Decimal)
            SetPropertyValue("DbAugust", _dbAugust, value)
        End Set
    End Property

    Private _dbSeptember As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "DbSeptember", "DB september")>
    Public Property DbSeptember As Decimal
        Get
            Return _dbSeptember
        End Get
        Set(value As Decimal)
            SetPropertyValue("DbSeptember", _dbSeptember, value)
        End Set
    End Property

    Private _dbOktober As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "DbOktober", "DB október")>
    Public Property DbOktober As Decimal
        Get
            Return _dbOktober
        End Get
        Set(value As Decimal)
            SetPropertyValue("DbOktober", _dbOktober, value)
        End Set
    End Property

    Private _dbNovember As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "DbNovember", "DB november")>
    Public Property DbNovember As Decimal
        Get
            Return _dbNovember
        End Get
        Set(value As Decimal)
            SetPropertyValue("DbNovember", _dbNovember, value)
        End Set
    End Property

    Private _dbDecember As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "DbDecember", "DB december")>
    Public Property DbDecember As Decimal
        Get
            Return _dbDecember
        End Get
        Set(value As Decimal)
            SetPropertyValue("DbDecember", _dbDecember, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as entered; it is not computed from DetiNaBonus or from the rows built for
    ''' DetiNaPotvrdenie.
    ''' </summary>
    Private _pocetDeti As Integer
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "PocetDeti", "Počet detí")>
    Public Property PocetDeti As Integer
        Get
            Return _pocetDeti
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetDeti", _pocetDeti, value)
        End Set
    End Property

    Private _mesiaceZuctovania As String
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "MesiaceZuctovania", "Zúčtované v mesiacoch")>
    Public Property MesiaceZuctovania As String
        Get
            Return _mesiaceZuctovania
        End Get
        Set(value As String)
            SetPropertyValue("MesiaceZuctovania", _mesiaceZuctovania, value)
        End Set
    End Property


    ''' <summary>
    ''' Size(100) fixes the database column length for this month list at 100 characters.
    ''' </summary>
    Private _mesiaceZuctCiselne As String
    <Size(100)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "MesiaceZuctCiselne", "Číselné ozn. mesiacov")>
    Public Property MesiaceZuctCiselne As String
        Get
            Return _mesiaceZuctCiselne
        End Get
        Set(value As String)
            SetPropertyValue("MesiaceZuctCiselne", _mesiaceZuctCiselne, value)
        End Set
    End Property

    ''' <summary>
    ''' This flag is kept apart from the Nczd amount, and neither value is checked against the other
    ''' in this class.
    ''' </summary>
    Private _uplatnujeNCZD As Boolean
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "UplatnujeNCZD", "Uplatňuje NČZD")>
    Public Property UplatnujeNCZD As Boolean
        Get
            Return _uplatnujeNCZD
        End Get
        Set(value As Boolean)
            SetPropertyValue("UplatnujeNCZD", _uplatnujeNCZD, value)
        End Set
    End Property


    Private _pocetMesiacov As Integer
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "PocetMesiacov", "Počet mesiacov")>
    Public Property PocetMesiacov As Integer
        Get
            Return _pocetMesiacov
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetMesiacov", _pocetMesiacov, value)
        End Set
    End Property

    Private _prijem13Plat As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "Prijem13Plat", "Odmena 13. plat")>
    Public Property Prijem13Plat As Decimal
        Get
            Return _prijem13Plat
        End Get
        Set(value As Decimal)
            SetPropertyValue("Prijem13Plat", _prijem13Plat, value)
        End Set
    End Property

    Private _prijem14Plat As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "Prijem14Plat", "Odmena 14. plat")>
    Public Property Prijem14Plat As Decimal
        Get
            Return _prijem14Plat
        End Get
        Set(value As Decimal)
            SetPropertyValue("Prijem14Plat", _prijem14Plat, value)
        End Set
    End Property

    Private _prijemDo500N As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "PrijemDo500n", "Príjem do 500 písm n)")>
    Public Property PrijemDo500n As Decimal
        Get
            Return _prijemDo500N
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrijemDo500n", _prijemDo500N, value)
        End Set
    End Property

    Private _prijemDo500O As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "PrijemDo500o", "Príjem do 500 písm o)")>
    Public Property PrijemDo500o As Decimal
        Get
            Return _prijemDo500O
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrijemDo500o", _prijemDo500O, value)
        End Set
    End Property

    Private _plnenieNaUbytovanie As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "PlnenieNaUbytovanie", "Nepeň. plnenie na ubyt.")>
    Public Property PlnenieNaUbytovanie As Decimal
        Get
            Return _plnenieNaUbytovanie
        End Get
        Set(value As Decimal)
            SetPropertyValue("PlnenieNaUbytovanie", _plnenieNaUbytovanie, value)
        End Set
    End Property

    Private _prijemVlastneProdukty As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "PrijemVlastneProdukty", "Príjmy vlastnej produkcie")>
    Public Property PrijemVlastneProdukty As Decimal
        Get
            Return _prijemVlastneProdukty
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrijemVlastneProdukty", _prijemVlastneProdukty, value)
        End Set
    End Property

    Private _prispevokNaRekreaciu As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "PrispevokNaRekreaciu", "Príspevok na rekreáciu")>
    Public Property PrispevokNaRekreaciu As Decimal
        Get
            Return _prispevokNaRekreaciu
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrispevokNaRekreaciu", _prispevokNaRekreaciu, value)
        End Set
    End Property

    Private _prispevokNaRekreaciuMinR As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "PrispevokNaRekreaciuMinR", "Prísp. na rekr. za predch.rok")>
    Public Property PrispevokNaRekreaciuMinR As Decimal
        Get
            Return _prispevokNaRekreaciuMinR
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrispevokNaRekreaciuMinR", _prispevokNaRekreaciuMinR, value)
        End Set
    End Property

    Private _prispevokNaSportDieta As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "PrispevokNaSportDieta", "Príspevok na šport dieťaťa")>
    Public Property PrispevokNaSportDieta As Decimal
        Get
            Return _prispevokNaSportDieta
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrispevokNaSportDieta", _prispevokNaSportDieta, value)
        End Set
    End Property

    ''' <summary>
    ''' These month counts are plain stored integers with no range check, so values outside 0 to 12
    ''' are accepted.
    ''' </summary>
    Private _dobaZamesApril As Integer
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "DobaZamesApril", "Počet mes. zamestnania do apríla")>
    Public Property DobaZamesApril As Integer
        Get
            Return _dobaZamesApril
        End Get
        Set(value As Integer)
            SetPropertyValue("DobaZamesApril", _dobaZamesApril, value)
        End Set
    End Property

    Private _dobaZamesOktober As Integer
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "DobaZamesOktober", "Počet mes. zamestnania do októbra")>
    Public Property DobaZamesOktober As Integer
        Get
            Return _dobaZamesOktober
        End Get
        Set(value As Integer)
            SetPropertyValue("DobaZamesOktober", _dobaZamesOktober, value)
        End Set
    End Property

    Private _priemernyMesacnyPrijem As Decimal
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "PriemernyMesacnyPrijem", "Priemerný mesačný zárobok")>
    Public Property PriemernyMesacnyPrijem As Decimal
        Get
            Return _priemernyMesacnyPrijem
        End Get
        Set(value As Decimal)
            SetPropertyValue("PriemernyMesacnyPrijem", _priemernyMesacnyPrijem, value)
        End Set
    End Property

    ''' <summary>
    ''' DetiNaPotvrdenie is built on the first read and cached in this field. Later reads return the
    ''' same collection even if the underlying family data has changed. The setter ignores its
    ''' value, and NonPersistent keeps the property out of the table.
    ''' </summary>
    Private _detiNaPotvrdenie As XPCollectionSun(Of tPamPracDanovyBonus)
    <VisibleForReport()>
    <NonPersistent()>
    Public Property DetiNaPotvrdenie As XPCollectionSun(Of tPamPracDanovyBonus)
        Get
            If _detiNaPotvrdenie Is Nothing Then
                ' Session is converted to UnitOfWorkEcoSun; if the record lives in a different
                ' session type, this conversion throws.
                Dim uow As UnitOfWorkEcoSun = Session
                ' Reading the property is not side-effect free: the builder creates or modifies
                ' tPamPracDanovyBonus objects and calls Save on them in this record's session.
                _detiNaPotvrdenie = NaplnKolekciuPrePotvrdenie(uow, Me)
            End If
            Return _detiNaPotvrdenie
        End Get
        Set(value As XPCollectionSun(Of tPamPracDanovyBonus))
        End Set
    End Property


    Private _mojaOrganicazia As Boolean
    ''' <summary>
    ''' The ShowInGrid flags are combined with Or, so the field appears in the form, the grid view
    ''' and the detail view.
    ''' </summary>
    <ShowInGrid(InGrid.InForm Or InGrid.InGridView Or InGrid.InDetailView)>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "MojaOrganizacia", "Vlastná organizácia")>
    Public Property MojaOrganizacia As Boolean
        Get
            Return _mojaOrganicazia
        End Get
        Set(value As Boolean)
            SetPropertyValue("MojaOrganizacia", _mojaOrganicazia, value)
        End Set
    End Property

    ''' <summary>
    ''' Read-only and computed on every access, so reports get an image chosen at print time, not
    ''' one stored with the record.
    ''' </summary>
    <MemberDesignTimeVisibility(True)>
    <VisibleForReport()>
    Public ReadOnly Property PeciatkaPodpis() As Byte()
        Get
            ' The logged-in user's signature image wins when both a user and an image exist;
            ' either being Nothing falls through to the company stamp.
            If (oAplikaciaData.AktualnyUzivatel IsNot Nothing) Then
                If (oAplikaciaData.AktualnyUzivatel.PodpisObrazok IsNot Nothing) Then
                    Return oAplikaciaData.AktualnyUzivatel.PodpisObrazok
                End If
            End If

            ' oAplikaciaData must actually be an AplikaciaDataEcosun here, otherwise CType throws
            ' InvalidCastException.
            Return CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.PeciatkaFirmy
        End Get
    End Property

    Private _odoslanePotvrdenie As Boolean
    <ShowInGrid(InGrid.InForm Or InGrid.InDetailView)>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "OdoslanePotvrdenie", "Odoslané potvrdenie")>
    Public Property OdoslanePotvrdenie As Boolean
        Get
            Return _odoslanePotvrdenie
        End Get
        Set(value As Boolean)
            SetPropertyValue("OdoslanePotvrdenie", _odoslanePotvrdenie, value)
        End Set
    End Property

    Private _nenapocitavat As Boolean
    <ShowInGrid(InGrid.InForm Or InGrid.InDetailView)>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "OdoslanePotvrdenie", "Nenapočítavať príjmy")>
    Public Property Nenapocitavat As Boolean
        Get
            Return _nenapocitavat
        End Get
        Set(value As Boolean)
            SetPropertyValue("Nenapocitavat", _nenapocitavat, value)
        End Set
    End Property

    ''' <summary>
    ''' The five amounts starting here are the inputs of MaInePrijmy.
    ''' </summary>
    Private _nahradaPrijmu As Decimal
    <ShowInGrid(InGrid.InForm Or InGrid.InDetailView)>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "NahradaPrijmu", "Náhrada príjmu (PN)")>
    Public Property NahradaPrijmu As Decimal
        Get
            Return _nahradaPrijmu
        End Get
        Set(value As Decimal)
            SetPropertyValue("NahradaPrijmu", _nahradaPrijmu, value)
        End Set
    End Property

    Private _cestovneNahrady As Decimal
    <ShowInGrid(InGrid.InForm Or InGrid.InDetailView)>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "CestovneNahrady", "Cestovné náhrady")>
    Public Property CestovneNahrady As Decimal
        Get
            Return _cestovneNahrady
        End Get
        Set(value As Decimal)
            SetPropertyValue("CestovneNahrady", _cestovneNahrady, value)
        End Set
    End Property

    Private _prispevokRekreSport As Decimal
    <ShowInGrid(InGrid.InForm Or InGrid.InDetailView)>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "PrispevokRekreSport", "Príspevok na rekreácia a šport")>
    Public Property PrispevokRekreSport As Decimal
        Get
            Return _prispevokRekreSport
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrispevokRekreSport", _prispevokRekreSport, value)
        End Set
    End Property

    Private _oslobodeneOdDane As Decimal
    <ShowInGrid(InGrid.InForm Or InGrid.InDetailView)>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "OslobodeneOdDane", "Oslobodené od dane")>
    Public Property OslobodeneOdDane As Decimal
        Get
            Return _oslobodeneOdDane
        End Get
        Set(value As Decimal)
            SetPropertyValue("OslobodeneOdDane", _oslobodeneOdDane, value)
        End Set
    End Property

    Private _prispevokNaStravu As Decimal
    <ShowInGrid(InGrid.InForm Or InGrid.InDetailView)>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "PrispevokNaStravu", "Príspevok na stravu")>
    Public Property PrispevokNaStravu As Decimal
        Get
            Return _prispevokNaStravu
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrispevokNaStravu", _prispevokNaStravu, value)
        End Set
    End Property


    ''' <summary>
    ''' True only when Prijem is exactly zero; a negative Prijem gives False.
    ''' </summary>
    <PersistentAlias("IIF(Prijem=0,True,False)")>
    Public ReadOnly Property NulovyPrijem As Boolean
        Get
            Return EvaluateAlias("NulovyPrijem")
        End Get
    End Property

    ''' <summary>
    ''' MaInePrijmy tests the sum of the five amounts, not each one. Amounts of 100 and -100 cancel
    ''' to 0 and give False, while a single nonzero amount gives True.
    ''' </summary>
    <PersistentAlias("IIF((NahradaPrijmu+CestovneNahrady+PrispevokRekreSport+OslobodeneOdDane+PrispevokNaStravu)=0,False,True)")>
    Public ReadOnly Property MaInePrijmy As Boolean
        Get
            Return EvaluateAlias("MaInePrijmy")
        End Get
    End Property

    ''' <summary>
    ''' The override always returns an empty string for this class.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' This is the many-to-one side of the RocneZD-RocneZDPrijmy association, stored in a column
    ''' named RocneZD. NaplnKolekciuPrePotvrdenie reads RocneZD.Zamestnanec, so both must be set
    ''' before DetiNaPotvrdenie is read, or a NullReferenceException follows.
    ''' </summary>
    Private _rocneZD As tPamRocneZD
    <Association("RocneZD-RocneZDPrijmy", GetType(tPamRocneZD))>
    <Persistent("RocneZD")>
    Public Property RocneZD As tPamRocneZD
        Get
            Return _rocneZD
        End Get
        Set(value As tPamRocneZD)
            SetPropertyValue("RocneZD", _rocneZD, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated ties these child records to this one, so XPO deletes them along with it.
    ''' GetCollection loads the association on demand. This collection is separate from
    ''' DetiNaPotvrdenie, which holds tPamPracDanovyBonus objects built from family calculations.
    ''' </summary>
    <Aggregated()>
    <Association("RocneZDPrijmy-DetiNaPotvrdenie", GetType(tPamRocneZDDeti))>
    <DXDisplayName(GetType(tPamRocneZDPrijmy), "EcoSunDataRes", "DetiNaBonus", "Deti na bonus")>
    Public ReadOnly Property DetiNaBonus As XPCollectionSun
        Get
            Return GetCollection("DetiNaBonus")
        End Get
    End Property


    ''' <summary>
    ''' The method works on the passed record and unit of work, not on Me and its Session, although
    ''' DetiNaPotvrdenie passes Me. The declared return type is the plain XPCollection, but the
    ''' object returned is the XPCollectionSun created on the next line.
    ''' </summary>
    Public Function NaplnKolekciuPrePotvrdenie(in_uow As UnitOfWorkSun, in_tPamRocneZDPrijem As tPamRocneZDPrijmy) As XPCollection(Of tPamPracDanovyBonus)
        Dim tPamPracDanovyBonusy As New XPCollectionSun(Of tPamPracDanovyBonus)(in_uow)

        ' Selects the employee's family calculation rows with a nonzero BonusCiastka. The primary
        ' sort puts the youngest child first by DatumNarodenia descending.
        Dim tPamRodinaVypocety As New XPCollectionSun(Of tPamRodinaVypocet)(in_uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("Rodina.PamKmen.Oid=? And BonusCiastka<>0", in_tPamRocneZDPrijem.RocneZD.Zamestnanec.Oid),
                                                                            New DevExpress.Xpo.SortProperty() {
                                                                                New DevExpress.Xpo.SortProperty("Rodina.DatumNarodenia", DevExpress.Xpo.DB.SortingDirection.Descending)
                                                                            })
        ' Added after the constructor's sort, so Mesiac becomes the secondary key and each child's
        ' rows come in ascending month order, which is the order the month list below is built in.
        tPamRodinaVypocety.Sorting.Add(New DevExpress.Xpo.SortProperty("Mesiac", DevExpress.Xpo.DB.SortingDirection.Ascending))
        Dim dieta As tPamPracDanovyBonus = Nothing
        Dim orgRodneCislo As String = String.Empty

        ' Reading Count loads the collection. With no matching rows the loop is skipped and an
        ' empty collection is returned.
        If tPamRodinaVypocety.Count > 0 Then
            For Each tPamRodinaVypocet In tPamRodinaVypocety
                ' InTransaction makes the search include objects created and saved earlier in this
                ' loop but not yet committed. Because of that, a second row for the same child
                ' finds the first object instead of creating a duplicate. It also finds a
                ' tPamPracDanovyBonus for that child that already exists in the database.
                dieta = in_uow.FindObject(Of tPamPracDanovyBonus)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Dieta.Oid=?", tPamRodinaVypocet.Rodina.Oid))
                If dieta Is Nothing Then
                    ' A new object starts with this row's month as its month list and this row's
                    ' amount as its bonus. Only objects created here are added to the returned
                    ' collection.
                    dieta = New tPamPracDanovyBonus(DirectCast(in_uow, UnitOfWorkEcoSun)) With {
                           .Dieta = tPamRodinaVypocet.Rodina,
                           .KalendarneMesiace = tPamRodinaVypocet.iMesiac.ToString(),
                           .SumaDanovehoBonusu = tPamRodinaVypocet.BonusCiastka
                       }
                    tPamPracDanovyBonusy.Add(dieta)
                Else
                    ' Later rows for the same child append to the same object. For example, months
                    ' 1, 2 and 3 with BonusCiastka 50 each end as "1,2,3" and 150. An object found
                    ' in the database is changed the same way but is not added to the returned
                    ' collection.
                    dieta.KalendarneMesiace += $",{tPamRodinaVypocet.iMesiac.ToString()}"
                    dieta.SumaDanovehoBonusu += tPamRodinaVypocet.BonusCiastka
                End If
                ' Save only registers the object with the unit of work; nothing reaches the
                ' database until that unit of work is committed, and discarding it drops these
                ' changes.
                dieta.Save()
            Next
        End If
        Return tPamPracDanovyBonusy
    End Function

End Class
