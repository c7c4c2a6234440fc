' Declares an XPO business object that holds one tax-return record, "Daňové priznanie FOB", as a
' flat set of typed values. The page-and-row layout of the form is encoded in each member name, so
' a prefix such as S01 matches "Strana01" in the display texts. Public properties pair with
' private backing fields, and every setter routes through XPO's SetPropertyValue, so a change is
' tracked and announced rather than written silently. The private fields declared at the top hold
' the remaining form rows and working values for calculations. An instance is built only from a
' UnitOfWorkEcoSun session, which it hands to its base class.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

'-----------------------------------------------------------------------------------
''' <summary>
''' Predstavuje Danove priznanie
''' </summary>
'-----------------------------------------------------------------------------------
<Aplikacia(eAplikaciaTyp.EcoSun)> <TypTabulky(TypTabulkyAttribute.Ciselnik.CiselnikNeCiselnik), NazovTabulkyAttribute("Daňové priznanie FOB", "Daňové priznania FOB")>
Partial Public Class tDanovePriznanieVykazJU
    Inherits ObneDor.EcoSun.Data.XpoEcoSunRocna

    ''' <summary>
    ''' Shared, so a single assignment applies to every instance of the class. It stores a
    ''' System.Type, not an object. NonPersistent keeps XPO from treating it as a column.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As System.Type
    ''' <summary>
    ''' Same arrangement as EditForm: one shared Type slot, kept out of persistence by
    ''' NonPersistent.
    ''' </summary>
    <NonPersistent()>
    Public Shared GridForm As System.Type

    ''' <summary>
    ''' Private fields with no Persistent attribute, so XPO's default mapping does not pick them up
    ''' by itself. Until assigned, each keeps its .NET default: Nothing for String, 0 for Decimal
    ''' and Integer, False for Boolean and DateTime.MinValue for DateTime. The sNN prefix follows
    ''' the same page numbering as the "StranaNN" display texts further down.
    ''' </summary>
    Private _s01r11stat As String
    Private _s01_nerezident As Boolean
    ''' <summary>
    ''' The _od and _do fields form a from/to date pair. Because DateTime cannot be Nothing, a pair
    ''' that was never filled reads as DateTime.MinValue on both ends, not as empty.
    ''' </summary>
    Private _s01_r12_od As DateTime
    Private _s01_r12_do As DateTime
    Private _s01_r12_tin As String
    Private _s01_prepojenie As Boolean
    Private _s01r14Ulica As String
    Private _s01r15SupisneCislo As String
    Private _s01r16psc As String
    Private _s01r17obec As String
    Private _s01r18Priezvisko As String
    Private _s01r19Meno As String
    Private _s01r20Titul As String
    Private _s01r20TitulZa As String
    ''' <summary>
    ''' The row-21 identifier is split across two strings, a part before and a part after, which are
    ''' stored separately and never joined here. The same Pred/Za or RCpred/RCza split recurs for
    ''' the spouse, the _s02r33 and _s02r34 groups and the r153a/r153b pairs.
    ''' </summary>
    Private _s01r21rodneCislo As String
    Private _s01r21rodneCisloZa As String
    Private _s01r22Ulica As String
    Private _s01r23SupisneCislo As String
    Private _s01r24psc As String
    Private _s01r25obec As String
    Private _s01r26stat As String
    Private _s01r27telefon As String
    Private _s01r28email As String
    Private _s02r29poberalDochodok As Boolean
    ''' <summary>
    ''' Amounts are Decimal throughout, not Double, so sums of currency values such as 0.10 + 0.20
    ''' come out exactly 0.30 without binary rounding error.
    ''' </summary>
    Private _s02r30sumaDochodku As Decimal
    Private _s02r31manzelMeno As String
    Private _s02r31manzelRC As String
    Private _s02r31manzelRCza As String
    Private _s02r32manzelUplatnujem As Boolean
    Private _s02r32manzelPrijmy As Decimal
    ''' <summary>
    ''' Month count kept as Integer, so it holds whole months only. A default of 0 cannot be told
    ''' apart from an explicit zero.
    ''' </summary>
    Private _s02r32manzelMesiace As Integer
    ''' <summary>
    ''' First of four same-shaped groups, _s02r33_1 to _s02r33_4. Each group has a name, two
    ''' identifier parts, a Rok flag and twelve Boolean flags R01 to R12. The twelve flags match the
    ''' twelve slots of PocetDetiZaMesiac declared below.
    ''' </summary>
    Private _s02r33_1meno As String
    Private _s02r33_1RcPred As String
    Private _s02r33_1RcZa As String
    Private _s02r33_1Rok As Boolean
    Private _s02r33_1R01 As Boolean
    Private _s02r33_1R02 As Boolean
    Private _s02r33_1R03 As Boolean
    Private _s02r33_1R04 As Boolean
    Private _s02r33_1R05 As Boolean
    Private _s02r33_1R06 As Boolean
    Private _s02r33_1R07 As Boolean
    Private _s02r33_1R08 As Boolean
    Private _s02r33_1R09 As Boolean
    Private _s02r33_1R10 As Boolean
    Private _s02r33_1R11 As Boolean
    Private _s02r33_1R12 As Boolean
    ''' <summary>
    ''' Second group, field for field the same as _s02r33_1. The groups differ only in the digit
    ''' after _s02r33_, so any code that steps through them by that digit sees the same members in
    ''' each.
    ''' </summary>
    Private _s02r33_2meno As String
    Private _s02r33_2RcPred As String
    Private _s02r33_2RcZa As String
    Private _s02r33_2Rok As Boolean
    Private _s02r33_2R01 As Boolean
    Private _s02r33_2R02 As Boolean
    Private _s02r33_2R03 As Boolean
    Private _s02r33_2R04 As Boolean
    Private _s02r33_2R05 As Boolean
    Private _s02r33_2R06 As Boolean
    Private _s02r33_2R07 As Boolean
    Private _s02r33_2R08 As Boolean
    Private _s02r33_2R09 As Boolean
    Private _s02r33_2R10 As Boolean
    Private _s02r33_2R11 As Boolean
    Private _s02r33_2R12 As Boolean
    ''' <summary>
    ''' Third group of the same shape.
    ''' </summary>
    Private _s02r33_3meno As String
    Private _s02r33_3RcPred As String
    Private _s02r33_3RcZa As String
    Private _s02r33_3Rok As Boolean
    Private _s02r33_3R01 As Boolean
    Private _s02r33_3R02 As Boolean
    Private _s02r33_3R03 As Boolean
    Private _s02r33_3R04 As Boolean
    Private _s02r33_3R05 As Boolean
    Private _s02r33_3R06 As Boolean
    Private _s02r33_3R07 As Boolean
    Private _s02r33_3R08 As Boolean
    Private _s02r33_3R09 As Boolean
    Private _s02r33_3R10 As Boolean
    Private _s02r33_3R11 As Boolean
    Private _s02r33_3R12 As Boolean
    ''' <summary>
    ''' Fourth and last numbered group. Four groups match the four slots of PocetMesiacovDieta,
    ''' indexes 0 to 3.
    ''' </summary>
    Private _s02r33_4meno As String
    Private _s02r33_4RcPred As String
    Private _s02r33_4RcZa As String
    Private _s02r33_4Rok As Boolean
    Private _s02r33_4R01 As Boolean
    Private _s02r33_4R02 As Boolean
    Private _s02r33_4R03 As Boolean
    Private _s02r33_4R04 As Boolean
    Private _s02r33_4R05 As Boolean
    Private _s02r33_4R06 As Boolean
    Private _s02r33_4R07 As Boolean
    Private _s02r33_4R08 As Boolean
    Private _s02r33_4R09 As Boolean
    Private _s02r33_4R10 As Boolean
    Private _s02r33_4R11 As Boolean
    Private _s02r33_4R12 As Boolean
    ''' <summary>
    ''' Two standalone flags that belong to the row-33 block but sit outside the four numbered
    ''' groups.
    ''' </summary>
    Private _s02r33_a As Boolean
    Private _s02r33_uplatnujem As Boolean
    ''' <summary>
    ''' Row 34 has the same name, identifier and Rok plus R01–R12 layout as the row-33 groups. It
    ''' adds three more flags and one Decimal amount, _s02r34aZakladDane, next to the Boolean
    ''' _s02r34zakladDane.
    ''' </summary>
    Private _s02r34meno As String
    Private _s02r34RcPred As String
    Private _s02r34RcZa As String
    Private _s02r34Rok As Boolean
    Private _s02r34R01 As Boolean
    Private _s02r34R02 As Boolean
    Private _s02r34R03 As Boolean
    Private _s02r34R04 As Boolean
    Private _s02r34R05 As Boolean
    Private _s02r34R06 As Boolean
    Private _s02r34R07 As Boolean
    Private _s02r34R08 As Boolean
    Private _s02r34R09 As Boolean
    Private _s02r34R10 As Boolean
    Private _s02r34R11 As Boolean
    Private _s02r34R12 As Boolean
    Private _s02r34podalaDP As Boolean
    Private _s02r34rocneZuctovanie As Boolean
    ''' <summary>
    ''' A Boolean and a Decimal share nearly the same name here. The trailing "a" marks the amount,
    ''' so the two must not be mixed up when reading or writing.
    ''' </summary>
    Private _s02r34zakladDane As Boolean
    Private _s02r34aZakladDane As Decimal
    Private _s03r35danovyBonus As Boolean
    Private _s03r35zaplateneUroky As Decimal
    Private _s03r35mesiace As Integer
    ''' <summary>
    ''' Two separate dates for row 35. Both start at DateTime.MinValue until set.
    ''' </summary>
    Private _s03r35datumUveru As DateTime
    Private _s03r35datumZmluvaUver As DateTime
    Private _s03r036 As Decimal
    Private _s03r036a As Decimal
    Private _s03r037 As Decimal
    Private _s03r038 As Decimal
    ''' <summary>
    ''' Table 1 on page 3 has thirteen rows, r01 to r13, each stored as a prijmy/vydavky pair of
    ''' Decimals. No total row is kept among them.
    ''' </summary>
    Private _s03tab1r01prijmy As Decimal
    Private _s03tab1r01vydavky As Decimal
    Private _s03tab1r02prijmy As Decimal
    Private _s03tab1r02vydavky As Decimal
    Private _s03tab1r03prijmy As Decimal
    Private _s03tab1r03vydavky As Decimal
    Private _s03tab1r04prijmy As Decimal
    Private _s03tab1r04vydavky As Decimal
    Private _s03tab1r05prijmy As Decimal
    Private _s03tab1r05vydavky As Decimal
    Private _s03tab1r06prijmy As Decimal
    Private _s03tab1r06vydavky As Decimal
    Private _s03tab1r07prijmy As Decimal
    Private _s03tab1r07vydavky As Decimal
    Private _s03tab1r08prijmy As Decimal
    Private _s03tab1r08vydavky As Decimal
    Private _s03tab1r09prijmy As Decimal
    Private _s03tab1r09vydavky As Decimal
    Private _s03tab1r10prijmy As Decimal
    Private _s03tab1r10vydavky As Decimal
    Private _s03tab1r11prijmy As Decimal
    Private _s03tab1r11vydavky As Decimal
    Private _s03tab1r12prijmy As Decimal
    Private _s03tab1r12vydavky As Decimal
    Private _s03tab1r13prijmy As Decimal
    Private _s03tab1r13vydavky As Decimal
    ''' <summary>
    ''' Page-4 choice flags. They are independent Booleans, so nothing here stops several of them
    ''' from being True at the same time.
    ''' </summary>
    Private _s04mikrodanovnik As Boolean
    Private _s04vydavkyPar6ods12 As Boolean
    Private _s04vydavkyPar6ods3 As Boolean
    Private _s04vydavkyPar6ods4 As Boolean
    Private _s04vydavkyPercPar6ods12 As Boolean
    Private _s04vydavkyPercPar6ods4 As Boolean
    Private _s04poistne As Decimal
    Private _s04uplatnujemKRPar6ods12 As Boolean
    Private _s04uplatnujemKRPar6ods34 As Boolean
    Private _s04ukoncujemKRPar6ods12 As Boolean
    Private _s04ukoncujemKRPar6ods34 As Boolean
    ''' <summary>
    ''' Table 1a holds six rows and table 1b two rows. Each row stores a zaciatok value and a koniec
    ''' value as Decimals.
    ''' </summary>
    Private _s04tab1ar01zaciatok As Decimal
    Private _s04tab1ar01koniec As Decimal
    Private _s04tab1ar02zaciatok As Decimal
    Private _s04tab1ar02koniec As Decimal
    Private _s04tab1ar03zaciatok As Decimal
    Private _s04tab1ar03koniec As Decimal
    Private _s04tab1ar04zaciatok As Decimal
    Private _s04tab1ar04koniec As Decimal
    Private _s04tab1ar05zaciatok As Decimal
    Private _s04tab1ar05koniec As Decimal
    Private _s04tab1ar06zaciatok As Decimal
    Private _s04tab1ar06koniec As Decimal
    Private _s04tab1br01zaciatok As Decimal
    Private _s04tab1br01koniec As Decimal
    Private _s04tab1br02zaciatok As Decimal
    Private _s04tab1br02koniec As Decimal
    ''' <summary>
    ''' Page-5 rows 039 to 048 are single Decimals. The rows after them split into numbered columns:
    ''' _01rok is a DateTime, while _02strata, _03odpocet and _04odpocet are Decimals.
    ''' </summary>
    Private _s05r039 As Decimal
    Private _s05r040 As Decimal
    Private _s05r041 As Decimal
    Private _s05r042 As Decimal
    Private _s05r043 As Decimal
    Private _s05r044 As Decimal
    Private _s05r045 As Decimal
    Private _s05r046 As Decimal
    Private _s05r047 As Decimal
    Private _s05r048 As Decimal
    ''' <summary>
    ''' Declared out of numeric order, ahead of the row-047 columns. Field order in the class has no
    ''' effect on stored values.
    ''' </summary>
    Private _s05r049_01rok As DateTime
    Private _s05r047_02strata As Decimal
    Private _s05r047_03odpocet As Decimal
    Private _s05r047_04odpocet As Decimal
    Private _s05r048_02strata As Decimal
    Private _s05r048_03odpocet As Decimal
    Private _s05r048_04odpocet As Decimal
    Private _s05r049_02strata As Decimal
    Private _s05r049_03odpocet As Decimal
    Private _s05r049_04odpocet As Decimal
    Private _s05r050_01rok As DateTime
    Private _s05r050_02strata As Decimal
    Private _s05r050_03odpocet As Decimal
    Private _s05r050_04odpocet As Decimal
    ''' <summary>
    ''' VB identifiers ignore case, so the capital S does not create a separate name. Code that
    ''' writes _s05r050a_02strata reaches this same field.
    ''' </summary>
    Private _S05r050a_02strata As Decimal
    Private _s05r050a_04odpocet As Decimal
    Private _s05r051_02strata As Decimal
    Private _s05r051_03odpocet As Decimal
    Private _s05r051 As Decimal
    Private _s05r052 As Decimal
    ''' <summary>
    ''' Suffixed rows such as 052a, 054a, 116a and 146a are separate fields from their base rows.
    ''' Setting 052 leaves 052a unchanged.
    ''' </summary>
    Private _s05r052a As Decimal
    Private _s05r053 As Decimal
    Private _s05r054 As Decimal
    Private _s05r055 As Decimal
    Private _s05r054a As Decimal
    ''' <summary>
    ''' Page-6 rows 056 to 065, followed by table 2 with twelve prijmy/vydavky pairs, then rows 066
    ''' to 068.
    ''' </summary>
    Private _s06r056 As Decimal
    Private _s06r057 As Decimal
    Private _s06r058 As Decimal
    Private _s06r059 As Decimal
    Private _s06r060 As Decimal
    Private _s06r061 As Decimal
    Private _s06r062 As Decimal
    Private _s06r063 As Decimal
    Private _s06r064 As Decimal
    Private _s06r065 As Decimal
    Private _s06tab2r01prijmy As Decimal
    Private _s06tab2r01vydavky As Decimal
    Private _s06tab2r02prijmy As Decimal
    Private _s06tab2r02vydavky As Decimal
    Private _s06tab2r03prijmy As Decimal
    Private _s06tab2r03vydavky As Decimal
    Private _s06tab2r04prijmy As Decimal
    Private _s06tab2r04vydavky As Decimal
    Private _s06tab2r05prijmy As Decimal
    Private _s06tab2r05vydavky As Decimal
    Private _s06tab2r06prijmy As Decimal
    Private _s06tab2r06vydavky As Decimal
    Private _s06tab2r07prijmy As Decimal
    Private _s06tab2r07vydavky As Decimal
    Private _s06tab2r08prijmy As Decimal
    Private _s06tab2r08vydavky As Decimal
    Private _s06tab2r09prijmy As Decimal
    Private _s06tab2r09vydavky As Decimal
    Private _s06tab2r10prijmy As Decimal
    Private _s06tab2r10vydavky As Decimal
    Private _s06tab2r11prijmy As Decimal
    Private _s06tab2r11vydavky As Decimal
    Private _s06tab2r12prijmy As Decimal
    Private _s06tab2r12vydavky As Decimal
    Private _s06r066 As Decimal
    Private _s06r067 As Decimal
    Private _s06r068 As Decimal
    ''' <summary>
    ''' Table 3 on page 7 is the longest paired table, with nineteen rows, r01 to r19, each a
    ''' prijmy/vydavky pair.
    ''' </summary>
    Private _s07tab3r01prijmy As Decimal
    Private _s07tab3r01vydavky As Decimal
    Private _s07tab3r02prijmy As Decimal
    Private _s07tab3r02vydavky As Decimal
    Private _s07tab3r03prijmy As Decimal
    Private _s07tab3r03vydavky As Decimal
    Private _s07tab3r04prijmy As Decimal
    Private _s07tab3r04vydavky As Decimal
    Private _s07tab3r05prijmy As Decimal
    Private _s07tab3r05vydavky As Decimal
    Private _s07tab3r06prijmy As Decimal
    Private _s07tab3r06vydavky As Decimal
    Private _s07tab3r07prijmy As Decimal
    Private _s07tab3r07vydavky As Decimal
    Private _s07tab3r08prijmy As Decimal
    Private _s07tab3r08vydavky As Decimal
    Private _s07tab3r09prijmy As Decimal
    Private _s07tab3r09vydavky As Decimal
    Private _s07tab3r10prijmy As Decimal
    Private _s07tab3r10vydavky As Decimal
    Private _s07tab3r11prijmy As Decimal
    Private _s07tab3r11vydavky As Decimal
    Private _s07tab3r12prijmy As Decimal
    Private _s07tab3r12vydavky As Decimal
    Private _s07tab3r13prijmy As Decimal
    Private _s07tab3r13vydavky As Decimal
    Private _s07tab3r14prijmy As Decimal
    Private _s07tab3r14vydavky As Decimal
    Private _s07tab3r15prijmy As Decimal
    Private _s07tab3r15vydavky As Decimal
    Private _s07tab3r16prijmy As Decimal
    Private _s07tab3r16vydavky As Decimal
    Private _s07tab3r17prijmy As Decimal
    Private _s07tab3r17vydavky As Decimal
    Private _s07tab3r18prijmy As Decimal
    Private _s07tab3r18vydavky As Decimal
    Private _s07tab3r19prijmy As Decimal
    Private _s07tab3r19vydavky As Decimal
    ''' <summary>
    ''' Page-8 single-value rows. Each row is one Decimal with no column split.
    ''' </summary>
    Private _s08r069 As Decimal
    Private _s08r070 As Decimal
    Private _s08r071 As Decimal
    Private _s08r072 As Decimal
    Private _s08r073 As Decimal
    Private _s08r074 As Decimal
    Private _s08r075 As Decimal
    Private _s08r077 As Decimal
    Private _s08r078 As Decimal
    Private _s08r079 As Decimal
    Private _s08r080 As Decimal
    ''' <summary>
    ''' Page 9 runs from row 081 through 106 as plain Decimals.
    ''' </summary>
    Private _s09r081 As Decimal
    Private _s09r082 As Decimal
    Private _s09r083 As Decimal
    Private _s09r084 As Decimal
    Private _s09r085 As Decimal
    Private _s09r086 As Decimal
    Private _s09r087 As Decimal
    Private _s09r088 As Decimal
    Private _s09r089 As Decimal
    Private _s09r090 As Decimal
    Private _s09r091 As Decimal
    Private _s09r092 As Decimal
    Private _s09r093 As Decimal
    Private _s09r094 As Decimal
    Private _s09r095 As Decimal
    Private _s09r096 As Decimal
    Private _s09r097 As Decimal
    Private _s09r098 As Decimal
    Private _s09r099 As Decimal
    Private _s09r100 As Decimal
    Private _s09r101 As Decimal
    Private _s09r102 As Decimal
    Private _s09r103 As Decimal
    Private _s09r104 As Decimal
    Private _s09r105 As Decimal
    Private _s09r106 As Decimal
    ''' <summary>
    ''' Page 10 covers rows 107 to 131, plus the suffixed row 116a.
    ''' </summary>
    Private _s10r107 As Decimal
    Private _s10r108 As Decimal
    Private _s10r109 As Decimal
    Private _s10r110 As Decimal
    Private _s10r111 As Decimal
    Private _s10r112 As Decimal
    Private _s10r113 As Decimal
    Private _s10r114 As Decimal
    Private _s10r115 As Decimal
    Private _s10r116 As Decimal
    Private _s10r116a As Decimal
    Private _s10r117 As Decimal
    Private _s10r118 As Decimal
    Private _s10r119 As Decimal
    Private _s10r120 As Decimal
    Private _s10r121 As Decimal
    Private _s10r122 As Decimal
    Private _s10r123 As Decimal
    Private _s10r124 As Decimal
    Private _s10r125 As Decimal
    Private _s10r126 As Decimal
    Private _s10r127 As Decimal
    Private _s10r128 As Decimal
    Private _s10r129 As Decimal
    Private _s10r130 As Decimal
    Private _s10r131 As Decimal
    ''' <summary>
    ''' Page 11 covers rows 132 to 144.
    ''' </summary>
    Private _s11r132 As Decimal
    Private _s11r133 As Decimal
    Private _s11r134 As Decimal
    Private _s11r135 As Decimal
    Private _s11r136 As Decimal
    Private _s11r137 As Decimal
    Private _s11r138 As Decimal
    Private _s11r139 As Decimal
    Private _s11r140 As Decimal
    Private _s11r141 As Decimal
    Private _s11r142 As Decimal
    Private _s11r143 As Decimal
    Private _s11r144 As Decimal
    ''' <summary>
    ''' The page-12 rows are not all amounts. Row 145 is a String and row 149 is a Boolean, while
    ''' the rows around them are Decimals.
    ''' </summary>
    Private _s12r145 As String
    Private _s12r146 As Decimal
    Private _s12r146a As Decimal
    Private _s12r147 As Decimal
    Private _s12r148 As Decimal
    Private _s12r149 As Boolean
    Private _s12r150 As Decimal
    Private _s12neuplatnujem As Boolean
    Private _s12splnam3perc As Boolean
    Private _s12r151 As Decimal
    ''' <summary>
    ''' The recipient is stored as two Strings, an identifier and a name. Keeping the identifier as
    ''' a String preserves any leading zeros.
    ''' </summary>
    Private _s12prijimatelICO As String
    Private _s12prijimatelMeno As String
    Private _s12suhlas As Boolean
    Private _s12osobitneZaznamy As Boolean
    Private _s12neuplatnujemPar50aa As Boolean
    Private _s12onahradnaStarostlivost As Boolean
    ''' <summary>
    ''' Two person blocks, a and b. Each keeps first name, surname and an identifier split into
    ''' before and after parts.
    ''' </summary>
    Private _s12r153aMeno As String
    Private _s12r153aPriezvisko As String
    Private _s12r153aRCpred As String
    Private _s12r153aRCza As String
    Private _s12r153bMeno As String
    Private _s12r153bPriezvisko As String
    Private _s12r153bRCpred As String
    Private _s12r153bRCza As String
    ''' <summary>
    ''' Six same-shaped groups, z1 to z6. Each group holds four String parts (stat, paragraf,
    ''' odstavec, pismeno) and three Decimals (prijmy, vydavky, zToho).
    ''' </summary>
    Private _s12z1stat As String
    Private _s12z1paragraf As String
    Private _s12z1odstavec As String
    Private _s12z1pismeno As String
    Private _s12z1prijmy As Decimal
    Private _s12z1vydavky As Decimal
    Private _s12z1zToho As Decimal
    Private _s12z2stat As String
    Private _s12z2paragraf As String
    Private _s12z2odstavec As String
    Private _s12z2pismeno As String
    Private _s12z2prijmy As Decimal
    Private _s12z2vydavky As Decimal
    Private _s12z2zToho As Decimal
    Private _s12z3stat As String
    Private _s12z3paragraf As String
    Private _s12z3odstavec As String
    Private _s12z3pismeno As String
    Private _s12z3prijmy As Decimal
    Private _s12z3vydavky As Decimal
    Private _s12z3zToho As Decimal
    Private _s12z4stat As String
    Private _s12z4paragraf As String
    Private _s12z4odstavec As String
    Private _s12z4pismeno As String
    Private _s12z4prijmy As Decimal
    Private _s12z4vydavky As Decimal
    Private _s12z4zToho As Decimal
    Private _s12z5stat As String
    Private _s12z5paragraf As String
    Private _s12z5odstavec As String
    Private _s12z5pismeno As String
    Private _s12z5prijmy As Decimal
    Private _s12z5vydavky As Decimal
    Private _s12z5zToho As Decimal
    Private _s12z6stat As String
    Private _s12z6paragraf As String
    Private _s12z6odstavec As String
    Private _s12z6pismeno As String
    Private _s12z6prijmy As Decimal
    Private _s12z6vydavky As Decimal
    Private _s12z6zToho As Decimal
    Private _s13rekreacia As Boolean
    Private _s13rekreaciaSuma As Decimal
    ''' <summary>
    ''' A count of attachments, stored as Decimal rather than Integer, so it can hold a fraction
    ''' even though counts are whole.
    ''' </summary>
    Private _s13pocetPriloh As Decimal
    Private _s13datumVyhlasenia As DateTime
    Private _s13vyplatitDanovyBonus As Boolean
    Private _s13VyplatitUroky As Boolean
    Private _s13vratitPreplatok As Boolean
    ''' <summary>
    ''' An enum field defaults to whatever member has underlying value 0, so an unset record already
    ''' carries that payment method.
    ''' </summary>
    Private _s13sposobPlatby As eDpfoSposobPlatby
    ''' <summary>
    ''' Free-text String. Its format is not checked anywhere in this class.
    ''' </summary>
    Private _s13platbaIBAN As String
    Private _s13datumPodpisu As DateTime
    Private _s13datumDanovnik As DateTime
    ''' <summary>
    ''' Project number and project count are Decimals, like the attachment count above.
    ''' </summary>
    Private _s14projektCislo As Decimal
    Private _s14pocetProjektov As Decimal
    Private _s14datumRealizacie As DateTime
    ''' <summary>
    ''' Five rows, r01 to r05. Each pairs an Od/Do date range with a narok amount and an odpocet
    ''' amount.
    ''' </summary>
    Private _s14datumr01s01Od As DateTime
    Private _s14datumr01s01Do As DateTime
    Private _s14r01s02narok As Decimal
    Private _s14r01s03odpocet As Decimal
    Private _s14datumr02s01Od As DateTime
    Private _s14datumr02s01Do As DateTime
    Private _s14r02s02narok As Decimal
    Private _s14r02s03odpocet As Decimal
    Private _s14datumr03s01Od As DateTime
    Private _s14datumr03s01Do As DateTime
    Private _s14r03s02narok As Decimal
    Private _s14r03s03odpocet As Decimal
    Private _s14datumr04s01Od As DateTime
    Private _s14datumr04s01Do As DateTime
    Private _s14r04s02narok As Decimal
    Private _s14r04s03odpocet As Decimal
    Private _s14datumr05s01Od As DateTime
    Private _s14datumr05s01Do As DateTime
    Private _s14r05s02narok As Decimal
    Private _s14r05s03odpocet As Decimal
    Private _s14r06 As Decimal
    Private _s14ciele As String
    Private _s14r07 As Decimal
    Private _s14r08 As Decimal
    Private _s14r09 As Decimal
    ''' <summary>
    ''' Ten rows on page 16, each with an Od/Do date pair and three Decimals, s02 to s04. Rows r11
    ''' and r12 follow as single amounts.
    ''' </summary>
    Private _s16datumr01s01Od As DateTime
    Private _s16datumr01s01Do As DateTime
    Private _s16r01s02 As Decimal
    Private _s16r01s03 As Decimal
    Private _s16r01s04 As Decimal
    Private _s16datumr02s01Od As DateTime
    Private _s16datumr02s01Do As DateTime
    Private _s16r02s02 As Decimal
    Private _s16r02s03 As Decimal
    Private _s16r02s04 As Decimal
    Private _s16datumr03s01Od As DateTime
    Private _s16datumr03s01Do As DateTime
    Private _s16r03s02 As Decimal
    Private _s16r03s03 As Decimal
    Private _s16r03s04 As Decimal
    Private _s16datumr04s01Od As DateTime
    Private _s16datumr04s01Do As DateTime
    Private _s16r04s02 As Decimal
    Private _s16r04s03 As Decimal
    Private _s16r04s04 As Decimal
    Private _s16datumr05s01Od As DateTime
    Private _s16datumr05s01Do As DateTime
    Private _s16r05s02 As Decimal
    Private _s16r05s03 As Decimal
    Private _s16r05s04 As Decimal
    Private _s16datumr06s01Od As DateTime
    Private _s16datumr06s01Do As DateTime
    Private _s16r06s02 As Decimal
    Private _s16r06s03 As Decimal
    Private _s16r06s04 As Decimal
    Private _s16datumr07s01Od As DateTime
    Private _s16datumr07s01Do As DateTime
    Private _s16r07s02 As Decimal
    Private _s16r07s03 As Decimal
    Private _s16r07s04 As Decimal
    Private _s16datumr08s01Od As DateTime
    Private _s16datumr08s01Do As DateTime
    Private _s16r08s02 As Decimal
    Private _s16r08s03 As Decimal
    Private _s16r08s04 As Decimal
    Private _s16datumr09s01Od As DateTime
    Private _s16datumr09s01Do As DateTime
    Private _s16r09s02 As Decimal
    Private _s16r09s03 As Decimal
    Private _s16r09s04 As Decimal
    Private _s16datumr10s01Od As DateTime
    Private _s16datumr10s01Do As DateTime
    Private _s16r10s02 As Decimal
    Private _s16r10s03 As Decimal
    Private _s16r10s04 As Decimal
    Private _s16r11 As Decimal
    Private _s16r12 As Decimal
    ''' <summary>
    ''' A second set of page-16 rows with single-digit numbering, r1 to r5, each with Od/Do dates
    ''' and s2/s3 amounts. The names differ in digits from _s16datumr01s01Od and its siblings, so
    ''' the two sets do not collide even though VB ignores case.
    ''' </summary>
    Private _S16datumr1Od As DateTime
    Private _S16datumr1Do As DateTime
    Private _S16datumr2Od As DateTime
    Private _S16datumr2Do As DateTime
    Private _S16datumr3Od As DateTime
    Private _S16datumr3Do As DateTime
    Private _S16datumr4Od As DateTime
    Private _S16datumr4Do As DateTime
    Private _S16datumr5Od As DateTime
    Private _S16datumr5Do As DateTime
    Private _S16r1s2 As Decimal
    Private _S16r2s2 As Decimal
    Private _S16r3s2 As Decimal
    Private _S16r4s2 As Decimal
    Private _S16r5s2 As Decimal
    Private _S16r1s3 As Decimal
    Private _S16r2s3 As Decimal
    Private _S16r3s3 As Decimal
    Private _S16r4s3 As Decimal
    Private _S16r5s3 As Decimal
    ''' <summary>
    ''' Three more single amounts close the second page-16 set.
    ''' </summary>
    Private _s16r6 As Decimal
    Private _s16r7 As Decimal
    Private _s16r8 As Decimal
    ''' <summary>
    ''' Page-17 rows mix single vynos values with vynos/naklad pairs. Rows 04–06 and 22–24 carry
    ''' both columns, while rows 01–03 and 19–21 carry vynos only.
    ''' </summary>
    Private _s17r01vynos As Decimal
    Private _s17r02vynos As Decimal
    Private _s17r03vynos As Decimal
    Private _s17r04vynos As Decimal
    Private _s17r04naklad As Decimal
    Private _s17r05vynos As Decimal
    Private _s17r05naklad As Decimal
    Private _s17r06vynos As Decimal
    Private _s17r06naklad As Decimal
    Private _s17r07 As Decimal
    Private _s17r08 As Decimal
    Private _s17r09 As Decimal
    Private _s17r10 As Decimal
    Private _s17r11 As Decimal
    Private _s17r12 As Decimal
    Private _s17r13 As Decimal
    Private _s17r14 As Decimal
    Private _s17r15 As Decimal
    Private _s17r16 As Decimal
    Private _s17r17 As Decimal
    Private _s17r18 As Decimal
    Private _s17r19vynos As Decimal
    Private _s17r20vynos As Decimal
    Private _s17r21vynos As Decimal
    Private _s17r22vynos As Decimal
    Private _s17r22naklad As Decimal
    Private _s17r23vynos As Decimal
    Private _s17r23naklad As Decimal
    Private _s17r24vynos As Decimal
    Private _s17r24naklad As Decimal
    ''' <summary>
    ''' Row 26 has no field here, so page 17 ends with rows 25, 27 and 28.
    ''' </summary>
    Private _s17r25 As Decimal
    Private _s17r27 As Decimal
    Private _s17r28 As Decimal
    ''' <summary>
    ''' Page 18 opens with a vynos/naklad pair, then rows 02 to 15 as single Decimals.
    ''' </summary>
    Private _s18r01vynos As Decimal
    Private _s18r01naklad As Decimal
    Private _s18r02 As Decimal
    Private _s18r03 As Decimal
    Private _s18r04 As Decimal
    Private _s18r05 As Decimal
    Private _s18r06 As Decimal
    Private _s18r07 As Decimal
    Private _s18r08 As Decimal
    Private _s18r09 As Decimal
    Private _s18r10 As Decimal
    Private _s18r11 As Decimal
    Private _s18r12 As Decimal
    Private _s18r13 As Decimal
    Private _s18r14 As Decimal
    Private _s18r15 As Decimal
    ''' <summary>
    ''' A flag and a date end page 18. The date reads DateTime.MinValue until assigned.
    ''' </summary>
    Private _s18vediemPU As Boolean
    Private _s18datum As DateTime
    ''' <summary>
    ''' Page 19 has fourteen plain Decimal rows, r1 to r14.
    ''' </summary>
    Private _s19r1 As Decimal
    Private _s19r2 As Decimal
    Private _s19r3 As Decimal
    Private _s19r4 As Decimal
    Private _s19r5 As Decimal
    Private _s19r6 As Decimal
    Private _s19r7 As Decimal
    Private _s19r8 As Decimal
    Private _s19r9 As Decimal
    Private _s19r10 As Decimal
    Private _s19r11 As Decimal
    Private _s19r12 As Decimal
    Private _s19r13 As Decimal
    Private _s19r14 As Decimal
    ''' <summary>
    ''' Four per-child bonus amounts, numbered 1 to 4, the same count as the four _s02r33 groups.
    ''' </summary>
    Private _DanovyBonusDieta1d As Decimal
    Private _DanovyBonusDieta2d As Decimal
    Private _DanovyBonusDieta3d As Decimal
    Private _DanovyBonusDieta4d As Decimal
    ''' <summary>
    ''' A count stored as Decimal. PocetDeti below is a separate Integer, and nothing in this class
    ''' keeps the two equal.
    ''' </summary>
    Private _DanovyBonusPocetDeti As Decimal
    Private _DanovyBonusPercentoZoZakladu As Decimal
    ''' <summary>
    ''' Nine Decimals carrying the zDennika prefix, stored beside the form rows but not numbered
    ''' with them.
    ''' </summary>
    Private _zDennikaS014 As Decimal
    Private _zDennikaS015 As Decimal
    Private _zDennikaS016 As Decimal
    Private _zDennikaS018 As Decimal
    Private _zDennikaS019 As Decimal
    Private _zDennikaS020 As Decimal
    Private _zDennikaS021 As Decimal
    Private _zDennikaS022 As Decimal
    Private _zDennikaS023 As Decimal
    ''' <summary>
    ''' A String that starts as Nothing, so code that uses it must handle Nothing before treating it
    ''' as text.
    ''' </summary>
    Private _CestaNaUlozenieXML As String
    ''' <summary>
    ''' Starts False. It is a plain per-instance Boolean, private and outside XPO's default mapping,
    ''' so it is never saved with the record.
    ''' </summary>
    Private BeziPrepocet As Boolean
    ''' <summary>
    ''' An explicit initializer of 0, which equals the Integer default anyway. It runs only after
    ''' MyBase.New returns, because VB executes instance initializers after the base constructor
    ''' call.
    ''' </summary>
    Private PocetDeti As Integer = 0
    ''' <summary>
    ''' New Integer(3) {} creates four slots, indexes 0 to 3, because VB array bounds give the upper
    ''' index, not the length. Until the base constructor has returned, this field is still Nothing.
    ''' </summary>
    Private PocetMesiacovDieta As Integer() = New Integer(3) {}
    ''' <summary>
    ''' New Integer(11) {} gives twelve slots, indexes 0 to 11, one per R01–R12 flag. Index 0 lines
    ''' up with R01 and index 11 with R12.
    ''' </summary>
    Private PocetDetiZaMesiac As Integer() = New Integer(11) {}
    ''' <summary>
    ''' An Integer holds whole numbers only, unlike the Decimal _DanovyBonusPercentoZoZakladu. A VB
    ''' conversion such as CInt rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Private PercZakl As Integer = 0

    ''' <summary>
    ''' An instance must be created with a UnitOfWorkEcoSun session, and there is no parameterless
    ''' constructor here. The session is handed straight to the base; the field initializers above
    ''' run only after that call returns.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' DXDisplayName looks up the key "Popis" in the EcoSunDataRes resources and falls back to the
    ''' last argument when the key is missing. The same pattern labels every property below.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set
            ' SetPropertyValue compares the new value with the field passed ByRef and writes it
            ' through that reference. When the value differs, it flags the object as modified and
            ' raises a change notification for the named member. The name string must match the
            ' property name, or the notification reports a different member.
            SetPropertyValue("Popis", _popis, Value)
        End Set
    End Property
    Private _popis As String
    ''' <summary>
    ''' Boolean flag. Its setter only records the value; none of the setters shown here check it
    ''' before writing.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "Zamknute", "Zamknuté")>
    Public Property Zamknute() As Boolean
        Get
            Return _zamknute
        End Get
        Set
            SetPropertyValue("Zamknute", _zamknute, Value)
        End Set
    End Property
    Private _zamknute As Boolean
    ''' <summary>
    ''' Enum-typed, so until set it holds the member whose underlying value is 0.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "DruhDanovehoPriznania", "Druh daňového priznania")>
    Public Property DruhDanovehoPriznania() As eDpfoDruhPriznania
        Get
            Return _druhDanovehoPriznania
        End Get
        Set
            SetPropertyValue("DruhDanovehoPriznania", _druhDanovehoPriznania, Value)
        End Set
    End Property
    Private _druhDanovehoPriznania As eDpfoDruhPriznania
    ''' <summary>
    ''' Integer year that stays 0 until assigned, so a zero means the year has not been filled in.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "RokPriznania", "Priznanie za rok")>
    Public Property RokPriznania() As Integer
        Get
            Return _rokPriznania
        End Get
        Set
            SetPropertyValue("RokPriznania", _rokPriznania, Value)
        End Set
    End Property
    Private _rokPriznania As Integer
    ''' <summary>
    ''' A non-nullable DateTime, so an unfilled date reads as DateTime.MinValue, not Nothing.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "DatumPriznaniaDodat", "Dátum priznania do")>
    Public Property DatumPriznaniaDodat() As DateTime
        Get
            Return _datumPriznaniaDodat
        End Get
        Set
            SetPropertyValue("DatumPriznaniaDodat", _datumPriznaniaDodat, Value)
        End Set
    End Property
    Private _datumPriznaniaDodat As DateTime
    '----1.-----------------'------------------------
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r01DIC", "Strana01 01.DIČ")>
    Public Property S01r01DIC() As String
        Get
            ' The display text "Strana01 01.DIČ" ties the S01r01 prefix to page 1, row 1. The
            ' other S01 properties follow the same scheme.
            Return _s01r01DIC
        End Get
        Set
            SetPropertyValue("S01r01DIC", _s01r01DIC, Value)
        End Set
    End Property
    Private _s01r01DIC As String
    '----2.-----------------'------------------------
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r02datumNarodenia", "Strana01 02.Dátum narodenia")>
    Public Property S01r02datumNarodenia() As DateTime
        Get
            ' A birth date held as DateTime, whose time part is carried along even if it is never
            ' used.
            Return _s01r02datumNarodenia
        End Get
        Set
            SetPropertyValue("S01r02datumNarodenia", _s01r02datumNarodenia, Value)
        End Set
    End Property
    Private _s01r02datumNarodenia As DateTime
    '----3.-----------------'------------------------
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r03SkNace", "Strana01 03.SkNace")>
    Public Property S01r03SkNaceStr() As String
        Get
            ' The display resource key is "S01r03SkNace", but the property and the
            ' SetPropertyValue name are "S01r03SkNaceStr". Only the SetPropertyValue string has to
            ' match the property.
            Return _S01r03SkNaceStr
        End Get
        Set
            SetPropertyValue("S01r03SkNaceStr", _S01r03SkNaceStr, Value)
        End Set
    End Property
    Private _S01r03SkNaceStr As String

    ''' <summary>
    ''' Also labelled as row 3, yet a separate String from S01r03SkNaceStr. Setting one leaves the
    ''' other unchanged.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r03HlavnaCinnost", "Strana01 03.Hlavná činnosť")>
    Public Property S01r03HlavnaCinnost() As String
        Get
            Return _s01r03HlavnaCinnost
        End Get
        Set
            SetPropertyValue("S01r03HlavnaCinnost", _s01r03HlavnaCinnost, Value)
        End Set
    End Property
    Private _s01r03HlavnaCinnost As String
    '----4.-----------------'------------------------
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r04Priezvisko", "Strana01 04.Priezvisko")>
    Public Property S01r04Priezvisko() As String
        Get
            Return _s01r04Priezvisko
        End Get
        Set
            SetPropertyValue("S01r04Priezvisko", _s01r04Priezvisko, Value)
        End Set
    End Property
    Private _s01r04Priezvisko As String
    '----5.-----------------'------------------------
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r05Meno", "Strana01 05.Meno")>
    Public Property S01r05Meno() As String
        Get
            ' Like the surname above, a free String with no length or format check in its setter.
            Return _s01r05Meno
        End Get
        Set
            SetPropertyValue("S01r05Meno", _s01r05Meno, Value)
        End Set
    End Property
    Private _s01r05Meno As String
    '----6.-----------------'------------------------
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r06Titul", "Strana01 06.Titul")>
    Public Property S01r06Titul() As String
        Get
            Return _s01r06Titul
        End Get
        Set
            SetPropertyValue("S01r06Titul", _s01r06Titul, Value)
        End Set
    End Property
    Private _s01r06Titul As String

    ''' <summary>
    ''' The fallback display text is the raw key "s01r06TitulZa" instead of a "Strana01" label, so
    ''' it shows that way unless the resource supplies one. VB callers may write S01r06TitulZa,
    ''' because identifiers ignore case.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s01r06TitulZa", "s01r06TitulZa")>
    Public Property s01r06TitulZa() As String
        Get
            Return _s01r06TitulZa
        End Get
        Set
            SetPropertyValue("s01r06TitulZa", _s01r06TitulZa, Value)
        End Set
    End Property
    Private _s01r06TitulZa As String
    '----7.-----------------'------------------------
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r07Ulica", "Strana01 07.Ulica")>
    Public Property S01r07Ulica() As String
        Get
            Return _s01r07Ulica
        End Get
        Set
            ' The same SetPropertyValue path as the other setters: assigning the current value
            ' again does not mark the object changed.
            SetPropertyValue("S01r07Ulica", _s01r07Ulica, Value)
        End Set
    End Property
    Private _s01r07Ulica As String
    '----8.-----------------'------------------------
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r08SupisneCislo", "Strana01 08.Súpisné číslo")>
    Public Property S01r08SupisneCislo() As String
        Get
            Return _s01r08SupisneCislo
        End Get
        Set
            SetPropertyValue("S01r08SupisneCislo", _s01r08SupisneCislo, Value)
        End Set
    End Property
    Private _s01r08SupisneCislo As String
    '----9.-----------------'------------------------
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r09psc", "Strana01 09.PSČ")>
    Public Property S01r09psc() As String
        Get
            ' Kept as a String, not a number, so leading zeros and any spacing the user types
            ' survive unchanged.
            Return _s01r09psc
        End Get
        Set
            SetPropertyValue("S01r09psc", _s01r09psc, Value)
        End Set
    End Property
    Private _s01r09psc As String
    '----10.-----------------'------------------------
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r10obecDanovnika", "Strana01 10.Obec daňovníka")>
    Public Property S01r10obecDanovnika() As String
        Get
            Return _s01r10obecDanovnika
        End Get
        Set
            ' The last property here, following the same getter-and-SetPropertyValue pattern as
            ' the rest.
            SetPropertyValue("S01r10obecDanovnika", _s01r10obecDanovnika, Value)
        End Set
    End Property
    ''' <summary>
    ''' The backing field sits after its property; placement in the class has no effect on how the
    ''' property reads or writes it.
    ''' </summary>
    Private _s01r10obecDanovnika As String
End Class
