' Holds a long run of yearly form values as bindable properties, grouped under the page markers
' Strana 8 to Strana 12. Most are Decimal amounts, with a few String and Boolean entries. Each
' getter returns its own private field unchanged. Each setter writes only through the inherited
' SetPropertyValue, passing the property name as text with the field, so one base method stores
' every change and reports it. No property reads or recalculates another, so they can be set in
' any order. Each DXDisplayName attribute links a property to a caption key in the EcoSunDataRes
' resource, and its last argument is the fallback caption.
Partial Public Class tDanovePriznanieVykazJU
    Inherits XpoEcoSunRocna

    ' Strana 8
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s08r074", "Strana08 074.")>
    Public Property s08r074 As Decimal
        Get
            ' Returns the field with no lookup or calculation. An instance whose row was never
            ' assigned reads 0D, because Decimal is a value type, so this property alone cannot
            ' tell an empty row from a zero amount.
            Return _s08r074
        End Get
        Set(value As Decimal)
            ' The text "s08r074" is the name under which the change is reported. It must match the
            ' property name exactly. A typo here still compiles, but the notification then names a
            ' property that no binding or mapping listens for.
            SetPropertyValue(Of Decimal)("s08r074", _s08r074, value)
        End Set
    End Property

    ''' <summary>
    ''' The attribute arguments are the owning type, the resource base name EcoSunDataRes and the
    ''' key s08r075 looked up there. The caption "Strana08 075." is used when that key has no
    ''' resource entry.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s08r075", "Strana08 075.")>
    Public Property s08r075 As Decimal
        Get
            ' The getter has no side effects, so bound editors can read it as often as they like.
            ' Repeated reads return the same value until a setter call replaces it.
            Return _s08r075
        End Get
        Set(value As Decimal)
            ' Decimal stores base-10 digits exactly. For example, 1250.10 set here reads back as
            ' 1250.10, not the nearest binary fraction that a Double would hold.
            SetPropertyValue(Of Decimal)("s08r075", _s08r075, value)
        End Set
    End Property

    ''' <summary>
    ''' Every attribute names the same resource, so a caption change for this row is a resource edit
    ''' under key s08r077, not a code change.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s08r077", "Strana08 077.")>
    Public Property s08r077 As Decimal
        Get
            Return _s08r077
        End Get
        Set(value As Decimal)
            ' There is no range check. Negative amounts, zero and very large values are all stored
            ' as given, so any limits must come from whatever assigns this property.
            SetPropertyValue(Of Decimal)("s08r077", _s08r077, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s08r078", "Strana08 078.")>
    Public Property s08r078 As Decimal
        Get
            ' The value comes back in the scale it was stored with. 5.00 reads as 5.00 and 5 reads
            ' as 5, although the two compare equal with =.
            Return _s08r078
        End Get
        Set(value As Decimal)
            ' No rounding is applied on the way in. An assignment of 10.005 keeps all three
            ' decimal places and does not become 10.01 or 10.00.
            SetPropertyValue(Of Decimal)("s08r078", _s08r078, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s08r079", "Strana08 079.")>
    Public Property s08r079 As Decimal
        Get
            ' Same pattern as the other amount rows: the field is the only storage, and this
            ' getter is the only way this class reads it.
            Return _s08r079
        End Get
        Set(value As Decimal)
            ' The setter contains no assignment of its own. The new value reaches the getter only
            ' because SetPropertyValue receives the field and writes it, so the field argument
            ' must stay the matching field for this row.
            SetPropertyValue(Of Decimal)("s08r079", _s08r079, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s08r080", "Strana08 080.")>
    Public Property s08r080 As Decimal
        Get
            ' s08r080 is not built from the rows above it anywhere in this class. It returns only
            ' what was last assigned to it.
            Return _s08r080
        End Get
        Set(value As Decimal)
            ' Last row under the Strana 8 marker. The next group starts a new page prefix, s09, in
            ' both the property names and the resource keys.
            SetPropertyValue(Of Decimal)("s08r080", _s08r080, value)
        End Set
    End Property

    ' Strana 9
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r081", "Strana09 081.")>
    Public Property s09r081 As Decimal
        Get
            ' First row under Strana 9. Like every Decimal row, it starts at 0D and holds whatever
            ' value was last set.
            Return _s09r081
        End Get
        Set(value As Decimal)
            ' The name, the field and the resource key all use the s09r081 spelling. Renaming one
            ' without the others splits the caption, the stored value and the change notification
            ' apart.
            SetPropertyValue(Of Decimal)("s09r081", _s09r081, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r082", "Strana09 082.")>
    Public Property s09r082 As Decimal
        Get
            Return _s09r082
        End Get
        Set(value As Decimal)
            ' Assigning the same value again still goes through SetPropertyValue. Any decision to
            ' skip or send a notification is made there, not in this setter.
            SetPropertyValue(Of Decimal)("s09r082", _s09r082, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r083", "Strana09 083.")>
    Public Property s09r083 As Decimal
        Get
            Return _s09r083
        End Get
        Set(value As Decimal)
            ' Decimal covers about plus or minus 7.9E+28. Converting a larger Double, such as
            ' 1E+30, with CDec throws OverflowException before this setter is ever called.
            SetPropertyValue(Of Decimal)("s09r083", _s09r083, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r084", "Strana09 084.")>
    Public Property s09r084 As Decimal
        Get
            Return _s09r084
        End Get
        Set(value As Decimal)
            ' The property type is fixed at Decimal. Text from an editor must be parsed to Decimal
            ' by the caller or the binding before it can reach this setter.
            SetPropertyValue(Of Decimal)("s09r084", _s09r084, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r085", "Strana09 085.")>
    Public Property s09r085 As Decimal
        Get
            Return _s09r085
        End Get
        Set(value As Decimal)
            ' Works the same way as the neighbouring rows. Any cross-row rule, such as one row
            ' being the difference of others, is not enforced in this class.
            SetPropertyValue(Of Decimal)("s09r085", _s09r085, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r086", "Strana09 086.")>
    Public Property s09r086 As Decimal
        Get
            Return _s09r086
        End Get
        Set(value As Decimal)
            ' The setter does no trimming, clamping or validation. For example, -0.01 is kept as
            ' -0.01.
            SetPropertyValue(Of Decimal)("s09r086", _s09r086, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r087", "Strana09 087.")>
    Public Property s09r087 As Decimal
        Get
            Return _s09r087
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s09r087", _s09r087, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r088", "Strana09 088.")>
    Public Property s09r088 As Decimal
        Get
            Return _s09r088
        End Get
        Set(value As Decimal)
            ' The Decimal scale is kept when the value is stored. 100.50 set here keeps two
            ' decimal places when it is later formatted with ToString.
            SetPropertyValue(Of Decimal)("s09r088", _s09r088, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r089", "Strana09 089.")>
    Public Property s09r089 As Decimal
        Get
            Return _s09r089
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s09r089", _s09r089, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r090", "Strana09 090.")>
    Public Property s09r090 As Decimal
        Get
            Return _s09r090
        End Get
        Set(value As Decimal)
            ' The string "s09r090" is matched by name, not by position. Reordering these property
            ' blocks changes neither notifications nor captions.
            SetPropertyValue(Of Decimal)("s09r090", _s09r090, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r091", "Strana09 091.")>
    Public Property s09r091 As Decimal
        Get
            Return _s09r091
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s09r091", _s09r091, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r092", "Strana09 092.")>
    Public Property s09r092 As Decimal
        Get
            Return _s09r092
        End Get
        Set(value As Decimal)
            ' Row keys on this page run one after another, and the resource key in the attribute
            ' above uses the same numbering.
            SetPropertyValue(Of Decimal)("s09r092", _s09r092, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r093", "Strana09 093.")>
    Public Property s09r093 As Decimal
        Get
            Return _s09r093
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s09r093", _s09r093, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r094", "Strana09 094.")>
    Public Property s09r094 As Decimal
        Get
            Return _s09r094
        End Get
        Set(value As Decimal)
            ' An independent field. Changing s09r094 leaves s09r093 and s09r095 untouched.
            SetPropertyValue(Of Decimal)("s09r094", _s09r094, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r095", "Strana09 095.")>
    Public Property s09r095 As Decimal
        Get
            Return _s09r095
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s09r095", _s09r095, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r096", "Strana09 096.")>
    Public Property s09r096 As Decimal
        Get
            Return _s09r096
        End Get
        Set(value As Decimal)
            ' Values stay exact when added up elsewhere. For example, 0.1D + 0.2D equals 0.3D,
            ' unlike with Double.
            SetPropertyValue(Of Decimal)("s09r096", _s09r096, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r097", "Strana09 097.")>
    Public Property s09r097 As Decimal
        Get
            Return _s09r097
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s09r097", _s09r097, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r098", "Strana09 098.")>
    Public Property s09r098 As Decimal
        Get
            Return _s09r098
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s09r098", _s09r098, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r099", "Strana09 099.")>
    Public Property s09r099 As Decimal
        Get
            Return _s09r099
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s09r099", _s09r099, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r100", "Strana09 100.")>
    Public Property s09r100 As Decimal
        Get
            Return _s09r100
        End Get
        Set(value As Decimal)
            ' The label "Strana09 100." is only the fallback caption. A resource entry for s09r100
            ' overrides it without any change here.
            SetPropertyValue(Of Decimal)("s09r100", _s09r100, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r101", "Strana09 101.")>
    Public Property s09r101 As Decimal
        Get
            Return _s09r101
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s09r101", _s09r101, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r102", "Strana09 102.")>
    Public Property s09r102 As Decimal
        Get
            Return _s09r102
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s09r102", _s09r102, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r103", "Strana09 103.")>
    Public Property s09r103 As Decimal
        Get
            Return _s09r103
        End Get
        Set(value As Decimal)
            ' As with every Decimal row, unset means 0D. A sum over rows treats an unfilled row
            ' the same as an explicit zero.
            SetPropertyValue(Of Decimal)("s09r103", _s09r103, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r104", "Strana09 104.")>
    Public Property s09r104 As Decimal
        Get
            Return _s09r104
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s09r104", _s09r104, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r105", "Strana09 105.")>
    Public Property s09r105 As Decimal
        Get
            Return _s09r105
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s09r105", _s09r105, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s09r106", "Strana09 106.")>
    Public Property s09r106 As Decimal
        Get
            Return _s09r106
        End Get
        Set(value As Decimal)
            ' Last row under Strana 9. The s10 group that follows uses the same accessor pattern
            ' with the new prefix.
            SetPropertyValue(Of Decimal)("s09r106", _s09r106, value)
        End Set
    End Property

    ' Strana 10
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r107", "Strana10 107.")>
    Public Property s10r107 As Decimal
        Get
            ' First row under Strana 10. It returns its field as stored, starting from 0D.
            Return _s10r107
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s10r107", _s10r107, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r108", "Strana10 108.")>
    Public Property s10r108 As Decimal
        Get
            Return _s10r108
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s10r108", _s10r108, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r109", "Strana10 109.")>
    Public Property s10r109 As Decimal
        Get
            Return _s10r109
        End Get
        Set(value As Decimal)
            ' The property name literal is what SetPropertyValue reports. Keep it identical to the
            ' declared name s10r109.
            SetPropertyValue(Of Decimal)("s10r109", _s10r109, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r110", "Strana10 110.")>
    Public Property s10r110 As Decimal
        Get
            Return _s10r110
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s10r110", _s10r110, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r111", "Strana10 111.")>
    Public Property s10r111 As Decimal
        Get
            Return _s10r111
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s10r111", _s10r111, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r112", "Strana10 112.")>
    Public Property s10r112 As Decimal
        Get
            Return _s10r112
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s10r112", _s10r112, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r113", "Strana10 113.")>
    Public Property s10r113 As Decimal
        Get
            Return _s10r113
        End Get
        Set(value As Decimal)
            ' No row on this page is derived from another. Each one keeps exactly the Decimal last
            ' assigned to it.
            SetPropertyValue(Of Decimal)("s10r113", _s10r113, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r114", "Strana10 114.")>
    Public Property s10r114 As Decimal
        Get
            Return _s10r114
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s10r114", _s10r114, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r115", "Strana10 115.")>
    Public Property s10r115 As Decimal
        Get
            Return _s10r115
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s10r115", _s10r115, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r116", "Strana10 116.")>
    Public Property s10r116 As Decimal
        Get
            Return _s10r116
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s10r116", _s10r116, value)
        End Set
    End Property

    ''' <summary>
    ''' s10r116a is its own row with its own field, resource key and name literal, declared between
    ''' 116 and 117. All four places must carry the same "a" suffix.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r116a", "Strana10 116a.")>
    Public Property s10r116a As Decimal
        Get
            Return _s10r116a
        End Get
        Set(value As Decimal)
            ' Setting s10r116a does not touch s10r116 or s10r117, even though the names differ
            ' only by a suffix or a number.
            SetPropertyValue(Of Decimal)("s10r116a", _s10r116a, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r117", "Strana10 117.")>
    Public Property s10r117 As Decimal
        Get
            Return _s10r117
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s10r117", _s10r117, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r118", "Strana10 118.")>
    Public Property s10r118 As Decimal
        Get
            Return _s10r118
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s10r118", _s10r118, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r119", "Strana10 119.")>
    Public Property s10r119 As Decimal
        Get
            Return _s10r119
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s10r119", _s10r119, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r120", "Strana10 120.")>
    Public Property s10r120 As Decimal
        Get
            Return _s10r120
        End Get
        Set(value As Decimal)
            ' Fractional values are accepted as they are. For example, 0.333 stays 0.333, because
            ' nothing here rounds to a fixed number of decimals.
            SetPropertyValue(Of Decimal)("s10r120", _s10r120, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r121", "Strana10 121.")>
    Public Property s10r121 As Decimal
        Get
            Return _s10r121
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s10r121", _s10r121, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r122", "Strana10 122.")>
    Public Property s10r122 As Decimal
        Get
            Return _s10r122
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s10r122", _s10r122, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r123", "Strana10 123.")>
    Public Property s10r123 As Decimal
        Get
            Return _s10r123
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s10r123", _s10r123, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r124", "Strana10 124.")>
    Public Property s10r124 As Decimal
        Get
            Return _s10r124
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s10r124", _s10r124, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r125", "Strana10 125.")>
    Public Property s10r125 As Decimal
        Get
            Return _s10r125
        End Get
        Set(value As Decimal)
            ' The fallback caption follows the pattern "Strana10 125." and is shown only when the
            ' resource lookup for s10r125 finds nothing.
            SetPropertyValue(Of Decimal)("s10r125", _s10r125, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r126", "Strana10 126.")>
    Public Property s10r126 As Decimal
        Get
            Return _s10r126
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s10r126", _s10r126, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r127", "Strana10 127.")>
    Public Property s10r127 As Decimal
        Get
            Return _s10r127
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s10r127", _s10r127, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r128", "Strana10 128.")>
    Public Property s10r128 As Decimal
        Get
            Return _s10r128
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s10r128", _s10r128, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r129", "Strana10 129.")>
    Public Property s10r129 As Decimal
        Get
            Return _s10r129
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s10r129", _s10r129, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r130", "Strana10 130.")>
    Public Property s10r130 As Decimal
        Get
            Return _s10r130
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s10r130", _s10r130, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s10r131", "Strana10 131.")>
    Public Property s10r131 As Decimal
        Get
            Return _s10r131
        End Get
        Set(value As Decimal)
            ' Last row under Strana 10. The following group uses the s11 prefix in its names and
            ' keys.
            SetPropertyValue(Of Decimal)("s10r131", _s10r131, value)
        End Set
    End Property

    ' Strana 11
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s11r132", "Strana11 132.")>
    Public Property s11r132 As Decimal
        Get
            ' First row under Strana 11. It reads straight from its field, which is 0D until
            ' assigned.
            Return _s11r132
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s11r132", _s11r132, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s11r133", "Strana11 133.")>
    Public Property s11r133 As Decimal
        Get
            Return _s11r133
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s11r133", _s11r133, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s11r134", "Strana11 134.")>
    Public Property s11r134 As Decimal
        Get
            Return _s11r134
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s11r134", _s11r134, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s11r135", "Strana11 135.")>
    Public Property s11r135 As Decimal
        Get
            Return _s11r135
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s11r135", _s11r135, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s11r136", "Strana11 136.")>
    Public Property s11r136 As Decimal
        Get
            Return _s11r136
        End Get
        Set(value As Decimal)
            ' Negative values pass through unchanged. For example, -250 set here reads back as
            ' -250.
            SetPropertyValue(Of Decimal)("s11r136", _s11r136, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s11r137", "Strana11 137.")>
    Public Property s11r137 As Decimal
        Get
            Return _s11r137
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s11r137", _s11r137, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s11r138", "Strana11 138.")>
    Public Property s11r138 As Decimal
        Get
            Return _s11r138
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s11r138", _s11r138, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s11r139", "Strana11 139.")>
    Public Property s11r139 As Decimal
        Get
            Return _s11r139
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s11r139", _s11r139, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s11r140", "Strana11 140.")>
    Public Property s11r140 As Decimal
        Get
            Return _s11r140
        End Get
        Set(value As Decimal)
            ' The call passes the property name, the field and the new value in that order. Keep
            ' this order when copying the pattern for a new row.
            SetPropertyValue(Of Decimal)("s11r140", _s11r140, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s11r141", "Strana11 141.")>
    Public Property s11r141 As Decimal
        Get
            Return _s11r141
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s11r141", _s11r141, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s11r142", "Strana11 142.")>
    Public Property s11r142 As Decimal
        Get
            Return _s11r142
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s11r142", _s11r142, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s11r143", "Strana11 143.")>
    Public Property s11r143 As Decimal
        Get
            Return _s11r143
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s11r143", _s11r143, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s11r144", "Strana11 144.")>
    Public Property s11r144 As Decimal
        Get
            Return _s11r144
        End Get
        Set(value As Decimal)
            ' Last Decimal row of Strana 11. The Strana 12 group that follows mixes String,
            ' Boolean and Decimal properties.
            SetPropertyValue(Of Decimal)("s11r144", _s11r144, value)
        End Set
    End Property

    ' Strana 12
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12r145", "Strana12 145. udaje o nerezidentovi")>
    Public Property s12r145 As String
        Get
            ' A String property is Nothing until assigned, not an empty string. Callers that
            ' format it must handle Nothing.
            Return _s12r145
        End Get
        Set(value As String)
            ' Text is stored as given, with no trimming or length check. An empty string "" and
            ' Nothing remain two different stored values.
            SetPropertyValue(Of String)("s12r145", _s12r145, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12r146", "Strana12 146.")>
    Public Property s12r146 As Decimal
        Get
            ' A Decimal row again, starting from 0D. Its type differs from s12r145 just above it,
            ' so code that walks these properties cannot assume a single type.
            Return _s12r146
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s12r146", _s12r146, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12r146a", "Strana12 146a.")>
    Public Property s12r146a As Decimal
        Get
            Return _s12r146a
        End Get
        Set(value As Decimal)
            ' s12r146a has its own field and key, separate from s12r146. The two are never
            ' synchronised.
            SetPropertyValue(Of Decimal)("s12r146a", _s12r146a, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12r147", "Strana12 147.")>
    Public Property s12r147 As Decimal
        Get
            Return _s12r147
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s12r147", _s12r147, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12r148", "Strana12 148.")>
    Public Property s12r148 As Decimal
        Get
            Return _s12r148
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s12r148", _s12r148, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12r149", "Strana12 149. uplatnujem lehotu")>
    Public Property s12r149 As Boolean
        Get
            ' A Boolean has only True and False and starts as False, so an unanswered choice
            ' cannot be told apart from an explicit False.
            Return _s12r149
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("s12r149", _s12r149, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12r150", "Strana12 150. počet prevádzkarni")>
    Public Property s12r150 As Decimal
        Get
            ' This row is typed Decimal, so the setter accepts fractions such as 2.5. Nothing here
            ' limits it to whole numbers.
            Return _s12r150
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s12r150", _s12r150, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12neuplatnujem", "Strana12 neuplatnujem §50")>
    Public Property s12neuplatnujem As Boolean
        Get
            ' This flag is stored apart from s12neuplatnujemPar50aa. Setting one leaves the other
            ' unchanged, so both can be True at the same time.
            Return _s12neuplatnujem
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("s12neuplatnujem", _s12neuplatnujem, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12splnam3perc", "Strana12 splnam3perc")>
    Public Property s12splnam3perc As Boolean
        Get
            Return _s12splnam3perc
        End Get
        Set(value As Boolean)
            ' Toggling this flag does not change s12r151. Any amount that depends on it must be
            ' assigned explicitly.
            SetPropertyValue(Of Boolean)("s12splnam3perc", _s12splnam3perc, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12r151", "Strana12 151.2%/3% z dane")>
    Public Property s12r151 As Decimal
        Get
            ' The amount is stored as given and is not calculated from the other Strana 12 fields
            ' or flags in this class.
            Return _s12r151
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("s12r151", _s12r151, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12prijimatelICO", "Strana12 prijímateľ IČO")>
    Public Property s12prijimatelICO As String
        Get
            ' The value is kept as a String, so leading zeros survive. A value beginning with 00
            ' keeps them, which a numeric type would drop.
            Return _s12prijimatelICO
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("s12prijimatelICO", _s12prijimatelICO, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12prijimatelMeno", "Strana12 prijímateľ meno")>
    Public Property s12prijimatelMeno As String
        Get
            Return _s12prijimatelMeno
        End Get
        Set(value As String)
            ' Free text that is independent of s12prijimatelICO. Setting one never fills in or
            ' checks the other.
            SetPropertyValue(Of String)("s12prijimatelMeno", _s12prijimatelMeno, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12suhlas", "Strana12 súhlas so zaslaním údajov")>
    Public Property s12suhlas As Boolean
        Get
            Return _s12suhlas
        End Get
        Set(value As Boolean)
            ' Starts as False, so a new instance reads as not set until True is assigned
            ' explicitly.
            SetPropertyValue(Of Boolean)("s12suhlas", _s12suhlas, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12osobitneZaznamy", "Strana12 osobitné záznamy")>
    Public Property s12osobitneZaznamy As Boolean
        Get
            Return _s12osobitneZaznamy
        End Get
        Set(value As Boolean)
            ' A plain Boolean with no link to the other Strana 12 flags. Changes are reported
            ' under the name s12osobitneZaznamy.
            SetPropertyValue(Of Boolean)("s12osobitneZaznamy", _s12osobitneZaznamy, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12neuplatnujemPar50aa", "Strana12 osobitné záznamy")>
    Public Property s12neuplatnujemPar50aa As Boolean
        Get
            Return _s12neuplatnujemPar50aa
        End Get
        Set(value As Boolean)
            ' The name literal differs from s12neuplatnujem only by the Par50aa suffix. Confusing
            ' the two would report changes under the wrong property.
            SetPropertyValue(Of Boolean)("s12neuplatnujemPar50aa", _s12neuplatnujemPar50aa, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12onahradnaStarostlivost", "Strana12 osobitné záznamy")>
    Public Property s12onahradnaStarostlivost As Boolean
        Get
            Return _s12onahradnaStarostlivost
        End Get
        Set(value As Boolean)
            ' An independent flag. Its value does not affect any other property in this class.
            SetPropertyValue(Of Boolean)("s12onahradnaStarostlivost", _s12onahradnaStarostlivost, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12r153aMeno", "Strana12 osobitné záznamy")>
    Public Property s12r153aMeno As String
        Get
            Return _s12r153aMeno
        End Get
        Set(value As String)
            ' The first and last names are kept in two fields. With VB's & operator, a Nothing
            ' part joins as empty, so s12r153aMeno & " " & s12r153aPriezvisko with no surname set
            ' ends in a trailing space.
            SetPropertyValue(Of String)("s12r153aMeno", _s12r153aMeno, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s12r153aPriezvisko", "Strana12 osobitné záznamy")>
    Public Property s12r153aPriezvisko As String
        Get
            Return _s12r153aPriezvisko
        End Get
        Set(value As String)
            ' Stored with no trimming or case change. Nothing until assigned, like the other
            ' String properties.
            SetPropertyValue(Of String)("s12r153aPriezvisko", _s12r153aPriezvisko, value)
        End Set
    End Property
End Class
