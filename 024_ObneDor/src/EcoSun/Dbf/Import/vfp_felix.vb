' Exposes the columns of several tables as typed, read-only properties, one class per table
' layout. Each getter is a single call that passes a literal column name to one of the inherited
' row helpers: GetRowString, GetRowInteger, GetRowDecimal, GetRowDate or GetRowBoolean. The
' classes therefore hold no state of their own, and each read returns whatever those helpers
' currently supply. Most classes derive directly from VfpDbf. VfpDoklad sits on top of
' KategorideDokladov, and Ve extends VfpDokladExterny, shadowing several inherited names. The
' column string decides what is read, not the property name.
Imports ObneDor.EcoSun.Common

Namespace EcoSun.Dbf.Import
''' <summary>
''' Columns come in repeated blocks: one or two numeric header columns, then six string lines
''' suffixed _1 to _6, plus a closing typ column. The suffix spelling differs between blocks, for
''' example vrch_f_1, vrch_pf_1, vrch_z_1 and eu_f_1. Code that builds column names from a prefix
''' and a number must therefore follow each block's own pattern rather than one formula. There are
''' thirteen blocks, giving seventy-eight line columns in all.
''' </summary>
Public Class TextyDbf ' Tabuľka doplňujúcich textov - k dokladom
    Inherits VfpDbf

    ''' <summary>
    ''' The first block has two numeric headers, vrch_fh and vrch_fh1. Both are declared Decimal but
    ''' read through GetRowInteger, so whatever that helper yields becomes the Decimal result; a
    ''' stored 3, for example, comes back as 3. The same Decimal-via-GetRowInteger pattern applies
    ''' to every header column in this class.
    ''' </summary>
    Public Overridable ReadOnly Property vrch_fh() As Decimal
        Get
            Return GetRowInteger("vrch_fh")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_fh1() As Decimal
        Get
            Return GetRowInteger("vrch_fh1")
        End Get
    End Property
    ''' <summary>
    ''' These are the six lines of the first block. The line columns drop the trailing h of the
    ''' header, so vrch_fh is followed by vrch_f_1, not vrch_fh_1. Each getter is independent and
    ''' adds no trimming, joining or emptiness check beyond what GetRowString does. A caller that
    ''' wants the block as text must read and combine the six values itself.
    ''' </summary>
    Public Overridable ReadOnly Property vrch_f_1() As String
        Get
            Return GetRowString("vrch_f_1")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_f_2() As String
        Get
            Return GetRowString("vrch_f_2")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_f_3() As String
        Get
            Return GetRowString("vrch_f_3")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_f_4() As String
        Get
            Return GetRowString("vrch_f_4")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_f_5() As String
        Get
            Return GetRowString("vrch_f_5")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_f_6() As String
        Get
            Return GetRowString("vrch_f_6")
        End Get
    End Property
    ''' <summary>
    ''' This block mirrors the vrch_f block name for name, with two headers and six lines. Every
    ''' vrch_f column has a spod_f counterpart here, so code handling both blocks can switch the
    ''' prefix and keep the rest of each name unchanged.
    ''' </summary>
    Public Overridable ReadOnly Property spod_fh() As Decimal
        Get
            Return GetRowInteger("spod_fh")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_fh1() As Decimal
        Get
            Return GetRowInteger("spod_fh1")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_f_1() As String
        Get
            Return GetRowString("spod_f_1")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_f_2() As String
        Get
            Return GetRowString("spod_f_2")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_f_3() As String
        Get
            Return GetRowString("spod_f_3")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_f_4() As String
        Get
            Return GetRowString("spod_f_4")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_f_5() As String
        Get
            Return GetRowString("spod_f_5")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_f_6() As String
        Get
            Return GetRowString("spod_f_6")
        End Get
    End Property
    ''' <summary>
    ''' This block uses the letter d instead of f but has the same shape: two headers read through
    ''' GetRowInteger, then six strings. As in the f block, the line names drop the h of the header
    ''' (vrch_dh becomes vrch_d_1).
    ''' </summary>
    Public Overridable ReadOnly Property vrch_dh() As Decimal
        Get
            Return GetRowInteger("vrch_dh")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_dh1() As Decimal
        Get
            Return GetRowInteger("vrch_dh1")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_d_1() As String
        Get
            Return GetRowString("vrch_d_1")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_d_2() As String
        Get
            Return GetRowString("vrch_d_2")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_d_3() As String
        Get
            Return GetRowString("vrch_d_3")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_d_4() As String
        Get
            Return GetRowString("vrch_d_4")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_d_5() As String
        Get
            Return GetRowString("vrch_d_5")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_d_6() As String
        Get
            Return GetRowString("vrch_d_6")
        End Get
    End Property
    ''' <summary>
    ''' This is the spod counterpart of the d block, again with two headers and six lines. Each name
    ''' differs from its vrch partner only in the prefix.
    ''' </summary>
    Public Overridable ReadOnly Property spod_dh() As Decimal
        Get
            Return GetRowInteger("spod_dh")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_dh1() As Decimal
        Get
            Return GetRowInteger("spod_dh1")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_d_1() As String
        Get
            Return GetRowString("spod_d_1")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_d_2() As String
        Get
            Return GetRowString("spod_d_2")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_d_3() As String
        Get
            Return GetRowString("spod_d_3")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_d_4() As String
        Get
            Return GetRowString("spod_d_4")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_d_5() As String
        Get
            Return GetRowString("spod_d_5")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_d_6() As String
        Get
            Return GetRowString("spod_d_6")
        End Get
    End Property
    ''' <summary>
    ''' In this block the line columns keep both letters of the tag: vrch_pf gives vrch_pf_1, not
    ''' vrch_p_1. This differs from the f and d blocks, so a name generator that strips the last
    ''' header letter would look up columns that do not exist here. The block still has two headers,
    ''' vrch_pf and vrch_pf1.
    ''' </summary>
    Public Overridable ReadOnly Property vrch_pf() As Decimal
        Get
            Return GetRowInteger("vrch_pf")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_pf1() As Decimal
        Get
            Return GetRowInteger("vrch_pf1")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_pf_1() As String
        Get
            Return GetRowString("vrch_pf_1")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_pf_2() As String
        Get
            Return GetRowString("vrch_pf_2")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_pf_3() As String
        Get
            Return GetRowString("vrch_pf_3")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_pf_4() As String
        Get
            Return GetRowString("vrch_pf_4")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_pf_5() As String
        Get
            Return GetRowString("vrch_pf_5")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_pf_6() As String
        Get
            Return GetRowString("vrch_pf_6")
        End Get
    End Property
    ''' <summary>
    ''' This is the spod counterpart of the pf block. Its two headers and six lines follow the same
    ''' keep-both-letters spelling, for example spod_pf_4.
    ''' </summary>
    Public Overridable ReadOnly Property spod_pf() As Decimal
        Get
            Return GetRowInteger("spod_pf")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_pf1() As Decimal
        Get
            Return GetRowInteger("spod_pf1")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_pf_1() As String
        Get
            Return GetRowString("spod_pf_1")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_pf_2() As String
        Get
            Return GetRowString("spod_pf_2")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_pf_3() As String
        Get
            Return GetRowString("spod_pf_3")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_pf_4() As String
        Get
            Return GetRowString("spod_pf_4")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_pf_5() As String
        Get
            Return GetRowString("spod_pf_5")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_pf_6() As String
        Get
            Return GetRowString("spod_pf_6")
        End Get
    End Property
    ''' <summary>
    ''' From here on, each block has a single numeric header with no companion ending in 1. The za
    ''' block's lines use z_, dropping the a: vrch_za is followed by vrch_z_1 through vrch_z_6.
    ''' </summary>
    Public Overridable ReadOnly Property vrch_za() As Decimal
        Get
            Return GetRowInteger("vrch_za")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_z_1() As String
        Get
            Return GetRowString("vrch_z_1")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_z_2() As String
        Get
            Return GetRowString("vrch_z_2")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_z_3() As String
        Get
            Return GetRowString("vrch_z_3")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_z_4() As String
        Get
            Return GetRowString("vrch_z_4")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_z_5() As String
        Get
            Return GetRowString("vrch_z_5")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_z_6() As String
        Get
            Return GetRowString("vrch_z_6")
        End Get
    End Property
    ''' <summary>
    ''' This is the spod counterpart of the za block, with one header, spod_za, and lines spod_z_1
    ''' to spod_z_6.
    ''' </summary>
    Public Overridable ReadOnly Property spod_za() As Decimal
        Get
            Return GetRowInteger("spod_za")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_z_1() As String
        Get
            Return GetRowString("spod_z_1")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_z_2() As String
        Get
            Return GetRowString("spod_z_2")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_z_3() As String
        Get
            Return GetRowString("spod_z_3")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_z_4() As String
        Get
            Return GetRowString("spod_z_4")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_z_5() As String
        Get
            Return GetRowString("spod_z_5")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_z_6() As String
        Get
            Return GetRowString("spod_z_6")
        End Get
    End Property
    ''' <summary>
    ''' This block stands alone, with no vrch or spod twin and no second header. Its lines follow
    ''' the header-minus-h style of the f blocks: eu_fh is followed by eu_f_1 to eu_f_6.
    ''' </summary>
    Public Overridable ReadOnly Property eu_fh() As Decimal
        Get
            Return GetRowInteger("eu_fh")
        End Get
    End Property
    Public Overridable ReadOnly Property eu_f_1() As String
        Get
            Return GetRowString("eu_f_1")
        End Get
    End Property
    Public Overridable ReadOnly Property eu_f_2() As String
        Get
            Return GetRowString("eu_f_2")
        End Get
    End Property
    Public Overridable ReadOnly Property eu_f_3() As String
        Get
            Return GetRowString("eu_f_3")
        End Get
    End Property
    Public Overridable ReadOnly Property eu_f_4() As String
        Get
            Return GetRowString("eu_f_4")
        End Get
    End Property
    Public Overridable ReadOnly Property eu_f_5() As String
        Get
            Return GetRowString("eu_f_5")
        End Get
    End Property
    Public Overridable ReadOnly Property eu_f_6() As String
        Get
            Return GetRowString("eu_f_6")
        End Get
    End Property
    ''' <summary>
    ''' This block has a single header, and its lines keep both letters as in the pf blocks, so
    ''' vrch_cp is followed by vrch_cp_1. Together with the kz blocks below, these are the
    ''' single-header blocks that use the keep-both-letters spelling.
    ''' </summary>
    Public Overridable ReadOnly Property vrch_cp() As Decimal
        Get
            Return GetRowInteger("vrch_cp")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_cp_1() As String
        Get
            Return GetRowString("vrch_cp_1")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_cp_2() As String
        Get
            Return GetRowString("vrch_cp_2")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_cp_3() As String
        Get
            Return GetRowString("vrch_cp_3")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_cp_4() As String
        Get
            Return GetRowString("vrch_cp_4")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_cp_5() As String
        Get
            Return GetRowString("vrch_cp_5")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_cp_6() As String
        Get
            Return GetRowString("vrch_cp_6")
        End Get
    End Property
    ''' <summary>
    ''' This is the spod counterpart of the cp block. Its header is spod_cp and its lines are
    ''' spod_cp_1 to spod_cp_6, all strings.
    ''' </summary>
    Public Overridable ReadOnly Property spod_cp() As Decimal
        Get
            Return GetRowInteger("spod_cp")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_cp_1() As String
        Get
            Return GetRowString("spod_cp_1")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_cp_2() As String
        Get
            Return GetRowString("spod_cp_2")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_cp_3() As String
        Get
            Return GetRowString("spod_cp_3")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_cp_4() As String
        Get
            Return GetRowString("spod_cp_4")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_cp_5() As String
        Get
            Return GetRowString("spod_cp_5")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_cp_6() As String
        Get
            Return GetRowString("spod_cp_6")
        End Get
    End Property
    ''' <summary>
    ''' This block has a single header and lines that keep the full tag (vrch_kz_1), the same shape
    ''' as the cp blocks. The header is read through GetRowInteger like every other header in the
    ''' class.
    ''' </summary>
    Public Overridable ReadOnly Property vrch_kz() As Decimal
        Get
            Return GetRowInteger("vrch_kz")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_kz_1() As String
        Get
            Return GetRowString("vrch_kz_1")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_kz_2() As String
        Get
            Return GetRowString("vrch_kz_2")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_kz_3() As String
        Get
            Return GetRowString("vrch_kz_3")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_kz_4() As String
        Get
            Return GetRowString("vrch_kz_4")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_kz_5() As String
        Get
            Return GetRowString("vrch_kz_5")
        End Get
    End Property
    Public Overridable ReadOnly Property vrch_kz_6() As String
        Get
            Return GetRowString("vrch_kz_6")
        End Get
    End Property
    ''' <summary>
    ''' This is the last paired block and has the same shape as its vrch partner. After it, every
    ''' block prefix has been covered: f, d, pf, za, cp and kz in both vrch and spod forms, plus eu.
    ''' </summary>
    Public Overridable ReadOnly Property spod_kz() As Decimal
        Get
            Return GetRowInteger("spod_kz")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_kz_1() As String
        Get
            Return GetRowString("spod_kz_1")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_kz_2() As String
        Get
            Return GetRowString("spod_kz_2")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_kz_3() As String
        Get
            Return GetRowString("spod_kz_3")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_kz_4() As String
        Get
            Return GetRowString("spod_kz_4")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_kz_5() As String
        Get
            Return GetRowString("spod_kz_5")
        End Get
    End Property
    Public Overridable ReadOnly Property spod_kz_6() As String
        Get
            Return GetRowString("spod_kz_6")
        End Get
    End Property
    ''' <summary>
    ''' typ is the only column here outside the blocks. VfpDoklad also exposes a typ property, but
    ''' the two classes are unrelated by inheritance, so neither property overrides or hides the
    ''' other.
    ''' </summary>
    Public Overridable ReadOnly Property typ() As String
        Get
            Return GetRowString("typ")
        End Get
    End Property

