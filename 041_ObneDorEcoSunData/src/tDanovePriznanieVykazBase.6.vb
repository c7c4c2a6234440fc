' Stores, for this partial class derived from XpoEcoSunRocna, a block of form values grouped in
' the regions Strana10 to Strana13: Decimal amounts, two Boolean flags and text fields. Each
' property is a plain accessor pair. The getter returns its underscore-prefixed backing field, and
' the setter passes the new value, the field by reference and the property's own name from NameOf
' to the inherited SetPropertyValue. No property reads or writes another, so nothing here derives
' one row from another and no call order is required. Writing one row leaves every other row
' exactly as it was. DXDisplayName on each property supplies its label from the EcoSunDataRes
' resources.
Partial Public Class tDanovePriznanieVykazBase
    Inherits XpoEcoSunRocna


#Region "Strana10"

    ''' <summary>
    ''' DXDisplayName gives the label DevExpress shows for this property. The key S10par17Fr17s1 is
    ''' looked up in the EcoSunDataRes resources, which are located through the assembly of
    ''' tDanovePriznanieVykaz. The fourth argument is the text used when no entry exists. Every
    ''' attribute in this file follows that pattern, so a new property needs a matching resource key
    ''' to be localized.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr17s1", "Strana10 paragraf17F r17 stĺpec1")>
    Public Property S10par17Fr17s1 As Decimal
        Get
            ' The getter returns the stored field as is, with no rounding or scaling. A value set
            ' as 1234.567 reads back as 1234.567, so any rounding to whole units or cents has to
            ' happen before the setter is called.
            Return _s10par17Fr17s1
        End Get
        Set(ByVal value As Decimal)
            ' Writes go through SetPropertyValue rather than a direct assignment, so the
            ' persistence layer can record the change and notify bound controls. The field is
            ' passed ByRef so that the helper assigns it itself. NameOf keeps the name string
            ' identical to the property name, which matters because change notifications are
            ' matched by that name; a hard-coded string would drift on a rename.
            SetPropertyValue(Of Decimal)(NameOf(S10par17Fr17s1), _s10par17Fr17s1, value)
        End Set
    End Property


    ''' <summary>
    ''' Column s2 of row r17 is a separate property with its own field. Setting S10par17Fr17s1 does
    ''' not touch this value, so filling both columns of a row takes two writes.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr17s2", "Strana10 paragraf17F r17 stĺpec2")>
    Public Property S10par17Fr17s2 As Decimal
        Get
            Return _s10par17Fr17s2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S10par17Fr17s2), _s10par17Fr17s2, value)
        End Set
    End Property


    ''' <summary>
    ''' Decimal keeps base-10 amounts exact. For example, 0.1 + 0.2 is exactly 0.3 as Decimal,
    ''' whereas Double gives 0.30000000000000004, which can turn into a one-cent mismatch after
    ''' rounding.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr18s1", "Strana10 paragraf17F r18 stĺpec1")>
    Public Property S10par17Fr18s1 As Decimal
        Get
            Return _s10par17Fr18s1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S10par17Fr18s1), _s10par17Fr18s1, value)
        End Set
    End Property


    ''' <summary>
    ''' Each s1/s2 pair, such as S10par17Fr18s1 and S10par17Fr18s2, has no combined total here. A
    ''' caller that needs the row sum must add the two properties itself.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr18s2", "Strana10 paragraf17F r18 stĺpec2")>
    Public Property S10par17Fr18s2 As Decimal
        Get
            Return _s10par17Fr18s2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S10par17Fr18s2), _s10par17Fr18s2, value)
        End Set
    End Property


    ''' <summary>
    ''' Row r19 is the last row in Strana10 that is split into s1 and s2 columns. From S10par17Fr20
    ''' onward, each row holds a single value and its key has no column suffix.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr19s1", "Strana10 paragraf17F r19 stĺpec1")>
    Public Property S10par17Fr19s1 As Decimal
        Get
            Return _s10par17Fr19s1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S10par17Fr19s1), _s10par17Fr19s1, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr19s2", "Strana10 paragraf17F r19 stĺpec2")>
    Public Property S10par17Fr19s2 As Decimal
        Get
            Return _s10par17Fr19s2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S10par17Fr19s2), _s10par17Fr19s2, value)
        End Set
    End Property


    ''' <summary>
    ''' This is a single-column row: the resource key and the display text have no stĺpec part. Any
    ''' code that builds these keys from row and column numbers has to omit the suffix for r20
    ''' through r31.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr20", "Strana10 paragraf17F r20")>
    Public Property S10par17Fr20 As Decimal
        Get
            Return _s10par17Fr20
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S10par17Fr20), _s10par17Fr20, value)
        End Set
    End Property


    ''' <summary>
    ''' In XPO, SetPropertyValue compares the incoming value with the field and raises no change
    ''' when they are equal. Assigning 500 to S10par17Fr21 while it already holds 500 therefore
    ''' leaves the object unmodified, whereas assigning 501 stores the new value and flags the
    ''' change.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr21", "Strana10 paragraf17F r21")>
    Public Property S10par17Fr21 As Decimal
        Get
            Return _s10par17Fr21
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S10par17Fr21), _s10par17Fr21, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr22", "Strana10 paragraf17F r22")>
    Public Property S10par17Fr22 As Decimal
        Get
            Return _s10par17Fr22
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S10par17Fr22), _s10par17Fr22, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr23", "Strana10 paragraf17F r23")>
    Public Property S10par17Fr23 As Decimal
        Get
            Return _s10par17Fr23
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S10par17Fr23), _s10par17Fr23, value)
        End Set
    End Property


    ''' <summary>
    ''' These rows take any Decimal value, including zero and negative numbers. The property applies
    ''' no range check, so a limit such as "non-negative only" must be enforced by whoever sets the
    ''' value.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr24", "Strana10 paragraf17F r24")>
    Public Property S10par17Fr24 As Decimal
        Get
            Return _s10par17Fr24
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S10par17Fr24), _s10par17Fr24, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr25", "Strana10 paragraf17F r25")>
    Public Property S10par17Fr25 As Decimal
        Get
            Return _s10par17Fr25
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S10par17Fr25), _s10par17Fr25, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr26", "Strana10 paragraf17F r26")>
    Public Property S10par17Fr26 As Decimal
        Get
            Return _s10par17Fr26
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S10par17Fr26), _s10par17Fr26, value)
        End Set
    End Property


    ''' <summary>
    ''' Like its neighbours, S10par17Fr27 stores only what it is given. Changing it does not trigger
    ''' recalculation of any later row in this region.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr27", "Strana10 paragraf17F r27")>
    Public Property S10par17Fr27 As Decimal
        Get
            Return _s10par17Fr27
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S10par17Fr27), _s10par17Fr27, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr28", "Strana10 paragraf17F r28")>
    Public Property S10par17Fr28 As Decimal
        Get
            Return _s10par17Fr28
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S10par17Fr28), _s10par17Fr28, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr29", "Strana10 paragraf17F r29")>
    Public Property S10par17Fr29 As Decimal
        Get
            Return _s10par17Fr29
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S10par17Fr29), _s10par17Fr29, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr30", "Strana10 paragraf17F r30")>
    Public Property S10par17Fr30 As Decimal
        Get
            Return _s10par17Fr30
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S10par17Fr30), _s10par17Fr30, value)
        End Set
    End Property


    ''' <summary>
    ''' S10par17Fr31 closes the Strana10 region. It has its own field and is not derived from r17
    ''' through r30, so writing any of those rows leaves this value unchanged.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S10par17Fr31", "Strana10 paragraf17F r31")>
    Public Property S10par17Fr31 As Decimal
        Get
            Return _s10par17Fr31
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S10par17Fr31), _s10par17Fr31, value)
        End Set
    End Property

