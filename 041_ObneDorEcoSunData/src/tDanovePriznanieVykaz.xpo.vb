' Adds a long run of stored values to tDanovePriznanieVykazBase: strings, dates, decimals,
' booleans and one eDppoSposobPlatby value, grouped by the S13, S14, S15 and S16 name prefixes.
' Every property has the same shape. The getter returns its backing field unchanged, and the
' setter passes the property name, the field and the new value to the SetPropertyValue inherited
' through XpoEcoSunRocna, which assigns the field and raises the DevExpress XPO change
' notification for that name. Each property also has a DXDisplayName attribute that looks up its
' caption in the EcoSunDataRes resource through the tDanovePriznanieVykaz type, and shows the
' fourth argument when no entry is found. No property computes, validates or reads any other, so
' rules between fields, such as date ranges, totals or counts, are not kept by this code.
Option Strict Off
Option Explicit On
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo

Partial Public Class tDanovePriznanieVykazBase
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' The attribute's first argument is the derived type tDanovePriznanieVykaz, not this Base
    ''' class, so the resource lookup is anchored there. The third argument is the resource key and
    ''' the fourth is the text shown if EcoSunDataRes has no entry under that key. The key is a
    ''' literal string, so renaming the property does not rename the key, and captions silently fall
    ''' back to the fourth argument until the resource is updated.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13PSC", "Strana13 Osoba oprávnená PSČ")>
    Public Property S13PSC() As String
        Get
            ' The getter reads the field with no conversion, default substitution or lazy load. A
            ' String property therefore returns Nothing when it was never assigned, and callers
            ' that concatenate or measure it must allow for that.
            Return Me._s13PSC
        End Get
        Set(ByVal value As String)
            ' NameOf produces "S13PSC" at compile time, so a rename keeps the notification name
            ' and the property name in step, unlike the attribute key above. The field is passed
            ' as an argument rather than assigned here, because SetPropertyValue does the
            ' assignment itself and raises the change event for the named property. Assigning the
            ' field directly would bypass that event.
            SetPropertyValue(Of String)(NameOf(S13PSC), Me._s13PSC, value)
        End Set
    End Property

    ''' <summary>
    ''' Like the other text properties, this one has no length limit, trimming or format check at
    ''' this level. Whatever string the caller supplies, including an empty string or Nothing, is
    ''' stored and later returned as is.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13Obec", "Strana13 Osoba oprávnená Obec")>
    Public Property S13Obec() As String
        Get
            Return Me._s13Obec
        End Get
        Set(ByVal value As String)
            ' Same setter pattern as S13PSC. Only the name passed through NameOf and the field
            ' differ, so copying a property block means changing all three names together.
            SetPropertyValue(Of String)(NameOf(S13Obec), Me._s13Obec, value)
        End Set
    End Property

    ''' <summary>
    ''' The name starts with a lowercase letter after the prefix, and the resource key in the
    ''' attribute uses the same spelling. Lookups by that key are string matches, so any casing
    ''' change must be made in both the property and the resource entry.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13stat", "Strana13 Osoba oprávnená Štát")>
    Public Property S13stat() As String
        Get
            Return Me._s13stat
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S13stat), Me._s13stat, value)
        End Set
    End Property

    ''' <summary>
    ''' The telephone value is plain text with no digit or pattern check, so any separators and
    ''' prefixes the user types are kept verbatim.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13telefon", "Strana13 Osoba oprávnená Telefón")>
    Public Property S13telefon() As String
        Get
            Return Me._s13telefon
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S13telefon), Me._s13telefon, value)
        End Set
    End Property

    ''' <summary>
    ''' One field holds either kind of contact value named in the label. Nothing here distinguishes
    ''' which kind was entered, so any code that formats or validates it has to infer that from the
    ''' text itself.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13emailFax", "Strana13 Osoba oprávnená Email/fax")>
    Public Property S13emailFax() As String
        Get
            Return Me._s13emailFax
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S13emailFax), Me._s13emailFax, value)
        End Set
    End Property

    ''' <summary>
    ''' The count is stored as Decimal, not as an integer type, so fractional input such as 2.5 is
    ''' accepted unchanged. A value never set reads back as 0, because Decimal is a value type.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13pocetPriloh", "Strana13 Počet príloh")>
    Public Property S13pocetPriloh() As Decimal
        Get
            Return Me._s13pocetPriloh
        End Get
        Set(ByVal value As Decimal)
            ' SetPropertyValue is called with an explicit Of Decimal type argument matching the
            ' property type. Changing the property to another numeric type means changing that
            ' type argument and the field's type as well.
            SetPropertyValue(Of Decimal)(NameOf(S13pocetPriloh), Me._s13pocetPriloh, value)
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so this property has no empty state. A field that was never assigned,
    ''' or was assigned Nothing, reads back as Date.MinValue, and code that means "no date" has to
    ''' compare against that value.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13datumVyhlasenia", "Strana13 Dátum vyhlásenia")>
    Public Property S13datumVyhlasenia() As Date
        Get
            Return Me._s13datumVyhlasenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S13datumVyhlasenia), Me._s13datumVyhlasenia, value)
        End Set
    End Property

    ''' <summary>
    ''' Boolean, defaulting to False when never assigned. The flag is independent of the instalment
    ''' rows below: setting it neither fills nor clears them.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13ziadam17f", "Strana13 Žiadam o platenie podľa §17g")>
    Public Property S13ziadam17f() As Boolean
        Get
            Return Me._s13ziadam17f
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S13ziadam17f), Me._s13ziadam17f, value)
        End Set
    End Property

    ''' <summary>
    ''' First of five fixed date and amount pairs, numbered 1 to 5 in the names. The schedule is
    ''' modelled as separate properties, not a collection, so a sixth row would need a new property
    ''' pair plus fields, and code that loops over rows has to name each property.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13splatka1datum", "Strana13 Splátkový kalendár r1 Dátum")>
    Public Property S13splatka1datum() As Date
        Get
            Return Me._s13splatka1datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S13splatka1datum), Me._s13splatka1datum, value)
        End Set
    End Property

    ''' <summary>
    ''' The amount belonging to pair 1. No rule ties it to S13splatka1datum, so an amount can be
    ''' stored with an unset date (Date.MinValue) or a date with an amount of 0.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13splatka1suma", "Strana13 Splátkový kalendár r1 Suma")>
    Public Property S13splatka1suma() As Decimal
        Get
            Return Me._s13splatka1suma
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13splatka1suma), Me._s13splatka1suma, value)
        End Set
    End Property

    ''' <summary>
    ''' Pair 2 follows the same pattern. Nothing orders the pairs, so this date may be earlier than
    ''' pair 1's date without any error here.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13splatka2datum", "Strana13 Splátkový kalendár r2 Dátum")>
    Public Property S13splatka2datum() As Date
        Get
            Return Me._s13splatka2datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S13splatka2datum), Me._s13splatka2datum, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13splatka2suma", "Strana13 Splátkový kalendár r2 Suma")>
    Public Property S13splatka2suma() As Decimal
        Get
            Return Me._s13splatka2suma
        End Get
        Set(ByVal value As Decimal)
            ' Amounts are not summed or checked against any total here. For example, setting pair
            ' 1 to 100 and pair 2 to 50 leaves every other property of this class unchanged.
            SetPropertyValue(Of Decimal)(NameOf(S13splatka2suma), Me._s13splatka2suma, value)
        End Set
    End Property

    ''' <summary>
    ''' Pair 3 of the schedule, with the same independent date and Decimal amount as the earlier
    ''' pairs.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13splatka3datum", "Strana13 Splátkový kalendár r3 Dátum")>
    Public Property S13splatka3datum() As Date
        Get
            Return Me._s13splatka3datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S13splatka3datum), Me._s13splatka3datum, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13splatka3suma", "Strana13 Splátkový kalendár r3 Suma")>
    Public Property S13splatka3suma() As Decimal
        Get
            Return Me._s13splatka3suma
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13splatka3suma), Me._s13splatka3suma, value)
        End Set
    End Property

    ''' <summary>
    ''' Pair 4. Unused pairs simply keep their value-type defaults, Date.MinValue and 0, rather than
    ''' being marked absent.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13splatka4datum", "Strana13 Splátkový kalendár r4 Dátum")>
    Public Property S13splatka4datum() As Date
        Get
            Return Me._s13splatka4datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S13splatka4datum), Me._s13splatka4datum, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13splatka4suma", "Strana13 Splátkový kalendár r4 Suma")>
    Public Property S13splatka4suma() As Decimal
        Get
            Return Me._s13splatka4suma
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13splatka4suma), Me._s13splatka4suma, value)
        End Set
    End Property

    ''' <summary>
    ''' Pair 5 is the last one declared, so the schedule holds at most five rows.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13splatka5datum", "Strana13 Splátkový kalendár r5 Dátum")>
    Public Property S13splatka5datum() As Date
        Get
            Return Me._s13splatka5datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S13splatka5datum), Me._s13splatka5datum, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13splatka5suma", "Strana13 Splátkový kalendár r5 Suma")>
    Public Property S13splatka5suma() As Decimal
        Get
            Return Me._s13splatka5suma
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13splatka5suma), Me._s13splatka5suma, value)
        End Set
    End Property

    ''' <summary>
    ''' This signature date is a separate property from S13datumVyhlasenia, and nothing copies one
    ''' into the other. Each has to be set on its own.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13datumPodpis", "Strana13 dátum podpisu oprávnenej osoby")>
    Public Property S13datumPodpis() As Date
        Get
            Return Me._s13datumPodpis
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S13datumPodpis), Me._s13datumPodpis, value)
        End Set
    End Property

    ''' <summary>
    ''' The name has no S13 prefix, yet its caption groups it with the S13 fields. A search by
    ''' prefix will miss it. It defaults to False and is not linked to S13datumPreplatok or the
    ''' payment settings.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "VratitPreplatok", "Strana13 Vrátiť preplatok")>
    Public Property VratitPreplatok() As Boolean
        Get
            Return Me._vratitPreplatok
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(VratitPreplatok), Me._vratitPreplatok, value)
        End Set
    End Property

    ''' <summary>
    ''' The property type is the enum eDppoSposobPlatby. Being a value type, it reads back as the
    ''' member with underlying value 0 when never assigned, whichever member that is.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13sposobPlatby", "Strana13 Spôsob platby")>
    Public Property S13sposobPlatby() As eDppoSposobPlatby
        Get
            Return Me._s13sposobPlatby
        End Get
        Set(ByVal value As eDppoSposobPlatby)
            SetPropertyValue(Of eDppoSposobPlatby)(NameOf(S13sposobPlatby), Me._s13sposobPlatby, value)
        End Set
    End Property

    ''' <summary>
    ''' The account text is stored verbatim, with no checksum, length or spacing normalisation. Any
    ''' such checking has to happen before assignment.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13platbaIBAN", "Strana13 Spôsob platby IBAN")>
    Public Property S13platbaIBAN() As String
        Get
            Return Me._s13platbaIBAN
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S13platbaIBAN), Me._s13platbaIBAN, value)
        End Set
    End Property

    ''' <summary>
    ''' The S14 group is declared in among the S13 members rather than after them, so declaration
    ''' order does not follow the prefixes. Neither the class nor this file relies on that order.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S14par13r01", "Strana14 Príloha par13aA13b r01")>
    Public Property S14par13r01() As Decimal
        Get
            Return Me._s14par13r01
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S14par13r01), Me._s14par13r01, value)
        End Set
    End Property

    ''' <summary>
    ''' Date for the repayment, kept apart from VratitPreplatok. Setting the flag does not require
    ''' this date, and this date does not set the flag.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13datumPreplatok", "Strana13 dátum pre vrátenie preplatku")>
    Public Property S13datumPreplatok() As Date
        Get
            Return Me._s13datumPreplatok
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S13datumPreplatok), Me._s13datumPreplatok, value)
        End Set
    End Property

    ''' <summary>
    ''' Free text in the S14 group. It is a plain String, unlike the S14 row values, which are
    ''' Decimal.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S14par13softver", "Strana14 Príloha par13aA13b číslo patentu softver")>
    Public Property S14par13softver() As String
        Get
            Return Me._s14par13softver
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S14par13softver), Me._s14par13softver, value)
        End Set
    End Property

    ''' <summary>
    ''' Second S14 row value, an independent Decimal with no formula linking it to S14par13r01 or
    ''' S14par13r03.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S14par13r02", "Strana14 Príloha par13aA13b r02")>
    Public Property S14par13r02() As Decimal
        Get
            Return Me._s14par13r02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S14par13r02), Me._s14par13r02, value)
        End Set
    End Property

    ''' <summary>
    ''' A String, so leading zeros or letters in the entered identifier are kept exactly, which a
    ''' numeric type would not allow.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S14par13cislo", "Strana14 Príloha par13aA13b číslo patentu")>
    Public Property S14par13cislo() As String
        Get
            Return Me._s14par13cislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S14par13cislo), Me._s14par13cislo, value)
        End Set
    End Property

    ''' <summary>
    ''' Third S14 row value. Like the others it defaults to 0 and is never recalculated here.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S14par13r03", "Strana14 Príloha par13aA13b r03")>
    Public Property S14par13r03() As Decimal
        Get
            Return Me._s14par13r03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S14par13r03), Me._s14par13r03, value)
        End Set
    End Property

    ''' <summary>
    ''' Although the caption reads like an identifier, the type is Decimal. With Option Strict Off,
    ''' assigning the text "12" compiles and is converted to 12 when the code runs, while text such
    ''' as "A-12" compiles too but throws InvalidCastException at that moment.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15projektCislo", "Strana15 Príloha par30c Projekt číslo")>
    Public Property S15projektCislo() As Decimal
        Get
            Return Me._s15projektCislo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S15projektCislo), Me._s15projektCislo, value)
        End Set
    End Property

    ''' <summary>
    ''' The stored project count is not compared with how many S15 date rows are filled. It can read
    ''' 3 while only row r01 carries dates.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15pocetProjektov", "Strana15 Príloha par30c Počet projektov")>
    Public Property S15pocetProjektov() As Decimal
        Get
            Return Me._s15pocetProjektov
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S15pocetProjektov), Me._s15pocetProjektov, value)
        End Set
    End Property

    ''' <summary>
    ''' A single date for the whole S15 group, separate from the per-row Od and Do dates that
    ''' follow.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15datumRealizacie", "Strana15 Príloha par30c Dátum realizácie")>
    Public Property S15datumRealizacie() As Date
        Get
            Return Me._s15datumRealizacie
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S15datumRealizacie), Me._s15datumRealizacie, value)
        End Set
    End Property

    ''' <summary>
    ''' Start of the S15 row pattern. Each of r01 to r05 has an Od date, a Do date, an s02 amount
    ''' and an s03 amount, as four separate properties. Nothing checks that Od is on or before Do.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15datumr01s01Od", "Strana15 Príloha par30c r01 dátum od")>
    Public Property S15datumr01s01Od() As Date
        Get
            Return Me._s15datumr01s01Od
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S15datumr01s01Od), Me._s15datumr01s01Od, value)
        End Set
    End Property

    ''' <summary>
    ''' The end date of row r01. If it is left unset it is Date.MinValue, which compares earlier
    ''' than any real start date.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15datumr01s01Do", "Strana15 Príloha par30c r01 dátum do")>
    Public Property S15datumr01s01Do() As Date
        Get
            Return Me._s15datumr01s01Do
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S15datumr01s01Do), Me._s15datumr01s01Do, value)
        End Set
    End Property

    ''' <summary>
    ''' The s02 amount of row r01, stored as Decimal with no sign or range limit, so negative values
    ''' are accepted.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15r01s02narok", "Strana15 Príloha par30c r01 s02 výška nároku")>
    Public Property S15r01s02narok() As Decimal
        Get
            Return Me._s15r01s02narok
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S15r01s02narok), Me._s15r01s02narok, value)
        End Set
    End Property

    ''' <summary>
    ''' The s03 amount of row r01. No rule keeps it at or below S15r01s02narok. For example, 500 in
    ''' s03 against 300 in s02 is stored without complaint.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15r01s03odpocet", "Strana15 Príloha par30c r01 s03 časť odpočítavaná")>
    Public Property S15r01s03odpocet() As Decimal
        Get
            Return Me._s15r01s03odpocet
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S15r01s03odpocet), Me._s15r01s03odpocet, value)
        End Set
    End Property

    ''' <summary>
    ''' Row r02 repeats the r01 layout. Only the digit in the name, the field and the resource key
    ''' change, and all three must stay consistent when editing.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15datumr02s01Od", "Strana15 Príloha par30c r02 dátum od")>
    Public Property S15datumr02s01Od() As Date
        Get
            Return Me._s15datumr02s01Od
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S15datumr02s01Od), Me._s15datumr02s01Od, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15datumr02s01Do", "Strana15 Príloha par30c r02 dátum do")>
    Public Property S15datumr02s01Do() As Date
        Get
            Return Me._s15datumr02s01Do
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S15datumr02s01Do), Me._s15datumr02s01Do, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15r02s02narok", "Strana15 Príloha par30c r02 s02 výška nároku")>
    Public Property S15r02s02narok() As Decimal
        Get
            Return Me._s15r02s02narok
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S15r02s02narok), Me._s15r02s02narok, value)
        End Set
    End Property

    ''' <summary>
    ''' The s03 value for r02, independent of r01's values. Totals across rows are not produced by
    ''' this class.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15r02s03odpocet", "Strana15 Príloha par30c r02 s03 časť odpočítavaná")>
    Public Property S15r02s03odpocet() As Decimal
        Get
            Return Me._s15r02s03odpocet
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S15r02s03odpocet), Me._s15r02s03odpocet, value)
        End Set
    End Property

    ''' <summary>
    ''' Row r03 of the S15 group, with the same four-property pattern and value-type defaults.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15datumr03s01Od", "Strana15 Príloha par30c r03 dátum od")>
    Public Property S15datumr03s01Od() As Date
        Get
            Return Me._s15datumr03s01Od
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S15datumr03s01Od), Me._s15datumr03s01Od, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15datumr03s01Do", "Strana15 Príloha par30c r03 dátum do")>
    Public Property S15datumr03s01Do() As Date
        Get
            Return Me._s15datumr03s01Do
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S15datumr03s01Do), Me._s15datumr03s01Do, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15r03s02narok", "Strana15 Príloha par30c r03 s02 výška nároku")>
    Public Property S15r03s02narok() As Decimal
        Get
            Return Me._s15r03s02narok
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S15r03s02narok), Me._s15r03s02narok, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15r03s03odpocet", "Strana15 Príloha par30c r03 s03 časť odpočítavaná")>
    Public Property S15r03s03odpocet() As Decimal
        Get
            Return Me._s15r03s03odpocet
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S15r03s03odpocet), Me._s15r03s03odpocet, value)
        End Set
    End Property

    ''' <summary>
    ''' Row r04 of the S15 group. Partially filled rows are allowed: a row may have dates but 0
    ''' amounts, or the reverse.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15datumr04s01Od", "Strana15 Príloha par30c r04 dátum od")>
    Public Property S15datumr04s01Od() As Date
        Get
            Return Me._s15datumr04s01Od
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S15datumr04s01Od), Me._s15datumr04s01Od, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15datumr04s01Do", "Strana15 Príloha par30c r04 dátum do")>
    Public Property S15datumr04s01Do() As Date
        Get
            Return Me._s15datumr04s01Do
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S15datumr04s01Do), Me._s15datumr04s01Do, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15r04s02narok", "Strana15 Príloha par30c r04 s02 výška nároku")>
    Public Property S15r04s02narok() As Decimal
        Get
            Return Me._s15r04s02narok
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S15r04s02narok), Me._s15r04s02narok, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15r04s03odpocet", "Strana15 Príloha par30c r04 s03 časť odpočítavaná")>
    Public Property S15r04s03odpocet() As Decimal
        Get
            Return Me._s15r04s03odpocet
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S15r04s03odpocet), Me._s15r04s03odpocet, value)
        End Set
    End Property

    ''' <summary>
    ''' Row r05 is the last S15 row declared, so the group holds five rows at most.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15datumr05s01Od", "Strana15 Príloha par30c r05 dátum od")>
    Public Property S15datumr05s01Od() As Date
        Get
            Return Me._s15datumr05s01Od
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S15datumr05s01Od), Me._s15datumr05s01Od, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15datumr05s01Do", "Strana15 Príloha par30c r05 dátum do")>
    Public Property S15datumr05s01Do() As Date
        Get
            Return Me._s15datumr05s01Do
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S15datumr05s01Do), Me._s15datumr05s01Do, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15r05s02narok", "Strana15 Príloha par30c r05 s02 výška nároku")>
    Public Property S15r05s02narok() As Decimal
        Get
            Return Me._s15r05s02narok
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S15r05s02narok), Me._s15r05s02narok, value)
        End Set
    End Property

    ''' <summary>
    ''' The final S15 row amount. Anything summing s03 across rows must read all five properties by
    ''' name.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15r05s03odpocet", "Strana15 Príloha par30c r05 s03 časť odpočítavaná")>
    Public Property S15r05s03odpocet() As Decimal
        Get
            Return Me._s15r05s03odpocet
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S15r05s03odpocet), Me._s15r05s03odpocet, value)
        End Set
    End Property

    ''' <summary>
    ''' S15r06 is a stored value, not a computed one. Nothing here derives it from rows r01 to r05,
    ''' so any arithmetic relation with them must be maintained by the code that sets it.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15r06", "Strana15 Príloha par30c r06")>
    Public Property S15r06() As Decimal
        Get
            Return Me._s15r06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S15r06), Me._s15r06, value)
        End Set
    End Property

    ''' <summary>
    ''' The only free-text field in the S15 group. It has no length bound here, so any limit comes
    ''' from elsewhere.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15ciele", "Strana15 Príloha par30c ciele projektu")>
    Public Property S15ciele() As String
        Get
            Return Me._s15ciele
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S15ciele), Me._s15ciele, value)
        End Set
    End Property

    ''' <summary>
    ''' Another standalone S15 Decimal, set and read on its own like S15r06.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15r07", "Strana15 Príloha par30c r07")>
    Public Property S15r07() As Decimal
        Get
            Return Me._s15r07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S15r07), Me._s15r07, value)
        End Set
    End Property

    ''' <summary>
    ''' Independent of S15r07 and S15r09. Changing one raises a change notification for that
    ''' property name only.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15r08", "Strana15 Príloha par30c r08")>
    Public Property S15r08() As Decimal
        Get
            Return Me._s15r08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S15r08), Me._s15r08, value)
        End Set
    End Property

    ''' <summary>
    ''' Last S15 value, defaulting to 0 when never set.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S15r09", "Strana15 Príloha par30c r09")>
    Public Property S15r09() As Decimal
        Get
            Return Me._s15r09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S15r09), Me._s15r09, value)
        End Set
    End Property

    ''' <summary>
    ''' The S16 captions have no page prefix, unlike the S13 to S15 captions. The group has rows r01
    ''' to r04, and each row has Od and Do dates plus three amounts, s02 to s04, which is one amount
    ''' more than the S15 rows.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16datumr01s01Od", "Príloha par30e r01 dátum od")>
    Public Property S16datumr01s01Od() As Date
        Get
            Return Me._s16datumr01s01Od
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S16datumr01s01Od), Me._s16datumr01s01Od, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16datumr01s01Do", "Príloha par30e r01 dátum do")>
    Public Property S16datumr01s01Do() As Date
        Get
            Return Me._s16datumr01s01Do
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S16datumr01s01Do), Me._s16datumr01s01Do, value)
        End Set
    End Property

    ''' <summary>
    ''' First S16 amount column. Like every S16 amount it is an independent Decimal with no computed
    ''' relation to s03 or s04.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r01s02", "Príloha par30e r01 s02")>
    Public Property S16r01s02() As Decimal
        Get
            Return Me._s16r01s02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S16r01s02), Me._s16r01s02, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r01s03", "Príloha par30e r01 s03")>
    Public Property S16r01s03() As Decimal
        Get
            Return Me._s16r01s03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S16r01s03), Me._s16r01s03, value)
        End Set
    End Property

    ''' <summary>
    ''' The third S16 amount column, s04, exists only in this group. Code written for the S15 row
    ''' layout will not pick it up.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r01s04", "Príloha par30e r01 s04")>
    Public Property S16r01s04() As Decimal
        Get
            Return Me._s16r01s04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S16r01s04), Me._s16r01s04, value)
        End Set
    End Property

    ''' <summary>
    ''' Row r02 of the S16 group, with the same five-property layout as r01.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16datumr02s01Od", "Príloha par30e r02 dátum od")>
    Public Property S16datumr02s01Od() As Date
        Get
            Return Me._s16datumr02s01Od
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S16datumr02s01Od), Me._s16datumr02s01Od, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16datumr02s01Do", "Príloha par30e r02 dátum do")>
    Public Property S16datumr02s01Do() As Date
        Get
            Return Me._s16datumr02s01Do
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S16datumr02s01Do), Me._s16datumr02s01Do, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r02s02", "Príloha par30e r02 s02")>
    Public Property S16r02s02() As Decimal
        Get
            Return Me._s16r02s02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S16r02s02), Me._s16r02s02, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r02s03", "Príloha par30e r02 s03")>
    Public Property S16r02s03() As Decimal
        Get
            Return Me._s16r02s03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S16r02s03), Me._s16r02s03, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r02s04", "Príloha par30e r02 s04")>
    Public Property S16r02s04() As Decimal
        Get
            Return Me._s16r02s04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S16r02s04), Me._s16r02s04, value)
        End Set
    End Property

    ''' <summary>
    ''' Row r03 of the S16 group. No ordering is kept between the rows' date ranges, so they may
    ''' overlap.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16datumr03s01Od", "Príloha par30e r03 dátum od")>
    Public Property S16datumr03s01Od() As Date
        Get
            Return Me._s16datumr03s01Od
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S16datumr03s01Od), Me._s16datumr03s01Od, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16datumr03s01Do", "Príloha par30e r03 dátum do")>
    Public Property S16datumr03s01Do() As Date
        Get
            Return Me._s16datumr03s01Do
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S16datumr03s01Do), Me._s16datumr03s01Do, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r03s02", "Príloha par30e r03 s02")>
    Public Property S16r03s02() As Decimal
        Get
            Return Me._s16r03s02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S16r03s02), Me._s16r03s02, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r03s03", "Príloha par30e r03 s03")>
    Public Property S16r03s03() As Decimal
        Get
            Return Me._s16r03s03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S16r03s03), Me._s16r03s03, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r03s04", "Príloha par30e r03 s04")>
    Public Property S16r03s04() As Decimal
        Get
            Return Me._s16r03s04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S16r03s04), Me._s16r03s04, value)
        End Set
    End Property

    ''' <summary>
    ''' Row r04 is the last S16 row declared, so this group holds four rows at most.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16datumr04s01Od", "Príloha par30e r04 dátum od")>
    Public Property S16datumr04s01Od() As Date
        Get
            Return Me._s16datumr04s01Od
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S16datumr04s01Od), Me._s16datumr04s01Od, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16datumr04s01Do", "Príloha par30e r04 dátum do")>
    Public Property S16datumr04s01Do() As Date
        Get
            Return Me._s16datumr04s01Do
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)(NameOf(S16datumr04s01Do), Me._s16datumr04s01Do, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r04s02", "Príloha par30e r04 s02")>
    Public Property S16r04s02() As Decimal
        Get
            Return Me._s16r04s02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S16r04s02), Me._s16r04s02, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r04s03", "Príloha par30e r04 s03")>
    Public Property S16r04s03() As Decimal
        Get
            Return Me._s16r04s03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S16r04s03), Me._s16r04s03, value)
        End Set
    End Property

    ''' <summary>
    ''' Last property of the class. A new field appended here needs its own attribute key, backing
    ''' field and NameOf name, following the same pattern as the properties above.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r04s04", "Príloha par30e r04 s04")>
    Public Property S16r04s04() As Decimal
        Get
            Return Me._s16r04s04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S16r04s04), Me._s16r04s04, value)
        End Set
    End Property

End Class