End Class
''' <summary>
''' Fourteen columns in total. There is a numeric osc column, three dates (datnar, nastup, vypoved)
''' read through GetRowDate, and the rest are strings. Ukollist reads an osc column the same way, as
''' Decimal through GetRowInteger, so values taken from the two classes have matching .NET types
''' when compared.
''' </summary>
Public Class PamKmen
    Inherits VfpDbf

    Public Overridable ReadOnly Property osc() As Decimal
        Get
            Return GetRowInteger("osc")
        End Get
    End Property
    Public Overridable ReadOnly Property priez() As String
        Get
            Return GetRowString("priez")
        End Get
    End Property
    Public Overridable ReadOnly Property rodpriez() As String
        Get
            Return GetRowString("rodpriez")
        End Get
    End Property
    Public Overridable ReadOnly Property meno() As String
        Get
            Return GetRowString("meno")
        End Get
    End Property
    Public Overridable ReadOnly Property datnar() As Date
        Get
            Return GetRowDate("datnar")
        End Get
    End Property
    Public Overridable ReadOnly Property ulica() As String
        Get
            Return GetRowString("ulica")
        End Get
    End Property
    Public Overridable ReadOnly Property mesto() As String
        Get
            Return GetRowString("mesto")
        End Get
    End Property
    ''' <summary>
    ''' psc, telefon and rodcislo are kept as text and are not parsed into numbers. Any numeric
    ''' validation or comparison of these values is left to the caller.
    ''' </summary>
    Public Overridable ReadOnly Property psc() As String
        Get
            Return GetRowString("psc")
        End Get
    End Property
    Public Overridable ReadOnly Property telefon() As String
        Get
            Return GetRowString("telefon")
        End Get
    End Property
    Public Overridable ReadOnly Property rodcislo() As String
        Get
            Return GetRowString("rodcislo")
        End Get
    End Property
    ''' <summary>
    ''' VfpDoklad also has a cop property. The two belong to separate classes with no inheritance
    ''' link, so changing one does not affect the other.
    ''' </summary>
    Public Overridable ReadOnly Property cop() As String
        Get
            Return GetRowString("cop")
        End Get
    End Property
    Public Overridable ReadOnly Property stred() As String
        Get
            Return GetRowString("stred")
        End Get
    End Property
    ''' <summary>
    ''' nastup and vypoved are typed Date and come from GetRowDate. How an unfilled stored date
    ''' appears depends on that helper, not on these getters.
    ''' </summary>
    Public Overridable ReadOnly Property nastup() As Date
        Get
            Return GetRowDate("nastup")
        End Get
    End Property
    Public Overridable ReadOnly Property vypoved() As Date
        Get
            Return GetRowDate("vypoved")
        End Get
    End Property
