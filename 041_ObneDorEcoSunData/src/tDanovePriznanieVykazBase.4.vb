' Exposes the cells of several page tables as properties: Decimal amounts for tables D through K,
' Date pairs that bound periods in tables J and K, and one String field in table J. Every property
' follows the same pattern. The getter returns its private backing field. The setter passes the
' new value, the field and the property's own name to SetPropertyValue instead of assigning the
' field itself. The DXDisplayNameAttribute on each property looks up the caption under a key in
' the EcoSunDataRes resources through the tDanovePriznanieVykaz type, and uses its last argument
' as the fallback caption. The class is Partial, so other declarations of
' tDanovePriznanieVykazBase can add members to the same type derived from XpoEcoSunRocna.
Partial Public Class tDanovePriznanieVykazBase
    Inherits XpoEcoSunRocna


    ''' <summary>
    ''' Column 1 of row 9 in table D. The property name encodes page 07, table D, row 9 and column 1
    ''' (s1), the same order the fallback caption spells out. The attribute's arguments are, in
    ''' order: the type used to locate the resources, the resource set name, the lookup key and the
    ''' caption shown when the key has no entry. Renaming the property does not change the key or
    ''' the caption, so all three need editing together.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabDr9s1", "Strana07 tabuľkaD r9 stĺpec 1")>
    Public Property S07tabDr9s1 As Decimal
        Get
            ' Reads the backing field directly with no calculation or rounding, so a row that was
            ' never set returns the Decimal default of 0 rather than an empty value.
            Return _s07tabDr9s1
        End Get
        Set(value As Decimal)
            ' The write goes through SetPropertyValue with the literal name "S07tabDr9s1" and the
            ' backing field, not by a direct assignment. A direct assignment to _s07tabDr9s1 would
            ' bypass whatever SetPropertyValue does with the change. No range check happens here,
            ' so negative amounts and any number of decimal places are stored as given.
            SetPropertyValue("S07tabDr9s1", _s07tabDr9s1, value)
        End Set
    End Property

    ''' <summary>
    ''' Column 2 of the same row 9. Table D is represented here only by row 9, split into three
    ''' column properties that differ only in the s1 to s3 suffix.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabDr9s2", "Strana07 tabuľkaD r9 stĺpec 2")>
    Public Property S07tabDr9s2 As Decimal
        Get
            Return _s07tabDr9s2
        End Get
        Set(value As Decimal)
            ' The name string, the field and the attribute key must all say S07tabDr9s2. When a
            ' block like this is copied, a leftover s1 in any one of them silently ties this
            ' property to the neighbouring column's name or storage.
            SetPropertyValue("S07tabDr9s2", _s07tabDr9s2, value)
        End Set
    End Property

    ''' <summary>
    ''' Column 3 completes row 9. Nothing in this class derives one column from the others, so any
    ''' total or relation between s1, s2 and s3 has to be computed by the caller.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabDr9s3", "Strana07 tabuľkaD r9 stĺpec 3")>
    Public Property S07tabDr9s3 As Decimal
        Get
            Return _s07tabDr9s3
        End Get
        Set(value As Decimal)
            SetPropertyValue("S07tabDr9s3", _s07tabDr9s3, value)
        End Set
    End Property

    ''' <summary>
    ''' Table E begins here with rows r1 to r10, one amount per row and no column suffix. Row
    ''' numbers are written without padding (r1, r10). Table H below uses r01 to r11, so code that
    ''' builds property names from row numbers must use each table's own spelling.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabEr1", "Strana07 tabuľkaE r1")>
    Public Property S07tabEr1 As Decimal
        Get
            Return _s07tabEr1
        End Get
        Set(value As Decimal)
            SetPropertyValue("S07tabEr1", _s07tabEr1, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabEr2", "Strana07 tabuľkaE r2")>
    Public Property S07tabEr2 As Decimal
        Get
            Return _s07tabEr2
        End Get
        Set(value As Decimal)
            SetPropertyValue("S07tabEr2", _s07tabEr2, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabEr3", "Strana07 tabuľkaE r3")>
    Public Property S07tabEr3 As Decimal
        Get
            Return _s07tabEr3
        End Get
        Set(value As Decimal)
            SetPropertyValue("S07tabEr3", _s07tabEr3, value)
        End Set
    End Property

    ''' <summary>
    ''' Rows r4 to r9 repeat the same shape as r1. Only the row digit changes in the name string,
    ''' the field and the resource key.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabEr4", "Strana07 tabuľkaE r4")>
    Public Property S07tabEr4 As Decimal
        Get
            Return _s07tabEr4
        End Get
        Set(value As Decimal)
            SetPropertyValue("S07tabEr4", _s07tabEr4, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabEr5", "Strana07 tabuľkaE r5")>
    Public Property S07tabEr5 As Decimal
        Get
            Return _s07tabEr5
        End Get
        Set(value As Decimal)
            SetPropertyValue("S07tabEr5", _s07tabEr5, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabEr6", "Strana07 tabuľkaE r6")>
    Public Property S07tabEr6 As Decimal
        Get
            Return _s07tabEr6
        End Get
        Set(value As Decimal)
            SetPropertyValue("S07tabEr6", _s07tabEr6, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabEr7", "Strana07 tabuľkaE r7")>
    Public Property S07tabEr7 As Decimal
        Get
            Return _s07tabEr7
        End Get
        Set(value As Decimal)
            SetPropertyValue("S07tabEr7", _s07tabEr7, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabEr8", "Strana07 tabuľkaE r8")>
    Public Property S07tabEr8 As Decimal
        Get
            Return _s07tabEr8
        End Get
        Set(value As Decimal)
            SetPropertyValue("S07tabEr8", _s07tabEr8, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabEr9", "Strana07 tabuľkaE r9")>
    Public Property S07tabEr9 As Decimal
        Get
            Return _s07tabEr9
        End Get
        Set(value As Decimal)
            SetPropertyValue("S07tabEr9", _s07tabEr9, value)
        End Set
    End Property

    ''' <summary>
    ''' Last row of table E. A new row needs its own backing field, property and matching
    ''' EcoSunDataRes entry; until that entry exists, the fallback caption is what gets displayed.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabEr10", "Strana07 tabuľkaE r10")>
    Public Property S07tabEr10 As Decimal
        Get
            Return _s07tabEr10
        End Get
        Set(value As Decimal)
            SetPropertyValue("S07tabEr10", _s07tabEr10, value)
        End Set
    End Property


    ''' <summary>
    ''' Table F has three single-amount rows, r1 to r3, under the S08 prefix. Code binds to the
    ''' property name, and only the display layer reads the caption text.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabFr1", "Strana07 tabuľkaF r1")>
    Public Property S08tabFr1 As Decimal
        Get
            Return _s08tabFr1
        End Get
        Set(value As Decimal)
            ' Like every setter in the class, this one passes a literal name to SetPropertyValue.
            ' When editing a copied block, update the string and the field together, or a write
            ' lands in another property's storage or is reported under the wrong name.
            SetPropertyValue("S08tabFr1", _s08tabFr1, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabFr2", "Strana07 tabuľkaF r2")>
    Public Property S08tabFr2 As Decimal
        Get
            Return _s08tabFr2
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabFr2", _s08tabFr2, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabFr3", "Strana07 tabuľkaF r3")>
    Public Property S08tabFr3 As Decimal
        Get
            Return _s08tabFr3
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabFr3", _s08tabFr3, value)
        End Set
    End Property

    ''' <summary>
    ''' Table G is split into sub-tables G1, G2 and G3. The digit after G picks the sub-table and
    ''' the number after r picks the row, so S08tabG1r3 is sub-table 1, row 3. G1 and G2 have three
    ''' rows each.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabG1r1", "Strana07 tabuľkaG1 r1")>
    Public Property S08tabG1r1 As Decimal
        Get
            Return _s08tabG1r1
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabG1r1", _s08tabG1r1, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabG1r2", "Strana07 tabuľkaG1 r2")>
    Public Property S08tabG1r2 As Decimal
        Get
            Return _s08tabG1r2
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabG1r2", _s08tabG1r2, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabG1r3", "Strana07 tabuľkaG1 r3")>
    Public Property S08tabG1r3 As Decimal
        Get
            Return _s08tabG1r3
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabG1r3", _s08tabG1r3, value)
        End Set
    End Property

    ''' <summary>
    ''' Sub-table G2, rows r1 to r3, laid out exactly like G1.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabG2r1", "Strana07 tabuľkaG2 r1")>
    Public Property S08tabG2r1 As Decimal
        Get
            Return _s08tabG2r1
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabG2r1", _s08tabG2r1, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabG2r2", "Strana07 tabuľkaG2 r2")>
    Public Property S08tabG2r2 As Decimal
        Get
            Return _s08tabG2r2
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabG2r2", _s08tabG2r2, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabG2r3", "Strana07 tabuľkaG2 r3")>
    Public Property S08tabG2r3 As Decimal
        Get
            Return _s08tabG2r3
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabG2r3", _s08tabG2r3, value)
        End Set
    End Property

    ''' <summary>
    ''' Sub-table G3 starts here and differs from G1 and G2 by having four rows instead of three.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabG3r1", "Strana07 tabuľkaG3 r1")>
    Public Property S08tabG3r1 As Decimal
        Get
            Return _s08tabG3r1
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabG3r1", _s08tabG3r1, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabG3r2", "Strana07 tabuľkaG3 r2")>
    Public Property S08tabG3r2 As Decimal
        Get
            Return _s08tabG3r2
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabG3r2", _s08tabG3r2, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabG3r3", "Strana07 tabuľkaG3 r3")>
    Public Property S08tabG3r3 As Decimal
        Get
            Return _s08tabG3r3
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabG3r3", _s08tabG3r3, value)
        End Set
    End Property
    ''' <summary>
    ''' The fourth row exists only in G3. A loop over the sub-tables cannot assume the same row
    ''' count for all three; G1 and G2 stop at r3.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabG3r4", "Strana07 tabuľkaG3 r4")>
    Public Property S08tabG3r4 As Decimal
        Get
            Return _s08tabG3r4
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabG3r4", _s08tabG3r4, value)
        End Set
    End Property

    ''' <summary>
    ''' Table H uses two-digit row numbers r01 to r11. Rows r01 and r11 each hold a single amount.
    ''' Rows r02 to r10 each split into a prijmy and a vydavky property, so the table has 1 + 9 × 2
    ''' + 1 = 20 properties.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabHr01", "Strana07 tabuľkaH r01")>
    Public Property S08tabHr01 As Decimal
        Get
            Return _s08tabHr01
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabHr01", _s08tabHr01, value)
        End Set
    End Property
    ''' <summary>
    ''' First of the paired rows. The prijmy and vydavky halves of r02 are independent Decimal
    ''' values, and nothing here keeps them consistent with each other or with rows r01 and r11.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabHr02prijmy", "Strana07 tabuľkaH r02 príjmy")>
    Public Property S08tabHr02prijmy As Decimal
        Get
            Return _s08tabHr02prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabHr02prijmy", _s08tabHr02prijmy, value)
        End Set
    End Property
    ''' <summary>
    ''' The vydavky half of row r02. Its key and fallback caption use the same row number as the
    ''' prijmy half, which lets a grid or report place the two side by side by row.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabHr02vydavky", "Strana07 tabuľkaH r02 výdavky")>
    Public Property S08tabHr02vydavky As Decimal
        Get
            Return _s08tabHr02vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabHr02vydavky", _s08tabHr02vydavky, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabHr03prijmy", "Strana07 tabuľkaH r03 príjmy")>
    Public Property S08tabHr03prijmy As Decimal
        Get
            Return _s08tabHr03prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabHr03prijmy", _s08tabHr03prijmy, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabHr03vydavky", "Strana07 tabuľkaH r03 výdavky")>
    Public Property S08tabHr03vydavky As Decimal
        Get
            Return _s08tabHr03vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabHr03vydavky", _s08tabHr03vydavky, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabHr04prijmy", "Strana07 tabuľkaH r04 príjmy")>
    Public Property S08tabHr04prijmy As Decimal
        Get
            Return _s08tabHr04prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabHr04prijmy", _s08tabHr04prijmy, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabHr04vydavky", "Strana07 tabuľkaH r04 výdavky")>
    Public Property S08tabHr04vydavky As Decimal
        Get
            Return _s08tabHr04vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabHr04vydavky", _s08tabHr04vydavky, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabHr05prijmy", "Strana07 tabuľkaH r05 príjmy")>
    Public Property S08tabHr05prijmy As Decimal
        Get
            Return _s08tabHr05prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabHr05prijmy", _s08tabHr05prijmy, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabHr05vydavky", "Strana07 tabuľkaH r05 výdavky")>
    Public Property S08tabHr05vydavky As Decimal
        Get
            Return _s08tabHr05vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabHr05vydavky", _s08tabHr05vydavky, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabHr06prijmy", "Strana07 tabuľkaH r06 príjmy")>
    Public Property S08tabHr06prijmy As Decimal
        Get
            Return _s08tabHr06prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabHr06prijmy", _s08tabHr06prijmy, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabHr06vydavky", "Strana07 tabuľkaH r06 výdavky")>
    Public Property S08tabHr06vydavky As Decimal
        Get
            Return _s08tabHr06vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabHr06vydavky", _s08tabHr06vydavky, value)
        End Set
    End Property
    ''' <summary>
    ''' Rows r03 to r10 repeat the prijmy/vydavky pair. Only the two-digit row number changes in the
    ''' names, fields and resource keys.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabHr07prijmy", "Strana07 tabuľkaH r07 príjmy")>
    Public Property S08tabHr07prijmy As Decimal
        Get
            Return _s08tabHr07prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabHr07prijmy", _s08tabHr07prijmy, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabHr07vydavky", "Strana07 tabuľkaH r07 výdavky")>
    Public Property S08tabHr07vydavky As Decimal
        Get
            Return _s08tabHr07vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabHr07vydavky", _s08tabHr07vydavky, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabHr08prijmy", "Strana07 tabuľkaH r08 príjmy")>
    Public Property S08tabHr08prijmy As Decimal
        Get
            Return _s08tabHr08prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabHr08prijmy", _s08tabHr08prijmy, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabHr08vydavky", "Strana07 tabuľkaH r08 výdavky")>
    Public Property S08tabHr08vydavky As Decimal
        Get
            Return _s08tabHr08vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabHr08vydavky", _s08tabHr08vydavky, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabHr09prijmy", "Strana07 tabuľkaH r09 príjmy")>
    Public Property S08tabHr09prijmy As Decimal
        Get
            Return _s08tabHr09prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabHr09prijmy", _s08tabHr09prijmy, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabHr09vydavky", "Strana07 tabuľkaH r09 výdavky")>
    Public Property S08tabHr09vydavky As Decimal
        Get
            Return _s08tabHr09vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabHr09vydavky", _s08tabHr09vydavky, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabHr10prijmy", "Strana07 tabuľkaH r10 príjmy")>
    Public Property S08tabHr10prijmy As Decimal
        Get
            Return _s08tabHr10prijmy
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabHr10prijmy", _s08tabHr10prijmy, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabHr10vydavky", "Strana07 tabuľkaH r10 výdavky")>
    Public Property S08tabHr10vydavky As Decimal
        Get
            Return _s08tabHr10vydavky
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabHr10vydavky", _s08tabHr10vydavky, value)
        End Set
    End Property
    ''' <summary>
    ''' The closing single-amount row of table H. Like every Decimal here it reads 0 until a value
    ''' is set, and this class does not compute it from the paired rows above.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S08tabHr11", "Strana07 tabuľkaH r11")>
    Public Property S08tabHr11 As Decimal
        Get
            Return _s08tabHr11
        End Get
        Set(value As Decimal)
            SetPropertyValue("S08tabHr11", _s08tabHr11, value)
        End Set
    End Property


    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr01vynosy", "Strana09 tabuľkaI r01 vynosy")>
    Public Property S09tabIr01vynosy As Decimal
        Get
            Return _s09tabIr01vynosy
        End Get
        Set(value As Decimal)
            SetPropertyValue("S09tabIr01vynosy", _s09tabIr01vynosy, value)
        End Set
    End Property
    ''' <summary>
    ''' The second amount of row r01. Its key and caption keep the unaccented spelling naklady, and
    ''' the resource entry must use that exact spelling to be found.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr01naklady", "Strana09 tabuľkaI r01 naklady")>
    Public Property S09tabIr01naklady As Decimal
        Get
            Return _s09tabIr01naklady
        End Get
        Set(value As Decimal)
            SetPropertyValue("S09tabIr01naklady", _s09tabIr01naklady, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr02vynosy", "Strana09 tabuľkaI r02 vynosy")>
    Public Property S09tabIr02vynosy As Decimal
        Get
            Return _s09tabIr02vynosy
        End Get
        Set(value As Decimal)
            SetPropertyValue("S09tabIr02vynosy", _s09tabIr02vynosy, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr02naklady", "Strana09 tabuľkaI r02 naklady")>
    Public Property S09tabIr02naklady As Decimal
        Get
            Return _s09tabIr02naklady
        End Get
        Set(value As Decimal)
            SetPropertyValue("S09tabIr02naklady", _s09tabIr02naklady, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr03vynosy", "Strana09 tabuľkaI r03 vynosy")>
    Public Property S09tabIr03vynosy As Decimal
        Get
            Return _s09tabIr03vynosy
        End Get
        Set(value As Decimal)
            SetPropertyValue("S09tabIr03vynosy", _s09tabIr03vynosy, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr03naklady", "Strana09 tabuľkaI r03 naklady")>
    Public Property S09tabIr03naklady As Decimal
        Get
            Return _s09tabIr03naklady
        End Get
        Set(value As Decimal)
            SetPropertyValue("S09tabIr03naklady", _s09tabIr03naklady, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr04vynosy", "Strana09 tabuľkaI r04 vynosy")>
    Public Property S09tabIr04vynosy As Decimal
        Get
            Return _s09tabIr04vynosy
        End Get
        Set(value As Decimal)
            SetPropertyValue("S09tabIr04vynosy", _s09tabIr04vynosy, value)
        End Set
    End Property
    ''' <summary>
    ''' The first row whose second amount is obstaranie rather than naklady. Rows r05 to r07 follow
    ''' the same vynosy/obstaranie form.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr04obstaranie", "Strana09 tabuľkaI r04 obstaranie")>
    Public Property S09tabIr04obstaranie As Decimal
        Get
            Return _s09tabIr04obstaranie
        End Get
        Set(value As Decimal)
            SetPropertyValue("S09tabIr04obstaranie", _s09tabIr04obstaranie, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr05vynosy", "Strana09 tabuľkaI r05 vynosy")>
    Public Property S09tabIr05vynosy As Decimal
        Get
            Return _s09tabIr05vynosy
        End Get
        Set(value As Decimal)
            SetPropertyValue("S09tabIr05vynosy", _s09tabIr05vynosy, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr05obstaranie", "Strana09 tabuľkaI r05 obstaranie")>
    Public Property S09tabIr05obstaranie As Decimal
        Get
            Return _s09tabIr05obstaranie
        End Get
        Set(value As Decimal)
            SetPropertyValue("S09tabIr05obstaranie", _s09tabIr05obstaranie, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr06vynosy", "Strana09 tabuľkaI r06 vynosy")>
    Public Property S09tabIr06vynosy As Decimal
        Get
            Return _s09tabIr06vynosy
        End Get
        Set(value As Decimal)
            SetPropertyValue("S09tabIr06vynosy", _s09tabIr06vynosy, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr06obstaranie", "Strana09 tabuľkaI r06 obstaranie")>
    Public Property S09tabIr06obstaranie As Decimal
        Get
            Return _s09tabIr06obstaranie
        End Get
        Set(value As Decimal)
            SetPropertyValue("S09tabIr06obstaranie", _s09tabIr06obstaranie, value)
        End Set
    End Property
    ''' <summary>
    ''' The last row of table I, r07. Its vynosy and obstaranie halves, like every pair here, are
    ''' stored and changed independently.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr07vynosy", "Strana09 tabuľkaI r07 vynosy")>
    Public Property S09tabIr07vynosy As Decimal
        Get
            Return _s09tabIr07vynosy
        End Get
        Set(value As Decimal)
            SetPropertyValue("S09tabIr07vynosy", _s09tabIr07vynosy, value)
        End Set
    End Property
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr07obstaranie", "Strana09 tabuľkaI r07 obstaranie")>
    Public Property S09tabIr07obstaranie As Decimal
        Get
            Return _s09tabIr07obstaranie
        End Get
        Set(value As Decimal)
            SetPropertyValue("S09tabIr07obstaranie", _s09tabIr07obstaranie, value)
        End Set
    End Property

    ''' <summary>
    ''' Table J mixes types: Decimal rows r01 and r02, a pair of Date properties that bound a
    ''' period, and the String property S09tabJtin.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabJr01", "Strana09 tabuľkaJ r01")>
    Public Property S09tabJr01 As Decimal
        Get
            Return _s09tabJr01
        End Get
        Set(value As Decimal)
            SetPropertyValue("S09tabJr01", _s09tabJr01, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabJr02", "Strana09 tabuľkaJ r02")>
    Public Property S09tabJr02 As Decimal
        Get
            Return _s09tabJr02
        End Get
        Set(value As Decimal)
            SetPropertyValue("S09tabJr02", _s09tabJr02, value)
        End Set
    End Property
    ''' <summary>
    ''' Start of the table J period. Date is a value type, so this property never returns Nothing.
    ''' An unset value reads as Date.MinValue, so a check for whether a period was entered must
    ''' compare against that default.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabJdatumOd", "Strana09 tabuľkaJ r02")>
    Public Property S09tabJdatumOd As Date
        Get
            Return _s09tabJdatumOd
        End Get
        Set(value As Date)
            SetPropertyValue("S09tabJdatumOd", _s09tabJdatumOd, value)
        End Set
    End Property
    ''' <summary>
    ''' End of the table J period. The property name ends in a lower-case "do" while its partner is
    ''' S09tabJdatumOd, and anything that binds by name must match that case exactly. The setter
    ''' does not check that this date falls after the start date.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabJdatumdo", "Strana09 tabuľkaJ r02")>
    Public Property S09tabJdatumdo As Date
        Get
            Return _s09tabJdatumdo
        End Get
        Set(value As Date)
            SetPropertyValue("S09tabJdatumdo", _s09tabJdatumdo, value)
        End Set
    End Property

    ''' <summary>
    ''' The only String property in this file. Unlike the Decimal and Date properties, it can hold
    ''' Nothing, and the setter passes on whatever text it receives with no format or length check.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabJtin", "Strana09 tabuľkaJ tin")>
    Public Property S09tabJtin As String
        Get
            Return _s09tabJtin
        End Get
        Set(value As String)
            SetPropertyValue("S09tabJtin", _s09tabJtin, value)
        End Set
    End Property


    ''' <summary>
    ''' Table K holds four rows, r01 to r04. Each row is a date range made of an od and a do
    ''' property in column s01. As in table J, unset dates read as Date.MinValue, and no setter
    ''' enforces od before do.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr01s01od", "Strana09 tabuľkaK r01 dátum od")>
    Public Property S09tabKr01s01od As Date
        Get
            Return _s09tabKr01s01od
        End Get
        Set(value As Date)
            SetPropertyValue("S09tabKr01s01od", _s09tabKr01s01od, value)
        End Set
    End Property

    ''' <summary>
    ''' End date of row r01. It pairs with S09tabKr01s01od only through the shared r01s01 part of
    ''' the name; the code does not link them.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr01s01do", "Strana09 tabuľkaK r01 dátum do")>
    Public Property S09tabKr01s01do As Date
        Get
            Return _s09tabKr01s01do
        End Get
        Set(value As Date)
            SetPropertyValue("S09tabKr01s01do", _s09tabKr01s01do, value)
        End Set
    End Property

    ''' <summary>
    ''' Row r02 of table K repeats the od/do pair. Rows r03 and r04 below follow the same shape.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr02s01od", "Strana09 tabuľkaK r02 dátum od")>
    Public Property S09tabKr02s01od As Date
        Get
            Return _s09tabKr02s01od
        End Get
        Set(value As Date)
            SetPropertyValue("S09tabKr02s01od", _s09tabKr02s01od, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr02s01do", "Strana09 tabuľkaK r02 dátum do")>
    Public Property S09tabKr02s01do As Date
        Get
            Return _s09tabKr02s01do
        End Get
        Set(value As Date)
            SetPropertyValue("S09tabKr02s01do", _s09tabKr02s01do, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr03s01od", "Strana09 tabuľkaK r03 dátum od")>
    Public Property S09tabKr03s01od As Date
        Get
            Return _s09tabKr03s01od
        End Get
        Set(value As Date)
            SetPropertyValue("S09tabKr03s01od", _s09tabKr03s01od, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr03s01do", "Strana09 tabuľkaK r03 dátum do")>
    Public Property S09tabKr03s01do As Date
        Get
            Return _s09tabKr03s01do
        End Get
        Set(value As Date)
            SetPropertyValue("S09tabKr03s01do", _s09tabKr03s01do, value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr04s01od", "Strana09 tabuľkaK r04 dátum od")>
    Public Property S09tabKr04s01od As Date
        Get
            Return _s09tabKr04s01od
        End Get
        Set(value As Date)
            SetPropertyValue("S09tabKr04s01od", _s09tabKr04s01od, value)
        End Set
    End Property

    ''' <summary>
    ''' End date of row r04, the last property of the class here. Adding a row r05 would follow the
    ''' same od/do pattern, with new fields, property names and EcoSunDataRes keys kept in step.
    ''' </summary>
    <System.ComponentModel.DXDisplayNameAttribute(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabKr04s01do", "Strana09 tabuľkaK r04 dátum do")>
    Public Property S09tabKr04s01do As Date
        Get
            Return _s09tabKr04s01do
        End Get
        Set(value As Date)
            SetPropertyValue("S09tabKr04s01do", _s09tabKr04s01do, value)
        End Set
    End Property

End Class