#End Region

#Region "Strana11"

    ''' <summary>
    ''' The Strana11 region starts with rows r01 to r03, each held as a single value. The keys use
    ''' two-digit row numbers (R01), unlike the unpadded r17 in Strana10, so keys must be copied
    ''' exactly rather than produced from one shared pattern.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S11podielyR01", "Strana11 podiely na zisku r01")>
    Public Property S11podielyR01 As Decimal
        Get
            Return _s11podielyR01
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S11podielyR01), _s11podielyR01, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S11podielyR02", "Strana11 podiely na zisku r02")>
    Public Property S11podielyR02 As Decimal
        Get
            Return _s11podielyR02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S11podielyR02), _s11podielyR02, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S11podielyR03", "Strana11 podiely na zisku r03")>
    Public Property S11podielyR03 As Decimal
        Get
            Return _s11podielyR03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S11podielyR03), _s11podielyR03, value)
        End Set
    End Property


    ''' <summary>
    ''' Rows r04 to r06 are split into s1 and s2 columns, each its own property and field. Code that
    ''' reads a row total must add S11podielyR04s1 and S11podielyR04s2 itself, because nothing here
    ''' combines them.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S11podielyR04s1", "Strana11 podiely na zisku r04 stĺpec1")>
    Public Property S11podielyR04s1 As Decimal
        Get
            Return _s11podielyR04s1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S11podielyR04s1), _s11podielyR04s1, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S11podielyR04s2", "Strana11 podiely na zisku r04 stĺpec2")>
    Public Property S11podielyR04s2 As Decimal
        Get
            Return _s11podielyR04s2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S11podielyR04s2), _s11podielyR04s2, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S11podielyR05s1", "Strana11 podiely na zisku r05 stĺpec1")>
    Public Property S11podielyR05s1 As Decimal
        Get
            Return _s11podielyR05s1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S11podielyR05s1), _s11podielyR05s1, value)
        End Set
    End Property


    ''' <summary>
    ''' The s2 setter is independent of the s1 setter for the same row. Clearing S11podielyR05s1 to
    ''' 0 does not clear S11podielyR05s2.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S11podielyR05s2", "Strana11 podiely na zisku r05 stĺpec2")>
    Public Property S11podielyR05s2 As Decimal
        Get
            Return _s11podielyR05s2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S11podielyR05s2), _s11podielyR05s2, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S11podielyR06s1", "Strana11 podiely na zisku r06 stĺpec1")>
    Public Property S11podielyR06s1 As Decimal
        Get
            Return _s11podielyR06s1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S11podielyR06s1), _s11podielyR06s1, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S11podielyR06s2", "Strana11 podiely na zisku r06 stĺpec2")>
    Public Property S11podielyR06s2 As Decimal
        Get
            Return _s11podielyR06s2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S11podielyR06s2), _s11podielyR06s2, value)
        End Set
    End Property


    ''' <summary>
    ''' From r07 onward, the Strana11 rows go back to one value each, so their keys again have no
    ''' column suffix.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S11podielyR07", "Strana11 podiely na zisku r07")>
    Public Property S11podielyR07 As Decimal
        Get
            Return _s11podielyR07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S11podielyR07), _s11podielyR07, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S11podielyR08", "Strana11 podiely na zisku r08")>
    Public Property S11podielyR08 As Decimal
        Get
            Return _s11podielyR08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S11podielyR08), _s11podielyR08, value)
        End Set
    End Property


    ''' <summary>
    ''' S11podielyR09 ends the Strana11 region. Its setter stores exactly the value it receives and
    ''' does not recalculate r01 to r08.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S11podielyR09", "Strana11 podiely na zisku r09")>
    Public Property S11podielyR09 As Decimal
        Get
            Return _s11podielyR09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S11podielyR09), _s11podielyR09, value)
        End Set
    End Property

#End Region

#Region "Strana12 Preukaz o zaplatení dane"

    ''' <summary>
    ''' S12c4par50 is the first Boolean in this file and holds only True or False. It is stored
    ''' through SetPropertyValue(Of Boolean), so its changes are tracked the same way as the
    ''' amounts.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S12c4par50", "Strana12 postup podľa §50")>
    Public Property S12c4par50 As Boolean
        Get
            Return _s12c4par50
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S12c4par50), _s12c4par50, value)
        End Set
    End Property


    ''' <summary>
    ''' S12c4suhlas is separate from S12c4par50: neither setter reads or changes the other. Any rule
    ''' that links the two flags is not enforced in these accessors.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S12c4suhlas", "Strana12 súhlasím so zaslaním")>
    Public Property S12c4suhlas As Boolean
        Get
            Return _s12c4suhlas
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(S12c4suhlas), _s12c4suhlas, value)
        End Set
    End Property


    ''' <summary>
    ''' S12c4r1 to S12c4r5 share the c4 part of their keys with the two flags above but are Decimal
    ''' amounts. Setting S12c4par50 to False does not clear them, so values entered earlier stay
    ''' until they are written again.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S12c4r1", "Strana12 riadok1")>
    Public Property S12c4r1 As Decimal
        Get
            Return _s12c4r1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S12c4r1), _s12c4r1, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S12c4r2", "Strana12 riadok2")>
    Public Property S12c4r2 As Decimal
        Get
            Return _s12c4r2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S12c4r2), _s12c4r2, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S12c4r3", "Strana12 riadok3")>
    Public Property S12c4r3 As Decimal
        Get
            Return _s12c4r3
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S12c4r3), _s12c4r3, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S12c4r4", "Strana12 riadok4")>
    Public Property S12c4r4 As Decimal
        Get
            Return _s12c4r4
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S12c4r4), _s12c4r4, value)
        End Set
    End Property


    ''' <summary>
    ''' S12c4r5 is the last of the c4 rows. Like r1 to r4, it has no link to the flags or to the
    ''' other c4 rows.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S12c4r5", "Strana12 riadok5")>
    Public Property S12c4r5 As Decimal
        Get
            Return _s12c4r5
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S12c4r5), _s12c4r5, value)
        End Set
    End Property


    ''' <summary>
    ''' S12prijimatelSuma is the only amount among the prijimatel properties. The ones that follow
    ''' are all strings, so this value is not parsed from or checked against them.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S12prijimatelSuma", "Strana12 prijímateľ suma")>
    Public Property S12prijimatelSuma As Decimal
        Get
            Return _s12prijimatelSuma
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S12prijimatelSuma), _s12prijimatelSuma, value)
        End Set
    End Property


    ''' <summary>
    ''' The value is kept as a String rather than a number so that leading zeros survive. "00123456"
    ''' round-trips unchanged, whereas an Integer would store 123456. The setter applies no format
    ''' or length check.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S12prijimatelICO", "Strana12 prijímateľ IČO")>
    Public Property S12prijimatelICO As String
        Get
            Return _s12prijimatelICO
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S12prijimatelICO), _s12prijimatelICO, value)
        End Set
    End Property


    ''' <summary>
    ''' Like the other text fields, S12prijimatelPravnaForma is stored exactly as passed, with no
    ''' trimming or case change. " a " and "a" are therefore kept as different values.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S12prijimatelPravnaForma", "Strana12 prijímateľ právna forma")>
    Public Property S12prijimatelPravnaForma As String
        Get
            Return _s12prijimatelPravnaForma
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S12prijimatelPravnaForma), _s12prijimatelPravnaForma, value)
        End Set
    End Property


    ''' <summary>
    ''' Each prijimatel string has its own field, and nothing keeps them consistent with
    ''' S12prijimatelICO. Replacing one recipient means writing every one of these properties.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S12prijimatelObchodneMeno", "Strana12 prijímateľ Obchodné meno")>
    Public Property S12prijimatelObchodneMeno As String
        Get
            Return _s12prijimatelObchodneMeno
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S12prijimatelObchodneMeno), _s12prijimatelObchodneMeno, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S12prijimatelUlica", "Strana12 prijímateľ Ulica")>
    Public Property S12prijimatelUlica As String
        Get
            Return _s12prijimatelUlica
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S12prijimatelUlica), _s12prijimatelUlica, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S12prijimatelCislo", "Strana12 prijímateľ Číslo")>
    Public Property S12prijimatelCislo As String
        Get
            Return _s12prijimatelCislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S12prijimatelCislo), _s12prijimatelCislo, value)
        End Set
    End Property


    ''' <summary>
    ''' S12prijimatelPSC is a String for the same reason as S12prijimatelICO: a value with a leading
    ''' zero or an inner space keeps its exact form, which a numeric type would lose.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S12prijimatelPSC", "Strana12 prijímateľ PSČ")>
    Public Property S12prijimatelPSC As String
        Get
            Return _s12prijimatelPSC
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S12prijimatelPSC), _s12prijimatelPSC, value)
        End Set
    End Property


    ''' <summary>
    ''' S12prijimatelObec completes the prijimatel group. No property combines the group into one
    ''' address text, so any formatting for display is done by the caller.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S12prijimatelObec", "Strana12 prijímateľ Obec")>
    Public Property S12prijimatelObec As String
        Get
            Return _s12prijimatelObec
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S12prijimatelObec), _s12prijimatelObec, value)
        End Set
    End Property


    ''' <summary>
    ''' S12osobitneZaznamy is the free-form text of Strana12. The property sets no maximum length
    ''' and does not trim the text, so anything entered is stored as typed.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S12osobitneZaznamy", "Strana12 osobitné záznamy")>
    Public Property S12osobitneZaznamy As String
        Get
            Return _s12osobitneZaznamy
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S12osobitneZaznamy), _s12osobitneZaznamy, value)
        End Set
    End Property

#End Region

#Region "Strana13 Vyhlásenie konsolidačného celku"

    ''' <summary>
    ''' The Strana13 region holds two parallel column sets: the s1 rows here and the s2 rows further
    ''' down, paired by row number. Every row in each column is a separate Decimal with its own
    ''' field.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r1s1", "Strana13 riadok1 stĺpec1")>
    Public Property S13r1s1 As Decimal
        Get
            Return _s13r1s1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r1s1), _s13r1s1, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r2s1", "Strana13 riadok2 stĺpec1")>
    Public Property S13r2s1 As Decimal
        Get
            Return _s13r2s1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r2s1), _s13r2s1, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r3s1", "Strana13 riadok3 stĺpec1")>
    Public Property S13r3s1 As Decimal
        Get
            Return _s13r3s1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r3s1), _s13r3s1, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r5s1", "Strana13 riadok5 stĺpec1")>
    Public Property S13r5s1 As Decimal
        Get
            Return _s13r5s1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r5s1), _s13r5s1, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r6s1", "Strana13 riadok6 stĺpec1")>
    Public Property S13r6s1 As Decimal
        Get
            Return _s13r6s1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r6s1), _s13r6s1, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r7s1", "Strana13 riadok7 stĺpec1")>
    Public Property S13r7s1 As Decimal
        Get
            Return _s13r7s1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r7s1), _s13r7s1, value)
        End Set
    End Property


    ''' <summary>
    ''' S13r8s1 is set on its own like every other s1 row. Writing it does not update S13r8s2 or any
    ''' row total.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r8s1", "Strana13 riadok8 stĺpec1")>
    Public Property S13r8s1 As Decimal
        Get
            Return _s13r8s1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r8s1), _s13r8s1, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r9s1", "Strana13 riadok9 stĺpec1")>
    Public Property S13r9s1 As Decimal
        Get
            Return _s13r9s1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r9s1), _s13r9s1, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r10s1", "Strana13 riadok10 stĺpec1")>
    Public Property S13r10s1 As Decimal
        Get
            Return _s13r10s1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r10s1), _s13r10s1, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r11s1", "Strana13 riadok11 stĺpec1")>
    Public Property S13r11s1 As Decimal
        Get
            Return _s13r11s1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r11s1), _s13r11s1, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r12s1", "Strana13 riadok12 stĺpec1")>
    Public Property S13r12s1 As Decimal
        Get
            Return _s13r12s1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r12s1), _s13r12s1, value)
        End Set
    End Property


    ''' <summary>
    ''' S13r13s1 and S13r14s1 are the last rows of column s1. The next property starts column s2
    ''' again at row r1.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r13s1", "Strana13 riadok13 stĺpec1")>
    Public Property S13r13s1 As Decimal
        Get
            Return _s13r13s1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r13s1), _s13r13s1, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r14s1", "Strana13 riadok14 stĺpec1")>
    Public Property S13r14s1 As Decimal
        Get
            Return _s13r14s1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r14s1), _s13r14s1, value)
        End Set
    End Property


    ''' <summary>
    ''' Column s2 restarts at r1 and pairs with column s1 by row number, for example S13r1s1 with
    ''' S13r1s2. The two values are still stored and set independently.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r1s2", "Strana13 riadok1 stĺpec2")>
    Public Property S13r1s2 As Decimal
        Get
            Return _s13r1s2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r1s2), _s13r1s2, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r2s2", "Strana13 riadok2 stĺpec2")>
    Public Property S13r2s2 As Decimal
        Get
            Return _s13r2s2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r2s2), _s13r2s2, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r3s2", "Strana13 riadok3 stĺpec2")>
    Public Property S13r3s2 As Decimal
        Get
            Return _s13r3s2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r3s2), _s13r3s2, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r5s2", "Strana13 riadok5 stĺpec2")>
    Public Property S13r5s2 As Decimal
        Get
            Return _s13r5s2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r5s2), _s13r5s2, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r6s2", "Strana13 riadok6 stĺpec2")>
    Public Property S13r6s2 As Decimal
        Get
            Return _s13r6s2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r6s2), _s13r6s2, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r7s2", "Strana13 riadok7 stĺpec2")>
    Public Property S13r7s2 As Decimal
        Get
            Return _s13r7s2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r7s2), _s13r7s2, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r8s2", "Strana13 riadok8 stĺpec2")>
    Public Property S13r8s2 As Decimal
        Get
            Return _s13r8s2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r8s2), _s13r8s2, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r9s2", "Strana13 riadok9 stĺpec2")>
    Public Property S13r9s2 As Decimal
        Get
            Return _s13r9s2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r9s2), _s13r9s2, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r10s2", "Strana13 riadok10 stĺpec2")>
    Public Property S13r10s2 As Decimal
        Get
            Return _s13r10s2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r10s2), _s13r10s2, value)
        End Set
    End Property


    ''' <summary>
    ''' As in column s1, a value written here is not checked against its s1 counterpart. A row may
    ''' therefore hold any combination of the two amounts.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r11s2", "Strana13 riadok11 stĺpec2")>
    Public Property S13r11s2 As Decimal
        Get
            Return _s13r11s2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r11s2), _s13r11s2, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r12s2", "Strana13 riadok12 stĺpec2")>
    Public Property S13r12s2 As Decimal
        Get
            Return _s13r12s2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r12s2), _s13r12s2, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r13s2", "Strana13 riadok13 stĺpec2")>
    Public Property S13r13s2 As Decimal
        Get
            Return _s13r13s2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r13s2), _s13r13s2, value)
        End Set
    End Property


    ''' <summary>
    ''' S13r14s2 ends the numeric rows of Strana13. The String properties that follow share only the
    ''' S13 key prefix with them.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13r14s2", "Strana13 riadok14 stĺpec2")>
    Public Property S13r14s2 As Decimal
        Get
            Return _s13r14s2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(S13r14s2), _s13r14s2, value)
        End Set
    End Property


    ''' <summary>
    ''' S13Priezvisko and S13Meno are stored separately. Nothing here joins them into one text, so
    ''' display code has to combine them in whatever order it needs.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13Priezvisko", "Strana13 Osoba oprávnená Priezvisko")>
    Public Property S13Priezvisko As String
        Get
            Return _s13Priezvisko
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S13Priezvisko), _s13Priezvisko, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13Meno", "Strana13 Osoba oprávnená Meno")>
    Public Property S13Meno As String
        Get
            Return _s13Meno
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S13Meno), _s13Meno, value)
        End Set
    End Property


    ''' <summary>
    ''' S13Titul and S13TitulZa are two separate fields, and their display texts end in "pred" and
    ''' "za". No combined value is provided, so formatting code has to place each one itself.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13Titul", "Strana13 Osoba oprávnená Titul pred")>
    Public Property S13Titul As String
        Get
            Return _s13Titul
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S13Titul), _s13Titul, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13TitulZa", "Strana13 Osoba oprávnená Titul za")>
    Public Property S13TitulZa As String
        Get
            Return _s13TitulZa
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S13TitulZa), _s13TitulZa, value)
        End Set
    End Property


    ''' <summary>
    ''' S13Postavenie is plain text. The setter checks it against no list of allowed values.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13Postavenie", "Strana13 Osoba oprávnená Postavenie")>
    Public Property S13Postavenie As String
        Get
            Return _s13Postavenie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S13Postavenie), _s13Postavenie, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13Ulica", "Strana13 Osoba oprávnená Ulica")>
    Public Property S13Ulica As String
        Get
            Return _s13Ulica
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(S13Ulica), _s13Ulica, value)
        End Set
    End Property


    ''' <summary>
    ''' S13Cislo closes this partial class. Its key and display text follow the same S13 pattern as
    ''' the other person fields above.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S13Cislo", "Strana13 Osoba oprávnená Súpisné číslo")>
    Public Property S13Cislo As String
        Get
            Return _s13Cislo
        End Get
        Set(ByVal value As String)
            ' As throughout the file, the name argument comes from NameOf. Renaming S13Cislo
            ' therefore updates both the property and the name sent with its change notification.
            SetPropertyValue(Of String)(NameOf(S13Cislo), _s13Cislo, value)
        End Set
    End Property

#End Region

End Class