End Class
''' <summary>
''' Nineteen columns in total. Whole-number counters (porcislo, planoper, vyrprikaz, gener) and osc
''' go through GetRowInteger. Measured quantities (hodin, sadzba, koefcope, nm, mnozstvo) go through
''' GetRowDecimal. The choice of helper decides which conversion applies to each numeric column.
''' </summary>
Public Class Ukollist
    Inherits VfpDbf

    Public Overridable ReadOnly Property znak() As String
        Get
            Return GetRowString("znak")
        End Get
    End Property
    Public Overridable ReadOnly Property datum() As Date
        Get
            Return GetRowDate("datum")
        End Get
    End Property
    Public Overridable ReadOnly Property osc() As Decimal
        Get
            Return GetRowInteger("osc")
        End Get
    End Property
    Public Overridable ReadOnly Property prevadzka() As String
        Get
            Return GetRowString("prevadzka")
        End Get
    End Property
    Public Overridable ReadOnly Property cmat() As String
        Get
            Return GetRowString("cmat")
        End Get
    End Property
    Public Overridable ReadOnly Property z_cmat() As String
        Get
            Return GetRowString("z_cmat")
        End Get
    End Property
    Public Overridable ReadOnly Property cope() As String
        Get
            Return GetRowString("cope")
        End Get
    End Property
    ''' <summary>
    ''' porcislo and planoper are declared Decimal but fetched with GetRowInteger. Moving one of
    ''' them to GetRowDecimal would change which helper's rules govern its value.
    ''' </summary>
    Public Overridable ReadOnly Property porcislo() As Decimal
        Get
            Return GetRowInteger("porcislo")
        End Get
    End Property
    Public Overridable ReadOnly Property planoper() As Decimal
        Get
            Return GetRowInteger("planoper")
        End Get
    End Property
    ''' <summary>
    ''' This run of five consecutive columns is read with GetRowDecimal, unlike the counters above.
    ''' It is the only place in this class where GetRowDecimal is used.
    ''' </summary>
    Public Overridable ReadOnly Property hodin() As Decimal
        Get
            Return GetRowDecimal("hodin")
        End Get
    End Property
    Public Overridable ReadOnly Property sadzba() As Decimal
        Get
            Return GetRowDecimal("sadzba")
        End Get
    End Property
    Public Overridable ReadOnly Property koefcope() As Decimal
        Get
            Return GetRowDecimal("koefcope")
        End Get
    End Property
    Public Overridable ReadOnly Property nm() As Decimal
        Get
            Return GetRowDecimal("nm")
        End Get
    End Property
    Public Overridable ReadOnly Property mnozstvo() As Decimal
        Get
            Return GetRowDecimal("mnozstvo")
        End Get
    End Property
    Public Overridable ReadOnly Property vyrprikaz() As Decimal
        Get
            Return GetRowInteger("vyrprikaz")
        End Get
    End Property
    Public Overridable ReadOnly Property gener() As Decimal
        Get
            Return GetRowInteger("gener")
        End Get
    End Property
    Public Overridable ReadOnly Property zaznam() As String
        Get
            Return GetRowString("zaznam")
        End Get
    End Property
    ''' <summary>
    ''' The kod_zmen and dat_zmen pair also appears on Uzivatel and VfpDoklad, read with the same
    ''' helpers. Here kod_zmen is declared first, but each lookup uses its own column string, so
    ''' declaration order has no effect on what is read.
    ''' </summary>
    Public Overridable ReadOnly Property kod_zmen() As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property
    Public Overridable ReadOnly Property dat_zmen() As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property
