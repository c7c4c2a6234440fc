' Exposes one record of an imported table as typed, read-only properties. The caller first assigns
' a DataRow to the inherited row field. Each getter then looks up the column named by its string
' literal through the VfpDbf helpers and converts the cell on every read, caching nothing, so
' reassigning row moves the same object to another record. A column missing from the row's table
' gives Nothing, 0, False or Date.MinValue, depending on the helper used, so the class can read
' tables that carry only some of these columns.
Namespace EcoSun.Dbf.Import

''' <summary>
''' The string literal in each getter, not the property name, picks the column. The two match
''' throughout, but renaming a property does not change the column it reads. Every property is
''' Overridable, so a derived class can return its own value instead of the row's.
''' </summary>
Public Class Instal
    Inherits VfpDbf

    ''' <summary>
    ''' Read through GetRowString, which trims only trailing whitespace. A cell holding "12  " comes
    ''' back as "12", a cell with leading blanks keeps them, and an absent column returns Nothing
    ''' rather than an empty string.
    ''' </summary>
    Public Overridable ReadOnly Property ean() As String
        Get
            Return GetRowString("ean")
        End Get
    End Property


    ''' <summary>
    ''' Same string rule as ean, so a caller comparing against "" must also allow for Nothing when
    ''' the source table lacks this column.
    ''' </summary>
    Public Overridable ReadOnly Property ifirma() As String
        Get
            Return GetRowString("ifirma")
        End Get
    End Property


    Public Overridable ReadOnly Property inazov() As String
        Get
            Return GetRowString("inazov")
        End Get
    End Property


    Public Overridable ReadOnly Property iulica() As String
        Get
            Return GetRowString("iulica")
        End Get
    End Property


    Public Overridable ReadOnly Property ipsc() As String
        Get
            Return GetRowString("ipsc")
        End Get
    End Property


    Public Overridable ReadOnly Property imesto() As String
        Get
            Return GetRowString("imesto")
        End Get
    End Property


    ''' <summary>
    ''' First of ten parallel text columns, ibanka and ibanka1 through ibanka9, each read on its
    ''' own. There is no indexer, so code that walks the set has to call the ten properties by name.
    ''' </summary>
    Public Overridable ReadOnly Property ibanka() As String
        Get
            Return GetRowString("ibanka")
        End Get
    End Property


    Public Overridable ReadOnly Property ibanka1() As String
        Get
            Return GetRowString("ibanka1")
        End Get
    End Property


    Public Overridable ReadOnly Property ibanka2() As String
        Get
            Return GetRowString("ibanka2")
        End Get
    End Property


    Public Overridable ReadOnly Property ibanka3() As String
        Get
            Return GetRowString("ibanka3")
        End Get
    End Property


    Public Overridable ReadOnly Property ibanka4() As String
        Get
            Return GetRowString("ibanka4")
        End Get
    End Property


    Public Overridable ReadOnly Property ibanka5() As String
        Get
            Return GetRowString("ibanka5")
        End Get
    End Property


    Public Overridable ReadOnly Property ibanka6() As String
        Get
            Return GetRowString("ibanka6")
        End Get
    End Property


    Public Overridable ReadOnly Property ibanka7() As String
        Get
            Return GetRowString("ibanka7")
        End Get
    End Property


    Public Overridable ReadOnly Property ibanka8() As String
        Get
            Return GetRowString("ibanka8")
        End Get
    End Property


    Public Overridable ReadOnly Property ibanka9() As String
        Get
            Return GetRowString("ibanka9")
        End Get
    End Property


    ''' <summary>
    ''' ikodb through ikodb9 are another group of ten under the same trimmed-string rule; a cell
    ''' holding only spaces comes back as an empty string after trimming.
    ''' </summary>
    Public Overridable ReadOnly Property ikodb() As String
        Get
            Return GetRowString("ikodb")
        End Get
    End Property


    Public Overridable ReadOnly Property ikodb1() As String
        Get
            Return GetRowString("ikodb1")
        End Get
    End Property


    Public Overridable ReadOnly Property ikodb2() As String
        Get
            Return GetRowString("ikodb2")
        End Get
    End Property


    Public Overridable ReadOnly Property ikodb3() As String
        Get
            Return GetRowString("ikodb3")
        End Get
    End Property


    Public Overridable ReadOnly Property ikodb4() As String
        Get
            Return GetRowString("ikodb4")
        End Get
    End Property


    Public Overridable ReadOnly Property ikodb5() As String
        Get
            Return GetRowString("ikodb5")
        End Get
    End Property


    Public Overridable ReadOnly Property ikodb6() As String
        Get
            Return GetRowString("ikodb6")
        End Get
    End Property


    Public Overridable ReadOnly Property ikodb7() As String
        Get
            Return GetRowString("ikodb7")
        End Get
    End Property


    Public Overridable ReadOnly Property ikodb8() As String
        Get
            Return GetRowString("ikodb8")
        End Get
    End Property


    Public Overridable ReadOnly Property ikodb9() As String
        Get
            Return GetRowString("ikodb9")
        End Get
    End Property


    ''' <summary>
    ''' icislo through icislo9 form a third group of ten. Nothing here ties the n-th member of one
    ''' group to the n-th member of another, so any pairing by suffix is left to the caller.
    ''' </summary>
    Public Overridable ReadOnly Property icislo() As String
        Get
            Return GetRowString("icislo")
        End Get
    End Property


    Public Overridable ReadOnly Property icislo1() As String
        Get
            Return GetRowString("icislo1")
        End Get
    End Property


    Public Overridable ReadOnly Property icislo2() As String
        Get
            Return GetRowString("icislo2")
        End Get
    End Property


    Public Overridable ReadOnly Property icislo3() As String
        Get
            Return GetRowString("icislo3")
        End Get
    End Property


    Public Overridable ReadOnly Property icislo4() As String
        Get
            Return GetRowString("icislo4")
        End Get
    End Property


    Public Overridable ReadOnly Property icislo5() As String
        Get
            Return GetRowString("icislo5")
        End Get
    End Property


    Public Overridable ReadOnly Property icislo6() As String
        Get
            Return GetRowString("icislo6")
        End Get
    End Property


    Public Overridable ReadOnly Property icislo7() As String
        Get
            Return GetRowString("icislo7")
        End Get
    End Property


    Public Overridable ReadOnly Property icislo8() As String
        Get
            Return GetRowString("icislo8")
        End Get
    End Property


    Public Overridable ReadOnly Property icislo9() As String
        Get
            Return GetRowString("icislo9")
        End Get
    End Property


    ''' <summary>
    ''' Declared Decimal but read with GetRowInteger, so the cell goes through CInt first.
    ''' Round-half-to-even makes 7.5 become 8 and 6.5 become 6, and an absent column gives 0. A
    ''' value beyond the Integer range, such as 3000000000, raises OverflowException before any
    ''' widening to Decimal.
    ''' </summary>
    Public Overridable ReadOnly Property ibana() As Decimal
        Get
            Return GetRowInteger("ibana")
        End Get
    End Property


    ''' <summary>
    ''' ibana1 to ibana9 repeat that integer-then-Decimal path, so none of the ten keeps a
    ''' fractional part even though the property type could hold one.
    ''' </summary>
    Public Overridable ReadOnly Property ibana1() As Decimal
        Get
            Return GetRowInteger("ibana1")
        End Get
    End Property


    Public Overridable ReadOnly Property ibana2() As Decimal
        Get
            Return GetRowInteger("ibana2")
        End Get
    End Property


    Public Overridable ReadOnly Property ibana3() As Decimal
        Get
            Return GetRowInteger("ibana3")
        End Get
    End Property


    Public Overridable ReadOnly Property ibana4() As Decimal
        Get
            Return GetRowInteger("ibana4")
        End Get
    End Property


    Public Overridable ReadOnly Property ibana5() As Decimal
        Get
            Return GetRowInteger("ibana5")
        End Get
    End Property


    Public Overridable ReadOnly Property ibana6() As Decimal
        Get
            Return GetRowInteger("ibana6")
        End Get
    End Property


    Public Overridable ReadOnly Property ibana7() As Decimal
        Get
            Return GetRowInteger("ibana7")
        End Get
    End Property


    Public Overridable ReadOnly Property ibana8() As Decimal
        Get
            Return GetRowInteger("ibana8")
        End Get
    End Property


    Public Overridable ReadOnly Property ibana9() As Decimal
        Get
            Return GetRowInteger("ibana9")
        End Get
    End Property


    ''' <summary>
    ''' Plain trimmed text; no format or length check is applied to the value read.
    ''' </summary>
    Public Overridable ReadOnly Property iico() As String
        Get
            Return GetRowString("iico")
        End Get
    End Property


    Public Overridable ReadOnly Property itelef() As String
        Get
            Return GetRowString("itelef")
        End Get
    End Property


    Public Overridable ReadOnly Property ifax() As String
        Get
            Return GetRowString("ifax")
        End Get
    End Property


    ''' <summary>
    ''' itext and itext1 are text, but the other itext columns use three different readers, so the
    ''' shared prefix says nothing about the type returned.
    ''' </summary>
    Public Overridable ReadOnly Property itext() As String
        Get
            Return GetRowString("itext")
        End Get
    End Property


    Public Overridable ReadOnly Property itext1() As String
        Get
            Return GetRowString("itext1")
        End Get
    End Property


    ''' <summary>
    ''' Read with CBool: an absent column yields False, and a numeric cell yields True for any
    ''' nonzero value. A False result therefore cannot tell a missing column from a stored false.
    ''' </summary>
    Public Overridable ReadOnly Property itext2() As Boolean
        Get
            Return GetRowBoolean("itext2")
        End Get
    End Property


    ''' <summary>
    ''' GetRowDecimal keeps fractions, so 1.25 stays 1.25, whereas itext4 below rounds to a whole
    ''' number; an absent column gives 0.
    ''' </summary>
    Public Overridable ReadOnly Property itext3() As Decimal
        Get
            Return GetRowDecimal("itext3")
        End Get
    End Property


    ''' <summary>
    ''' Decimal property fed by GetRowInteger, so 12.5 arrives as 12 and 13.5 as 14.
    ''' </summary>
    Public Overridable ReadOnly Property itext4() As Decimal
        Get
            Return GetRowInteger("itext4")
        End Get
    End Property


    Public Overridable ReadOnly Property cesta() As String
        Get
            Return GetRowString("cesta")
        End Get
    End Property


    ''' <summary>
    ''' dan, regcis and danurad are trimmed strings. regcisold further down is a separate column,
    ''' and nothing here copies or compares the two.
    ''' </summary>
    Public Overridable ReadOnly Property dan() As String
        Get
            Return GetRowString("dan")
        End Get
    End Property


    Public Overridable ReadOnly Property regcis() As String
        Get
            Return GetRowString("regcis")
        End Get
    End Property


    Public Overridable ReadOnly Property danurad() As String
        Get
            Return GetRowString("danurad")
        End Get
    End Property


    ''' <summary>
    ''' Full decimal read with no rounding. An absent column and a stored zero both give 0, so the
    ''' value cannot show whether the column exists.
    ''' </summary>
    Public Overridable ReadOnly Property mala_dan() As Decimal
        Get
            Return GetRowDecimal("mala_dan")
        End Get
    End Property


    ''' <summary>
    ''' mala_d24, mala_d25, velka_dan and velka_d24 follow the same decimal rule, each read
    ''' independently with fractions kept.
    ''' </summary>
    Public Overridable ReadOnly Property mala_d24() As Decimal
        Get
            Return GetRowDecimal("mala_d24")
        End Get
    End Property


    Public Overridable ReadOnly Property mala_d25() As Decimal
        Get
            Return GetRowDecimal("mala_d25")
        End Get
    End Property


    Public Overridable ReadOnly Property velka_dan() As Decimal
        Get
            Return GetRowDecimal("velka_dan")
        End Get
    End Property


    Public Overridable ReadOnly Property velka_d24() As Decimal
        Get
            Return GetRowDecimal("velka_d24")
        End Get
    End Property


    ''' <summary>
    ''' ipom1 and ipom2 are text, while ipom3 and ipom4 below are decimals, despite the shared
    ''' prefix.
    ''' </summary>
    Public Overridable ReadOnly Property ipom1() As String
        Get
            Return GetRowString("ipom1")
        End Get
    End Property


    Public Overridable ReadOnly Property ipom2() As String
        Get
            Return GetRowString("ipom2")
        End Get
    End Property


    ''' <summary>
    ''' Decimal read with fractions kept; 0 when the column is absent.
    ''' </summary>
    Public Overridable ReadOnly Property ipom3() As Decimal
        Get
            Return GetRowDecimal("ipom3")
        End Get
    End Property


    Public Overridable ReadOnly Property ipom4() As Decimal
        Get
            Return GetRowDecimal("ipom4")
        End Get
    End Property


    Public Overridable ReadOnly Property regcisold() As String
        Get
            Return GetRowString("regcisold")
        End Get
    End Property


    ''' <summary>
    ''' Integer read widened to Decimal, as with ibana: 2.5 becomes 2, and the result is always a
    ''' whole number.
    ''' </summary>
    Public Overridable ReadOnly Property typprev() As Decimal
        Get
            Return GetRowInteger("typprev")
        End Get
    End Property


    Public Overridable ReadOnly Property dpprev() As String
        Get
            Return GetRowString("dpprev")
        End Get
    End Property


    ''' <summary>
    ''' Fourth group of ten, iswift to iswift9, read as trimmed text like the other numbered groups.
    ''' </summary>
    Public Overridable ReadOnly Property iswift() As String
        Get
            Return GetRowString("iswift")
        End Get
    End Property


    Public Overridable ReadOnly Property iswift1() As String
        Get
            Return GetRowString("iswift1")
        End Get
    End Property


    Public Overridable ReadOnly Property iswift2() As String
        Get
            Return GetRowString("iswift2")
        End Get
    End Property


    Public Overridable ReadOnly Property iswift3() As String
        Get
            Return GetRowString("iswift3")
        End Get
    End Property


    Public Overridable ReadOnly Property iswift4() As String
        Get
            Return GetRowString("iswift4")
        End Get
    End Property


    Public Overridable ReadOnly Property iswift5() As String
        Get
            Return GetRowString("iswift5")
        End Get
    End Property


    Public Overridable ReadOnly Property iswift6() As String
        Get
            Return GetRowString("iswift6")
        End Get
    End Property


    Public Overridable ReadOnly Property iswift7() As String
        Get
            Return GetRowString("iswift7")
        End Get
    End Property


    Public Overridable ReadOnly Property iswift8() As String
        Get
            Return GetRowString("iswift8")
        End Get
    End Property


    Public Overridable ReadOnly Property iswift9() As String
        Get
            Return GetRowString("iswift9")
        End Get
    End Property


    ''' <summary>
    ''' o_regist1 and o_regist2 are independent trimmed strings; neither falls back to the other
    ''' when empty.
    ''' </summary>
    Public Overridable ReadOnly Property o_regist1() As String
        Get
            Return GetRowString("o_regist1")
        End Get
    End Property


    Public Overridable ReadOnly Property o_regist2() As String
        Get
            Return GetRowString("o_regist2")
        End Get
    End Property


    Public Overridable ReadOnly Property dan_mq() As String
        Get
            Return GetRowString("dan_mq")
        End Get
    End Property


    ''' <summary>
    ''' Integer read: a numeric cell of 1.5 yields 2, and an absent column yields 0.
    ''' </summary>
    Public Overridable ReadOnly Property dph15_n1() As Decimal
        Get
            Return GetRowInteger("dph15_n1")
        End Get
    End Property


    Public Overridable ReadOnly Property dph15_c70() As String
        Get
            Return GetRowString("dph15_c70")
        End Get
    End Property


    ''' <summary>
    ''' Read with GetRowDate. An absent column, a cell that cannot convert to Date, and the date 1
    ''' January 1900 all come back as Date.MinValue. Because Date is a value type, callers test
    ''' against Date.MinValue, not Nothing.
    ''' </summary>
    Public Overridable ReadOnly Property dph15_odd() As Date
        Get
            Return GetRowDate("dph15_odd")
        End Get
    End Property


    ''' <summary>
    ''' Same date rule. When dph15_odd is compared with dph15_dat, a Date.MinValue on either side
    ''' sorts before every real date.
    ''' </summary>
    Public Overridable ReadOnly Property dph15_dat() As Date
        Get
            Return GetRowDate("dph15_dat")
        End Get
    End Property


    ''' <summary>
    ''' iulica_s, isupisne and iorientac are separate trimmed columns; nothing here combines them
    ''' with iulica.
    ''' </summary>
    Public Overridable ReadOnly Property iulica_s() As String
        Get
            Return GetRowString("iulica_s")
        End Get
    End Property


    Public Overridable ReadOnly Property isupisne() As String
        Get
            Return GetRowString("isupisne")
        End Get
    End Property


    Public Overridable ReadOnly Property iorientac() As String
        Get
            Return GetRowString("iorientac")
        End Get
    End Property


    Public Overridable ReadOnly Property itypfy() As String
        Get
            Return GetRowString("itypfy")
        End Get
    End Property


    Public Overridable ReadOnly Property irodne_c() As String
        Get
            Return GetRowString("irodne_c")
        End Get
    End Property


    Public Overridable ReadOnly Property iprav_form() As String
        Get
            Return GetRowString("iprav_form")
        End Get
    End Property


    Public Overridable ReadOnly Property icislo_pp() As String
        Get
            Return GetRowString("icislo_pp")
        End Get
    End Property


    ''' <summary>
    ''' istat is read as trimmed text with no check against any list of allowed values.
    ''' </summary>
    Public Overridable ReadOnly Property istat() As String
        Get
            Return GetRowString("istat")
        End Get
    End Property


    ''' <summary>
    ''' email_i and web_i end the column list. Like every string here they lose only trailing
    ''' whitespace, so a value with leading blanks still needs trimming by the caller.
    ''' </summary>
    Public Overridable ReadOnly Property email_i() As String
        Get
            Return GetRowString("email_i")
        End Get
    End Property


    Public Overridable ReadOnly Property web_i() As String
        Get
            Return GetRowString("web_i")
        End Get
    End Property

End Class
End Namespace
