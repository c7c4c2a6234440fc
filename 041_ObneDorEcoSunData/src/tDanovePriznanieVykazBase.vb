' Defines an XPO persistent object mapped to the table tDanovePriznanieVykaz that holds one
' tax-return statement: header data (description, return kind, period, locked flag) followed by
' the form's values, grouped by page (sNN) and row (rNN). Each exposed property returns its
' private backing field and writes through XPO's SetPropertyValue, which assigns the field and
' raises change notification so the owning unit of work records the object as modified and saves
' it on commit. Every property caption comes from a DXDisplayName attribute that looks up a key in
' the EcoSunDataRes resources and falls back to the Slovak text given. An instance has to be
' created inside a UnitOfWorkEcoSun, while the shared EditForm and GridForm slots are common to
' all instances.
Imports DevExpress.Xpo

<Persistent("tDanovePriznanieVykaz")>
Partial Public Class tDanovePriznanieVykazBase
    Inherits XpoEcoSunRocna


#Region "Properties"   ''' List all persistent properties

    ''' <summary>
    ''' Shared, so one Type value serves every instance and every session; NonPersistent states
    ''' explicitly that XPO never maps it to a column.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    ''' <summary>
    ''' Shared in the same way as EditForm: assigning it once affects all instances, and nothing is
    ''' stored per record.
    ''' </summary>
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' The session argument is required because XPO ties each persistent object to one session; the
    ''' object is loaded, tracked and committed only through the UnitOfWorkEcoSun handed to the base
    ''' constructor.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Holds Nothing until it is set, so code that reads Popis must cope with a null string on a
    ''' new record.
    ''' </summary>
    Private _popis As String

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(Popis), "Popis")>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(value As String)
            ' Writing through SetPropertyValue instead of assigning _popis directly is what lets
            ' XPO notice the change; a plain field assignment would not mark the object as
            ' modified, so the value could be lost on commit.
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property

    ''' <summary>
    ''' Enum-typed, so before anything is assigned it holds the enum's zero value, whichever member
    ''' that is.
    ''' </summary>
    Private _druhDanovehoPriznania As eDppoDruhPriznania

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(DruhDanovehoPriznania), "Druh daňového priznania")>
    Public Property DruhDanovehoPriznania As eDppoDruhPriznania
        Get
            Return _druhDanovehoPriznania
        End Get
        Set(value As eDppoDruhPriznania)
            SetPropertyValue(NameOf(DruhDanovehoPriznania), _druhDanovehoPriznania, value)
        End Set
    End Property

    ''' <summary>
    ''' An unset DateTime holds DateTime.MinValue (year 1), so a new record's period start reads as
    ''' 1.1.0001 rather than as empty.
    ''' </summary>
    Private _datumPriznaniaOd As DateTime

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(DatumPriznaniaOd), "Dátum priznania od")>
    Public Property DatumPriznaniaOd As DateTime
        Get
            Return _datumPriznaniaOd
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(DatumPriznaniaOd), _datumPriznaniaOd, value)
        End Set
    End Property


    ''' <summary>
    ''' Nothing in this setter or in DatumPriznaniaOd's setter checks that the end date is on or
    ''' after the start date; any ordering rule must be enforced by the caller.
    ''' </summary>
    Private _datumPriznaniaDo As DateTime

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(DatumPriznaniaDo), "Dátum priznania do")>
    Public Property DatumPriznaniaDo As DateTime
        Get
            Return _datumPriznaniaDo
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(DatumPriznaniaDo), _datumPriznaniaDo, value)
        End Set
    End Property


    ''' <summary>
    ''' Only stores the flag; this setter makes no other property read-only, so any lock behaviour
    ''' has to come from code that checks Zamknute before writing.
    ''' </summary>
    Private _zamknute As Boolean

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(Zamknute), "Zamknuté")>
    Public Property Zamknute As Boolean
        Get
            Return _zamknute
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Zamknute), _zamknute, value)
        End Set
    End Property

#Region "Strana01"
    ''' <summary>
    ''' Stored as String rather than a number, so leading zeros and any formatting the user types
    ''' are kept exactly as entered.
    ''' </summary>
    Private _s01r01DIC As String

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(S01r01DIC), "Strana01 01.DIČ")>
    Public Property S01r01DIC As String
        Get
            Return _s01r01DIC
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(S01r01DIC), _s01r01DIC, value)
        End Set
    End Property

    ''' <summary>
    ''' String for the same reason as the tax ID: an identifier such as "00123456" keeps its leading
    ''' zeros, which a numeric type would drop.
    ''' </summary>
    Private _s01r02ICO As String

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(S01r02ICO), "Strana01 02.IČO")>
    Public Property S01r02ICO As String
        Get
            Return _s01r02ICO
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(S01r02ICO), _s01r02ICO, value)
        End Set
    End Property
    ''' <summary>
    ''' Row 03 is split across two string properties, PravnaForma1 and PravnaForma2; they are
    ''' independent and neither setter copies or checks the other.
    ''' </summary>
    Private _s01r03PravnaForma1 As String

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(S01r03PravnaForma1), "Strana01 03.Právna forma")>
    Public Property S01r03PravnaForma1 As String
        Get
            Return _s01r03PravnaForma1
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(S01r03PravnaForma1), _s01r03PravnaForma1, value)
        End Set
    End Property
    Private _s01r03PravnaForma2 As String

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(S01r03PravnaForma2), "Strana01 03.Právna forma 2")>
    Public Property S01r03PravnaForma2 As String
        Get
            Return _s01r03PravnaForma2
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(S01r03PravnaForma2), _s01r03PravnaForma2, value)
        End Set
    End Property

    Private _S01r04SkNaceStr As String

    ''' <summary>
    ''' Unlike its neighbours, the resource key here is the literal "S01r04SkNace", not
    ''' NameOf(S01r04SkNaceStr), so renaming the property leaves the caption key unchanged and
    ''' renaming the key in the resources does not follow the property.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S01r04SkNace", "Strana01 04.SkNace")>
    Public Property S01r04SkNaceStr As String
        Get
            Return _S01r04SkNaceStr
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(S01r04SkNaceStr), _S01r04SkNaceStr, value)
        End Set
    End Property

    ''' <summary>
    ''' Shares row number 04 with S01r04SkNaceStr; the two are separate columns that together make
    ''' up one form row.
    ''' </summary>
    Private _s01r04HlavnaCinnost As String

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(S01r04HlavnaCinnost), "Strana01 04.Hlavná činnosť")>
    Public Property S01r04HlavnaCinnost As String
        Get
            Return _s01r04HlavnaCinnost
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(S01r04HlavnaCinnost), _s01r04HlavnaCinnost, value)
        End Set
    End Property

    Private _s01r05ObchodneMeno As String

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(S01r05ObchodneMeno), "Strana01 05.Obchodné meno")>
    Public Property S01r05ObchodneMeno As String
        Get
            Return _s01r05ObchodneMeno
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(S01r05ObchodneMeno), _s01r05ObchodneMeno, value)
        End Set
    End Property
    Private _s01r06UlicaDanovnika As String

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(S01r06UlicaDanovnika), "Strana01 06.Ulica daňovníka")>
    Public Property S01r06UlicaDanovnika As String
        Get
            Return _s01r06UlicaDanovnika
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(S01r06UlicaDanovnika), _s01r06UlicaDanovnika, value)
        End Set
    End Property

    ''' <summary>
    ''' Kept as text so house numbers with letters or slashes, such as "12/A", fit without
    ''' conversion.
    ''' </summary>
    Private _s01r07SupisneCislo As String

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(S01r07SupisneCislo), "Strana01 07.Súpisné číslo")>
    Public Property S01r07SupisneCislo As String
        Get
            Return _s01r07SupisneCislo
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(S01r07SupisneCislo), _s01r07SupisneCislo, value)
        End Set
    End Property

    ''' <summary>
    ''' Postal code as a String preserves leading zeros and any internal space, for example "010
    ''' 01".
    ''' </summary>
    Private _s01r08psc As String

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(S01r08psc), "Strana01 08.PSČ")>
    Public Property S01r08psc As String
        Get
            Return _s01r08psc
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(S01r08psc), _s01r08psc, value)
        End Set
    End Property

    Private _s01r09obecDanovnika As String

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(S01r09obecDanovnika), "Strana01 09.Obec daňovníka")>
    Public Property S01r09obecDanovnika As String
        Get
            Return _s01r09obecDanovnika
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(S01r09obecDanovnika), _s01r09obecDanovnika, value)
        End Set
    End Property

    ''' <summary>
    ''' Free text; no list or code validation is applied to the country when the value is set.
    ''' </summary>
    Private _s01r10stat As String

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(S01r10stat), "Strana01 10.Štát daňovníka")>
    Public Property S01r10stat As String
        Get
            Return _s01r10stat
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(S01r10stat), _s01r10stat, value)
        End Set
    End Property
    ''' <summary>
    ''' Stored verbatim, so prefixes such as "+421" and spaces are kept.
    ''' </summary>
    Private _s01r11telefon As String

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(S01r11telefon), "Strana01 11.Telefónne číslo")>
    Public Property S01r11telefon As String
        Get
            Return _s01r11telefon
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(S01r11telefon), _s01r11telefon, value)
        End Set
    End Property
    ''' <summary>
    ''' A single string serves both e-mail and fax, as the caption says; nothing separates or
    ''' validates the two.
    ''' </summary>
    Private _s01r12email As String

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(S01r12email), "Strana01 12.Emailová adresa, fax")>
    Public Property S01r12email As String
        Get
            Return _s01r12email
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(S01r12email), _s01r12email, value)
        End Set
    End Property

    ''' <summary>
    ''' This flag and S01_ukoncujemUplatPar17 are independent Booleans; neither setter clears the
    ''' other, so both can be True at once unless calling code prevents it.
    ''' </summary>
    Private _s01_uplatnujemPar17 As Boolean
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(S01_uplatnujemPar17), "Strana01 _uplatnujem Par17")>
    Public Property S01_uplatnujemPar17 As Boolean
        Get
            Return _s01_uplatnujemPar17
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(S01_uplatnujemPar17), _s01_uplatnujemPar17, value)
        End Set
    End Property
    ''' <summary>
    ''' Defaults to False on a new record, like every Boolean field here.
    ''' </summary>
    Private _s01_ukoncujemUplatPar17 As Boolean
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(S01_ukoncujemUplatPar17), "Strana01 _ukončujem uplatňovanie Par17")>
    Public Property S01_ukoncujemUplatPar17 As Boolean
        Get
            Return _s01_ukoncujemUplatPar17
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(S01_ukoncujemUplatPar17), _s01_ukoncujemUplatPar17, value)
        End Set
    End Property
    ''' <summary>
    ''' Checkbox flag stored as a Boolean column; the caption text differs from the field name, so
    ''' search by caption in the resources, not by name.
    ''' </summary>
    Private _s01_obmedzenie As Boolean
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(S01_obmedzenie), "Strana01 _obmedzenou povinnosťou")>
    Public Property S01_obmedzenie As Boolean
        Get
            Return _s01_obmedzenie
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(S01_obmedzenie), _s01_obmedzenie, value)
        End Set
    End Property
    ''' <summary>
    ''' The field name refers to Par46 while the caption speaks of tax-licence set-off; the property
    ''' name is the resource key, so keep NameOf in sync if it is renamed.
    ''' </summary>
    Private _s01_zapocitaniePar46 As Boolean
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(S01_zapocitaniePar46), "Strana01 _započítanie daňovej licencie")>
    Public Property S01_zapocitaniePar46 As Boolean
        Get
            Return _s01_zapocitaniePar46
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(S01_zapocitaniePar46), _s01_zapocitaniePar46, value)
        End Set
    End Property
    ''' <summary>
    ''' Last property of the page 1 region; the remaining page 1 values from row 13 on are plain
    ''' fields below, outside the Properties region.
    ''' </summary>
    Private _s01_prepojenie As Boolean
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", NameOf(S01_prepojenie), "Strana01 _prepojenie s osobami")>
    Public Property S01_prepojenie As Boolean
        Get
            Return _s01_prepojenie
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(S01_prepojenie), _s01_prepojenie, value)
        End Set
    End Property

