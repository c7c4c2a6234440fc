' Gives ten tables typed, read-only access to column values held by VfpDbf, one class per table
' and one Overridable property per column. Each getter passes its column name as a string literal
' to a base reader: GetRowString, GetRowDecimal, GetRowDate, GetRowBoolean or GetRowInteger. It
' returns the result unchanged, except that integer reads are converted to Decimal with CType. The
' classes hold no fields and never call one another, so which row is read and how absent values
' come back is decided entirely in the base helpers. Several column names, such as popis, kod_zmen
' and dat_zmen, recur across classes with the same reader each time.
Imports System
Imports System.Data.OleDb

Namespace EcoSun.Dbf.Import
    ''' <summary>
    ''' Cisrad maps seven columns. Three of them, mincis, maxcis and aktcis, are read through the
    ''' integer helper and returned as Decimal, and the other four are returned as strings.
    ''' </summary>
    Public Class Cisrad
        Inherits VfpDbf

        ''' <summary>
        ''' Only chains to the parameterless VfpDbf constructor and adds no fields, so a new
        ''' instance differs from the base only by its getters. Every other constructor in this file
        ''' does the same.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The literal given to the reader is the column name, and it equals the property name.
        ''' Renaming the property leaves the column unchanged, while editing the literal changes
        ''' which column is read, so keep the two in step when renaming. Because the property is
        ''' Overridable, a subclass can send it to another column or reader without touching
        ''' callers.
        ''' </summary>
        Public Overridable ReadOnly Property druh() As String
            Get
                Return GetRowString("druh")
            End Get
        End Property
        Public Overridable ReadOnly Property uz_cis() As String
            Get
                Return GetRowString("uz_cis")
            End Get
        End Property
        Public Overridable ReadOnly Property popis() As String
            Get
                Return GetRowString("popis")
            End Get
        End Property
        ''' <summary>
        ''' The integer helper's result goes through CType to Decimal, so mincis has the same type
        ''' as the decimal columns while its value is whatever GetRowInteger returns. For example,
        ''' if that helper returns 5, the property returns 5D. maxcis and aktcis below take the same
        ''' path.
        ''' </summary>
        Public Overridable ReadOnly Property mincis() As Decimal
            Get
                Return CType(GetRowInteger("mincis"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property maxcis() As Decimal
            Get
                Return CType(GetRowInteger("maxcis"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property aktcis() As Decimal
            Get
                Return CType(GetRowInteger("aktcis"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property typ_poh() As String
            Get
                Return GetRowString("typ_poh")
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Cis_Auto maps 33 columns, mostly text read through GetRowString. Six numeric columns are
    ''' split between the integer and decimal readers, and datum_mon is its single date column.
    ''' </summary>
    Public Class Cis_Auto
        Inherits VfpDbf

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overridable ReadOnly Property zxx() As String
            Get
                Return GetRowString("zxx")
            End Get
        End Property
        Public Overridable ReadOnly Property znacka_s() As String
            Get
                Return GetRowString("znacka_s")
            End Get
        End Property
        Public Overridable ReadOnly Property typ_a() As String
            Get
                Return GetRowString("typ_a")
            End Get
        End Property
        Public Overridable ReadOnly Property spz_a() As String
            Get
                Return GetRowString("spz_a")
            End Get
        End Property
        Public Overridable ReadOnly Property hs() As String
            Get
                Return GetRowString("hs")
            End Get
        End Property
        ''' <summary>
        ''' rok_vyr, druh_aus and vlastny_s are the three Cis_Auto columns read through the integer
        ''' helper and converted with CType. The Decimal property type hides that path from callers,
        ''' so check which reader a property uses before assuming it can carry a fractional part.
        ''' </summary>
        Public Overridable ReadOnly Property rok_vyr() As Decimal
            Get
                Return CType(GetRowInteger("rok_vyr"), Decimal)
            End Get
        End Property
        ''' <summary>
        ''' tonaz, t_mcm3 and poc_kms go straight through GetRowDecimal with no conversion, so they
        ''' carry whatever value that helper returns. Moving one of them to the integer path would
        ''' change how its stored value is read, while the property type stays Decimal.
        ''' </summary>
        Public Overridable ReadOnly Property tonaz() As Decimal
            Get
                Return GetRowDecimal("tonaz")
            End Get
        End Property
        Public Overridable ReadOnly Property cp() As String
            Get
                Return GetRowString("cp")
            End Get
        End Property
        Public Overridable ReadOnly Property cis_mot() As String
            Get
                Return GetRowString("cis_mot")
            End Get
        End Property
        Public Overridable ReadOnly Property c_chas() As String
            Get
                Return GetRowString("c_chas")
            End Get
        End Property
        Public Overridable ReadOnly Property cs_sklad() As String
            Get
                Return GetRowString("cs_sklad")
            End Get
        End Property
        Public Overridable ReadOnly Property cs_cmat() As String
            Get
                Return GetRowString("cs_cmat")
            End Get
        End Property
        Public Overridable ReadOnly Property cs_nazov() As String
            Get
                Return GetRowString("cs_nazov")
            End Get
        End Property
        Public Overridable ReadOnly Property cs_z_cmat() As String
            Get
                Return GetRowString("cs_z_cmat")
            End Get
        End Property
        Public Overridable ReadOnly Property t_pneum() As String
            Get
                Return GetRowString("t_pneum")
            End Get
        End Property
        Public Overridable ReadOnly Property t_motora() As String
            Get
                Return GetRowString("t_motora")
            End Get
        End Property
        Public Overridable ReadOnly Property t_mcm3() As Decimal
            Get
                Return GetRowDecimal("t_mcm3")
            End Get
        End Property
        ''' <summary>
        ''' firmas, ulicas, psc, mestos and telefons are all returned as strings, psc and telefons
        ''' included, so this class applies no numeric parsing to them.
        ''' </summary>
        Public Overridable ReadOnly Property firmas() As String
            Get
                Return GetRowString("firmas")
            End Get
        End Property
        Public Overridable ReadOnly Property ulicas() As String
            Get
                Return GetRowString("ulicas")
            End Get
        End Property
        Public Overridable ReadOnly Property psc() As String
            Get
                Return GetRowString("psc")
            End Get
        End Property
        Public Overridable ReadOnly Property mestos() As String
            Get
                Return GetRowString("mestos")
            End Get
        End Property
        Public Overridable ReadOnly Property telefons() As String
            Get
                Return GetRowString("telefons")
            End Get
        End Property
        Public Overridable ReadOnly Property doplnok1() As String
            Get
                Return GetRowString("doplnok1")
            End Get
        End Property
        Public Overridable ReadOnly Property doplnok2() As String
            Get
                Return GetRowString("doplnok2")
            End Get
        End Property
        Public Overridable ReadOnly Property poc_kms() As Decimal
            Get
                Return GetRowDecimal("poc_kms")
            End Get
        End Property
        Public Overridable ReadOnly Property druh_aus() As Decimal
            Get
                Return CType(GetRowInteger("druh_aus"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property vlastny_s() As Decimal
            Get
                Return CType(GetRowInteger("vlastny_s"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property s_zaz() As String
            Get
                Return GetRowString("s_zaz")
            End Get
        End Property
        Public Overridable ReadOnly Property s_zaznamx() As String
            Get
                Return GetRowString("s_zaznamx")
            End Get
        End Property
        ''' <summary>
        ''' This is the only date column in Cis_Auto. Its DateTime comes unchanged from GetRowDate,
        ''' which therefore decides what callers see for an empty date.
        ''' </summary>
        Public Overridable ReadOnly Property datum_mon() As DateTime
            Get
                Return GetRowDate("datum_mon")
            End Get
        End Property
        Public Overridable ReadOnly Property typ_zar() As String
            Get
                Return GetRowString("typ_zar")
            End Get
        End Property
        Public Overridable ReadOnly Property vyr_c_zar() As String
            Get
                Return GetRowString("vyr_c_zar")
            End Get
        End Property
        ''' <summary>
        ''' z_r1s is read as a String. Cis_Tz below reads a column named z_r1, also as a String.
        ''' </summary>
        Public Overridable ReadOnly Property z_r1s() As String
            Get
                Return GetRowString("z_r1s")
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Cis_Mj returns citatel, menovatel, koeficient, poc_mjx and poc_mjy separately through
    ''' GetRowDecimal and combines none of them. Any conversion between mj, mj01 or mj_a built on
    ''' these values is done by callers, and a caller dividing by menovatel has to check it for
    ''' zero, since nothing here does.
    ''' </summary>
    Public Class Cis_Mj
        Inherits VfpDbf

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overridable ReadOnly Property mj() As String
            Get
                Return GetRowString("mj")
            End Get
        End Property
        Public Overridable ReadOnly Property mj01() As String
            Get
                Return GetRowString("mj01")
            End Get
        End Property
        Public Overridable ReadOnly Property popis() As String
            Get
                Return GetRowString("popis")
            End Get
        End Property
        Public Overridable ReadOnly Property mj_a() As String
            Get
                Return GetRowString("mj_a")
            End Get
        End Property
        Public Overridable ReadOnly Property popis_a() As String
            Get
                Return GetRowString("popis_a")
            End Get
        End Property
        Public Overridable ReadOnly Property citatel() As Decimal
            Get
                Return GetRowDecimal("citatel")
            End Get
        End Property
        Public Overridable ReadOnly Property menovatel() As Decimal
            Get
                Return GetRowDecimal("menovatel")
            End Get
        End Property
        Public Overridable ReadOnly Property kod_zmen() As String
            Get
                Return GetRowString("kod_zmen")
            End Get
        End Property
        ''' <summary>
        ''' The kod_zmen and dat_zmen pair appears in eight of the ten classes in this file, every
        ''' time as a String through GetRowString and a DateTime through GetRowDate.
        ''' </summary>
        Public Overridable ReadOnly Property dat_zmen() As DateTime
            Get
                Return GetRowDate("dat_zmen")
            End Get
        End Property
        Public Overridable ReadOnly Property poc_mjx() As Decimal
            Get
                Return GetRowDecimal("poc_mjx")
            End Get
        End Property
        Public Overridable ReadOnly Property poc_mjy() As Decimal
            Get
                Return GetRowDecimal("poc_mjy")
            End Get
        End Property
        Public Overridable ReadOnly Property koeficient() As Decimal
            Get
                Return GetRowDecimal("koeficient")
            End Get
        End Property
        ''' <summary>
        ''' idkasa is the only Cis_Mj column read through the integer helper. It is widened to
        ''' Decimal like the other integer-read columns in this file.
        ''' </summary>
        Public Overridable ReadOnly Property idkasa() As Decimal
            Get
                Return CType(GetRowInteger("idkasa"), Decimal)
            End Get
        End Property
        ''' <summary>
        ''' This is the only Boolean column in the file, read through GetRowBoolean. Its value is
        ''' returned exactly as the helper gives it, with no mapping from stored text or numbers in
        ''' this class.
        ''' </summary>
        Public Overridable ReadOnly Property nedelitel() As Boolean
            Get
                Return GetRowBoolean("nedelitel")
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Cis_Ms is the widest class here at 46 columns, mixing strings, decimals from both numeric
    ''' readers and one date. matskup is also a column of Cis_Tz, and both classes read it as a
    ''' String.
    ''' </summary>
    Public Class Cis_Ms
        Inherits VfpDbf

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overridable ReadOnly Property matskup() As String
            Get
                Return GetRowString("matskup")
            End Get
        End Property
        Public Overridable ReadOnly Property popis() As String
            Get
                Return GetRowString("popis")
            End Get
        End Property
        Public Overridable ReadOnly Property j_popis1() As String
            Get
                Return GetRowString("j_popis1")
            End Get
        End Property
        Public Overridable ReadOnly Property j_popis2() As String
            Get
                Return GetRowString("j_popis2")
            End Get
        End Property
        Public Overridable ReadOnly Property j_popis3() As String
            Get
                Return GetRowString("j_popis3")
            End Get
        End Property
        Public Overridable ReadOnly Property j_popis4() As String
            Get
                Return GetRowString("j_popis4")
            End Get
        End Property
        Public Overridable ReadOnly Property ucet6() As String
            Get
                Return GetRowString("ucet6")
            End Get
        End Property
        Public Overridable ReadOnly Property ucet5() As String
            Get
                Return GetRowString("ucet5")
            End Get
        End Property
        Public Overridable ReadOnly Property ucett() As String
            Get
                Return GetRowString("ucett")
            End Get
        End Property
        Public Overridable ReadOnly Property uceto() As String
            Get
                Return GetRowString("uceto")
            End Get
        End Property
        Public Overridable ReadOnly Property hs_ms() As String
            Get
                Return GetRowString("hs_ms")
            End Get
        End Property
        Public Overridable ReadOnly Property mattyp() As String
            Get
                Return GetRowString("mattyp")
            End Get
        End Property
        ''' <summary>
        ''' dph goes through the integer helper and CType, whereas spotdan, clo and dprir after it
        ''' use GetRowDecimal. Ju_Pohyby reads a column with the same name as a Boolean, so the two
        ''' dph properties are not interchangeable.
        ''' </summary>
        Public Overridable ReadOnly Property dph() As Decimal
            Get
                Return CType(GetRowInteger("dph"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property spotdan() As Decimal
            Get
                Return GetRowDecimal("spotdan")
            End Get
        End Property
        Public Overridable ReadOnly Property clo() As Decimal
            Get
                Return GetRowDecimal("clo")
            End Get
        End Property
        Public Overridable ReadOnly Property dprir() As Decimal
            Get
                Return GetRowDecimal("dprir")
            End Get
        End Property
        ''' <summary>
        ''' kod_zlavy is a String here, as in Cis_Oz and Cis_Mz, where it is the first column
        ''' listed.
        ''' </summary>
        Public Overridable ReadOnly Property kod_zlavy() As String
            Get
                Return GetRowString("kod_zlavy")
            End Get
        End Property
        ''' <summary>
        ''' Eighteen nrp_ columns follow in six numbered groups, each ordered d, s, h, and all read
        ''' through GetRowDecimal. nrp_pov after them is the only nrp_ column read through the
        ''' integer helper. The class offers no indexed access, so code that walks the groups has to
        ''' name each property.
        ''' </summary>
        Public Overridable ReadOnly Property nrp_d1() As Decimal
            Get
                Return GetRowDecimal("nrp_d1")
            End Get
        End Property
        Public Overridable ReadOnly Property nrp_s1() As Decimal
            Get
                Return GetRowDecimal("nrp_s1")
            End Get
        End Property
        Public Overridable ReadOnly Property nrp_h1() As Decimal
            Get
                Return GetRowDecimal("nrp_h1")
            End Get
        End Property
        Public Overridable ReadOnly Property nrp_d2() As Decimal
            Get
                Return GetRowDecimal("nrp_d2")
            End Get
        End Property
        Public Overridable ReadOnly Property nrp_s2() As Decimal
            Get
                Return GetRowDecimal("nrp_s2")
            End Get
        End Property
        Public Overridable ReadOnly Property nrp_h2() As Decimal
            Get
                Return GetRowDecimal("nrp_h2")
            End Get
        End Property
        Public Overridable ReadOnly Property nrp_d3() As Decimal
            Get
                Return GetRowDecimal("nrp_d3")
            End Get
        End Property
        Public Overridable ReadOnly Property nrp_s3() As Decimal
            Get
                Return GetRowDecimal("nrp_s3")
            End Get
        End Property
        Public Overridable ReadOnly Property nrp_h3() As Decimal
            Get
                Return GetRowDecimal("nrp_h3")
            End Get
        End Property
        Public Overridable ReadOnly Property nrp_d4() As Decimal
            Get
                Return GetRowDecimal("nrp_d4")
            End Get
        End Property
        Public Overridable ReadOnly Property nrp_s4() As Decimal
            Get
                Return GetRowDecimal("nrp_s4")
            End Get
        End Property
        Public Overridable ReadOnly Property nrp_h4() As Decimal
            Get
                Return GetRowDecimal("nrp_h4")
            End Get
        End Property
        Public Overridable ReadOnly Property nrp_d5() As Decimal
            Get
                Return GetRowDecimal("nrp_d5")
            End Get
        End Property
        Public Overridable ReadOnly Property nrp_s5() As Decimal
            Get
                Return GetRowDecimal("nrp_s5")
            End Get
        End Property
        Public Overridable ReadOnly Property nrp_h5() As Decimal
            Get
                Return GetRowDecimal("nrp_h5")
            End Get
        End Property
        Public Overridable ReadOnly Property nrp_d6() As Decimal
            Get
                Return GetRowDecimal("nrp_d6")
            End Get
        End Property
        Public Overridable ReadOnly Property nrp_s6() As Decimal
            Get
                Return GetRowDecimal("nrp_s6")
            End Get
        End Property
        Public Overridable ReadOnly Property nrp_h6() As Decimal
            Get
                Return GetRowDecimal("nrp_h6")
            End Get
        End Property
        Public Overridable ReadOnly Property nrp_pov() As Decimal
            Get
                Return CType(GetRowInteger("nrp_pov"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property zn_odd() As String
            Get
                Return GetRowString("zn_odd")
            End Get
        End Property
        Public Overridable ReadOnly Property kod_zmen() As String
            Get
                Return GetRowString("kod_zmen")
            End Get
        End Property
        Public Overridable ReadOnly Property f4() As String
            Get
                Return GetRowString("f4")
            End Get
        End Property
        Public Overridable ReadOnly Property z() As String
            Get
                Return GetRowString("z")
            End Get
        End Property
        ''' <summary>
        ''' ean_t is read as a String, so no numeric conversion in this class can drop leading
        ''' characters from it.
        ''' </summary>
        Public Overridable ReadOnly Property ean_t() As String
            Get
                Return GetRowString("ean_t")
            End Get
        End Property
        ''' <summary>
        ''' el_obchod, vazeny_t, je_skupkar and dlazdice come back as Decimal through the integer
        ''' helper, not as Boolean, so callers test them numerically.
        ''' </summary>
        Public Overridable ReadOnly Property el_obchod() As Decimal
            Get
                Return CType(GetRowInteger("el_obchod"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property vazeny_t() As Decimal
            Get
                Return CType(GetRowInteger("vazeny_t"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property je_skupkar() As Decimal
            Get
                Return CType(GetRowInteger("je_skupkar"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property dlazdice() As Decimal
            Get
                Return CType(GetRowInteger("dlazdice"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property dat_zmen() As DateTime
            Get
                Return GetRowDate("dat_zmen")
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Cis_Oz shares its first six columns with Cis_Mz: kod_zlavy, popis, horna, percento, kod_zmen
    ''' and dat_zmen, each with the same reader. It adds obdobie and zoz_typoz. The two classes are
    ''' related only through VfpDbf, so code written for one cannot accept the other where a typed
    ''' parameter is expected.
    ''' </summary>
    Public Class Cis_Oz
        Inherits VfpDbf

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overridable ReadOnly Property kod_zlavy() As String
            Get
                Return GetRowString("kod_zlavy")
            End Get
        End Property
        Public Overridable ReadOnly Property popis() As String
            Get
                Return GetRowString("popis")
            End Get
        End Property
        Public Overridable ReadOnly Property horna() As Decimal
            Get
                Return GetRowDecimal("horna")
            End Get
        End Property
        ''' <summary>
        ''' horna and percento are returned separately through GetRowDecimal. Nothing here applies
        ''' percento to an amount or compares an amount with horna, so callers own that calculation.
        ''' </summary>
        Public Overridable ReadOnly Property percento() As Decimal
            Get
                Return GetRowDecimal("percento")
            End Get
        End Property
        Public Overridable ReadOnly Property kod_zmen() As String
            Get
                Return GetRowString("kod_zmen")
            End Get
        End Property
        Public Overridable ReadOnly Property dat_zmen() As DateTime
            Get
                Return GetRowDate("dat_zmen")
            End Get
        End Property
        ''' <summary>
        ''' obdobie and zoz_typoz are the two columns Cis_Oz has beyond Cis_Mz, and both are plain
        ''' strings.
        ''' </summary>
        Public Overridable ReadOnly Property obdobie() As String
            Get
                Return GetRowString("obdobie")
            End Get
        End Property
        Public Overridable ReadOnly Property zoz_typoz() As String
            Get
                Return GetRowString("zoz_typoz")
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Cis_Mz's six columns are exactly the first six of Cis_Oz, read with the same helpers, so a
    ''' change to one column's reader in either class should be weighed against the other.
    ''' </summary>
    Public Class Cis_Mz
        Inherits VfpDbf

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overridable ReadOnly Property kod_zlavy() As String
            Get
                Return GetRowString("kod_zlavy")
            End Get
        End Property
        Public Overridable ReadOnly Property popis() As String
            Get
                Return GetRowString("popis")
            End Get
        End Property
        Public Overridable ReadOnly Property horna() As Decimal
            Get
                Return GetRowDecimal("horna")
            End Get
        End Property
        Public Overridable ReadOnly Property percento() As Decimal
            Get
                Return GetRowDecimal("percento")
            End Get
        End Property
        Public Overridable ReadOnly Property kod_zmen() As String
            Get
                Return GetRowString("kod_zmen")
            End Get
        End Property
        Public Overridable ReadOnly Property dat_zmen() As DateTime
            Get
                Return GetRowDate("dat_zmen")
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Cis_Oper mixes text codes (cope, tr and the nk_ strings) with numeric columns. pocet_pr is
    ''' read through the integer helper, while nm, nk and stroj_rez use GetRowDecimal. tr is also
    ''' the first column of Cis_Tried, and both classes read it as a String.
    ''' </summary>
    Public Class Cis_Oper
        Inherits VfpDbf

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overridable ReadOnly Property cope() As String
            Get
                Return GetRowString("cope")
            End Get
        End Property
        Public Overridable ReadOnly Property nazov() As String
            Get
                Return GetRowString("nazov")
            End Get
        End Property
        Public Overridable ReadOnly Property tr() As String
            Get
                Return GetRowString("tr")
            End Get
        End Property
        Public Overridable ReadOnly Property pocet_pr() As Decimal
            Get
                Return CType(GetRowInteger("pocet_pr"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property nm() As Decimal
            Get
                Return GetRowDecimal("nm")
            End Get
        End Property
        ''' <summary>
        ''' nk is a Decimal, while nk_sklad, nk_cmat and nk_techn, which share its prefix, are
        ''' strings, so the prefix does not tell which reader a column uses.
        ''' </summary>
        Public Overridable ReadOnly Property nk() As Decimal
            Get
                Return GetRowDecimal("nk")
            End Get
        End Property
        Public Overridable ReadOnly Property nk_sklad() As String
            Get
                Return GetRowString("nk_sklad")
            End Get
        End Property
        Public Overridable ReadOnly Property nk_cmat() As String
            Get
                Return GetRowString("nk_cmat")
            End Get
        End Property
        Public Overridable ReadOnly Property nk_techn() As String
            Get
                Return GetRowString("nk_techn")
            End Get
        End Property
        Public Overridable ReadOnly Property dat_zmen() As DateTime
            Get
                Return GetRowDate("dat_zmen")
            End Get
        End Property
        Public Overridable ReadOnly Property kod_zmen() As String
            Get
                Return GetRowString("kod_zmen")
            End Get
        End Property
        Public Overridable ReadOnly Property stroj_rez() As Decimal
            Get
                Return GetRowDecimal("stroj_rez")
            End Get
        End Property
        Public Overridable ReadOnly Property popis() As String
            Get
                Return GetRowString("popis")
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Cis_Orj maps org_jed, popis and z as strings plus the kod_zmen and dat_zmen pair, and reads
    ''' no numeric column.
    ''' </summary>
    Public Class Cis_Orj
        Inherits VfpDbf

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overridable ReadOnly Property org_jed() As String
            Get
                Return GetRowString("org_jed")
            End Get
        End Property
        Public Overridable ReadOnly Property popis() As String
            Get
                Return GetRowString("popis")
            End Get
        End Property
        Public Overridable ReadOnly Property z() As String
            Get
                Return GetRowString("z")
            End Get
        End Property
        Public Overridable ReadOnly Property kod_zmen() As String
            Get
                Return GetRowString("kod_zmen")
            End Get
        End Property
        Public Overridable ReadOnly Property dat_zmen() As DateTime
            Get
                Return GetRowDate("dat_zmen")
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Cis_Tried maps tr, popis and one numeric column, hod_sadz, read through GetRowDecimal. It
    ''' lists dat_zmen before kod_zmen, which changes nothing, since each getter reads its column by
    ''' name.
    ''' </summary>
    Public Class Cis_Tried
        Inherits VfpDbf

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overridable ReadOnly Property tr() As String
            Get
                Return GetRowString("tr")
            End Get
        End Property
        Public Overridable ReadOnly Property popis() As String
            Get
                Return GetRowString("popis")
            End Get
        End Property
        Public Overridable ReadOnly Property hod_sadz() As Decimal
            Get
                Return GetRowDecimal("hod_sadz")
            End Get
        End Property
        Public Overridable ReadOnly Property dat_zmen() As DateTime
            Get
                Return GetRowDate("dat_zmen")
            End Get
        End Property
        Public Overridable ReadOnly Property kod_zmen() As String
            Get
                Return GetRowString("kod_zmen")
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Cis_Tz reads percento through GetRowDecimal and za_aku through the integer helper with CType
    ''' to Decimal. Its other columns, including z_r1, matskup and zamok, are strings.
    ''' </summary>
    Public Class Cis_Tz
        Inherits VfpDbf

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overridable ReadOnly Property z_r1() As String
            Get
                Return GetRowString("z_r1")
            End Get
        End Property
        Public Overridable ReadOnly Property matskup() As String
            Get
                Return GetRowString("matskup")
            End Get
        End Property
        Public Overridable ReadOnly Property percento() As Decimal
            Get
                Return GetRowDecimal("percento")
            End Get
        End Property
        Public Overridable ReadOnly Property za_aku() As Decimal
            Get
                Return CType(GetRowInteger("za_aku"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property zamok() As String
            Get
                Return GetRowString("zamok")
            End Get
        End Property
        Public Overridable ReadOnly Property kod_zmen() As String
            Get
                Return GetRowString("kod_zmen")
            End Get
        End Property
        Public Overridable ReadOnly Property dat_zmen() As DateTime
            Get
                Return GetRowDate("dat_zmen")
            End Get
        End Property

    End Class

End Namespace
