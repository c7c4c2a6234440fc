' Stores the decimal and date cells of one form record as XPO persistent properties, grouped by
' the S04, S05, S06 and S07 prefixes. The groups are S04 rows 1180 and 1190, S05 tables A (r01 to
' r17) and B (r01 to r06), S06 tables C1 and C2 (r01 to r06 each), and table D. Table D rows 1 to
' 6 carry the S06 prefix and rows 7 and 8 the S07 prefix. Every property has the same shape: the
' getter returns a backing field and the setter hands that field to XPO's SetPropertyValue, which
' does the change tracking. No property reads or writes another, so they can be assigned in any
' order.
Imports DevExpress.Xpo

Partial Public Class tDanovePriznanieVykazBase
    Inherits XpoEcoSunRocna


#Region "Vykaz 18"

    ''' <summary>
    ''' DXDisplayName supplies the caption shown for this property. It looks up the key S04r1180 in
    ''' the EcoSunDataRes resources, resolved through the tDanovePriznanieVykaz type, and falls back
    ''' to the last string when no localized entry exists. The key matches the property name, so a
    ''' renamed property needs its resource entry renamed too, or the caption silently drops back to
    ''' the fallback text.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1180", "Strana04 1180")>
    Public Property S04r1180 As Decimal
        Get
            ' The getter only returns the field, with no calculation or lazy load. A new,
            ' never-assigned object therefore reads Decimal's default of 0 here. That is the same
            ' value as an explicit zero, so callers cannot tell "not entered" from "entered as 0"
            ' through this property.
            Return _s04r1180
        End Get
        Set(value As Decimal)
            ' SetPropertyValue takes the field ByRef, compares the old and new values, and writes
            ' the field only when they differ. It then raises XPO's change notification, so the
            ' session marks the object modified and persists the new value on commit. Example: if
            ' the field holds 0 and 0 is assigned, nothing is raised and the object stays clean.
            ' If 1250.40 is assigned, the field becomes 1250.40 and a change from 0 to 1250.40 is
            ' reported. Writing the field directly would skip that notification, and the value
            ' would not be saved.
            MyBase.SetPropertyValue(Of Decimal)("S04r1180", _s04r1180, value)
        End Set
    End Property

    ''' <summary>
    ''' S04r1190 follows S04r1180 with the same pattern. These are the only two S04 cells in this
    ''' region, and their row numbers are four digits rather than the two-digit r01 style used by
    ''' the S05 and S06 tables.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1190", "Strana04 1190")>
    Public Property S04r1190 As Decimal
        Get
            Return _s04r1190
        End Get
        Set(value As Decimal)
            ' The first argument must equal the property name exactly. XPO uses it to identify the
            ' member that changed. A rename that forgets this string leaves change notification
            ' tied to a name that no longer matches any property.
            MyBase.SetPropertyValue(Of Decimal)("S04r1190", _s04r1190, value)
        End Set
    End Property

    ''' <summary>
    ''' Table A of the S05 group starts here and runs through S05tabAr17. Row numbers are
    ''' zero-padded to two digits in the property name, the string passed to SetPropertyValue and
    ''' the resource key alike. Any code that builds these names from a row index must format the
    ''' index as two digits, so row 1 becomes r01, not r1.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabAr01", "Strana05 tabuľkaA r01")>
    Public Property S05tabAr01 As Decimal
        Get
            Return _s05tabAr01
        End Get
        Set(value As Decimal)
            ' Decimal keeps base-ten amounts exactly, and the setter applies no rounding, scaling
            ' or sign check. A value such as 0.10 plus 0.20 is stored as exactly 0.30, and
            ' negative amounts are accepted unchanged. Any limit on precision or range has to come
            ' from the caller or the mapped column.
            MyBase.SetPropertyValue(Of Decimal)("S05tabAr01", _s05tabAr01, value)
        End Set
    End Property

    ''' <summary>
    ''' Each row of table A is an independent decimal. Nothing here sums or checks rows, so any
    ''' total or cross-row rule is kept outside these properties.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabAr02", "Strana05 tabuľkaA r02")>
    Public Property S05tabAr02 As Decimal
        Get
            Return _s05tabAr02
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S05tabAr02", _s05tabAr02, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabAr03", "Strana05 tabuľkaA r03")>
    Public Property S05tabAr03 As Decimal
        Get
            Return _s05tabAr03
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S05tabAr03", _s05tabAr03, value)
        End Set
    End Property

    ''' <summary>
    ''' The pattern repeats for rows r04 to r17 with only the row number changing. Adding a row
    ''' means adding a field, a property, a matching SetPropertyValue name and a resource key, all
    ''' with the same spelling.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabAr04", "Strana05 tabuľkaA r04")>
    Public Property S05tabAr04 As Decimal
        Get
            Return _s05tabAr04
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S05tabAr04", _s05tabAr04, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabAr05", "Strana05 tabuľkaA r05")>
    Public Property S05tabAr05 As Decimal
        Get
            Return _s05tabAr05
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S05tabAr05", _s05tabAr05, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabAr06", "Strana05 tabuľkaA r06")>
    Public Property S05tabAr06 As Decimal
        Get
            Return _s05tabAr06
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S05tabAr06", _s05tabAr06, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabAr07", "Strana05 tabuľkaA r07")>
    Public Property S05tabAr07 As Decimal
        Get
            Return _s05tabAr07
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S05tabAr07", _s05tabAr07, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabAr08", "Strana05 tabuľkaA r08")>
    Public Property S05tabAr08 As Decimal
        Get
            Return _s05tabAr08
        End Get
        Set(value As Decimal)
            ' Every setter in this region passes its own field ByRef. Copying a block to make a
            ' new row without changing both the name string and the field would make one property
            ' overwrite another property's storage.
            MyBase.SetPropertyValue(Of Decimal)("S05tabAr08", _s05tabAr08, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabAr09", "Strana05 tabuľkaA r09")>
    Public Property S05tabAr09 As Decimal
        Get
            Return _s05tabAr09
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S05tabAr09", _s05tabAr09, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabAr10", "Strana05 tabuľkaA r10")>
    Public Property S05tabAr10 As Decimal
        Get
            Return _s05tabAr10
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S05tabAr10", _s05tabAr10, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabAr11", "Strana05 tabuľkaA r11")>
    Public Property S05tabAr11 As Decimal
        Get
            Return _s05tabAr11
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S05tabAr11", _s05tabAr11, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabAr12", "Strana05 tabuľkaA r12")>
    Public Property S05tabAr12 As Decimal
        Get
            Return _s05tabAr12
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S05tabAr12", _s05tabAr12, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabAr13", "Strana05 tabuľkaA r13")>
    Public Property S05tabAr13 As Decimal
        Get
            Return _s05tabAr13
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S05tabAr13", _s05tabAr13, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabAr14", "Strana05 tabuľkaA r14")>
    Public Property S05tabAr14 As Decimal
        Get
            Return _s05tabAr14
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S05tabAr14", _s05tabAr14, value)
        End Set
    End Property

    ''' <summary>
    ''' S05tabAr17 is the last row of table A. The next property moves to table B, which uses the
    ''' same S05 prefix but the letter B in place of A.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabAr15", "Strana05 tabuľkaA r15")>
    Public Property S05tabAr15 As Decimal
        Get
            Return _s05tabAr15
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S05tabAr15", _s05tabAr15, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabAr16", "Strana05 tabuľkaA r16")>
    Public Property S05tabAr16 As Decimal
        Get
            Return _s05tabAr16
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S05tabAr16", _s05tabAr16, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabAr17", "Strana05 tabuľkaA r17")>
    Public Property S05tabAr17 As Decimal
        Get
            Return _s05tabAr17
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S05tabAr17", _s05tabAr17, value)
        End Set
    End Property

    ''' <summary>
    ''' Table B has six rows, r01 to r06, each a plain decimal with the same getter and setter shape
    ''' as table A. The tables differ only in the letter, so the name string in each setter is the
    ''' sole thing tying a B row to its own field.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabBr01", "Strana05 tabuľkaB r01")>
    Public Property S05tabBr01 As Decimal
        Get
            Return _s05tabBr01
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S05tabBr01", _s05tabBr01, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabBr02", "Strana05 tabuľkaB r02")>
    Public Property S05tabBr02 As Decimal
        Get
            Return _s05tabBr02
        End Get
        Set(value As Decimal)
            ' An assignment of an equal value leaves the object unmodified. For example, setting
            ' S05tabBr02 from 75.00 to 75 compares equal as a Decimal, so no change is raised even
            ' though the scale differs.
            MyBase.SetPropertyValue(Of Decimal)("S05tabBr02", _s05tabBr02, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabBr03", "Strana05 tabuľkaB r03")>
    Public Property S05tabBr03 As Decimal
        Get
            Return _s05tabBr03
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S05tabBr03", _s05tabBr03, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabBr04", "Strana05 tabuľkaB r04")>
    Public Property S05tabBr04 As Decimal
        Get
            Return _s05tabBr04
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S05tabBr04", _s05tabBr04, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabBr05", "Strana05 tabuľkaB r05")>
    Public Property S05tabBr05 As Decimal
        Get
            Return _s05tabBr05
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S05tabBr05", _s05tabBr05, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S05tabBr06", "Strana05 tabuľkaB r06")>
    Public Property S05tabBr06 As Decimal
        Get
            Return _s05tabBr06
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S05tabBr06", _s05tabBr06, value)
        End Set
    End Property

    ''' <summary>
    ''' The S06 group opens with table C1, rows r01 to r06. The caption key and the property name
    ''' both use the two-character table code C1, so a generated name must insert the digit after
    ''' the letter C.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabC1r01", "Strana06 tabuľkaC1 r01")>
    Public Property S06tabC1r01 As Decimal
        Get
            Return _s06tabC1r01
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabC1r01", _s06tabC1r01, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabC1r02", "Strana06 tabuľkaC1 r02")>
    Public Property S06tabC1r02 As Decimal
        Get
            Return _s06tabC1r02
        End Get
        Set(value As Decimal)
            ' Each S06 C1 setter is independent; changing one row raises a change notification for
            ' that row's name only. Nothing recomputes any other row.
            MyBase.SetPropertyValue(Of Decimal)("S06tabC1r02", _s06tabC1r02, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabC1r03", "Strana06 tabuľkaC1 r03")>
    Public Property S06tabC1r03 As Decimal
        Get
            Return _s06tabC1r03
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabC1r03", _s06tabC1r03, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabC1r04", "Strana06 tabuľkaC1 r04")>
    Public Property S06tabC1r04 As Decimal
        Get
            Return _s06tabC1r04
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabC1r04", _s06tabC1r04, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabC1r05", "Strana06 tabuľkaC1 r05")>
    Public Property S06tabC1r05 As Decimal
        Get
            Return _s06tabC1r05
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabC1r05", _s06tabC1r05, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabC1r06", "Strana06 tabuľkaC1 r06")>
    Public Property S06tabC1r06 As Decimal
        Get
            Return _s06tabC1r06
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabC1r06", _s06tabC1r06, value)
        End Set
    End Property

    ''' <summary>
    ''' Table C2 mirrors C1 row for row, r01 to r06. Corresponding properties differ only by the
    ''' digit after C, for example S06tabC1r03 and S06tabC2r03. That makes it easy to paste a C1
    ''' block and forget to update the name string or the field.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabC2r01", "Strana06 tabuľkaC2 r01")>
    Public Property S06tabC2r01 As Decimal
        Get
            Return _s06tabC2r01
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabC2r01", _s06tabC2r01, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabC2r02", "Strana06 tabuľkaC2 r02")>
    Public Property S06tabC2r02 As Decimal
        Get
            Return _s06tabC2r02
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabC2r02", _s06tabC2r02, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabC2r03", "Strana06 tabuľkaC2 r03")>
    Public Property S06tabC2r03 As Decimal
        Get
            Return _s06tabC2r03
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabC2r03", _s06tabC2r03, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabC2r04", "Strana06 tabuľkaC2 r04")>
    Public Property S06tabC2r04 As Decimal
        Get
            Return _s06tabC2r04
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabC2r04", _s06tabC2r04, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabC2r05", "Strana06 tabuľkaC2 r05")>
    Public Property S06tabC2r05 As Decimal
        Get
            Return _s06tabC2r05
        End Get
        Set(value As Decimal)
            ' When the value changes, this setter reports it under S06tabC2r05. The string and the
            ' ByRef field must both refer to C2 row 05 for the change to land on this property.
            MyBase.SetPropertyValue(Of Decimal)("S06tabC2r05", _s06tabC2r05, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabC2r06", "Strana06 tabuľkaC2 r06")>
    Public Property S06tabC2r06 As Decimal
        Get
            Return _s06tabC2r06
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabC2r06", _s06tabC2r06, value)
        End Set
    End Property

    ''' <summary>
    ''' Table D rows hold three decimal columns, named s1, s2 and s3. Row 1 has only these three
    ''' columns, while rows 2 to 8 also carry a datumOd and datumDo Date pair. Code that walks all
    ''' rows must therefore skip the dates for row 1.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr1s1", "Strana06 tabuľkaD r1 stĺpec 1")>
    Public Property S06tabDr1s1 As Decimal
        Get
            Return _s06tabDr1s1
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabDr1s1", _s06tabDr1s1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr1s2", "Strana06 tabuľkaD r1 stĺpec 2")>
    Public Property S06tabDr1s2 As Decimal
        Get
            Return _s06tabDr1s2
        End Get
        Set(value As Decimal)
            ' The three columns of a table D row are stored separately. Nothing here derives one
            ' column from the others, so any relation between s1, s2 and s3 has to be enforced by
            ' the caller.
            MyBase.SetPropertyValue(Of Decimal)("S06tabDr1s2", _s06tabDr1s2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr1s3", "Strana06 tabuľkaD r1 stĺpec 3")>
    Public Property S06tabDr1s3 As Decimal
        Get
            Return _s06tabDr1s3
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabDr1s3", _s06tabDr1s3, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 2 is the first table D row with dates. A Date property that was never assigned reads
    ''' Date.MinValue, Date's default. Any check for an entered date has to compare against that
    ''' default, because Date cannot hold Nothing.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr2datumOd", "Strana06 tabuľkaD r2 dátum od")>
    Public Property S06tabDr2datumOd As Date
        Get
            Return _s06tabDr2datumOd
        End Get
        Set(value As Date)
            ' For Date values, SetPropertyValue's comparison includes the time of day. Assigning
            ' the same calendar day with a different time counts as a change, raises a
            ' notification and marks the object modified.
            MyBase.SetPropertyValue(Of Date)("S06tabDr2datumOd", _s06tabDr2datumOd, value)
        End Set
    End Property

    ''' <summary>
    ''' datumDo is stored independently of datumOd. The two setters accept any pair, including one
    ''' where datumDo precedes datumOd. Any ordering rule between them belongs to the code that
    ''' fills them.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr2datumDo", "Strana06 tabuľkaD r2 dátum do")>
    Public Property S06tabDr2datumDo As Date
        Get
            Return _s06tabDr2datumDo
        End Get
        Set(value As Date)
            MyBase.SetPropertyValue(Of Date)("S06tabDr2datumDo", _s06tabDr2datumDo, value)
        End Set
    End Property

    ''' <summary>
    ''' The table D row 2 columns repeat the row 1 column layout, so s1, s2 and s3 mean the same
    ''' position in every row of table D from row 1 through row 8.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr2s1", "Strana06 tabuľkaD r2 stĺpec 1")>
    Public Property S06tabDr2s1 As Decimal
        Get
            Return _s06tabDr2s1
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabDr2s1", _s06tabDr2s1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr2s2", "Strana06 tabuľkaD r2 stĺpec 2")>
    Public Property S06tabDr2s2 As Decimal
        Get
            Return _s06tabDr2s2
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabDr2s2", _s06tabDr2s2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr2s3", "Strana06 tabuľkaD r2 stĺpec 3")>
    Public Property S06tabDr2s3 As Decimal
        Get
            Return _s06tabDr2s3
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabDr2s3", _s06tabDr2s3, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 3 repeats row 2's layout: two Date fields followed by columns s1 to s3. Only the digit
    ''' after r changes in the property name, the SetPropertyValue string and the resource key.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr3datumOd", "Strana06 tabuľkaD r3 dátum od")>
    Public Property S06tabDr3datumOd As Date
        Get
            Return _s06tabDr3datumOd
        End Get
        Set(value As Date)
            MyBase.SetPropertyValue(Of Date)("S06tabDr3datumOd", _s06tabDr3datumOd, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr3datumDo", "Strana06 tabuľkaD r3 dátum do")>
    Public Property S06tabDr3datumDo As Date
        Get
            Return _s06tabDr3datumDo
        End Get
        Set(value As Date)
            MyBase.SetPropertyValue(Of Date)("S06tabDr3datumDo", _s06tabDr3datumDo, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr3s1", "Strana06 tabuľkaD r3 stĺpec 1")>
    Public Property S06tabDr3s1 As Decimal
        Get
            Return _s06tabDr3s1
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabDr3s1", _s06tabDr3s1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr3s2", "Strana06 tabuľkaD r3 stĺpec 2")>
    Public Property S06tabDr3s2 As Decimal
        Get
            Return _s06tabDr3s2
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabDr3s2", _s06tabDr3s2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr3s3", "Strana06 tabuľkaD r3 stĺpec 3")>
    Public Property S06tabDr3s3 As Decimal
        Get
            Return _s06tabDr3s3
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabDr3s3", _s06tabDr3s3, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 4 follows the same pattern. Each of its five properties is saved on its own, so a record
    ''' can hold dates for this row with all three columns at 0, or the reverse.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr4datumOd", "Strana06 tabuľkaD r4 dátum od")>
    Public Property S06tabDr4datumOd As Date
        Get
            Return _s06tabDr4datumOd
        End Get
        Set(value As Date)
            MyBase.SetPropertyValue(Of Date)("S06tabDr4datumOd", _s06tabDr4datumOd, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr4datumDo", "Strana06 tabuľkaD r4 dátum do")>
    Public Property S06tabDr4datumDo As Date
        Get
            Return _s06tabDr4datumDo
        End Get
        Set(value As Date)
            MyBase.SetPropertyValue(Of Date)("S06tabDr4datumDo", _s06tabDr4datumDo, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr4s1", "Strana06 tabuľkaD r4 stĺpec 1")>
    Public Property S06tabDr4s1 As Decimal
        Get
            Return _s06tabDr4s1
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabDr4s1", _s06tabDr4s1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr4s2", "Strana06 tabuľkaD r4 stĺpec 2")>
    Public Property S06tabDr4s2 As Decimal
        Get
            Return _s06tabDr4s2
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabDr4s2", _s06tabDr4s2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr4s3", "Strana06 tabuľkaD r4 stĺpec 3")>
    Public Property S06tabDr4s3 As Decimal
        Get
            Return _s06tabDr4s3
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabDr4s3", _s06tabDr4s3, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 5 has the same layout. Its dates default to Date.MinValue and its columns to 0 until
    ''' they are assigned.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr5datumOd", "Strana06 tabuľkaD r5 dátum od")>
    Public Property S06tabDr5datumOd As Date
        Get
            Return _s06tabDr5datumOd
        End Get
        Set(value As Date)
            MyBase.SetPropertyValue(Of Date)("S06tabDr5datumOd", _s06tabDr5datumOd, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr5datumDo", "Strana06 tabuľkaD r5 dátum do")>
    Public Property S06tabDr5datumDo As Date
        Get
            Return _s06tabDr5datumDo
        End Get
        Set(value As Date)
            MyBase.SetPropertyValue(Of Date)("S06tabDr5datumDo", _s06tabDr5datumDo, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr5s1", "Strana06 tabuľkaD r5 stĺpec 1")>
    Public Property S06tabDr5s1 As Decimal
        Get
            Return _s06tabDr5s1
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabDr5s1", _s06tabDr5s1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr5s2", "Strana06 tabuľkaD r5 stĺpec 2")>
    Public Property S06tabDr5s2 As Decimal
        Get
            Return _s06tabDr5s2
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabDr5s2", _s06tabDr5s2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr5s3", "Strana06 tabuľkaD r5 stĺpec 3")>
    Public Property S06tabDr5s3 As Decimal
        Get
            Return _s06tabDr5s3
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabDr5s3", _s06tabDr5s3, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 6 is the last table D row with the S06 prefix. The following rows keep the table D
    ''' naming but carry the S07 prefix, so name-building code must switch prefixes after row 6.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr6datumOd", "Strana06 tabuľkaD r6 dátum od")>
    Public Property S06tabDr6datumOd As Date
        Get
            Return _s06tabDr6datumOd
        End Get
        Set(value As Date)
            MyBase.SetPropertyValue(Of Date)("S06tabDr6datumOd", _s06tabDr6datumOd, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr6datumDo", "Strana06 tabuľkaD r6 dátum do")>
    Public Property S06tabDr6datumDo As Date
        Get
            Return _s06tabDr6datumDo
        End Get
        Set(value As Date)
            MyBase.SetPropertyValue(Of Date)("S06tabDr6datumDo", _s06tabDr6datumDo, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr6s1", "Strana06 tabuľkaD r6 stĺpec 1")>
    Public Property S06tabDr6s1 As Decimal
        Get
            Return _s06tabDr6s1
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabDr6s1", _s06tabDr6s1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr6s2", "Strana06 tabuľkaD r6 stĺpec 2")>
    Public Property S06tabDr6s2 As Decimal
        Get
            Return _s06tabDr6s2
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabDr6s2", _s06tabDr6s2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S06tabDr6s3", "Strana06 tabuľkaD r6 stĺpec 3")>
    Public Property S06tabDr6s3 As Decimal
        Get
            Return _s06tabDr6s3
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S06tabDr6s3", _s06tabDr6s3, value)
        End Set
    End Property

    ''' <summary>
    ''' Table D continues with row 7 under the S07 prefix, with the same datumOd, datumDo, s1, s2
    ''' and s3 layout as rows 2 to 6. A loop over table D rows 1 to 8 must use S06 for rows 1 to 6
    ''' and S07 for rows 7 and 8, or the name lookup will not match any property.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabDr7datumOd", "Strana07 tabuľkaD r7 dátum od")>
    Public Property S07tabDr7datumOd As Date
        Get
            Return _s07tabDr7datumOd
        End Get
        Set(value As Date)
            MyBase.SetPropertyValue(Of Date)("S07tabDr7datumOd", _s07tabDr7datumOd, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabDr7datumDo", "Strana07 tabuľkaD r7 dátum do")>
    Public Property S07tabDr7datumDo As Date
        Get
            Return _s07tabDr7datumDo
        End Get
        Set(value As Date)
            ' Like the other date setters, this one stores whatever Date it receives. It does not
            ' compare it with S07tabDr7datumOd.
            MyBase.SetPropertyValue(Of Date)("S07tabDr7datumDo", _s07tabDr7datumDo, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabDr7s1", "Strana07 tabuľkaD r7 stĺpec 1")>
    Public Property S07tabDr7s1 As Decimal
        Get
            Return _s07tabDr7s1
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S07tabDr7s1", _s07tabDr7s1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabDr7s2", "Strana07 tabuľkaD r7 stĺpec 2")>
    Public Property S07tabDr7s2 As Decimal
        Get
            Return _s07tabDr7s2
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S07tabDr7s2", _s07tabDr7s2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabDr7s3", "Strana07 tabuľkaD r7 stĺpec 3")>
    Public Property S07tabDr7s3 As Decimal
        Get
            Return _s07tabDr7s3
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S07tabDr7s3", _s07tabDr7s3, value)
        End Set
    End Property

    ''' <summary>
    ''' Row 8 is the final table D row and the last group in this region. It has the same
    ''' five-property shape as row 7.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabDr8datumOd", "Strana07 tabuľkaD r8 dátum od")>
    Public Property S07tabDr8datumOd As Date
        Get
            Return _s07tabDr8datumOd
        End Get
        Set(value As Date)
            MyBase.SetPropertyValue(Of Date)("S07tabDr8datumOd", _s07tabDr8datumOd, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabDr8datumDo", "Strana07 tabuľkaD r8 dátum do")>
    Public Property S07tabDr8datumDo As Date
        Get
            Return _s07tabDr8datumDo
        End Get
        Set(value As Date)
            MyBase.SetPropertyValue(Of Date)("S07tabDr8datumDo", _s07tabDr8datumDo, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabDr8s1", "Strana07 tabuľkaD r8 stĺpec 1")>
    Public Property S07tabDr8s1 As Decimal
        Get
            Return _s07tabDr8s1
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S07tabDr8s1", _s07tabDr8s1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabDr8s2", "Strana07 tabuľkaD r8 stĺpec 2")>
    Public Property S07tabDr8s2 As Decimal
        Get
            Return _s07tabDr8s2
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("S07tabDr8s2", _s07tabDr8s2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S07tabDr8s3", "Strana07 tabuľkaD r8 stĺpec 3")>
    Public Property S07tabDr8s3 As Decimal
        Get
            Return _s07tabDr8s3
        End Get
        Set(value As Decimal)
            ' This setter ends the region. As in every other setter here, the change is reported
            ' under the property's own name, and XPO saves the field's current value when the
            ' owning session commits.
            MyBase.SetPropertyValue(Of Decimal)("S07tabDr8s3", _s07tabDr8s3, value)
        End Set
    End Property

#End Region


End Class