#End Region
#End Region

    ''' <summary>
    ''' Page 1 checkbox values continue as plain Boolean fields; each defaults to False until
    ''' assigned.
    ''' </summary>
    Private _s01_somPlatitel As Boolean
    Private _s01_rocnyObrat As Boolean
    Private _s01_uplatOslobodenie As Boolean
    Private _s01_polMinDan As Boolean
    Private _s01_neplatenieMinDan As Boolean
    Private _s01_zapocitanieMinDan As Boolean
    ''' <summary>
    ''' Rows 13 to 17 of page 1 follow the same street, number, postcode and municipality pattern as
    ''' rows 06 to 09, all as strings.
    ''' </summary>
    Private _s01r13UlicaPrevadzky As String
    Private _s01r14supisneCislo As String
    Private _s01r15psc As String
    Private _s01r16obec As String
    ''' <summary>
    ''' Declared as String even though the name speaks of a count, so arithmetic on it needs an
    ''' explicit conversion first.
    ''' </summary>
    Private _s01r17pocetPrevadzkarni As String
    ''' <summary>
    ''' Page 2 amounts by row number (100, 110, 130 and so on); Decimal keeps exact base-10 values,
    ''' so sums of money amounts do not pick up binary rounding error, and each starts at 0.
    ''' </summary>
    Private _s02r100 As Decimal
    Private _s02r110 As Decimal
    Private _s02r130 As Decimal
    Private _s02r140 As Decimal
    Private _s02r150 As Decimal
    Private _s02r170 As Decimal
    Private _s02r180 As Decimal
    Private _s02r200 As Decimal
    Private _s02r210 As Decimal
    Private _s02r220 As Decimal
    Private _s02r230 As Decimal
    Private _s02r240 As Decimal
    Private _s02r250 As Decimal
    Private _s02r260 As Decimal
    Private _s02r270 As Decimal
    Private _s02r280 As Decimal
    Private _s02r290 As Decimal
    Private _s02r300 As Decimal
    Private _s02r301 As Decimal
    Private _s02r302 As Decimal
    Private _s02r303 As Decimal
    Private _s02r304 As Decimal
    ''' <summary>
    ''' Page 3 continues the row numbering from 305 upward; rows sharing a number across pages (such
    ''' as 900 and 1000 here and on page 4) are separate fields told apart only by the s03 or s04
    ''' prefix.
    ''' </summary>
    Private _s03r305 As Decimal
    Private _s03r306 As Decimal
    Private _s03r307 As Decimal
    Private _s03r308 As Decimal
    Private _s03r310 As Decimal
    Private _s03r320 As Decimal
    Private _s03r330 As Decimal
    Private _s03r400 As Decimal
    Private _s03r410 As Decimal
    Private _s03r500 As Decimal
    Private _s03r501 As Decimal
    Private _s03r502 As Decimal
    Private _s03r510 As Decimal
    Private _s03r550 As Decimal
    Private _s03r560 As Decimal
    Private _s03r600 As Decimal
    Private _s03r610 As Decimal
    ''' <summary>
    ''' A String companion to row 610, sitting beside the Decimal amount of the same row.
    ''' </summary>
    Private _s03r610ulavaNaDani As String
    Private _s03r700 As Decimal
    Private _s03r710 As Decimal
    Private _s03r800 As Decimal
    Private _s03r900 As Decimal
    Private _s03r910 As Decimal
    Private _s03r920 As Decimal
    Private _s03r1000 As Decimal
    ''' <summary>
    ''' Page 4 rows 810 to 1190; the sub-rows 1061, 1062, 1071 and 1101 are separate fields, not
    ''' parts of their parent row.
    ''' </summary>
    Private _s04r810 As Decimal
    Private _s04r820 As Decimal
    Private _s04r830 As Decimal
    Private _s04r840 As Decimal
    Private _s04r900 As Decimal
    Private _s04r910 As Decimal
    Private _s04r920 As Decimal
    Private _s04r1000 As Decimal
    Private _s04r1010 As Decimal
    Private _s04r1020 As Decimal
    Private _s04r1030 As Decimal
    Private _s04r1040 As Decimal
    Private _s04r1050 As Decimal
    Private _s04r1060 As Decimal
    Private _s04r1061 As Decimal
    Private _s04r1062 As Decimal
    Private _s04r1070 As Decimal
    Private _s04r1071 As Decimal
    Private _s04r1080 As Decimal
    Private _s04r1100 As Decimal
    Private _s04r1101 As Decimal
    Private _s04r1110 As Decimal
    ''' <summary>
    ''' The only date among the page 4 amounts; unset it reads as DateTime.MinValue, not as empty.
    ''' </summary>
    Private _s04ddpDatum As DateTime
    Private _s04r1120 As Decimal
    Private _s04r1130 As Decimal
    Private _s04r1140 As Decimal
    Private _s04r1150 As Decimal
    Private _s04r1160 As Decimal
    Private _s04r1170 As Decimal
    Private _s04r1180 As Decimal
    Private _s04r1190 As Decimal
    ''' <summary>
    ''' Table A on page 5, rows 01 to 17, one Decimal per row.
    ''' </summary>
    Private _s05tabAr01 As Decimal
    Private _s05tabAr02 As Decimal
    Private _s05tabAr03 As Decimal
    Private _s05tabAr04 As Decimal
    Private _s05tabAr05 As Decimal
    Private _s05tabAr06 As Decimal
    Private _s05tabAr07 As Decimal
    Private _s05tabAr08 As Decimal
    Private _s05tabAr09 As Decimal
    Private _s05tabAr10 As Decimal
    Private _s05tabAr11 As Decimal
    Private _s05tabAr12 As Decimal
    Private _s05tabAr13 As Decimal
    Private _s05tabAr14 As Decimal
    Private _s05tabAr15 As Decimal
    Private _s05tabAr16 As Decimal
    Private _s05tabAr17 As Decimal
    ''' <summary>
    ''' Table B on page 5, rows 01 to 06.
    ''' </summary>
    Private _s05tabBr01 As Decimal
    Private _s05tabBr02 As Decimal
    Private _s05tabBr03 As Decimal
    Private _s05tabBr04 As Decimal
    Private _s05tabBr05 As Decimal
    Private _s05tabBr06 As Decimal
    ''' <summary>
    ''' Tables C1 and C2 on page 6 have the same shape, rows 01 to 06 each, and are kept as separate
    ''' field sets.
    ''' </summary>
    Private _s06tabC1r01 As Decimal
    Private _s06tabC1r02 As Decimal
    Private _s06tabC1r03 As Decimal
    Private _s06tabC1r04 As Decimal
    Private _s06tabC1r05 As Decimal
    Private _s06tabC1r06 As Decimal
    Private _s06tabC2r01 As Decimal
    Private _s06tabC2r02 As Decimal
    Private _s06tabC2r03 As Decimal
    Private _s06tabC2r04 As Decimal
    Private _s06tabC2r05 As Decimal
    Private _s06tabC2r06 As Decimal
    ''' <summary>
    ''' Table D row 1 has three amount columns s1 to s3 but no date range, unlike rows 2 to 8.
    ''' </summary>
    Private _s06tabDr1s1 As Decimal
    Private _s06tabDr1s2 As Decimal
    Private _s06tabDr1s3 As Decimal
    ''' <summary>
    ''' Table D rows 2 to 8 each carry a from/to date pair plus columns s1 to s3; a row left blank
    ''' has both dates at DateTime.MinValue.
    ''' </summary>
    Private _s06tabDr2datumOd As DateTime
    Private _s06tabDr2datumDo As DateTime
    Private _s06tabDr2s1 As Decimal
    Private _s06tabDr2s2 As Decimal
    Private _s06tabDr2s3 As Decimal
    Private _s06tabDr3datumOd As DateTime
    Private _s06tabDr3datumDo As DateTime
    Private _s06tabDr3s1 As Decimal
    Private _s06tabDr3s2 As Decimal
    Private _s06tabDr3s3 As Decimal
    Private _s06tabDr4datumOd As DateTime
    Private _s06tabDr4datumDo As DateTime
    Private _s06tabDr4s1 As Decimal
    Private _s06tabDr4s2 As Decimal
    Private _s06tabDr4s3 As Decimal
    Private _s06tabDr5datumOd As DateTime
    Private _s06tabDr5datumDo As DateTime
    Private _s06tabDr5s1 As Decimal
    Private _s06tabDr5s2 As Decimal
    Private _s06tabDr5s3 As Decimal
    Private _s06tabDr6datumOd As DateTime
    Private _s06tabDr6datumDo As DateTime
    Private _s06tabDr6s1 As Decimal
    Private _s06tabDr6s2 As Decimal
    Private _s06tabDr6s3 As Decimal
    ''' <summary>
    ''' Table D continues from page 6 onto page 7: rows 7 and 8 keep the date-range layout under the
    ''' s07 prefix.
    ''' </summary>
    Private _s07tabDr7datumOd As DateTime
    Private _s07tabDr7datumDo As DateTime
    Private _s07tabDr7s1 As Decimal
    Private _s07tabDr7s2 As Decimal
    Private _s07tabDr7s3 As Decimal
    Private _s07tabDr8datumOd As DateTime
    Private _s07tabDr8datumDo As DateTime
    Private _s07tabDr8s1 As Decimal
    Private _s07tabDr8s2 As Decimal
    Private _s07tabDr8s3 As Decimal
    ''' <summary>
    ''' Row 9 of table D returns to amounts only, without dates, like row 1.
    ''' </summary>
    Private _s07tabDr9s1 As Decimal
    Private _s07tabDr9s2 As Decimal
    Private _s07tabDr9s3 As Decimal
    ''' <summary>
    ''' Table E on page 7, rows 1 to 10, one amount each.
    ''' </summary>
    Private _s07tabEr1 As Decimal
    Private _s07tabEr2 As Decimal
    Private _s07tabEr3 As Decimal
    Private _s07tabEr4 As Decimal
    Private _s07tabEr5 As Decimal
    Private _s07tabEr6 As Decimal
    Private _s07tabEr7 As Decimal
    Private _s07tabEr8 As Decimal
    Private _s07tabEr9 As Decimal
    Private _s07tabEr10 As Decimal
    ''' <summary>
    ''' Table F on page 8, rows 1 to 3.
    ''' </summary>
    Private _s08tabFr1 As Decimal
    Private _s08tabFr2 As Decimal
    Private _s08tabFr3 As Decimal
    ''' <summary>
    ''' Table G is split into G1 and G2 with three rows each and G3 with four rows.
    ''' </summary>
    Private _s08tabG1r1 As Decimal
    Private _s08tabG1r2 As Decimal
    Private _s08tabG1r3 As Decimal
    Private _s08tabG2r1 As Decimal
    Private _s08tabG2r2 As Decimal
    Private _s08tabG2r3 As Decimal
    Private _s08tabG3r1 As Decimal
    Private _s08tabG3r2 As Decimal
    Private _s08tabG3r3 As Decimal
    Private _s08tabG3r4 As Decimal
    ''' <summary>
    ''' Table H starts with a single-value row 01; rows 02 to 10 then hold a prijmy and a vydavky
    ''' amount per row, and row 11 is single again.
    ''' </summary>
    Private _s08tabHr01 As Decimal
    Private _s08tabHr02prijmy As Decimal
    Private _s08tabHr02vydavky As Decimal
    Private _s08tabHr03prijmy As Decimal
    Private _s08tabHr03vydavky As Decimal
    Private _s08tabHr04prijmy As Decimal
    Private _s08tabHr04vydavky As Decimal
    Private _s08tabHr05prijmy As Decimal
    Private _s08tabHr05vydavky As Decimal
    Private _s08tabHr06prijmy As Decimal
    Private _s08tabHr06vydavky As Decimal
    Private _s08tabHr07prijmy As Decimal
    Private _s08tabHr07vydavky As Decimal
    Private _s08tabHr08prijmy As Decimal
    Private _s08tabHr08vydavky As Decimal
    Private _s08tabHr09prijmy As Decimal
    Private _s08tabHr09vydavky As Decimal
    Private _s08tabHr10prijmy As Decimal
    Private _s08tabHr10vydavky As Decimal
    Private _s08tabHr11 As Decimal
    Private _s09tabIr01vynosy As Decimal
    Private _s09tabIr01naklady As Decimal
    Private _s09tabIr02vynosy As Decimal
    Private _s09tabIr02naklady As Decimal
    Private _s09tabIr03vynosy As Decimal
    Private _s09tabIr03naklady As Decimal
    Private _s09tabIr04vynosy As Decimal
    Private _s09tabIr04obstaranie As Decimal
    Private _s09tabIr05vynosy As Decimal
    Private _s09tabIr05obstaranie As Decimal
    Private _s09tabIr06vynosy As Decimal
    Private _s09tabIr06obstaranie As Decimal
    Private _s09tabIr07vynosy As Decimal
    Private _s09tabIr07obstaranie As Decimal
    ''' <summary>
    ''' Table J has two amounts, a date range and the string _s09tabJtin; the to-date field is
    ''' spelled with lower-case "do", unlike most others.
    ''' </summary>
    Private _s09tabJr01 As Decimal
    Private _s09tabJr02 As Decimal
    Private _s09tabJdatumOd As DateTime
    Private _s09tabJdatumdo As DateTime
    ''' <summary>
    ''' The only string in table J; kept as text so identifiers keep their exact characters.
    ''' </summary>
    Private _s09tabJtin As String
    ''' <summary>
    ''' Table K on page 9: column s01 holds a from/to date pair for rows 01 to 04.
    ''' </summary>
    Private _s09tabKr01s01od As DateTime
    Private _s09tabKr01s01do As DateTime
    Private _s09tabKr02s01od As DateTime
    Private _s09tabKr02s01do As DateTime
    Private _s09tabKr03s01od As DateTime
    Private _s09tabKr03s01do As DateTime
    Private _s09tabKr04s01od As DateTime
    Private _s09tabKr04s01do As DateTime
    ''' <summary>
    ''' Columns s02 and s03 of table K cover rows 01 to 04 only.
    ''' </summary>
    Private _s09tabKr01s02 As Decimal
    Private _s09tabKr02s02 As Decimal
    Private _s09tabKr03s02 As Decimal
    Private _s09tabKr04s02 As Decimal
    Private _s09tabKr01s03 As Decimal
    Private _s09tabKr02s03 As Decimal
    Private _s09tabKr03s03 As Decimal
    Private _s09tabKr04s03 As Decimal
    Private _s09tabKr01s04 As Decimal
    Private _s09tabKr02s04 As Decimal
    Private _s09tabKr03s04 As Decimal
    Private _s09tabKr04s04 As Decimal
    ''' <summary>
    ''' Columns s04 and s05 of table K extend to a row 05, which has no dates or s02/s03 values.
    ''' </summary>
    Private _s09tabKr05s04 As Decimal
    Private _s09tabKr01s05 As Decimal
    Private _s09tabKr02s05 As Decimal
    Private _s09tabKr03s05 As Decimal
    Private _s09tabKr04s05 As Decimal
    Private _s09tabKr05s05 As Decimal
    ''' <summary>
    ''' Table K on page 10 repeats the page 9 layout: dates for rows 1 to 4, and row 5 only in
    ''' columns s4 and s5.
    ''' </summary>
    Private _s10Kr1s1od As DateTime
    Private _s10Kr1s1do As DateTime
    Private _s10Kr2s1od As DateTime
    Private _s10Kr2s1do As DateTime
    Private _s10Kr3s1od As DateTime
    Private _s10Kr3s1do As DateTime
    Private _s10Kr4s1od As DateTime
    Private _s10Kr4s1do As DateTime
    ''' <summary>
    ''' These fields begin with a capital S while the date fields above begin with lower-case s;
    ''' Visual Basic identifiers ignore case, so a new field differing from an existing one only in
    ''' case would not compile as a separate member.
    ''' </summary>
    Private _S10Kr1s2 As Decimal
    Private _S10Kr2s2 As Decimal
    Private _S10Kr3s2 As Decimal
    Private _S10Kr4s2 As Decimal
    Private _S10Kr1s3 As Decimal
    Private _S10Kr2s3 As Decimal
    Private _S10Kr3s3 As Decimal
    Private _S10Kr4s3 As Decimal
    Private _S10Kr1s4 As Decimal
    Private _S10Kr2s4 As Decimal
    Private _S10Kr3s4 As Decimal
    Private _S10Kr4s4 As Decimal
    Private _S10Kr5s4 As Decimal
    Private _S10Kr1s5 As Decimal
    Private _S10Kr2s5 As Decimal
    Private _S10Kr3s5 As Decimal
    Private _S10Kr4s5 As Decimal
    Private _S10Kr5s5 As Decimal
    ''' <summary>
    ''' Table L on page 10, rows 1 to 5; the letter after S10 is a lower-case L.
    ''' </summary>
    Private _S10lr1 As Decimal
    Private _S10lr2 As Decimal
    Private _S10lr3 As Decimal
    Private _S10lr4 As Decimal
    Private _S10lr5 As Decimal
    ''' <summary>
    ''' Par17 table F on page 10: rows 01 to 06 hold two columns s1 and s2.
    ''' </summary>
    Private _s10par17Fr01s1 As Decimal
    Private _s10par17Fr01s2 As Decimal
    Private _s10par17Fr02s1 As Decimal
    Private _s10par17Fr02s2 As Decimal
    Private _s10par17Fr03s1 As Decimal
    Private _s10par17Fr03s2 As Decimal
    Private _s10par17Fr04s1 As Decimal
    Private _s10par17Fr04s2 As Decimal
    Private _s10par17Fr05s1 As Decimal
    Private _s10par17Fr05s2 As Decimal
    Private _s10par17Fr06s1 As Decimal
    Private _s10par17Fr06s2 As Decimal
    ''' <summary>
    ''' Rows 07 to 13 have a single value each; rows 14 to 19 return to s1/s2 pairs further down.
    ''' </summary>
    Private _s10par17Fr07 As Decimal
    Private _s10par17Fr08 As Decimal
    Private _s10par17Fr09 As Decimal
    Private _s10par17Fr10 As Decimal
    Private _s10par17Fr11 As Decimal
    Private _s10par17Fr12 As Decimal
    Private _s10par17Fr13 As Decimal
    Private _s10par17Fr14s1 As Decimal
    Private _s10par17Fr14s2 As Decimal
    Private _s10par17Fr15s1 As Decimal
    Private _s10par17Fr15s2 As Decimal
    Private _s10par17Fr16s1 As Decimal
    Private _s10par17Fr16s2 As Decimal
    Private _s10par17Fr17s1 As Decimal
    Private _s10par17Fr17s2 As Decimal
    Private _s10par17Fr18s1 As Decimal
    Private _s10par17Fr18s2 As Decimal
    Private _s10par17Fr19s1 As Decimal
    Private _s10par17Fr19s2 As Decimal
    ''' <summary>
    ''' Rows 20 to 31 of the Par17 table are single values again.
    ''' </summary>
    Private _s10par17Fr20 As Decimal
    Private _s10par17Fr21 As Decimal
    Private _s10par17Fr22 As Decimal
    Private _s10par17Fr23 As Decimal
    Private _s10par17Fr24 As Decimal
    Private _s10par17Fr25 As Decimal
    Private _s10par17Fr26 As Decimal
    Private _s10par17Fr27 As Decimal
    Private _s10par17Fr28 As Decimal
    Private _s10par17Fr29 As Decimal
    Private _s10par17Fr30 As Decimal
    Private _s10par17Fr31 As Decimal
    ''' <summary>
    ''' Podiely rows on page 11: rows 01 to 03 and 07 to 09 are single values, rows 04 to 06 have
    ''' s1/s2 pairs.
    ''' </summary>
    Private _s11podielyR01 As Decimal
    Private _s11podielyR02 As Decimal
    Private _s11podielyR03 As Decimal
    Private _s11podielyR04s1 As Decimal
    Private _s11podielyR04s2 As Decimal
    Private _s11podielyR05s1 As Decimal
    Private _s11podielyR05s2 As Decimal
    Private _s11podielyR06s1 As Decimal
    Private _s11podielyR06s2 As Decimal
    Private _s11podielyR07 As Decimal
    Private _s11podielyR08 As Decimal
    Private _s11podielyR09 As Decimal
    ''' <summary>
    ''' Two Booleans open the page 12 block c4, followed by five amounts r1 to r5.
    ''' </summary>
    Private _s12c4par50 As Boolean
    Private _s12c4suhlas As Boolean
    Private _s12c4r1 As Decimal
    Private _s12c4r2 As Decimal
    Private _s12c4r3 As Decimal
    Private _s12c4r4 As Decimal
    Private _s12c4r5 As Decimal
    ''' <summary>
    ''' Recipient block on page 12: one amount plus identification and address strings, stored like
    ''' the page 1 company data.
    ''' </summary>
    Private _s12prijimatelSuma As Decimal
    Private _s12prijimatelICO As String
    Private _s12prijimatelPravnaForma As String
    Private _s12prijimatelObchodneMeno As String
    Private _s12prijimatelUlica As String
    Private _s12prijimatelCislo As String
    Private _s12prijimatelPSC As String
    Private _s12prijimatelObec As String
    ''' <summary>
    ''' Free-text field; no length is enforced by this field declaration.
    ''' </summary>
    Private _s12osobitneZaznamy As String
    ''' <summary>
    ''' Page 13 grid with two columns s1 and s2 per row; the row numbers run 1 to 3 and then 5 to
    ''' 14.
    ''' </summary>
    Private _s13r1s1 As Decimal
    Private _s13r2s1 As Decimal
    Private _s13r3s1 As Decimal
    Private _s13r5s1 As Decimal
    Private _s13r6s1 As Decimal
    Private _s13r7s1 As Decimal
    Private _s13r8s1 As Decimal
    Private _s13r9s1 As Decimal
    Private _s13r10s1 As Decimal
    Private _s13r11s1 As Decimal
    Private _s13r12s1 As Decimal
    Private _s13r13s1 As Decimal
    Private _s13r14s1 As Decimal
    Private _s13r1s2 As Decimal
    Private _s13r2s2 As Decimal
    Private _s13r3s2 As Decimal
    Private _s13r5s2 As Decimal
    Private _s13r6s2 As Decimal
    Private _s13r7s2 As Decimal
    Private _s13r8s2 As Decimal
    Private _s13r9s2 As Decimal
    Private _s13r10s2 As Decimal
    Private _s13r11s2 As Decimal
    Private _s13r12s2 As Decimal
    Private _s13r13s2 As Decimal
    Private _s13r14s2 As Decimal
    ''' <summary>
    ''' Identity and contact strings on page 13, each Nothing until assigned.
    ''' </summary>
    Private _s13Priezvisko As String
    Private _s13Meno As String
    Private _s13Titul As String
    Private _s13TitulZa As String
    Private _s13Postavenie As String
    Private _s13Ulica As String
    Private _s13Cislo As String
    Private _s13PSC As String
    Private _s13Obec As String
    Private _s13stat As String
    Private _s13telefon As String
    Private _s13emailFax As String
    ''' <summary>
    ''' A count held as Decimal; whole numbers are expected but not enforced by the type.
    ''' </summary>
    Private _s13pocetPriloh As Decimal
    ''' <summary>
    ''' Declaration date; unset it reads as DateTime.MinValue.
    ''' </summary>
    Private _s13datumVyhlasenia As DateTime
    Private _s13ziadam17f As Boolean
    ''' <summary>
    ''' Up to five instalments, each a date and an amount; unused slots stay at DateTime.MinValue
    ''' and 0.
    ''' </summary>
    Private _s13splatka1datum As DateTime
    Private _s13splatka1suma As Decimal
    Private _s13splatka2datum As DateTime
    Private _s13splatka2suma As Decimal
    Private _s13splatka3datum As DateTime
    Private _s13splatka3suma As Decimal
    Private _s13splatka4datum As DateTime
    Private _s13splatka4suma As Decimal
    Private _s13splatka5datum As DateTime
    Private _s13splatka5suma As Decimal
    Private _s13datumPodpis As DateTime
    ''' <summary>
    ''' The name lacks the sNN page prefix that the neighbouring fields use, so it does not sort
    ''' with them.
    ''' </summary>
    Private _vratitPreplatok As Boolean
    ''' <summary>
    ''' Enum-typed, so a new record starts at the enum's zero value until a payment method is
    ''' chosen.
    ''' </summary>
    Private _s13sposobPlatby As eDppoSposobPlatby
    ''' <summary>
    ''' Kept as a String so the IBAN's letters and leading zeros survive.
    ''' </summary>
    Private _s13platbaIBAN As String
    ''' <summary>
    ''' Page 14 Par13 block: three amounts r01 to r03, with two strings and the s13 date field
    ''' declared among them, so field order does not follow the page.
    ''' </summary>
    Private _s14par13r01 As Decimal
    Private _s13datumPreplatok As DateTime
    Private _s14par13softver As String
    Private _s14par13r02 As Decimal
    Private _s14par13cislo As String
    Private _s14par13r03 As Decimal
    ''' <summary>
    ''' Project number and project count are both Decimal rather than integer types.
    ''' </summary>
    Private _s15projektCislo As Decimal
    Private _s15pocetProjektov As Decimal
    Private _s15datumRealizacie As DateTime
    ''' <summary>
    ''' Page 15 rows 01 to 05 each hold a date range, a narok amount and an odpocet amount.
    ''' </summary>
    Private _s15datumr01s01Od As DateTime
    Private _s15datumr01s01Do As DateTime
    Private _s15r01s02narok As Decimal
    Private _s15r01s03odpocet As Decimal
    Private _s15datumr02s01Od As DateTime
    Private _s15datumr02s01Do As DateTime
    Private _s15r02s02narok As Decimal
    Private _s15r02s03odpocet As Decimal
    Private _s15datumr03s01Od As DateTime
    Private _s15datumr03s01Do As DateTime
    Private _s15r03s02narok As Decimal
    Private _s15r03s03odpocet As Decimal
    Private _s15datumr04s01Od As DateTime
    Private _s15datumr04s01Do As DateTime
    Private _s15r04s02narok As Decimal
    Private _s15r04s03odpocet As Decimal
    Private _s15datumr05s01Od As DateTime
    Private _s15datumr05s01Do As DateTime
    Private _s15r05s02narok As Decimal
    Private _s15r05s03odpocet As Decimal
    ''' <summary>
    ''' Rows 06 to 09 of page 15 are single amounts, with the goals text _s15ciele placed between
    ''' rows 06 and 07.
    ''' </summary>
    Private _s15r06 As Decimal
    Private _s15ciele As String
    Private _s15r07 As Decimal
    Private _s15r08 As Decimal
    Private _s15r09 As Decimal
    ''' <summary>
    ''' Page 16 rows 01 to 10 each hold a date range in column s01 and amounts in s02 to s04.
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
    ''' <summary>
    ''' Rows 11 and 12 of page 16 are single amounts without dates.
    ''' </summary>
    Private _s16r11 As Decimal
    Private _s16r12 As Decimal
    ''' <summary>
    ''' First of three recipient blocks on page 16; each has an order number, an amount and the same
    ''' seven address and identification strings.
    ''' </summary>
    Private _s16prijimatel1poradie As Decimal
    Private _s16prijimatel1Suma As Decimal
    Private _s16prijimatel1ico As String
    Private _s16prijimatel1forma As String
    Private _s16prijimatel1meno As String
    Private _s16prijimatel1ulica As String
    Private _s16prijimatel1cislo As String
    Private _s16prijimatel1psc As String
    Private _s16prijimatel1obec As String
    ''' <summary>
    ''' Second recipient block, same shape as the first; values are independent of it.
    ''' </summary>
    Private _s16prijimatel2poradie As Decimal
    Private _s16prijimatel2Suma As Decimal
    Private _s16prijimatel2ico As String
    Private _s16prijimatel2forma As String
    Private _s16prijimatel2meno As String
    Private _s16prijimatel2ulica As String
    Private _s16prijimatel2cislo As String
    Private _s16prijimatel2psc As String
    Private _s16prijimatel2obec As String
    ''' <summary>
    ''' Third and last recipient block, again with the same field shape.
    ''' </summary>
    Private _s16prijimatel3poradie As Decimal
    Private _s16prijimatel3Suma As Decimal
    Private _s16prijimatel3ico As String
    Private _s16prijimatel3forma As String
    Private _s16prijimatel3meno As String
    Private _s16prijimatel3ulica As String
    Private _s16prijimatel3cislo As String
    Private _s16prijimatel3psc As String
    Private _s16prijimatel3obec As String
    ''' <summary>
    ''' A single String; unset it is Nothing, so any code using it as a path has to check for that
    ''' first.
    ''' </summary>
    Private _CestaNaUlozenieXML As String
End Class
