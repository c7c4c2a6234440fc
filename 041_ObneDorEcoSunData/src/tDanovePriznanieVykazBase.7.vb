' Stores the values for rows 05 to 12 and three recipient blocks of the "Príloha par30e" /
' "Strana16" section of tDanovePriznanieVykazBase; this file is one part of that partial class.
' Every writable property returns its backing field directly and writes through XPO's
' SetPropertyValue. SetPropertyValue assigns the field and raises change notification only when
' the new value differs from the old one, so the object is marked as modified for saving. Nothing
' in this file computes or validates a value: totals such as S16r11 hold whatever a caller
' assigns. Each property has a DXDisplayName whose resource key equals the property name and whose
' last argument is a Slovak fallback caption. The read-only LogString forwards Popis, and
' CestaNaUlozenieXML holds a path in a 255-character column that is kept out of grids.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Partial Public Class tDanovePriznanieVykazBase
    Inherits XpoEcoSunRocna

    'riadok 05

    ''' <summary>
    ''' Dátum od
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16datumr05s01Od", "Príloha par30e r05 dátum od")>
    Public Property S16datumr05s01Od() As Date
        Get
            ' The stored date is returned untouched. Nothing here supplies a default or checks
            ' that a period was entered, so callers must allow for a date that was never assigned.
            Return _s16datumr05s01Od
        End Get
        Set(ByVal value As Date)
            ' SetPropertyValue takes the field by reference and reports the change under the given
            ' name, so this literal must match the property name exactly. With a typo, the change
            ' would be announced for a property that does not exist, and bound editors would not
            ' refresh.
            SetPropertyValue("S16datumr05s01Od", _s16datumr05s01Od, value)
        End Set
    End Property

    ''' <summary>
    ''' Dátum do
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16datumr05s01Do", "Príloha par30e r05 dátum do")>
    Public Property S16datumr05s01Do() As Date
        Get
            ' Do is independent of Od. No rule here keeps it on or after Od, so a period running
            ' from 31.12 back to 01.01 of the same year is stored exactly as given.
            Return _s16datumr05s01Do
        End Get
        Set(ByVal value As Date)
            ' Setting Od and then Do raises two separate change notifications. Assigning the same
            ' date a second time is skipped by SetPropertyValue and leaves the object unmodified.
            SetPropertyValue("S16datumr05s01Do", _s16datumr05s01Do, value)
        End Set
    End Property


    ''' <summary>
    ''' Row r05 has three amount columns, s02, s03 and s04, next to its period. The first
    ''' DXDisplayName argument is the type used to find the EcoSunDataRes resources. The third is
    ''' the lookup key, which here always equals the property name, and the last is the caption
    ''' shown when that key is not found.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r05s02", "Príloha par30e r05 s02")>
    Public Property S16r05s02() As Decimal
        Get
            ' A Decimal comes back exactly as stored, including its scale. For example, an
            ' assigned 12.50 stays 12.50 and is not rounded to whole units here.
            Return _s16r05s02
        End Get
        Set(ByVal value As Decimal)
            ' Any Decimal is accepted, including zero and negative amounts. This setter applies no
            ' sign or range rule.
            SetPropertyValue("S16r05s02", _s16r05s02, value)
        End Set
    End Property

    ''' <summary>
    ''' s03 follows the same pattern as s02. The columns are stored side by side, and none is
    ''' derived from another.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r05s03", "Príloha par30e r05 s03")>
    Public Property S16r05s03() As Decimal
        Get
            Return _s16r05s03
        End Get
        Set(ByVal value As Decimal)
            ' Assigning s03 changes only its own field. With s02 = 100 and s03 = 40, s04 keeps its
            ' previous value, because no setter here writes to any other field.
            SetPropertyValue("S16r05s03", _s16r05s03, value)
        End Set
    End Property

    ''' <summary>
    ''' s04 closes row r05. Two dates and three amounts make five members per row, and rows r06
    ''' through r10 repeat this layout.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r05s04", "Príloha par30e r05 s04")>
    Public Property S16r05s04() As Decimal
        Get
            Return _s16r05s04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("S16r05s04", _s16r05s04, value)
        End Set
    End Property

    ''' <summary>
    ''' Dátum od
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16datumr06s01Od", "Príloha par30e r06 dátum od")>
    Public Property S16datumr06s01Od() As Date
        Get
            ' Row r06 starts here with the same five members as r05. When adding or copying a row,
            ' the row number must change in every place: property name, backing field,
            ' SetPropertyValue literal, and the DXDisplayName key and caption.
            Return _s16datumr06s01Od
        End Get
        Set(ByVal value As Date)
            ' Each row keeps its own dates. Changing r06 Od does not move r05 Do or r07 Od, so
            ' neighbouring periods may overlap or leave gaps.
            SetPropertyValue("S16datumr06s01Od", _s16datumr06s01Od, value)
        End Set
    End Property
    ''' <summary>
    ''' Dátum do
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16datumr06s01Do", "Príloha par30e r06 dátum do")>
    Public Property S16datumr06s01Do() As Date
        Get
            Return _s16datumr06s01Do
        End Get
        Set(ByVal value As Date)
            ' A Date includes its time of day. Values of 01.03 at 00:00 and at 12:00 compare as
            ' different, so replacing one with the other counts as a change.
            SetPropertyValue("S16datumr06s01Do", _s16datumr06s01Do, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r06s02", "Príloha par30e r06 s02")>
    Public Property S16r06s02() As Decimal
        Get
            Return _s16r06s02
        End Get
        Set(ByVal value As Decimal)
            ' An unchanged value, such as writing 0 over 0, raises no notification through
            ' SetPropertyValue and does not mark the record as modified.
            SetPropertyValue("S16r06s02", _s16r06s02, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r06s03", "Príloha par30e r06 s03")>
    Public Property S16r06s03() As Decimal
        Get
            Return _s16r06s03
        End Get
        Set(ByVal value As Decimal)
            ' The s03 and s04 amounts of r06 are not tied to r06's dates. An amount can be stored
            ' while both dates are still unassigned.
            SetPropertyValue("S16r06s03", _s16r06s03, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r06s04", "Príloha par30e r06 s04")>
    Public Property S16r06s04() As Decimal
        Get
            Return _s16r06s04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("S16r06s04", _s16r06s04, value)
        End Set
    End Property


    ''' <summary>
    ''' Dátum od
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16datumr07s01Od", "Príloha par30e r07 dátum od")>
    Public Property S16datumr07s01Od() As Date
        Get
            ' Row r07 repeats the five-member row layout. Its DXDisplayName captions carry "r07",
            ' so the row number in captions, keys and literals must stay in step.
            Return _s16datumr07s01Od
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("S16datumr07s01Od", _s16datumr07s01Od, value)
        End Set
    End Property

    ''' <summary>
    ''' Dátum do
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16datumr07s01Do", "Príloha par30e r07 dátum do")>
    Public Property S16datumr07s01Do() As Date
        Get
            Return _s16datumr07s01Do
        End Get
        Set(ByVal value As Date)
            ' If the literal here named a different row, for example "S16datumr06s01Do", the r07
            ' field would still change, but the notification would point at the r06 property.
            SetPropertyValue("S16datumr07s01Do", _s16datumr07s01Do, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r07s02", "Príloha par30e r07 s02")>
    Public Property S16r07s02() As Decimal
        Get
            Return _s16r07s02
        End Get
        Set(ByVal value As Decimal)
            ' Each amount setter only stores its value. Totals across rows are not recalculated
            ' when a row amount changes.
            SetPropertyValue("S16r07s02", _s16r07s02, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r07s03", "Príloha par30e r07 s03")>
    Public Property S16r07s03() As Decimal
        Get
            Return _s16r07s03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("S16r07s03", _s16r07s03, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r07s04", "Príloha par30e r07 s04")>
    Public Property S16r07s04() As Decimal
        Get
            Return _s16r07s04
        End Get
        Set(ByVal value As Decimal)
            ' s04 ends row r07. Row r08 follows with the same shape.
            SetPropertyValue("S16r07s04", _s16r07s04, value)
        End Set
    End Property


    ''' <summary>
    ''' Dátum od
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16datumr08s01Od", "Príloha par30e r08 dátum od")>
    Public Property S16datumr08s01Od() As Date
        Get
            Return _s16datumr08s01Od
        End Get
        Set(ByVal value As Date)
            ' Row r08's period is stored independently of its amounts. Clearing these dates leaves
            ' s02 to s04 as they were.
            SetPropertyValue("S16datumr08s01Od", _s16datumr08s01Od, value)
        End Set
    End Property

    ''' <summary>
    ''' Dátum do
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16datumr08s01Do", "Príloha par30e r08 dátum do")>
    Public Property S16datumr08s01Do() As Date
        Get
            Return _s16datumr08s01Do
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("S16datumr08s01Do", _s16datumr08s01Do, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r08s02", "Príloha par30e r08 s02")>
    Public Property S16r08s02() As Decimal
        Get
            ' Reading has no side effects in this getter: it neither raises change notification
            ' nor alters the field.
            Return _s16r08s02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("S16r08s02", _s16r08s02, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r08s03", "Príloha par30e r08 s03")>
    Public Property S16r08s03() As Decimal
        Get
            Return _s16r08s03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("S16r08s03", _s16r08s03, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r08s04", "Príloha par30e r08 s04")>
    Public Property S16r08s04() As Decimal
        Get
            Return _s16r08s04
        End Get
        Set(ByVal value As Decimal)
            ' No cross-column rule applies in row r08. s04 can be smaller or larger than s02 and
            ' s03 combined.
            SetPropertyValue("S16r08s04", _s16r08s04, value)
        End Set
    End Property


    ''' <summary>
    ''' Dátum od
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16datumr09s01Od", "Príloha par30e r09 dátum od")>
    Public Property S16datumr09s01Od() As Date
        Get
            Return _s16datumr09s01Od
        End Get
        Set(ByVal value As Date)
            ' Row r09 uses the same Od/Do pair as the other rows. Its start date is stored without
            ' comparison to row r08.
            SetPropertyValue("S16datumr09s01Od", _s16datumr09s01Od, value)
        End Set
    End Property

    ''' <summary>
    ''' Dátum do
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16datumr09s01Do", "Príloha par30e r09 dátum do")>
    Public Property S16datumr09s01Do() As Date
        Get
            Return _s16datumr09s01Do
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("S16datumr09s01Do", _s16datumr09s01Do, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r09s02", "Príloha par30e r09 s02")>
    Public Property S16r09s02() As Decimal
        Get
            Return _s16r09s02
        End Get
        Set(ByVal value As Decimal)
            ' As in every row, a negative s02 is stored as given and reported as a normal change.
            SetPropertyValue("S16r09s02", _s16r09s02, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r09s03", "Príloha par30e r09 s03")>
    Public Property S16r09s03() As Decimal
        Get
            Return _s16r09s03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("S16r09s03", _s16r09s03, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r09s04", "Príloha par30e r09 s04")>
    Public Property S16r09s04() As Decimal
        Get
            Return _s16r09s04
        End Get
        Set(ByVal value As Decimal)
            ' s04 closes row r09. Only row r10 remains before the single-value rows r11 and r12.
            SetPropertyValue("S16r09s04", _s16r09s04, value)
        End Set
    End Property


    ''' <summary>
    ''' Dátum od
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16datumr10s01Od", "Príloha par30e r10 dátum od")>
    Public Property S16datumr10s01Od() As Date
        Get
            Return _s16datumr10s01Od
        End Get
        Set(ByVal value As Date)
            ' Row r10 is the last dated row in this group. Its Od and Do are the final period
            ' stored before the summary value S16r11.
            SetPropertyValue("S16datumr10s01Od", _s16datumr10s01Od, value)
        End Set
    End Property

    ''' <summary>
    ''' Dátum do
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16datumr10s01Do", "Príloha par30e r10 dátum do")>
    Public Property S16datumr10s01Do() As Date
        Get
            Return _s16datumr10s01Do
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("S16datumr10s01Do", _s16datumr10s01Do, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r10s02", "Príloha par30e r10 s02")>
    Public Property S16r10s02() As Decimal
        Get
            Return _s16r10s02
        End Get
        Set(ByVal value As Decimal)
            ' The r10 amounts are stored like those of r05 to r09. Nothing marks r10 as special,
            ' apart from its position before S16r11.
            SetPropertyValue("S16r10s02", _s16r10s02, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r10s03", "Príloha par30e r10 s03")>
    Public Property S16r10s03() As Decimal
        Get
            Return _s16r10s03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("S16r10s03", _s16r10s03, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r10s04", "Príloha par30e r10 s04")>
    Public Property S16r10s04() As Decimal
        Get
            Return _s16r10s04
        End Get
        Set(ByVal value As Decimal)
            ' Writing s04 of r10 does not update S16r11, even though S16r11's caption reads
            ' "spolu".
            SetPropertyValue("S16r10s04", _s16r10s04, value)
        End Set
    End Property

    ''' <summary>
    ''' S16r11 is stored, not computed. For example, with s04 of rows r05 to r10 set to 10, 20, 0,
    ''' 0, 0 and 0, S16r11 still returns its last assigned value rather than 30.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r11", "Príloha par30e r11 spolu")>
    Public Property S16r11() As Decimal
        Get
            Return _s16r11
        End Get
        Set(ByVal value As Decimal)
            ' S16r11 is a plain stored value. If it is meant to agree with the row amounts, any
            ' code that changes a row amount must refresh it, because nothing here keeps the two
            ' in step.
            SetPropertyValue("S16r11", _s16r11, value)
        End Set
    End Property

    ''' <summary>
    ''' S16r12, captioned "plan", is a standalone stored decimal like S16r11. It is not tied to any
    ''' row column or to S16r11.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16r12", "Príloha par30e r12 plan")>
    Public Property S16r12() As Decimal
        Get
            Return _s16r12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("S16r12", _s16r12, value)
        End Set
    End Property

    ''' <summary>
    ''' Poradie príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel1poradie", "Strana16 Prijímateľ1 poradie")>
    Public Property S16prijimatel1poradie() As Decimal
        Get
            ' poradie is typed Decimal, so fractional values such as 1.5 are accepted. Nothing
            ' here stops two recipients from having the same poradie.
            Return _s16prijimatel1poradie
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("S16prijimatel1poradie", _s16prijimatel1poradie, value)
        End Set
    End Property
    ''' <summary>
    ''' Suma príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel1Suma", "Strana16 Prijímateľ1 suma")>
    Public Property S16prijimatel1Suma() As Decimal
        Get
            ' Each recipient's suma stands on its own. Changing it does not affect S16r11, S16r12
            ' or the other recipients' sums.
            Return _s16prijimatel1Suma
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("S16prijimatel1Suma", _s16prijimatel1Suma, value)
        End Set
    End Property
    ''' <summary>
    ''' ICO príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel1ico", "Strana16 Prijímateľ1 IČO")>
    Public Property S16prijimatel1ico() As String
        Get
            ' The IČO is kept as a string, so leading zeros survive: "0012" stays four characters
            ' instead of becoming 12. No format or length check is made.
            Return _s16prijimatel1ico
        End Get
        Set(ByVal value As String)
            ' These recipient strings have no Size attribute, unlike CestaNaUlozenieXML. XPO
            ' therefore maps them to its default string column length of 100 characters.
            SetPropertyValue("S16prijimatel1ico", _s16prijimatel1ico, value)
        End Set
    End Property
    ''' <summary>
    ''' Forma príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel1forma", "Strana16 Prijímateľ1 Právna forma")>
    Public Property S16prijimatel1forma() As String
        Get
            Return _s16prijimatel1forma
        End Get
        Set(ByVal value As String)
            ' The legal form is free text. No list of allowed values is enforced here.
            SetPropertyValue("S16prijimatel1forma", _s16prijimatel1forma, value)
        End Set
    End Property
    ''' <summary>
    ''' Meno príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel1meno", "Strana16 Prijímateľ1 Obchodné meno")>
    Public Property S16prijimatel1meno() As String
        Get
            Return _s16prijimatel1meno
        End Get
        Set(ByVal value As String)
            SetPropertyValue("S16prijimatel1meno", _s16prijimatel1meno, value)
        End Set
    End Property
    ''' <summary>
    ''' Ulica príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel1ulica", "Strana16 Prijímateľ1 ulica")>
    Public Property S16prijimatel1ulica() As String
        Get
            Return _s16prijimatel1ulica
        End Get
        Set(ByVal value As String)
            ' Street and number are separate fields, and the number is not parsed. A value like
            ' "12/A" is stored as written.
            SetPropertyValue("S16prijimatel1ulica", _s16prijimatel1ulica, value)
        End Set
    End Property
    ''' <summary>
    ''' Cislo príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel1cislo", "Strana16 Prijímateľ1 Súpisné číslo")>
    Public Property S16prijimatel1cislo() As String
        Get
            Return _s16prijimatel1cislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("S16prijimatel1cislo", _s16prijimatel1cislo, value)
        End Set
    End Property
    ''' <summary>
    ''' Psc príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel1psc", "Strana16 Prijímateľ1 PSČ")>
    Public Property S16prijimatel1psc() As String
        Get
            Return _s16prijimatel1psc
        End Get
        Set(ByVal value As String)
            ' The postal code is stored verbatim. "123 45" and "12345" are different strings, so
            ' switching between them counts as a change.
            SetPropertyValue("S16prijimatel1psc", _s16prijimatel1psc, value)
        End Set
    End Property
    ''' <summary>
    ''' obec príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel1obec", "Strana16 Prijímateľ1 Obec")>
    Public Property S16prijimatel1obec() As String
        Get
            Return _s16prijimatel1obec
        End Get
        Set(ByVal value As String)
            ' obec ends recipient 1's block. Each block has eight members: poradie, suma and six
            ' text fields.
            SetPropertyValue("S16prijimatel1obec", _s16prijimatel1obec, value)
        End Set
    End Property

    ''' <summary>
    ''' Poradie príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel2poradie", "Strana16 Prijímateľ2 poradie")>
    Public Property S16prijimatel2poradie() As Decimal
        Get
            ' Recipient 2 repeats recipient 1's eight members in separate fields. Clearing
            ' recipient 1 does not move recipient 2 into its place.
            Return _s16prijimatel2poradie
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("S16prijimatel2poradie", _s16prijimatel2poradie, value)
        End Set
    End Property
    ''' <summary>
    ''' Suma príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel2Suma", "Strana16 Prijímateľ2 suma")>
    Public Property S16prijimatel2Suma() As Decimal
        Get
            Return _s16prijimatel2Suma
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("S16prijimatel2Suma", _s16prijimatel2Suma, value)
        End Set
    End Property
    ''' <summary>
    ''' ICO príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel2ico", "Strana16 Prijímateľ2 IČO")>
    Public Property S16prijimatel2ico() As String
        Get
            Return _s16prijimatel2ico
        End Get
        Set(ByVal value As String)
            ' As with recipient 1, the IČO of recipient 2 keeps leading zeros and accepts any
            ' text, including an empty string.
            SetPropertyValue("S16prijimatel2ico", _s16prijimatel2ico, value)
        End Set
    End Property
    ''' <summary>
    ''' Forma príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel2forma", "Strana16 Prijímateľ2 Právna forma")>
    Public Property S16prijimatel2forma() As String
        Get
            Return _s16prijimatel2forma
        End Get
        Set(ByVal value As String)
            SetPropertyValue("S16prijimatel2forma", _s16prijimatel2forma, value)
        End Set
    End Property
    ''' <summary>
    ''' Meno príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel2meno", "Strana16 Prijímateľ2 Obchodné meno")>
    Public Property S16prijimatel2meno() As String
        Get
            Return _s16prijimatel2meno
        End Get
        Set(ByVal value As String)
            SetPropertyValue("S16prijimatel2meno", _s16prijimatel2meno, value)
        End Set
    End Property
    ''' <summary>
    ''' Ulica príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel2ulica", "Strana16 Prijímateľ2 ulica")>
    Public Property S16prijimatel2ulica() As String
        Get
            Return _s16prijimatel2ulica
        End Get
        Set(ByVal value As String)
            ' Recipient 2's address fields are independent of recipient 1's. Copying an address
            ' between recipients requires setting each field.
            SetPropertyValue("S16prijimatel2ulica", _s16prijimatel2ulica, value)
        End Set
    End Property
    ''' <summary>
    ''' Cislo príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel2cislo", "Strana16 Prijímateľ2 Súpisné číslo")>
    Public Property S16prijimatel2cislo() As String
        Get
            Return _s16prijimatel2cislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("S16prijimatel2cislo", _s16prijimatel2cislo, value)
        End Set
    End Property
    ''' <summary>
    ''' Psc príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel2psc", "Strana16 Prijímateľ2 PSČ")>
    Public Property S16prijimatel2psc() As String
        Get
            Return _s16prijimatel2psc
        End Get
        Set(ByVal value As String)
            SetPropertyValue("S16prijimatel2psc", _s16prijimatel2psc, value)
        End Set
    End Property
    ''' <summary>
    ''' obec príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel2obec", "Strana16 Prijímateľ2 Obec")>
    Public Property S16prijimatel2obec() As String
        Get
            Return _s16prijimatel2obec
        End Get
        Set(ByVal value As String)
            ' Each recipient field raises its own notification. Filling a whole block of eight
            ' members produces up to eight separate changes.
            SetPropertyValue("S16prijimatel2obec", _s16prijimatel2obec, value)
        End Set
    End Property

    ''' <summary>
    ''' Poradie príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel3poradie", "Strana16 Prijímateľ3 poradie")>
    Public Property S16prijimatel3poradie() As Decimal
        Get
            ' Recipient 3 is the last of three fixed slots. Because recipients are not held in a
            ' collection, a fourth would need its own properties, fields and captions.
            Return _s16prijimatel3poradie
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("S16prijimatel3poradie", _s16prijimatel3poradie, value)
        End Set
    End Property
    ''' <summary>
    ''' Suma príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel3Suma", "Strana16 Prijímateľ3 suma")>
    Public Property S16prijimatel3Suma() As Decimal
        Get
            Return _s16prijimatel3Suma
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("S16prijimatel3Suma", _s16prijimatel3Suma, value)
        End Set
    End Property
    ''' <summary>
    ''' ICO príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel3ico", "Strana16 Prijímateľ3 IČO")>
    Public Property S16prijimatel3ico() As String
        Get
            Return _s16prijimatel3ico
        End Get
        Set(ByVal value As String)
            ' Recipient 3's IČO follows the same string rules: it is stored as given, with no
            ' uniqueness check against recipients 1 and 2.
            SetPropertyValue("S16prijimatel3ico", _s16prijimatel3ico, value)
        End Set
    End Property
    ''' <summary>
    ''' Forma príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel3forma", "Strana16 Prijímateľ3 Právna forma")>
    Public Property S16prijimatel3forma() As String
        Get
            Return _s16prijimatel3forma
        End Get
        Set(ByVal value As String)
            SetPropertyValue("S16prijimatel3forma", _s16prijimatel3forma, value)
        End Set
    End Property
    ''' <summary>
    ''' Meno príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel3meno", "Strana16 Prijímateľ3 Obchodné meno")>
    Public Property S16prijimatel3meno() As String
        Get
            Return _s16prijimatel3meno
        End Get
        Set(ByVal value As String)
            SetPropertyValue("S16prijimatel3meno", _s16prijimatel3meno, value)
        End Set
    End Property
    ''' <summary>
    ''' Ulica príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel3ulica", "Strana16 Prijímateľ3 ulica")>
    Public Property S16prijimatel3ulica() As String
        Get
            Return _s16prijimatel3ulica
        End Get
        Set(ByVal value As String)
            SetPropertyValue("S16prijimatel3ulica", _s16prijimatel3ulica, value)
        End Set
    End Property
    ''' <summary>
    ''' Cislo príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel3cislo", "Strana16 Prijímateľ3 Súpisné číslo")>
    Public Property S16prijimatel3cislo() As String
        Get
            Return _s16prijimatel3cislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("S16prijimatel3cislo", _s16prijimatel3cislo, value)
        End Set
    End Property
    ''' <summary>
    ''' Psc príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel3psc", "Strana16 Prijímateľ3 PSČ")>
    Public Property S16prijimatel3psc() As String
        Get
            Return _s16prijimatel3psc
        End Get
        Set(ByVal value As String)
            SetPropertyValue("S16prijimatel3psc", _s16prijimatel3psc, value)
        End Set
    End Property
    ''' <summary>
    ''' obec príjemcu
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S16prijimatel3obec", "Strana16 Prijímateľ3 Obec")>
    Public Property S16prijimatel3obec() As String
        Get
            Return _s16prijimatel3obec
        End Get
        Set(ByVal value As String)
            ' obec ends the third and last recipient block. All three blocks share the default
            ' string column length.
            SetPropertyValue("S16prijimatel3obec", _s16prijimatel3obec, value)
        End Set
    End Property

    ''' <summary>
    ''' LogString overrides a member of the base class. It is read-only, so it has no setter and no
    ''' backing field of its own.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Popis is read each time LogString is requested. The log text therefore always
            ' reflects the current Popis, and a change to Popis shows up immediately.
            Return Popis
        End Get
    End Property
    ''' <summary>
    ''' Ukladanie XML suboru potrebneho na podanie cez DMV
    ''' </summary>
    <Size(255)>
    <ShowInGrid(InGrid.No), DXDisplayName(GetType(tDmvVykaz), "EcoSunDataRes", "CestaNaUlozenieXML", "Cesta na uloženie XML")>
    Public Property CestaNaUlozenieXML() As String
        Get
            ' Size(255) sets the persistent column to 255 characters. ShowInGrid(InGrid.No) keeps
            ' this property out of grid views.
            Return _CestaNaUlozenieXML
        End Get
        Set(ByVal value As String)
            ' The path is stored exactly as given. This setter does not check that the folder
            ' exists and does not write the XML file itself.
            SetPropertyValue("CestaNaUlozenieXML", _CestaNaUlozenieXML, value)
        End Set
    End Property
End Class