End Class
''' <summary>
''' Twenty-five columns in total. Most are strings; id_skup, codering and ma_dd_p are Decimal
''' through GetRowInteger, id_prev is Boolean, and there are three dates (dat_zmen, dat_l_log,
''' dat_passw). No member here combines or checks columns; each getter returns one field.
''' </summary>
Public Class Uzivatel
    Inherits VfpDbf

    Public Overridable ReadOnly Property id_meno() As String
        Get
            Return GetRowString("id_meno")
        End Get
    End Property
    Public Overridable ReadOnly Property id_cislo() As String
        Get
            Return GetRowString("id_cislo")
        End Get
    End Property
    ''' <summary>
    ''' The value is returned exactly as GetRowString produces it. This getter applies no
    ''' transformation, so whatever the column holds reaches the caller unchanged.
    ''' </summary>
    Public Overridable ReadOnly Property id_heslo() As String
        Get
            Return GetRowString("id_heslo")
        End Get
    End Property
    Public Overridable ReadOnly Property id_skup() As Decimal
        Get
            Return GetRowInteger("id_skup")
        End Get
    End Property
    Public Overridable ReadOnly Property id_stav() As String
        Get
            Return GetRowString("id_stav")
        End Get
    End Property
    Public Overridable ReadOnly Property id_pozn() As String
        Get
            Return GetRowString("id_pozn")
        End Get
    End Property
    Public Overridable ReadOnly Property net_meno() As String
        Get
            Return GetRowString("net_meno")
        End Get
    End Property
    Public Overridable ReadOnly Property net_cislo() As String
        Get
            Return GetRowString("net_cislo")
        End Get
    End Property
    ''' <summary>
    ''' These are four parallel columns, and the first has no numeric suffix: id_sklad, then
    ''' id_sklad2, id_sklad3 and id_sklad4. A loop over 1 to 4 that builds names must special-case
    ''' index 1.
    ''' </summary>
    Public Overridable ReadOnly Property id_sklad() As String
        Get
            Return GetRowString("id_sklad")
        End Get
    End Property
    Public Overridable ReadOnly Property id_sklad2() As String
        Get
            Return GetRowString("id_sklad2")
        End Get
    End Property
    Public Overridable ReadOnly Property id_sklad3() As String
        Get
            Return GetRowString("id_sklad3")
        End Get
    End Property
    Public Overridable ReadOnly Property id_sklad4() As String
        Get
            Return GetRowString("id_sklad4")
        End Get
    End Property
    Public Overridable ReadOnly Property id_jed() As String
        Get
            Return GetRowString("id_jed")
        End Get
    End Property
    ''' <summary>
    ''' id_prev is the only Boolean in this class. It is read through GetRowBoolean, so the mapping
    ''' from the stored flag to True or False is decided there.
    ''' </summary>
    Public Overridable ReadOnly Property id_prev() As Boolean
        Get
            Return GetRowBoolean("id_prev")
        End Get
    End Property
    Public Overridable ReadOnly Property dat_zmen() As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property
    Public Overridable ReadOnly Property kod_zmen() As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property
    ''' <summary>
    ''' codering and ma_dd_p use the same Decimal-via-GetRowInteger pattern as the other counters in
    ''' this file.
    ''' </summary>
    Public Overridable ReadOnly Property codering() As Decimal
        Get
            Return GetRowInteger("codering")
        End Get
    End Property
    Public Overridable ReadOnly Property ma_dd_p() As Decimal
        Get
            Return GetRowInteger("ma_dd_p")
        End Get
    End Property
    Public Overridable ReadOnly Property hs_uz() As String
        Get
            Return GetRowString("hs_uz")
        End Get
    End Property
    Public Overridable ReadOnly Property uz_org_jed() As String
        Get
            Return GetRowString("uz_org_jed")
        End Get
    End Property
    ''' <summary>
    ''' VfpDoklad also defines ucet, read the same way. The two properties belong to unrelated
    ''' classes and are independent.
    ''' </summary>
    Public Overridable ReadOnly Property ucet() As String
        Get
            Return GetRowString("ucet")
        End Get
    End Property
    Public Overridable ReadOnly Property id_uoznac() As String
        Get
            Return GetRowString("id_uoznac")
        End Get
    End Property
    Public Overridable ReadOnly Property pom_id() As String
        Get
            Return GetRowString("pom_id")
        End Get
    End Property
    ''' <summary>
    ''' These are the last two dates of the table, both read with GetRowDate like dat_zmen above.
    ''' </summary>
    Public Overridable ReadOnly Property dat_l_log() As Date
        Get
            Return GetRowDate("dat_l_log")
        End Get
    End Property
    Public Overridable ReadOnly Property dat_passw() As Date
        Get
            Return GetRowDate("dat_passw")
        End Get
    End Property
End Class

''' <summary>
''' This class adds columns on top of VfpDokladExterny. Six properties are declared Shadows: cisobj,
''' prev_sh, pozn_dokl, op, preprav and vyskladnil. Shadows hides the base member instead of
''' overriding it, so a Ve reached through a VfpDokladExterny-typed reference still runs the base
''' member. Only a Ve-typed reference runs these getters. Because the same declarations are also
''' Overridable, classes derived from Ve can override the new members.
''' </summary>
Public Class Ve
    Inherits VfpDokladExterny

    Public Overridable ReadOnly Property linka() As String
        Get
            Return GetRowString("linka")
        End Get
    End Property
    Public Overridable ReadOnly Property kod_oz() As String
        Get
            Return GetRowString("kod_oz")
        End Get
    End Property
    Public Overridable ReadOnly Property fv_vs() As String
        Get
            Return GetRowString("fv_vs")
        End Get
    End Property
    ''' <summary>
    ''' perc_oz and the sum_ and sc_ columns that follow are all read with GetRowDecimal. They are
    ''' returned one by one; nothing here adds them up or checks them against each other.
    ''' </summary>
    Public Overridable ReadOnly Property perc_oz() As Decimal
        Get
            Return GetRowDecimal("perc_oz")
        End Get
    End Property
    Public Overridable ReadOnly Property sum_b0_p() As Decimal
        Get
            Return GetRowDecimal("sum_b0_p")
        End Get
    End Property
    Public Overridable ReadOnly Property sum_bm_p() As Decimal
        Get
            Return GetRowDecimal("sum_bm_p")
        End Get
    End Property
    Public Overridable ReadOnly Property sc_m_p() As Decimal
        Get
            Return GetRowDecimal("sc_m_p")
        End Get
    End Property
    Public Overridable ReadOnly Property sum_bv_p() As Decimal
        Get
            Return GetRowDecimal("sum_bv_p")
        End Get
    End Property
    Public Overridable ReadOnly Property sc_v_p() As Decimal
        Get
            Return GetRowDecimal("sc_v_p")
        End Get
    End Property
    ''' <summary>
    ''' Here is a worked example of the shadowing. After Dim d As VfpDokladExterny = New Ve(), the
    ''' call d.cisobj uses the base class member. CType(d, Ve).cisobj runs this getter and reads
    ''' column cisobj. Code that needs this version must hold a Ve-typed reference.
    ''' </summary>
    Public Overridable Shadows ReadOnly Property cisobj() As String
        Get
            Return GetRowString("cisobj")
        End Get
    End Property
    Public Overridable ReadOnly Property bu() As String
        Get
            Return GetRowString("bu")
        End Get
    End Property
    ''' <summary>
    ''' prev_sh is shadowed in the same way as cisobj. The neighbouring prev_cs, by contrast, is a
    ''' plain new property with no Shadows modifier.
    ''' </summary>
    Public Overridable Shadows ReadOnly Property prev_sh() As String
        Get
            Return GetRowString("prev_sh")
        End Get
    End Property
    Public Overridable ReadOnly Property prev_cs() As String
        Get
            Return GetRowString("prev_cs")
        End Get
    End Property
    Public Overridable ReadOnly Property je_vp_u() As Decimal
        Get
            Return GetRowInteger("je_vp_u")
        End Get
    End Property
    Public Overridable ReadOnly Property cas_o() As String
        Get
            Return GetRowString("cas_o")
        End Get
    End Property
    ''' <summary>
    ''' pozn_dokl is shadowed here as well. Which version a caller gets depends on the declared type
    ''' of its reference, not on the runtime object.
    ''' </summary>
    Public Overridable Shadows ReadOnly Property pozn_dokl() As String
        Get
            Return GetRowString("pozn_dokl")
        End Get
    End Property
    ''' <summary>
    ''' mena_1 is a string, kurz_1 comes from GetRowDecimal, and poc_meny_1 comes from
    ''' GetRowInteger. Any arithmetic that combines the three is left to the caller.
    ''' </summary>
    Public Overridable ReadOnly Property mena_1() As String
        Get
            Return GetRowString("mena_1")
        End Get
    End Property
    Public Overridable ReadOnly Property kurz_1() As Decimal
        Get
            Return GetRowDecimal("kurz_1")
        End Get
    End Property
    Public Overridable ReadOnly Property poc_meny_1() As Decimal
        Get
            Return GetRowInteger("poc_meny_1")
        End Get
    End Property
    Public Overridable ReadOnly Property penale() As String
        Get
            Return GetRowString("penale")
        End Get
    End Property
    Public Overridable ReadOnly Property urok() As Decimal
        Get
            Return GetRowDecimal("urok")
        End Get
    End Property
    Public Overridable ReadOnly Property uzkom() As String
        Get
            Return GetRowString("uzkom")
        End Get
    End Property
    Public Overridable ReadOnly Property iv_meno() As String
        Get
            Return GetRowString("iv_meno")
        End Get
    End Property
    ''' <summary>
    ''' op and preprav are both shadowed members. Like the others, they return strings from this
    ''' table's own columns whenever the reference is typed as Ve.
    ''' </summary>
    Public Overridable Shadows ReadOnly Property op() As String
        Get
            Return GetRowString("op")
        End Get
    End Property
    Public Overridable Shadows ReadOnly Property preprav() As String
        Get
            Return GetRowString("preprav")
        End Get
    End Property
    Public Overridable ReadOnly Property cis_ex() As String
        Get
            Return GetRowString("cis_ex")
        End Get
    End Property
    ''' <summary>
    ''' tlac_bl uses the Decimal-via-GetRowInteger pattern. The string columns around it are
    ''' returned as stored.
    ''' </summary>
    Public Overridable ReadOnly Property tlac_bl() As Decimal
        Get
            Return GetRowInteger("tlac_bl")
        End Get
    End Property
    Public Overridable ReadOnly Property ams() As String
        Get
            Return GetRowString("ams")
        End Get
    End Property
    Public Overridable ReadOnly Property edi_dl() As String
        Get
            Return GetRowString("edi_dl")
        End Get
    End Property
    Public Overridable ReadOnly Property pole_xa() As String
        Get
            Return GetRowString("pole_xa")
        End Get
    End Property
    ''' <summary>
    ''' int_kurz is read with GetRowDecimal, like kurz_1 above. The two are separate columns, and
    ''' neither getter refers to the other.
    ''' </summary>
    Public Overridable ReadOnly Property int_kurz() As Decimal
        Get
            Return GetRowDecimal("int_kurz")
        End Get
    End Property
    Public Overridable ReadOnly Property zaz_sz() As String
        Get
            Return GetRowString("zaz_sz")
        End Get
    End Property
    Public Overridable ReadOnly Property kod_s() As String
        Get
            Return GetRowString("kod_s")
        End Get
    End Property
    ''' <summary>
    ''' vyskladnil is the last of the six shadowed members. Below it, every property is new to this
    ''' class.
    ''' </summary>
    Public Overridable Shadows ReadOnly Property vyskladnil() As String
        Get
            Return GetRowString("vyskladnil")
        End Get
    End Property
    Public Overridable ReadOnly Property stav_objx() As String
        Get
            Return GetRowString("stav_objx")
        End Get
    End Property
    ''' <summary>
    ''' cisdok3 is a Decimal counter read via GetRowInteger, while suma_f8 below is read with
    ''' GetRowDecimal. cisdok_bll, further down, is a string despite the similar name.
    ''' </summary>
    Public Overridable ReadOnly Property cisdok3() As Decimal
        Get
            Return GetRowInteger("cisdok3")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_f8() As Decimal
        Get
            Return GetRowDecimal("suma_f8")
        End Get
    End Property
    ''' <summary>
    ''' line_datum and p_bal_time are declared String, so no date or time parsing happens here.
    ''' Callers that need typed values must convert them.
    ''' </summary>
    Public Overridable ReadOnly Property line_datum() As String
        Get
            Return GetRowString("line_datum")
        End Get
    End Property
    Public Overridable ReadOnly Property zaz_juw() As String
        Get
            Return GetRowString("zaz_juw")
        End Get
    End Property
    Public Overridable ReadOnly Property text1() As String
        Get
            Return GetRowString("text1")
        End Get
    End Property
    Public Overridable ReadOnly Property text2() As String
        Get
            Return GetRowString("text2")
        End Get
    End Property
    Public Overridable ReadOnly Property obdo_em() As String
        Get
            Return GetRowString("obdo_em")
        End Get
    End Property
    Public Overridable ReadOnly Property line_id() As String
        Get
            Return GetRowString("line_id")
        End Get
    End Property
    ''' <summary>
    ''' p_bal_dpd, poc_ball, balicky, no_vcc, paletky and bola_kom all use GetRowInteger with a
    ''' Decimal result type.
    ''' </summary>
    Public Overridable ReadOnly Property p_bal_dpd() As Decimal
        Get
            Return GetRowInteger("p_bal_dpd")
        End Get
    End Property
    Public Overridable ReadOnly Property p_bal_time() As String
        Get
            Return GetRowString("p_bal_time")
        End Get
    End Property
    ''' <summary>
    ''' uz_upsx and uz_upst are the only Boolean members of this class. Both are read with
    ''' GetRowBoolean.
    ''' </summary>
    Public Overridable ReadOnly Property uz_upsx() As Boolean
        Get
            Return GetRowBoolean("uz_upsx")
        End Get
    End Property
    Public Overridable ReadOnly Property uz_upst() As Boolean
        Get
            Return GetRowBoolean("uz_upst")
        End Get
    End Property
    Public Overridable ReadOnly Property poc_ball() As Decimal
        Get
            Return GetRowInteger("poc_ball")
        End Get
    End Property
    Public Overridable ReadOnly Property cisdok_bll() As String
        Get
            Return GetRowString("cisdok_bll")
        End Get
    End Property
    Public Overridable ReadOnly Property mcz_r1() As String
        Get
            Return GetRowString("mcz_r1")
        End Get
    End Property
    Public Overridable ReadOnly Property balicky() As Decimal
        Get
            Return GetRowInteger("balicky")
        End Get
    End Property
    Public Overridable ReadOnly Property no_vcc() As Decimal
        Get
            Return GetRowInteger("no_vcc")
        End Get
    End Property
    Public Overridable ReadOnly Property pnz_kxy() As String
        Get
            Return GetRowString("pnz_kxy")
        End Get
    End Property
    Public Overridable ReadOnly Property id_posta() As String
        Get
            Return GetRowString("id_posta")
        End Get
    End Property
    ''' <summary>
    ''' prev_az is a separate column from the shadowed prev_sh and from prev_cs. Each reads its own
    ''' field.
    ''' </summary>
    Public Overridable ReadOnly Property prev_az() As String
        Get
            Return GetRowString("prev_az")
        End Get
    End Property
    Public Overridable ReadOnly Property oopr_pol() As String
        Get
            Return GetRowString("oopr_pol")
        End Get
    End Property
    Public Overridable ReadOnly Property paletky() As Decimal
        Get
            Return GetRowInteger("paletky")
        End Get
    End Property
    Public Overridable ReadOnly Property bola_kom() As Decimal
        Get
            Return GetRowInteger("bola_kom")
        End Get
    End Property

End Class
''' <summary>
''' This class inherits KategorideDokladov, so every VfpDoklad also answers pol1n to pol6n alongside
''' its own columns. KategorideDokladov is declared further down the file, which Visual Basic
''' permits because type order within a namespace does not matter.
''' </summary>
Public Class VfpDoklad ' Podkladová tabuľka vsetkych dokladov
    Inherits KategorideDokladov

    Public Overridable ReadOnly Property z() As String
        Get
            Return GetRowString("z")
        End Get
    End Property
    Public Overridable ReadOnly Property typ() As String
        Get
            Return GetRowString("typ")
        End Get
    End Property
    Public Overridable ReadOnly Property cop() As String
        Get
            Return GetRowString("cop")
        End Get
    End Property
    ''' <summary>
    ''' cisdok and cisdok1 are Decimal and read via GetRowInteger. Ve's cisdok3 follows the same
    ''' pattern, though the classes are not shown to be related.
    ''' </summary>
    Public Overridable ReadOnly Property cisdok() As Decimal
        Get
            Return GetRowInteger("cisdok")
        End Get
    End Property
    Public Overridable ReadOnly Property cisdok1() As Decimal
        Get
            Return GetRowInteger("cisdok1")
        End Get
    End Property
    Public Overridable ReadOnly Property hs() As String
        Get
            Return GetRowString("hs")
        End Get
    End Property
    Public Overridable ReadOnly Property z_r1() As String
        Get
            Return GetRowString("z_r1")
        End Get
    End Property
    Public Overridable ReadOnly Property ucet() As String
        Get
            Return GetRowString("ucet")
        End Get
    End Property
    Public Overridable ReadOnly Property druh1() As String
        Get
            Return GetRowString("druh1")
        End Get
    End Property
    Public Overridable ReadOnly Property dokucet() As String
        Get
            Return GetRowString("dokucet")
        End Get
    End Property
    Public Overridable ReadOnly Property por_ci() As Decimal
        Get
            Return GetRowInteger("por_ci")
        End Get
    End Property
    Public Overridable ReadOnly Property datum() As Date
        Get
            Return GetRowDate("datum")
        End Get
    End Property
    Public Overridable ReadOnly Property cas() As String
        Get
            Return GetRowString("cas")
        End Get
    End Property
    ''' <summary>
    ''' The suma_ columns and the poslane pair that follow are all read with GetRowDecimal. Each
    ''' getter reads one field; no totals are derived here.
    ''' </summary>
    Public Overridable ReadOnly Property suma_jcdv() As Decimal
        Get
            Return GetRowDecimal("suma_jcdv")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_j24v() As Decimal
        Get
            Return GetRowDecimal("suma_j24v")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_jcdm() As Decimal
        Get
            Return GetRowDecimal("suma_jcdm")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_j24m() As Decimal
        Get
            Return GetRowDecimal("suma_j24m")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_j25m() As Decimal
        Get
            Return GetRowDecimal("suma_j25m")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_jcd0() As Decimal
        Get
            Return GetRowDecimal("suma_jcd0")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_bez0() As Decimal
        Get
            Return GetRowDecimal("suma_bez0")
        End Get
    End Property
    Public Overridable ReadOnly Property suma_zah() As Decimal
        Get
            Return GetRowDecimal("suma_zah")
        End Get
    End Property
    Public Overridable ReadOnly Property poslane() As Decimal
        Get
            Return GetRowDecimal("poslane")
        End Get
    End Property
    Public Overridable ReadOnly Property zposlane() As Decimal
        Get
            Return GetRowDecimal("zposlane")
        End Get
    End Property
    Public Overridable ReadOnly Property zaz_hpr() As String
        Get
            Return GetRowString("zaz_hpr")
        End Get
    End Property
    Public Overridable ReadOnly Property obdobie() As String
        Get
            Return GetRowString("obdobie")
        End Get
    End Property
    Public Overridable ReadOnly Property a_pol() As String
        Get
            Return GetRowString("a_pol")
        End Get
    End Property
    Public Overridable ReadOnly Property czak() As String
        Get
            Return GetRowString("czak")
        End Get
    End Property
    Public Overridable ReadOnly Property org_jed() As String
        Get
            Return GetRowString("org_jed")
        End Get
    End Property
    ''' <summary>
    ''' archiv is the only Boolean in this class. It is read through GetRowBoolean, so that helper
    ''' decides how the stored flag becomes True or False.
    ''' </summary>
    Public Overridable ReadOnly Property archiv() As Boolean
        Get
            Return GetRowBoolean("archiv")
        End Get
    End Property
    Public Overridable ReadOnly Property zn_odd() As String
        Get
            Return GetRowString("zn_odd")
        End Get
    End Property
    ''' <summary>
    ''' dat_zmen and kod_zmen match the pair on Ukollist and Uzivatel in both name and helper. Here
    ''' dat_zmen is declared first.
    ''' </summary>
    Public Overridable ReadOnly Property dat_zmen() As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property
    Public Overridable ReadOnly Property kod_zmen() As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property
    Public Overridable ReadOnly Property exportd() As String
        Get
            Return GetRowString("exportd")
        End Get
    End Property
    Public Overridable ReadOnly Property exportc() As String
        Get
            Return GetRowString("exportc")
        End Get
    End Property
    Public Overridable ReadOnly Property zamok() As String
        Get
            Return GetRowString("zamok")
        End Get
    End Property
    ''' <summary>
    ''' txt_pozx1 and txt_pozx2 are numeric values read via GetRowInteger, which differs from the
    ''' string columns surrounding them.
    ''' </summary>
    Public Overridable ReadOnly Property txt_pozx1() As Decimal
        Get
            Return GetRowInteger("txt_pozx1")
        End Get
    End Property
    Public Overridable ReadOnly Property txt_pozx2() As Decimal
        Get
            Return GetRowInteger("txt_pozx2")
        End Get
    End Property
    Public Overridable ReadOnly Property sklad1() As String
        Get
            Return GetRowString("sklad1")
        End Get
    End Property
    ''' <summary>
    ''' tlac_s and nov_ucth below use the Decimal-via-GetRowInteger pattern. The remaining members
    ''' are strings.
    ''' </summary>
    Public Overridable ReadOnly Property tlac_s() As Decimal
        Get
            Return GetRowInteger("tlac_s")
        End Get
    End Property
    Public Overridable ReadOnly Property firma() As String
        Get
            Return GetRowString("firma")
        End Get
    End Property
    Public Overridable ReadOnly Property ucis() As String
        Get
            Return GetRowString("ucis")
        End Get
    End Property
    Public Overridable ReadOnly Property stav() As String
        Get
            Return GetRowString("stav")
        End Get
    End Property
    Public Overridable ReadOnly Property prev_us() As String
        Get
            Return GetRowString("prev_us")
        End Get
    End Property
    Public Overridable ReadOnly Property id_dav() As String
        Get
            Return GetRowString("id_dav")
        End Get
    End Property
    Public Overridable ReadOnly Property zaz_hov() As String
        Get
            Return GetRowString("zaz_hov")
        End Get
    End Property
    Public Overridable ReadOnly Property nov_ucth() As Decimal
        Get
            Return GetRowInteger("nov_ucth")
        End Get
    End Property
    Public Overridable ReadOnly Property miestopr() As String
        Get
            Return GetRowString("miestopr")
        End Get
    End Property
End Class
''' <summary>
''' Six string columns, pol1n to pol6n, with uniform names, so a loop over 1 to 6 can build each
''' name as "pol" &amp; i &amp; "n". Because VfpDoklad derives from this class, a column added here
''' also appears on every VfpDoklad, and any Overridable member here can be overridden there.
''' </summary>
Public Class KategorideDokladov ' Doplnkové klasifikačné kategórie dokladov
    Inherits VfpDbf

    Public Overridable ReadOnly Property pol1n() As String
        Get
            Return GetRowString("pol1n")
        End Get
    End Property
    Public Overridable ReadOnly Property pol2n() As String
        Get
            Return GetRowString("pol2n")
        End Get
    End Property
    Public Overridable ReadOnly Property pol3n() As String
        Get
            Return GetRowString("pol3n")
        End Get
    End Property
    Public Overridable ReadOnly Property pol4n() As String
        Get
            Return GetRowString("pol4n")
        End Get
    End Property
    Public Overridable ReadOnly Property pol5n() As String
        Get
            Return GetRowString("pol5n")
        End Get
    End Property
    Public Overridable ReadOnly Property pol6n() As String
        Get
            Return GetRowString("pol6n")
        End Get
    End Property

End Class
End Namespace
