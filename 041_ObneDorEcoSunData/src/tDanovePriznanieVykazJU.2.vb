''' <summary>
''' Základný údaj o FOB ohľadom daňovanie príjmov a platenie sociálneho a zdravotného poistenia sa uchováva v 
''' časovej rade ročne,
''' </summary>
Partial Public Class tDanovePriznanieVykazJU
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Holds one yearly tax-return statement record as persistent properties of a class derived
    ''' from XpoEcoSunRocna: the taxpayer's identity, addresses, contacts, pension, spouse and
    ''' dependent children. Every property uses the same pattern: the getter returns a private
    ''' backing field, and the setter passes that field by reference to SetPropertyValue, which
    ''' assigns the new value and reports the change under the given name, so the record is marked
    ''' modified and bound editors refresh. Each DXDisplayName attribute reads its caption from the
    ''' EcoSunDataRes resources under the key given, and uses the literal last argument when that
    ''' key is absent. Names and captions group the values by form page (Strana01, Strana02) and row
    ''' number, so form row 11 maps to S01r11.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r11stat", "Strana01 11.Štát daňovníka")> _
    Public Property S01r11stat As String
        Get
            ' The getter only returns the field and does no computing or lazy loading, so reading
            ' any property here has no side effects.
            Return _s01r11stat
        End Get
        Set(value As String)
            ' In XPO, SetPropertyValue compares the old and new values and raises the change only
            ' when they differ. Assigning the same state name twice therefore marks nothing dirty
            ' the second time. The string is the name listeners receive, so renaming the property
            ' requires renaming the string as well.
            SetPropertyValue("S01r11stat", _s01r11stat, value)
        End Set
    End Property


    ''' <summary>
    ''' The non-resident flag is stored independently of the row 12 date range and TIN below.
    ''' Clearing it does not reset those values in this code, so consumers must read the flag before
    ''' trusting them.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01_nerezident", "Strana01 _nerezident")>
    Public Property S01_nerezident As Boolean
        Get
            ' A Boolean backing field starts as False, so a new record reads as not non-resident
            ' until this is set.
            Return _s01_nerezident
        End Get
        Set(value As Boolean)
            SetPropertyValue("S01_nerezident", _s01_nerezident, value)
        End Set
    End Property

    ''' <summary>
    ''' Start date of the non-resident period. A Date cannot hold Nothing, so a never-assigned value
    ''' reads as the default Date (1 January of year 1). Callers must treat that value as empty
    ''' rather than as a real date.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01_r12_od", "Strana01 nerezident od")>
    Public Property S01_r12_od As Date
        Get
            Return _s01_r12_od
        End Get
        Set(value As Date)
            ' No check ties this value to S01_r12_do. An od later than do is stored exactly as
            ' given.
            SetPropertyValue("S01_r12_od", _s01_r12_od, value)
        End Set
    End Property

    ''' <summary>
    ''' End date of the non-resident period, paired with S01_r12_od. The same default-Date rule
    ''' applies when it was never set, so an open range is indistinguishable from an unset one.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01_r12_do", "Strana01 nerezident do")>
    Public Property S01_r12_do As Date
        Get
            Return _s01_r12_do
        End Get
        Set(value As Date)
            SetPropertyValue("S01_r12_do", _s01_r12_do, value)
        End Set
    End Property

    ''' <summary>
    ''' Foreign tax identification number, kept as free text. Its format, country rules and
    ''' consistency with S01_nerezident are not checked here.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01_r12_tin", "Strana01 nerezident TIN")>
    Public Property S01_r12_tin As String
        Get
            Return _s01_r12_tin
        End Get
        Set(value As String)
            SetPropertyValue("S01_r12_tin", _s01_r12_tin, value)
        End Set
    End Property

    ''' <summary>
    ''' Boolean flag for row prepojenie. Like the other flags it defaults to False and its setter
    ''' records the change through SetPropertyValue.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01_prepojenie", "Strana01 _prepojenie")>
    Public Property S01_prepojenie As Boolean
        Get
            Return _s01_prepojenie
        End Get
        Set(value As Boolean)
            SetPropertyValue("S01_Prepojenie", _s01_prepojenie, value)
        End Set
    End Property


    ''' <summary>
    ''' First address block, rows 14 to 17: street, land-register number, postal code and
    ''' municipality. All are kept as strings, and the row 11 state precedes them.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r14Ulica", "Strana01 14.Ulica")> _
    Public Property S01r14Ulica As String
        Get
            Return _s01r14Ulica
        End Get
        Set(value As String)
            SetPropertyValue("S01r14Ulica", _s01r14Ulica, value)
        End Set
    End Property

    ''' <summary>
    ''' Kept as text rather than a number, so a value such as 1234/5 or one with letters is stored
    ''' exactly as typed.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r15SupisneCislo", "Strana01 15.Súpisné číslo")> _
    Public Property S01r15SupisneCislo As String
        Get
            Return _s01r15SupisneCislo
        End Get
        Set(value As String)
            SetPropertyValue("S01r15SupisneCislo", _s01r15SupisneCislo, value)
        End Set
    End Property


    ''' <summary>
    ''' Postal code as a string keeps leading zeros and an inner space. For example, "011 01" is
    ''' stored intact, whereas a numeric type would turn it into 1101.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r16psc", "Strana01 16.PSČ")> _
    Public Property S01r16psc As String
        Get
            Return _s01r16psc
        End Get
        Set(value As String)
            SetPropertyValue("S01r16psc", _s01r16psc, value)
        End Set
    End Property


    ''' <summary>
    ''' The default caption ends with a trailing space after Obec. That space appears only when no
    ''' resource entry exists for the key.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r17obec", "Strana01 17.Obec ")> _
    Public Property S01r17obec As String
        Get
            Return _s01r17obec
        End Get
        Set(value As String)
            SetPropertyValue("S01r17obec", _s01r17obec, value)
        End Set
    End Property

    ''' <summary>
    ''' Personal name rows 18 to 20 follow the address block. Surname, first name and title are
    ''' separate strings, so any joining for display or export happens outside this class.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r18Priezvisko", "Strana01 18.Priezvisko")> _
    Public Property S01r18Priezvisko As String
        Get
            Return _s01r18Priezvisko
        End Get
        Set(value As String)
            SetPropertyValue("S01r18Priezvisko", _s01r18Priezvisko, value)
        End Set
    End Property


    ''' <summary>
    ''' First name, stored independently of the surname. An empty or Nothing value is accepted
    ''' without validation.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r19Meno", "Strana01 19.Meno")> _
    Public Property S01r19Meno As String
        Get
            Return _s01r19Meno
        End Get
        Set(value As String)
            SetPropertyValue("S01r19Meno", _s01r19Meno, value)
        End Set
    End Property

    ''' <summary>
    ''' Title written before the name. The companion s01r20TitulZa holds the one written after it,
    ''' following the Pred/Za naming used for the birth-number parts on page 02.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r20Titul", "Strana01 20.Titul")>
    Public Property S01r20Titul As String
        Get
            Return _s01r20Titul
        End Get
        Set(value As String)
            SetPropertyValue("S01r20Titul", _s01r20Titul, value)
        End Set
    End Property


    ''' <summary>
    ''' This property's name starts with lower-case s, and its display text is just the key. Without
    ''' a matching EcoSunDataRes entry, the editor caption shows s01r20TitulZa literally.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s01r20TitulZa", "s01r20TitulZa")>
    Public Property s01r20TitulZa As String
        Get
            Return _s01r20TitulZa
        End Get
        Set(value As String)
            SetPropertyValue("s01r20TitulZa", _s01r20TitulZa, value)
        End Set
    End Property


    ''' <summary>
    ''' Row 21 birth number, kept as text so separators and leading zeros survive. Its companion
    ''' s01r21rodneCisloZa holds a second part, mirroring the RcPred/RcZa pairs whose captions name
    ''' the parts before and after the slash.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r21rodneCislo", "Strana01 21.rodneCislo")>
    Public Property S01r21rodneCislo As String
        Get
            Return _s01r21rodneCislo
        End Get
        Set(value As String)
            SetPropertyValue("S01r21rodneCislo", _s01r21rodneCislo, value)
        End Set
    End Property


    ''' <summary>
    ''' Second part of the row 21 birth number. As with s01r20TitulZa, the caption falls back to the
    ''' raw key when no resource is defined.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s01r21rodneCisloZa", "s01r21rodneCisloZa")>
    Public Property s01r21rodneCisloZa As String
        Get
            Return _s01r21rodneCisloZa
        End Get
        Set(value As String)
            SetPropertyValue("s01r21rodneCisloZa", _s01r21rodneCisloZa, value)
        End Set
    End Property


    ''' <summary>
    ''' Second address block, rows 22 to 26, with the same shape as rows 14 to 17 and its own state
    ''' row. None of these values are copied from the first block here, so both must be set
    ''' separately.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r22Ulica", "Strana01 22.Ulica")>
    Public Property S01r22Ulica As String
        Get
            Return _s01r22Ulica
        End Get
        Set(value As String)
            SetPropertyValue("S01r22Ulica", _s01r22Ulica, value)
        End Set
    End Property


    ''' <summary>
    ''' Land-register number of the second address, stored as text for the same reason as
    ''' S01r15SupisneCislo.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r23SupisneCislo", "Strana01 23.Súpisné číslo")>
    Public Property S01r23SupisneCislo As String
        Get
            Return _s01r23SupisneCislo
        End Get
        Set(value As String)
            SetPropertyValue("S01r23SupisneCislo", _s01r23SupisneCislo, value)
        End Set
    End Property


    ''' <summary>
    ''' Postal code of the second address, a string for the same reason as S01r16psc.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r24psc", "Strana01 24.PSČ")>
    Public Property S01r24psc As String
        Get
            Return _s01r24psc
        End Get
        Set(value As String)
            SetPropertyValue("S01r24psc", _s01r24psc, value)
        End Set
    End Property


    ''' <summary>
    ''' Like S01r17obec, the default caption carries a trailing space.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r25obec", "Strana01 25.Obec ")>
    Public Property S01r25obec As String
        Get
            Return _s01r25obec
        End Get
        Set(value As String)
            SetPropertyValue("S01r25obec", _s01r25obec, value)
        End Set
    End Property

    ''' <summary>
    ''' State of the second address. It uses the same caption text as S01r11stat, so two editors can
    ''' show identical labels unless the resource entries differ.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r26stat", "Strana01 26.Štát daňovníka")>
    Public Property S01r26stat As String
        Get
            Return _s01r26stat
        End Get
        Set(value As String)
            SetPropertyValue("S01r26stat", _s01r26stat, value)
        End Set
    End Property


    ''' <summary>
    ''' Telephone number as free text. Spaces, a plus sign and separators are kept because no
    ''' parsing is done.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r27telefon", "Strana01 27.Telefónne číslo")> _
    Public Property S01r27telefon As String
        Get
            Return _s01r27telefon
        End Get
        Set(value As String)
            SetPropertyValue("S01r27telefon", _s01r27telefon, value)
        End Set
    End Property


    ''' <summary>
    ''' Row 28 may hold an e-mail address or a fax number, as its caption says. The string is
    ''' therefore not validated as either.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S01r28email", "Strana01 28.Emailová adresa, fax")>
    Public Property S01r28email As String
        Get
            Return _s01r28email
        End Get
        Set(value As String)
            SetPropertyValue("S01r28email", _s01r28email, value)
        End Set
    End Property


    ''' <summary>
    ''' Page 02 begins with the pension rows. The row 29 flag and the row 30 amount are stored
    ''' independently, so an amount can remain after the flag is cleared.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r29poberalDochodok", "Strana02 29.poberal dôchodok")> _
    Public Property S02r29poberalDochodok As Boolean
        Get
            Return _s02r29poberalDochodok
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r29poberalDochodok", _s02r29poberalDochodok, value)
        End Set
    End Property

    ''' <summary>
    ''' Decimal stores amounts in base ten without binary rounding, so a value such as 123.45 is
    ''' kept exactly. It defaults to 0 when never set, and negative values are not rejected here.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r30sumaDochodku", "Strana02 30.suma dôchodku")> _
    Public Property S02r30sumaDochodku As Decimal
        Get
            Return _s02r30sumaDochodku
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r30sumaDochodku", _s02r30sumaDochodku, value)
        End Set
    End Property

    ''' <summary>
    ''' Spouse data for row 31: name, then the birth number split into a main part here and a second
    ''' part in s02r31manzelRCza.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r31manzelMeno", "Strana02 31.Manžel/ka priezvisko a meno")> _
    Public Property S02r31manzelMeno As String
        Get
            Return _s02r31manzelMeno
        End Get
        Set(value As String)
            SetPropertyValue("S02r31manzelMeno", _s02r31manzelMeno, value)
        End Set
    End Property

    ''' <summary>
    ''' Main part of the spouse's birth number, text like the other birth-number fields.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r31manzelRC", "Strana02 31.Manžel/ka rodné číslo")> _
    Public Property S02r31manzelRC As String
        Get
            Return _s02r31manzelRC
        End Get
        Set(value As String)
            SetPropertyValue("S02r31manzelRC", _s02r31manzelRC, value)
        End Set
    End Property


    ''' <summary>
    ''' Second part of the spouse's birth number. Its caption is the raw key unless a resource entry
    ''' exists.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s02r31manzelRCza", "s02r31manzelRCza")>
    Public Property s02r31manzelRCza As String
        Get
            Return _s02r31manzelRCza
        End Get
        Set(value As String)
            SetPropertyValue("s02r31manzelRCza", _s02r31manzelRCza, value)
        End Set
    End Property


    ''' <summary>
    ''' The row 32 claim flag gates the meaning of the income and month count below, but this code
    ''' does not enforce that link. Clearing the flag leaves the amounts stored.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r32manzelUplatnujem", "Strana02 32.Manžel/ka uplatňujem")> _
    Public Property S02r32manzelUplatnujem As Boolean
        Get
            Return _s02r32manzelUplatnujem
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r32manzelUplatnujem", _s02r32manzelUplatnujem, value)
        End Set
    End Property

    ''' <summary>
    ''' Spouse income as Decimal, defaulting to 0. Any rounding to whole currency units happens
    ''' outside this class.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r32manzelPrijmy", "Strana02 32.Manžel/ka príjmy")> _
    Public Property S02r32manzelPrijmy As Decimal
        Get
            Return _s02r32manzelPrijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue("S02r32manzelPrijmy", _s02r32manzelPrijmy, value)
        End Set
    End Property


    ''' <summary>
    ''' Month count as Integer with no range check, so a value such as 13 or -1 is stored exactly as
    ''' set. Consumers should expect 0 to 12 only if something else enforces it.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r32manzelMesiace", "Strana02 32.Manžel/ka počet mesiacov")> _
    Public Property S02r32manzelMesiace As Integer
        Get
            Return _s02r32manzelMesiace
        End Get
        Set(value As Integer)
            SetPropertyValue("S02r32manzelMesiace", _s02r32manzelMesiace, value)
        End Set
    End Property

    ''' <summary>
    ''' First dependent child, row 33_1: name, birth number split before and after the slash, a
    ''' whole-year flag and one flag per month R01 to R12. Later child rows 33_2 and 33_3 repeat
    ''' this shape with their own fields.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_1meno", "Strana02 33_1.Priezvisko a meno")> _
    Public Property S02r33_1meno As String
        Get
            Return _s02r33_1meno
        End Get
        Set(value As String)
            SetPropertyValue("S02r33_1meno", _s02r33_1meno, value)
        End Set
    End Property


    ''' <summary>
    ''' Birth-number part before the slash, kept as text so leading zeros are preserved.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_1RcPred", "Strana02 33_1.RČ pred lomítkom")> _
    Public Property S02r33_1RcPred As String
        Get
            Return _s02r33_1RcPred
        End Get
        Set(value As String)
            SetPropertyValue("S02r33_1RcPred", _s02r33_1RcPred, value)
        End Set
    End Property


    ''' <summary>
    ''' Birth-number part after the slash. It is stored separately from RcPred, so a joined form
    ''' such as 123456/7890 must be assembled by the caller.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_1RcZa", "Strana02 33_1.RČ za lomítkom")>
    Public Property S02r33_1RcZa As String
        Get
            Return _s02r33_1RcZa
        End Get
        Set(value As String)
            SetPropertyValue("S02r33_1RcZa", _s02r33_1RcZa, value)
        End Set
    End Property


    ''' <summary>
    ''' Whole-year flag for the first child. Setting it does not set or clear any of the month flags
    ''' R01 to R12 here, so a record can hold Rok = True together with some months False.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_1Rok", "Strana02 33_1.Rok")> _
    Public Property S02r33_1Rok As Boolean
        Get
            Return _s02r33_1Rok
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_1Rok", _s02r33_1Rok, value)
        End Set
    End Property

    ''' <summary>
    ''' Month flags are numbered 01 to 12 for the calendar months, so R01 is January. Each one is an
    ''' independent Boolean defaulting to False, and a child claimed for March and April has exactly
    ''' R03 and R04 set.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_1R01", "Strana02 33_1.R01 mesiac")> _
    Public Property S02r33_1R01 As Boolean
        Get
            Return _s02r33_1R01
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_1R01", _s02r33_1R01, value)
        End Set
    End Property


    ''' <summary>
    ''' February flag for the first child, same pattern as R01.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_1R02", "Strana02 33_1.R02 mesiac")> _
    Public Property S02r33_1R02 As Boolean
        Get
            Return _s02r33_1R02
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_1R02", _s02r33_1R02, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_1R03", "Strana02 33_1.R03 mesiac")> _
    Public Property S02r33_1R03 As Boolean
        Get
            Return _s02r33_1R03
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_1R03", _s02r33_1R03, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_1R04", "Strana02 33_1.R04 mesiac")> _
    Public Property S02r33_1R04 As Boolean
        Get
            Return _s02r33_1R04
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_1R04", _s02r33_1R04, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_1R05", "Strana02 33_1.R05 mesiac")> _
    Public Property S02r33_1R05 As Boolean
        Get
            Return _s02r33_1R05
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_1R05", _s02r33_1R05, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_1R06", "Strana02 33_1.R06 mesiac")> _
    Public Property S02r33_1R06 As Boolean
        Get
            Return _s02r33_1R06
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_1R06", _s02r33_1R06, value)
        End Set
    End Property


    ''' <summary>
    ''' July flag. Months are not derived from one another, so marking a range means setting each
    ''' flag individually.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_1R07", "Strana02 33_1.R07 mesiac")> _
    Public Property S02r33_1R07 As Boolean
        Get
            Return _s02r33_1R07
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_1R07", _s02r33_1R07, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_1R08", "Strana02 33_1.R08 mesiac")> _
    Public Property S02r33_1R08 As Boolean
        Get
            Return _s02r33_1R08
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_1R08", _s02r33_1R08, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_1R09", "Strana02 33_1.R09 mesiac")> _
    Public Property S02r33_1R09 As Boolean
        Get
            Return _s02r33_1R09
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_1R09", _s02r33_1R09, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_1R10", "Strana02 33_1.R10 mesiac")> _
    Public Property S02r33_1R10 As Boolean
        Get
            Return _s02r33_1R10
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_1R10", _s02r33_1R10, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_1R11", "Strana02 33_1.R11 mesiac")> _
    Public Property S02r33_1R11 As Boolean
        Get
            Return _s02r33_1R11
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_1R11", _s02r33_1R11, value)
        End Set
    End Property


    ''' <summary>
    ''' December flag, the last of the twelve month flags for the first child.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_1R12", "Strana02 33_1.R12 mesiac")> _
    Public Property S02r33_1R12 As Boolean
        Get
            Return _s02r33_1R12
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_1R12", _s02r33_1R12, value)
        End Set
    End Property


    ''' <summary>
    ''' Second dependent child, row 33_2, with the same fields as row 33_1. Edits to one child's
    ''' fields never touch another child's fields.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_2meno", "Strana02 33_2.Priezvisko a meno")> _
    Public Property S02r33_2meno As String
        Get
            Return _s02r33_2meno
        End Get
        Set(value As String)
            SetPropertyValue("S02r33_2meno", _s02r33_2meno, value)
        End Set
    End Property


    ''' <summary>
    ''' Part before the slash of the second child's birth number.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_2RcPred", "Strana02 33_2.RČ pred lomítkom")> _
    Public Property S02r33_2RcPred As String
        Get
            Return _s02r33_2RcPred
        End Get
        Set(value As String)
            SetPropertyValue("S02r33_2RcPred", _s02r33_2RcPred, value)
        End Set
    End Property


    ''' <summary>
    ''' Part after the slash of the second child's birth number.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_2RcZa", "Strana02 33_2.RČ za lomítkom")>
    Public Property S02r33_2RcZa As String
        Get
            Return _s02r33_2RcZa
        End Get
        Set(value As String)
            SetPropertyValue("S02r33_2RcZa", _s02r33_2RcZa, value)
        End Set
    End Property


    ''' <summary>
    ''' Whole-year flag for the second child, independent of its month flags R01 to R12.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_2Rok", "Strana02 33_2.Rok")> _
    Public Property S02r33_2Rok As Boolean
        Get
            Return _s02r33_2Rok
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_2Rok", _s02r33_2Rok, value)
        End Set
    End Property

    ''' <summary>
    ''' January flag for the second child. Its month flags follow the same numbering as row 33_1.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_2R01", "Strana02 33_2.R01 mesiac")> _
    Public Property S02r33_2R01 As Boolean
        Get
            Return _s02r33_2R01
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_2R01", _s02r33_2R01, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_2R02", "Strana02 33_2.R02 mesiac")> _
    Public Property S02r33_2R02 As Boolean
        Get
            Return _s02r33_2R02
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_2R02", _s02r33_2R02, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_2R03", "Strana02 33_2.R03 mesiac")> _
    Public Property S02r33_2R03 As Boolean
        Get
            Return _s02r33_2R03
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_2R03", _s02r33_2R03, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_2R04", "Strana02 33_2.R04 mesiac")> _
    Public Property S02r33_2R04 As Boolean
        Get
            Return _s02r33_2R04
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_2R04", _s02r33_2R04, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_2R05", "Strana02 33_2.R05 mesiac")> _
    Public Property S02r33_2R05 As Boolean
        Get
            Return _s02r33_2R05
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_2R05", _s02r33_2R05, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_2R06", "Strana02 33_2.R06 mesiac")> _
    Public Property S02r33_2R06 As Boolean
        Get
            Return _s02r33_2R06
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_2R06", _s02r33_2R06, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_2R07", "Strana02 33_2.R07 mesiac")> _
    Public Property S02r33_2R07 As Boolean
        Get
            Return _s02r33_2R07
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_2R07", _s02r33_2R07, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_2R08", "Strana02 33_2.R08 mesiac")> _
    Public Property S02r33_2R08 As Boolean
        Get
            Return _s02r33_2R08
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_2R08", _s02r33_2R08, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_2R09", "Strana02 33_2.R09 mesiac")> _
    Public Property S02r33_2R09 As Boolean
        Get
            Return _s02r33_2R09
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_2R09", _s02r33_2R09, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_2R10", "Strana02 33_2.R10 mesiac")> _
    Public Property S02r33_2R10 As Boolean
        Get
            Return _s02r33_2R10
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_2R10", _s02r33_2R10, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_2R11", "Strana02 33_2.R11 mesiac")> _
    Public Property S02r33_2R11 As Boolean
        Get
            Return _s02r33_2R11
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_2R11", _s02r33_2R11, value)
        End Set
    End Property


    ''' <summary>
    ''' December flag for the second child, closing its set of twelve month flags.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_2R12", "Strana02 33_2.R12 mesiac")> _
    Public Property S02r33_2R12 As Boolean
        Get
            Return _s02r33_2R12
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_2R12", _s02r33_2R12, value)
        End Set
    End Property


    ''' <summary>
    ''' Third dependent child, row 33_3, opening with the name and the split birth number like rows
    ''' 33_1 and 33_2.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_3meno", "Strana02 33_3.Priezvisko a meno")> _
    Public Property S02r33_3meno As String
        Get
            Return _s02r33_3meno
        End Get
        Set(value As String)
            SetPropertyValue("S02r33_3meno", _s02r33_3meno, value)
        End Set
    End Property


    ''' <summary>
    ''' Part before the slash of the third child's birth number.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_3RcPred", "Strana02 33_3.RČ pred lomítkom")> _
    Public Property S02r33_3RcPred As String
        Get
            Return _s02r33_3RcPred
        End Get
        Set(value As String)
            SetPropertyValue("S02r33_3RcPred", _s02r33_3RcPred, value)
        End Set
    End Property


    ''' <summary>
    ''' Part after the slash of the third child's birth number.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_3RcZa", "Strana02 33_3.RČ za lomítkom")>
    Public Property S02r33_3RcZa As String
        Get
            Return _s02r33_3RcZa
        End Get
        Set(value As String)
            SetPropertyValue("S02r33_3RcZa", _s02r33_3RcZa, value)
        End Set
    End Property


    ''' <summary>
    ''' Whole-year flag for the third child. As with the others, it is not linked to the month flags
    ''' in this code.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_3Rok", "Strana02 33_3.Rok")> _
    Public Property S02r33_3Rok As Boolean
        Get
            Return _s02r33_3Rok
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_3Rok", _s02r33_3Rok, value)
        End Set
    End Property

    ''' <summary>
    ''' January flag for the third child. Its month flags use the same R-number-to-month mapping as
    ''' the other child rows.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_3R01", "Strana02 33_3.R01 mesiac")> _
    Public Property S02r33_3R01 As Boolean
        Get
            Return _s02r33_3R01
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_3R01", _s02r33_3R01, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_3R02", "Strana02 33_3.R02 mesiac")> _
    Public Property S02r33_3R02 As Boolean
        Get
            Return _s02r33_3R02
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_3R02", _s02r33_3R02, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_3R03", "Strana02 33_3.R03 mesiac")> _
    Public Property S02r33_3R03 As Boolean
        Get
            Return _s02r33_3R03
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_3R03", _s02r33_3R03, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_3R04", "Strana02 33_3.R04 mesiac")> _
    Public Property S02r33_3R04 As Boolean
        Get
            Return _s02r33_3R04
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_3R04", _s02r33_3R04, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_3R05", "Strana02 33_3.R05 mesiac")> _
    Public Property S02r33_3R05 As Boolean
        Get
            Return _s02r33_3R05
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_3R05", _s02r33_3R05, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_3R06", "Strana02 33_3.R06 mesiac")> _
    Public Property S02r33_3R06 As Boolean
        Get
            Return _s02r33_3R06
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_3R06", _s02r33_3R06, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_3R07", "Strana02 33_3.R07 mesiac")> _
    Public Property S02r33_3R07 As Boolean
        Get
            Return _s02r33_3R07
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_3R07", _s02r33_3R07, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_3R08", "Strana02 33_3.R08 mesiac")> _
    Public Property S02r33_3R08 As Boolean
        Get
            Return _s02r33_3R08
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_3R08", _s02r33_3R08, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_3R09", "Strana02 33_3.R09 mesiac")> _
    Public Property S02r33_3R09 As Boolean
        Get
            Return _s02r33_3R09
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_3R09", _s02r33_3R09, value)
        End Set
    End Property


    ''' <summary>
    ''' October flag for the third child, stored and reported through SetPropertyValue like every
    ''' other month flag.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S02r33_3R10", "Strana02 33_3.R10 mesiac")> _
    Public Property S02r33_3R10 As Boolean
        Get
            Return _s02r33_3R10
        End Get
        Set(value As Boolean)
            SetPropertyValue("S02r33_3R10", _s02r33_3R10, value)
        End Set
    End Property


End Class
