' Holds one tDanovePriznanieVykazJU object's form cells, each exposed as a read/write property
' over a backing field and captioned through DXDisplayName. Values come in through the setters,
' which pass the field by reference to XPO's SetPropertyValue. That call writes the field and,
' when the value really changes, raises a change notification under the given member name. The
' getters just return the field. Nothing here computes, rounds or validates a cell, so totals and
' cross-row rules are left to the code that assigns these properties. The properties share no
' state with each other, so they can be assigned in any order.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.DBTypeDesign

Imports ObneDor.EcoSun.Data.DBTypesDesign
Imports System.Web

Partial Public Class tDanovePriznanieVykazJU
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' The DXDisplayName arguments are the owning type, the resource class name EcoSunDataRes, the
    ''' resource key and a fallback caption. DevExpress looks the key up in that resource class and
    ''' shows the fallback text when no entry exists. In every property here the key is spelled like
    ''' the property name, so renaming a property without also changing its key leaves the caption
    ''' lookup on the old name.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r1s3", "Príloha 1C r1 s3")>
    Public Property S16r1s3() As Decimal
        Get
            ' The getter returns the backing field directly, with no lazy loading, conversion or
            ' rounding, so callers see exactly what the last assignment or load put there.
            Return _S16r1s3
        End Get
        Set(ByVal value As Decimal)
            ' SetPropertyValue takes the field ByRef and writes the new value itself. It skips the
            ' assignment when the new value equals the current one. Because Decimal equality
            ' ignores trailing zeros, setting 100.00 over a stored 100.0 raises no change and
            ' keeps the one-decimal scale. When the value differs, XPO reports the change under
            ' the name string, and the compiler never checks that string against the property
            ' name.
            SetPropertyValue(Of Decimal)("S16r1s3", _S16r1s3, value)
        End Set
    End Property

    ''' <summary>
    ''' Second of the five capital-S S16 cells, keyed by row and the s3 suffix. It repeats the exact
    ''' setter contract of S16r1s3, so any change to that contract has to be copied into each of
    ''' these near-identical blocks.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r2s3", "Príloha 1C r2 s3")>
    Public Property S16r2s3() As Decimal
        Get
            Return _S16r2s3
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("S16r2s3", _S16r2s3, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r3s3", "Príloha 1C r3 s3")>
    Public Property S16r3s3() As Decimal
        Get
            Return _S16r3s3
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("S16r3s3", _S16r3s3, value)
        End Set
    End Property

    ''' <summary>
    ''' Like its siblings, this setter raises a notification only for a real change. Code that
    ''' refills the whole S16 block from a calculation can therefore reassign unchanged rows without
    ''' marking those members as modified.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r4s3", "Príloha 1C r4 s3")>
    Public Property S16r4s3() As Decimal
        Get
            Return _S16r4s3
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("S16r4s3", _S16r4s3, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S16r5s3", "Príloha 1C r5 s3")>
    Public Property S16r5s3() As Decimal
        Get
            Return _S16r5s3
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("S16r5s3", _S16r5s3, value)
        End Set
    End Property

    ''' <summary>
    ''' From here the S16 keys drop both the capital S and the s3 suffix. VB identifiers ignore
    ''' case, but the SetPropertyValue name and the resource key are plain strings, so keep them
    ''' identical to the declared spelling s16r6, as done here.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s16r6", "Príloha 1C r6")>
    Public Property s16r6() As Decimal
        Get
            Return _s16r6
        End Get
        Set(ByVal value As Decimal)
            ' The name argument matches the property declaration character for character. If a
            ' block is copied to add a new row and this string is not edited, changes are reported
            ' under the copied member's name instead.
            SetPropertyValue(Of Decimal)("s16r6", _s16r6, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s16r7", "Príloha 1C r7")>
    Public Property s16r7() As Decimal
        Get
            Return _s16r7
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s16r7", _s16r7, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s16r8", "Príloha 1C r8")>
    Public Property s16r8() As Decimal
        Get
            Return _s16r8
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s16r8", _s16r8, value)
        End Set
    End Property

    ''' <summary>
    ''' The s17 series pairs a row number with an optional vynos or naklad suffix. Rows r01 to r03
    ''' carry only a vynos cell, while r04 to r06 carry both. Each is its own independent Decimal,
    ''' so nothing here ties a vynos value to its naklad partner.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r01vynos", "Príloha2 par51e r01 výnos")>
    Public Property s17r01vynos() As Decimal
        Get
            Return _s17r01vynos
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r01vynos", _s17r01vynos, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r02vynos", "Príloha2 par51e r02 výnos")>
    Public Property s17r02vynos() As Decimal
        Get
            Return _s17r02vynos
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r02vynos", _s17r02vynos, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r03vynos", "Príloha2 par51e r03 výnos")>
    Public Property s17r03vynos() As Decimal
        Get
            Return _s17r03vynos
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r03vynos", _s17r03vynos, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r04vynos", "Príloha2 par51e r04 výnos")>
    Public Property s17r04vynos() As Decimal
        Get
            Return _s17r04vynos
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r04vynos", _s17r04vynos, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the naklad counterpart of row r04. Its fallback caption differs from the vynos one
    ''' only in the last word, and both captions show the literal strings given here whenever the
    ''' resource lacks the key.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r04naklad", "Príloha2 par51e r04 náklad")>
    Public Property s17r04naklad() As Decimal
        Get
            Return _s17r04naklad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r04naklad", _s17r04naklad, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r05vynos", "Príloha2 par51e r05 výnos")>
    Public Property s17r05vynos() As Decimal
        Get
            Return _s17r05vynos
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r05vynos", _s17r05vynos, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r05naklad", "Príloha2 par51e r05 náklad")>
    Public Property s17r05naklad() As Decimal
        Get
            Return _s17r05naklad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r05naklad", _s17r05naklad, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r06vynos", "Príloha2 par51e r06 výnos")>
    Public Property s17r06vynos() As Decimal
        Get
            Return _s17r06vynos
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r06vynos", _s17r06vynos, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r06naklad", "Príloha2 par51e r06 náklad")>
    Public Property s17r06naklad() As Decimal
        Get
            Return _s17r06naklad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r06naklad", _s17r06naklad, value)
        End Set
    End Property

    ''' <summary>
    ''' Rows r07 through r18 have no suffix and hold one cell each. They are plain Decimals with no
    ''' sign, range or scale limit enforced in the setter, so negative amounts or values with any
    ''' number of decimal places are stored as given.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r07", "Príloha2 par51e r07")>
    Public Property s17r07() As Decimal
        Get
            Return _s17r07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r07", _s17r07, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r08", "Príloha2 par51e r08")>
    Public Property s17r08() As Decimal
        Get
            Return _s17r08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r08", _s17r08, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r09", "Príloha2 par51e r09")>
    Public Property s17r09() As Decimal
        Get
            Return _s17r09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r09", _s17r09, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r10", "Príloha2 par51e r10")>
    Public Property s17r10() As Decimal
        Get
            Return _s17r10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r10", _s17r10, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r11", "Príloha2 par51e r11")>
    Public Property s17r11() As Decimal
        Get
            Return _s17r11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r11", _s17r11, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r12", "Príloha2 par51e r12")>
    Public Property s17r12() As Decimal
        Get
            Return _s17r12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r12", _s17r12, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r13", "Príloha2 par51e r13")>
    Public Property s17r13() As Decimal
        Get
            Return _s17r13
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r13", _s17r13, value)
        End Set
    End Property

    ''' <summary>
    ''' s17r14 sits inside the suffix-free run. Its caption shares the "Príloha2 par51e" prefix used
    ''' by every s17 member, and its value is independent of every other s17 row.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r14", "Príloha2 par51e r14")>
    Public Property s17r14() As Decimal
        Get
            Return _s17r14
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r14", _s17r14, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r15", "Príloha2 par51e r15")>
    Public Property s17r15() As Decimal
        Get
            Return _s17r15
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r15", _s17r15, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r16", "Príloha2 par51e r16")>
    Public Property s17r16() As Decimal
        Get
            Return _s17r16
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r16", _s17r16, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r17", "Príloha2 par51e r17")>
    Public Property s17r17() As Decimal
        Get
            Return _s17r17
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r17", _s17r17, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r18", "Príloha2 par51e r18")>
    Public Property s17r18() As Decimal
        Get
            Return _s17r18
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r18", _s17r18, value)
        End Set
    End Property

    ''' <summary>
    ''' From r19 the fallback captions put a dot before the suffix, as in "r19.výnos". Only the
    ''' caption text changes; the key and the member name stay without the dot.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r19vynos", "Príloha2 par51e r19.výnos")>
    Public Property s17r19vynos() As Decimal
        Get
            Return _s17r19vynos
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r19vynos", _s17r19vynos, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r20vynos", "Príloha2 par51e r20.výnos")>
    Public Property s17r20vynos() As Decimal
        Get
            Return _s17r20vynos
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r20vynos", _s17r20vynos, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r21vynos", "Príloha2 par51e r21.výnos")>
    Public Property s17r21vynos() As Decimal
        Get
            Return _s17r21vynos
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r21vynos", _s17r21vynos, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r22vynos", "Príloha2 par51e r22.výnos")>
    Public Property s17r22vynos() As Decimal
        Get
            Return _s17r22vynos
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r22vynos", _s17r22vynos, value)
        End Set
    End Property

    ''' <summary>
    ''' Rows r22 to r24 again pair vynos with naklad, while r19 to r21 carry vynos alone. The two
    ''' cells of a pair are assigned and reported separately.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r22naklad", "Príloha2 par51e r22.náklad")>
    Public Property s17r22naklad() As Decimal
        Get
            Return _s17r22naklad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r22naklad", _s17r22naklad, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r23vynos", "Príloha2 par51e r23.výnos")>
    Public Property s17r23vynos() As Decimal
        Get
            Return _s17r23vynos
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r23vynos", _s17r23vynos, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r23naklad", "Príloha2 par51e r23.náklad")>
    Public Property s17r23naklad() As Decimal
        Get
            Return _s17r23naklad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r23naklad", _s17r23naklad, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r24vynos", "Príloha2 par51e r24.výnos")>
    Public Property s17r24vynos() As Decimal
        Get
            Return _s17r24vynos
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r24vynos", _s17r24vynos, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r24naklad", "Príloha2 par51e r24.náklad")>
    Public Property s17r24naklad() As Decimal
        Get
            Return _s17r24naklad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r24naklad", _s17r24naklad, value)
        End Set
    End Property

    ''' <summary>
    ''' r25 and the rows after it are single cells again. The row numbers in the names are labels
    ''' only, and no code here indexes or loops over them.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r25", "Príloha2 par51e r25")>
    Public Property s17r25() As Decimal
        Get
            Return _s17r25
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r25", _s17r25, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r27", "Príloha2 par51e r27")>
    Public Property s17r27() As Decimal
        Get
            Return _s17r27
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r27", _s17r27, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s17r28", "Príloha2 par51e r28")>
    Public Property s17r28() As Decimal
        Get
            Return _s17r28
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s17r28", _s17r28, value)
        End Set
    End Property


    ''' <summary>
    ''' The s18 series opens with a vynos and naklad pair on r01. It continues with single-cell rows
    ''' r02 to r15, then a Boolean flag and a date, all using the same XPO setter contract.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s18r01vynos", "Príloha3 r01.výnos")>
    Public Property s18r01vynos() As Decimal
        Get
            Return _s18r01vynos
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s18r01vynos", _s18r01vynos, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s18r01naklad", "Príloha3 r01.náklad")>
    Public Property s18r01naklad() As Decimal
        Get
            Return _s18r01naklad
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s18r01naklad", _s18r01naklad, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s18r02", "Príloha3 r02")>
    Public Property s18r02() As Decimal
        Get
            Return _s18r02
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s18r02", _s18r02, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s18r03", "Príloha3 r03")>
    Public Property s18r03() As Decimal
        Get
            Return _s18r03
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s18r03", _s18r03, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s18r04", "Príloha3 r04")>
    Public Property s18r04() As Decimal
        Get
            Return _s18r04
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s18r04", _s18r04, value)
        End Set
    End Property

    ''' <summary>
    ''' Single-cell s18 row. Its key and fallback caption follow the "Príloha3 rNN" pattern with a
    ''' two-digit, zero-padded row number.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s18r05", "Príloha3 r05")>
    Public Property s18r05() As Decimal
        Get
            Return _s18r05
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s18r05", _s18r05, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s18r06", "Príloha3 r06")>
    Public Property s18r06() As Decimal
        Get
            Return _s18r06
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s18r06", _s18r06, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s18r07", "Príloha3 r07")>
    Public Property s18r07() As Decimal
        Get
            Return _s18r07
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s18r07", _s18r07, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s18r08", "Príloha3 r08")>
    Public Property s18r08() As Decimal
        Get
            Return _s18r08
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s18r08", _s18r08, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s18r09", "Príloha3 r09")>
    Public Property s18r09() As Decimal
        Get
            Return _s18r09
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s18r09", _s18r09, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s18r10", "Príloha3 r10")>
    Public Property s18r10() As Decimal
        Get
            Return _s18r10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s18r10", _s18r10, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s18r11", "Príloha3 r11")>
    Public Property s18r11() As Decimal
        Get
            Return _s18r11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s18r11", _s18r11, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s18r12", "Príloha3 r12")>
    Public Property s18r12() As Decimal
        Get
            Return _s18r12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s18r12", _s18r12, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s18r13", "Príloha3 r13")>
    Public Property s18r13() As Decimal
        Get
            Return _s18r13
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s18r13", _s18r13, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s18r14", "Príloha3 r14")>
    Public Property s18r14() As Decimal
        Get
            Return _s18r14
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s18r14", _s18r14, value)
        End Set
    End Property

    ''' <summary>
    ''' Last numeric row of the s18 series. The two members after it, a Boolean and a DateTime, are
    ''' the only non-Decimal properties in this class.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s18r15", "Príloha3 r15")>
    Public Property s18r15() As Decimal
        Get
            Return _s18r15
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s18r15", _s18r15, value)
        End Set
    End Property

    ''' <summary>
    ''' Boolean flag stored through SetPropertyValue(Of Boolean). Toggling it twice in one edit ends
    ''' with the original value but raises two change notifications, because each toggle is a real
    ''' change. Reassigning the current value raises none.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s18vediemPU", "Príloha3 vediem PU")>
    Public Property s18vediemPU() As Boolean
        Get
            Return _s18vediemPU
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("s18vediemPU", _s18vediemPU, value)
        End Set
    End Property

    ''' <summary>
    ''' The property name and key are spelled S18datum with a capital S, while the backing field is
    ''' _s18datum. VB resolves the field regardless of case, and the string arguments follow the
    ''' property's spelling.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S18datum", "Príloha3 dátum")>
    Public Property S18datum() As DateTime
        Get
            Return _s18datum
        End Get
        Set(ByVal value As DateTime)
            ' DateTime equality compares ticks only and ignores Kind. A new value that differs
            ' only in Kind therefore counts as equal, the assignment is skipped, and the stored
            ' Kind stays as it was.
            SetPropertyValue(Of DateTime)("S18datum", _s18datum, value)
        End Set
    End Property

    ''' <summary>
    ''' s19 rows r1 to r14 use unpadded numbers, unlike s17 and s18, which pad to two digits. Any
    ''' code that builds these member names from a row index has to follow the format of each
    ''' series.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s19r1", "Strana 19 r1")>
    Public Property s19r1() As Decimal
        Get
            Return _s19r1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s19r1", _s19r1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s19r2", "Strana 19 r2")>
    Public Property s19r2() As Decimal
        Get
            Return _s19r2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s19r2", _s19r2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s19r3", "Strana 19 r3")>
    Public Property s19r3() As Decimal
        Get
            Return _s19r3
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s19r3", _s19r3, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s19r4", "Strana 19 r4")>
    Public Property s19r4() As Decimal
        Get
            Return _s19r4
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s19r4", _s19r4, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s19r5", "Strana 19 r5")>
    Public Property s19r5() As Decimal
        Get
            Return _s19r5
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s19r5", _s19r5, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s19r6", "Strana 19 r6")>
    Public Property s19r6() As Decimal
        Get
            Return _s19r6
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s19r6", _s19r6, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s19r7", "Strana 19 r7")>
    Public Property s19r7() As Decimal
        Get
            Return _s19r7
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s19r7", _s19r7, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s19r8", "Strana 19 r8")>
    Public Property s19r8() As Decimal
        Get
            Return _s19r8
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s19r8", _s19r8, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s19r9", "Strana 19 r9")>
    Public Property s19r9() As Decimal
        Get
            Return _s19r9
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s19r9", _s19r9, value)
        End Set
    End Property

    ''' <summary>
    ''' Because the numbers are not padded, a plain string sort of the member names places s19r10 to
    ''' s19r14 between s19r1 and s19r2 rather than after s19r9.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s19r10", "Strana 19 r10")>
    Public Property s19r10() As Decimal
        Get
            Return _s19r10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s19r10", _s19r10, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s19r11", "Strana 19 r11")>
    Public Property s19r11() As Decimal
        Get
            Return _s19r11
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s19r11", _s19r11, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s19r12", "Strana 19 r12")>
    Public Property s19r12() As Decimal
        Get
            Return _s19r12
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s19r12", _s19r12, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s19r13", "Strana 19 r13")>
    Public Property s19r13() As Decimal
        Get
            Return _s19r13
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s19r13", _s19r13, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s19r14", "Strana 19 r14")>
    Public Property s19r14() As Decimal
        Get
            Return _s19r14
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("s19r14", _s19r14, value)
        End Set
    End Property

    ''' <summary>
    ''' The DanovyBonus group uses fallback captions identical to their keys. The UI therefore shows
    ''' the raw member name whenever EcoSunDataRes has no entry for it.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "DanovyBonusDieta1d", "DanovyBonusDieta1d")>
    Public Property DanovyBonusDieta1d() As Decimal
        Get
            Return _DanovyBonusDieta1d
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DanovyBonusDieta1d", _DanovyBonusDieta1d, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "DanovyBonusDieta2d", "DanovyBonusDieta2d")>
    Public Property DanovyBonusDieta2d() As Decimal
        Get
            Return _DanovyBonusDieta2d
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DanovyBonusDieta2d", _DanovyBonusDieta2d, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "DanovyBonusDieta3d", "DanovyBonusDieta3d")>
    Public Property DanovyBonusDieta3d() As Decimal
        Get
            Return _DanovyBonusDieta3d
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DanovyBonusDieta3d", _DanovyBonusDieta3d, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "DanovyBonusDieta4d", "DanovyBonusDieta4d")>
    Public Property DanovyBonusDieta4d() As Decimal
        Get
            Return _DanovyBonusDieta4d
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DanovyBonusDieta4d", _DanovyBonusDieta4d, value)
        End Set
    End Property

    ''' <summary>
    ''' DanovyBonusPocetDeti is a Decimal like its neighbours, so it accepts fractional values. The
    ''' setter applies no rounding or range check.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "DanovyBonusPocetDeti", "DanovyBonusPocetDeti")>
    Public Property DanovyBonusPocetDeti() As Decimal
        Get
            Return _DanovyBonusPocetDeti
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DanovyBonusPocetDeti", _DanovyBonusPocetDeti, value)
        End Set
    End Property

    ''' <summary>
    ''' This value is stored exactly as given. Nothing here fixes whether 5 percent is held as 5 or
    ''' as 0.05, so every reader and writer of this property has to use the same scale.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "DanovyBonusPercentoZoZakladu", "DanovyBonusPercentoZoZakladu")>
    Public Property DanovyBonusPercentoZoZakladu() As Decimal
        Get
            Return _DanovyBonusPercentoZoZakladu
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DanovyBonusPercentoZoZakladu", _DanovyBonusPercentoZoZakladu, value)
        End Set
    End Property


    ''' <summary>
    ''' The zDennika members follow the same pattern, with captions equal to their keys. Each is an
    ''' independent Decimal, and nothing here relates them to the s-numbered cells above.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "zDennikaS014", "zDennikaS014")>
    Public Property zDennikaS014() As Decimal
        Get
            Return _zDennikaS014
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("zDennikaS014", _zDennikaS014, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "zDennikaS015", "zDennikaS015")>
    Public Property zDennikaS015() As Decimal
        Get
            Return _zDennikaS015
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("zDennikaS015", _zDennikaS015, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "zDennikaS016", "zDennikaS016")>
    Public Property zDennikaS016() As Decimal
        Get
            Return _zDennikaS016
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("zDennikaS016", _zDennikaS016, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "zDennikaS018", "zDennikaS018")>
    Public Property zDennikaS018() As Decimal
        Get
            Return _zDennikaS018
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("zDennikaS018", _zDennikaS018, value)
        End Set
    End Property

    ''' <summary>
    ''' A new property added after this one needs its own backing field, a name string in
    ''' SetPropertyValue that exactly matches the property, and, for a localized caption, a key in
    ''' EcoSunDataRes.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "zDennikaS019", "zDennikaS019")>
    Public Property zDennikaS019() As Decimal
        Get
            Return _zDennikaS019
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("zDennikaS019", _zDennikaS019, value)
        End Set
    End Property


End Class
