' Gives typed, read-only access to the columns of records loaded from several tables. Each class
' wraps one record layout, and each property maps to one column. Every getter passes a literal
' column name to an inherited GetRowString, GetRowInteger, GetRowDecimal, GetRowDate or
' GetRowBoolean helper and returns what that helper yields. Integer-read columns are passed
' through the Decimal constructor, so numeric properties are uniformly Decimal. No value is cached
' or validated, so each access reads the current record again, and the row must be in place before
' any property is read.
Option Strict On

Namespace EcoSun.Dbf.Import
''' <summary>
''' Column accessors for one document record layout, added on top of whatever VfpDoklad already
''' exposes. Only getters are declared, so a caller can read but never change column values through
''' this class. Every accessor is Overridable, so a subclass can replace the mapping of any single
''' column without touching the rest.
''' </summary>
Public Class VfpDokladExterny
    Inherits VfpDoklad

    ''' <summary>
    ''' The column is read with the integer helper and then widened with the Decimal constructor, so
    ''' a stored 12 comes back as 12D. Callers therefore see Decimal even though the column is read
    ''' as a whole number, and any fraction in the source is decided by GetRowInteger, not here.
    ''' </summary>
    Public Overridable ReadOnly Property df As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("df"))
            Return value
        End Get
    End Property

    ''' <summary>
    ''' String columns are returned exactly as GetRowString produces them. No trimming, padding or
    ''' case change happens in this class, so comparisons by callers depend on how the helper treats
    ''' fixed-width field content.
    ''' </summary>
    Public Overridable ReadOnly Property typfa As String
        Get
            Return GetRowString("typfa")
        End Get
    End Property

    Public Overridable ReadOnly Property skupod As String
        Get
            Return GetRowString("skupod")
        End Get
    End Property

    Public Overridable ReadOnly Property p_ico As String
        Get
            Return GetRowString("p_ico")
        End Get
    End Property

    ''' <summary>
    ''' The first of six Date columns in this class. Each is read with GetRowDate, and whatever that
    ''' helper returns for an absent or null date reaches the caller unchanged. No ordering between
    ''' these dates is checked here.
    ''' </summary>
    Public Overridable ReadOnly Property datum_f As Date
        Get
            Return GetRowDate("datum_f")
        End Get
    End Property

    Public Overridable ReadOnly Property datum_s As Date
        Get
            Return GetRowDate("datum_s")
        End Get
    End Property

    Public Overridable ReadOnly Property datum_u As Date
        Get
            Return GetRowDate("datum_u")
        End Get
    End Property

    Public Overridable ReadOnly Property dat_dod As Date
        Get
            Return GetRowDate("dat_dod")
        End Get
    End Property

    Public Overridable ReadOnly Property datum_p As Date
        Get
            Return GetRowDate("datum_p")
        End Get
    End Property

    ''' <summary>
    ''' The five prev_ accessors that follow are independent string reads. Nothing in this class
    ''' links them to one another or to other columns.
    ''' </summary>
    Public Overridable ReadOnly Property for_uh As String
        Get
            Return GetRowString("for_uh")
        End Get
    End Property

    Public Overridable ReadOnly Property prev_fa As String
        Get
            Return GetRowString("prev_fa")
        End Get
    End Property

    Public Overridable ReadOnly Property prev_dph As String
        Get
            Return GetRowString("prev_dph")
        End Get
    End Property

    Public Overridable ReadOnly Property prev_pu As String
        Get
            Return GetRowString("prev_pu")
        End Get
    End Property

    Public Overridable ReadOnly Property prev_sh As String
        Get
            Return GetRowString("prev_sh")
        End Get
    End Property

    Public Overridable ReadOnly Property prev_uh As String
        Get
            Return GetRowString("prev_uh")
        End Get
    End Property

    Public Overridable ReadOnly Property i_swift As String
        Get
            Return GetRowString("i_swift")
        End Get
    End Property

    ''' <summary>
    ''' The currency string column. It is kept separate from kurz and poc_meny, and no conversion
    ''' between amounts and currencies is done in this class.
    ''' </summary>
    Public Overridable ReadOnly Property mena As String
        Get
            Return GetRowString("mena")
        End Get
    End Property

    ''' <summary>
    ''' Read with the decimal helper, so fractional digits in the column are kept. Compare poc_meny
    ''' just below, which goes through the integer helper and so can only yield whole numbers.
    ''' </summary>
    Public Overridable ReadOnly Property kurz As Decimal
        Get
            Return GetRowDecimal("kurz")
        End Get
    End Property

    ''' <summary>
    ''' Same integer-to-Decimal route as df. A stored 100 is returned as 100D, so a caller that
    ''' divides kurz by this value works in Decimal arithmetic without a cast. A stored 0 is
    ''' returned as 0D, and dividing by it would raise an error in the caller.
    ''' </summary>
    Public Overridable ReadOnly Property poc_meny As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("poc_meny"))
            Return value
        End Get
    End Property

    ''' <summary>
    ''' The kolko and zkolko columns are read independently with the decimal helper. Neither is
    ''' derived from the other.
    ''' </summary>
    Public Overridable ReadOnly Property kolko As Decimal
        Get
            Return GetRowDecimal("kolko")
        End Get
    End Property

    Public Overridable ReadOnly Property zkolko As Decimal
        Get
            Return GetRowDecimal("zkolko")
        End Get
    End Property

    Public Overridable ReadOnly Property uhrad As String
        Get
            Return GetRowString("uhrad")
        End Get
    End Property

    Public Overridable ReadOnly Property uhradd As String
        Get
            Return GetRowString("uhradd")
        End Get
    End Property

    Public Overridable ReadOnly Property zaucpol As String
        Get
            Return GetRowString("zaucpol")
        End Get
    End Property

    Public Overridable ReadOnly Property zaucuhr As String
        Get
            Return GetRowString("zaucuhr")
        End Get
    End Property

    Public Overridable ReadOnly Property doprava As String
        Get
            Return GetRowString("doprava")
        End Get
    End Property

    ''' <summary>
    ''' mes_dph and rok_dph are two separate integer columns, each widened to Decimal. They are not
    ''' combined into a date, so a caller that needs a period value must build it from both.
    ''' </summary>
    Public Overridable ReadOnly Property mes_dph As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("mes_dph"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property rok_dph As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("rok_dph"))
            Return value
        End Get
    End Property

    ''' <summary>
    ''' Shadows hides any member of this name in the base chain instead of overriding it. The member
    ''' that runs therefore depends on the declared type of the reference: code that holds this
    ''' object as VfpDoklad gets the base member, not this decimal column read. Overridable still
    ''' lets subclasses of this class override this new member.
    ''' </summary>
    Public Overridable Shadows ReadOnly Property poslane As Decimal
        Get
            Return GetRowDecimal("poslane")
        End Get
    End Property

    ''' <summary>
    ''' Hides the inherited member of the same name in the same way as poslane. A caller must use a
    ''' VfpDokladExterny-typed reference to reach this decimal read.
    ''' </summary>
    Public Overridable Shadows ReadOnly Property zposlane As Decimal
        Get
            Return GetRowDecimal("zposlane")
        End Get
    End Property

    ''' <summary>
    ''' Another integer column exposed as Decimal through the constructor, so 3 in the row is
    ''' returned as 3D.
    ''' </summary>
    Public Overridable ReadOnly Property ciszber As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("ciszber"))
            Return value
        End Get
    End Property

    ''' <summary>
    ''' Booleans come straight from GetRowBoolean. How a null logical field maps to True or False is
    ''' decided by that helper, not by this getter.
    ''' </summary>
    Public Overridable ReadOnly Property uh_org As Boolean
        Get
            Return GetRowBoolean("uh_org")
        End Get
    End Property

    Public Overridable ReadOnly Property prevzal As String
        Get
            Return GetRowString("prevzal")
        End Get
    End Property

    ''' <summary>
    ''' mes_int and rok_int are kept as two separate integer reads turned into Decimal, in the same
    ''' way as mes_dph and rok_dph.
    ''' </summary>
    Public Overridable ReadOnly Property mes_int As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("mes_int"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property rok_int As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("rok_int"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property datum_o As Date
        Get
            Return GetRowDate("datum_o")
        End Get
    End Property

    Public Overridable ReadOnly Property druh_dph As String
        Get
            Return GetRowString("druh_dph")
        End Get
    End Property

    Public Overridable ReadOnly Property vs_kv As String
        Get
            Return GetRowString("vs_kv")
        End Get
    End Property

    ''' <summary>
    ''' The suma_, sc_ and dobr_ columns that follow are each read directly with the decimal helper.
    ''' This class computes no totals and enforces no relation between them, so a sum such as base
    ''' plus tax must be produced or checked by the caller.
    ''' </summary>
    Public Overridable ReadOnly Property suma_bezm As Decimal
        Get
            Return GetRowDecimal("suma_bezm")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_b24 As Decimal
        Get
            Return GetRowDecimal("suma_b24")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_b25 As Decimal
        Get
            Return GetRowDecimal("suma_b25")
        End Get
    End Property

    Public Overridable ReadOnly Property sc_dphm As Decimal
        Get
            Return GetRowDecimal("sc_dphm")
        End Get
    End Property

    Public Overridable ReadOnly Property sc_dm24 As Decimal
        Get
            Return GetRowDecimal("sc_dm24")
        End Get
    End Property

    Public Overridable ReadOnly Property sc_dm25 As Decimal
        Get
            Return GetRowDecimal("sc_dm25")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_dphm As Decimal
        Get
            Return GetRowDecimal("suma_dphm")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_d24 As Decimal
        Get
            Return GetRowDecimal("suma_d24")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_d25 As Decimal
        Get
            Return GetRowDecimal("suma_d25")
        End Get
    End Property

    ''' <summary>
    ''' The suma_ and sc_ columns that end in v form a parallel set to the ones ending in m and the
    ''' numeric suffixes. Each is still an independent column read with no conversion between the
    ''' two sets.
    ''' </summary>
    Public Overridable ReadOnly Property suma_bezv As Decimal
        Get
            Return GetRowDecimal("suma_bezv")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_b24v As Decimal
        Get
            Return GetRowDecimal("suma_b24v")
        End Get
    End Property

    Public Overridable ReadOnly Property sc_dphv As Decimal
        Get
            Return GetRowDecimal("sc_dphv")
        End Get
    End Property

    Public Overridable ReadOnly Property sc_d24v As Decimal
        Get
            Return GetRowDecimal("sc_d24v")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_dphv As Decimal
        Get
            Return GetRowDecimal("suma_dphv")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_d24v As Decimal
        Get
            Return GetRowDecimal("suma_d24v")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_dphs As Decimal
        Get
            Return GetRowDecimal("suma_dphs")
        End Get
    End Property

    ''' <summary>
    ''' The five dobr_ columns are plain decimal reads. They are separate from the suma_ values
    ''' above and are not reconciled with them.
    ''' </summary>
    Public Overridable ReadOnly Property dobr_zakl0 As Decimal
        Get
            Return GetRowDecimal("dobr_zakl0")
        End Get
    End Property

    Public Overridable ReadOnly Property dobr_zaklm As Decimal
        Get
            Return GetRowDecimal("dobr_zaklm")
        End Get
    End Property

    Public Overridable ReadOnly Property dobr_dphm As Decimal
        Get
            Return GetRowDecimal("dobr_dphm")
        End Get
    End Property

    Public Overridable ReadOnly Property dobr_zaklv As Decimal
        Get
            Return GetRowDecimal("dobr_zaklv")
        End Get
    End Property

    Public Overridable ReadOnly Property dobr_dphv As Decimal
        Get
            Return GetRowDecimal("dobr_dphv")
        End Get
    End Property

    ''' <summary>
    ''' An integer-read column widened to Decimal. It is not tied to any other document-number
    ''' column in this class.
    ''' </summary>
    Public Overridable ReadOnly Property cisdok2 As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("cisdok2"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property pokl As String
        Get
            Return GetRowString("pokl")
        End Get
    End Property

    Public Overridable ReadOnly Property spz As String
        Get
            Return GetRowString("spz")
        End Get
    End Property

    Public Overridable ReadOnly Property regcis As String
        Get
            Return GetRowString("regcis")
        End Get
    End Property

    Public Overridable ReadOnly Property in_icdph As String
        Get
            Return GetRowString("in_icdph")
        End Get
    End Property

    ''' <summary>
    ''' A Boolean column read through GetRowBoolean. It is independent of nie_dph and uh_org.
    ''' </summary>
    Public Overridable ReadOnly Property dobrop As Boolean
        Get
            Return GetRowBoolean("dobrop")
        End Get
    End Property

    Public Overridable ReadOnly Property riadok As String
        Get
            Return GetRowString("riadok")
        End Get
    End Property

    Public Overridable ReadOnly Property zav_kr As Decimal
        Get
            Return GetRowDecimal("zav_kr")
        End Get
    End Property

    Public Overridable ReadOnly Property int_stat As String
        Get
            Return GetRowString("int_stat")
        End Get
    End Property

    Public Overridable ReadOnly Property int_reg As String
        Get
            Return GetRowString("int_reg")
        End Get
    End Property

    Public Overridable ReadOnly Property int_obch As String
        Get
            Return GetRowString("int_obch")
        End Get
    End Property

    Public Overridable ReadOnly Property int_podm As String
        Get
            Return GetRowString("int_podm")
        End Get
    End Property

    Public Overridable ReadOnly Property int_dopr As String
        Get
            Return GetRowString("int_dopr")
        End Get
    End Property

    ''' <summary>
    ''' The ucet1, kbu1 and iban1 account strings are returned as stored. No format or check-digit
    ''' validation is applied here.
    ''' </summary>
    Public Overridable ReadOnly Property ucet1 As String
        Get
            Return GetRowString("ucet1")
        End Get
    End Property

    Public Overridable ReadOnly Property kbu1 As String
        Get
            Return GetRowString("kbu1")
        End Get
    End Property

    Public Overridable ReadOnly Property iban1 As String
        Get
            Return GetRowString("iban1")
        End Get
    End Property

    Public Overridable ReadOnly Property ks As String
        Get
            Return GetRowString("ks")
        End Get
    End Property

    ''' <summary>
    ''' Read with the decimal helper, so fractional quantities pass through unchanged.
    ''' </summary>
    Public Overridable ReadOnly Property hmot As Decimal
        Get
            Return GetRowDecimal("hmot")
        End Get
    End Property

    Public Overridable ReadOnly Property cis_kz As String
        Get
            Return GetRowString("cis_kz")
        End Get
    End Property

    Public Overridable ReadOnly Property nie_dph As Boolean
        Get
            Return GetRowBoolean("nie_dph")
        End Get
    End Property

    ''' <summary>
    ''' An integer column surfaced as Decimal. A stored 0 is returned as 0D, so a caller tests it
    ''' with a numeric comparison rather than as a Boolean.
    ''' </summary>
    Public Overridable ReadOnly Property neplatic As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("neplatic"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property preprav As String
        Get
            Return GetRowString("preprav")
        End Get
    End Property

    Public Overridable ReadOnly Property op As String
        Get
            Return GetRowString("op")
        End Get
    End Property

    Public Overridable ReadOnly Property vyskladnil As String
        Get
            Return GetRowString("vyskladnil")
        End Get
    End Property

    Public Overridable ReadOnly Property pozn_dokl As String
        Get
            Return GetRowString("pozn_dokl")
        End Get
    End Property

    Public Overridable ReadOnly Property den_ok As String
        Get
            Return GetRowString("den_ok")
        End Get
    End Property

    ''' <summary>
    ''' A Date column read in the same way as the datum_ columns, with no default substituted by
    ''' this class.
    ''' </summary>
    Public Overridable ReadOnly Property dat_prz As Date
        Get
            Return GetRowDate("dat_prz")
        End Get
    End Property

    ''' <summary>
    ''' An integer read turned into Decimal. A value of 2 in the row arrives as 2D.
    ''' </summary>
    Public Overridable ReadOnly Property dopvykon As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("dopvykon"))
            Return value
        End Get
    End Property

    ''' <summary>
    ''' The sibling class VfpDokladInterny and the unrelated Vp declare their own cisobj over the
    ''' same column name. Each is a separate member, so changing the column name here does not
    ''' affect them.
    ''' </summary>
    Public Overridable ReadOnly Property cisobj As String
        Get
            Return GetRowString("cisobj")
        End Get
    End Property

    ''' <summary>
    ''' The last column of this layout is a decimal read. Adding a new column means adding another
    ''' getter in the same pattern with the exact column name as its literal.
    ''' </summary>
    Public Overridable ReadOnly Property volne As Decimal
        Get
            Return GetRowDecimal("volne")
        End Get
    End Property
End Class

''' <summary>
''' A second record layout that also derives from VfpDoklad but shares none of the members declared
''' in VfpDokladExterny. Code that handles both must use their common base type or test the concrete
''' type.
''' </summary>
Public Class VfpDokladInterny
    Inherits VfpDoklad

    ''' <summary>
    ''' The warehouse-style string column. Vp and Pol1 declare their own sklad over the same column
    ''' name, and those are separate members.
    ''' </summary>
    Public Overridable ReadOnly Property sklad As String
        Get
            Return GetRowString("sklad")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_hpr1 As String
        Get
            Return GetRowString("zaz_hpr1")
        End Get
    End Property

    ''' <summary>
    ''' suma_num1 and suma_num2 are two independent decimal reads. Vp declares identical accessors
    ''' because it does not inherit from this class.
    ''' </summary>
    Public Overridable ReadOnly Property suma_num1 As Decimal
        Get
            Return GetRowDecimal("suma_num1")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_num2 As Decimal
        Get
            Return GetRowDecimal("suma_num2")
        End Get
    End Property

    ''' <summary>
    ''' An integer column exposed as Decimal. Vp repeats this exact mapping in its own member.
    ''' </summary>
    Public Overridable ReadOnly Property cisdok_vp As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("cisdok_vp"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property popis As String
        Get
            Return GetRowString("popis")
        End Get
    End Property

    Public Overridable ReadOnly Property druh As String
        Get
            Return GetRowString("druh")
        End Get
    End Property

    Public Overridable ReadOnly Property typ_uc As String
        Get
            Return GetRowString("typ_uc")
        End Get
    End Property

    ''' <summary>
    ''' A string read of the same column name that VfpDokladExterny maps. Because the two classes
    ''' are siblings, neither member replaces the other.
    ''' </summary>
    Public Overridable ReadOnly Property cisobj As String
        Get
            Return GetRowString("cisobj")
        End Get
    End Property

End Class

''' <summary>
''' Extends VfpDokladInterny, so an instance exposes sklad, popis, druh and the other inherited
''' columns as well as the ones added here. All of them read the same underlying row.
''' </summary>
Public Class Vi
    Inherits VfpDokladInterny

    Public Overridable ReadOnly Property linka As String
        Get
            Return GetRowString("linka")
        End Get
    End Property

    ''' <summary>
    ''' datum_ex and dat_vrat are the two Date columns added by this layout. Both are read with
    ''' GetRowDate and are not compared with each other here.
    ''' </summary>
    Public Overridable ReadOnly Property datum_ex As Date
        Get
            Return GetRowDate("datum_ex")
        End Get
    End Property

    Public Overridable ReadOnly Property spz_a As String
        Get
            Return GetRowString("spz_a")
        End Get
    End Property

    Public Overridable ReadOnly Property zap_doh As String
        Get
            Return GetRowString("zap_doh")
        End Get
    End Property

    Public Overridable ReadOnly Property dat_vrat As Date
        Get
            Return GetRowDate("dat_vrat")
        End Get
    End Property

    Public Overridable ReadOnly Property uzkom As String
        Get
            Return GetRowString("uzkom")
        End Get
    End Property

    ''' <summary>
    ''' Integer read widened to Decimal, so a stored 57 becomes 57D.
    ''' </summary>
    Public Overridable ReadOnly Property cisdokz As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("cisdokz"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_hprz As String
        Get
            Return GetRowString("zaz_hprz")
        End Get
    End Property

    ''' <summary>
    ''' The same column name is mapped again in Vp. Since Vp does not derive from this class, the
    ''' two accessors are independent.
    ''' </summary>
    Public Overridable ReadOnly Property dokvi_15 As String
        Get
            Return GetRowString("dokvi_15")
        End Get
    End Property

    ''' <summary>
    ''' This column name is also mapped in VfpDokladExterny and Banka. This class does not derive
    ''' from either, so each class keeps its own accessor.
    ''' </summary>
    Public Overridable ReadOnly Property regcis As String
        Get
            Return GetRowString("regcis")
        End Get
    End Property

    ''' <summary>
    ''' An integer column exposed as Decimal. Vp declares its own member with the same name and the
    ''' same conversion.
    ''' </summary>
    Public Overridable ReadOnly Property vrat_vyr1 As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("vrat_vyr1"))
            Return value
        End Get
    End Property

    ''' <summary>
    ''' A Boolean read. The result depends entirely on how GetRowBoolean interprets the stored
    ''' logical value.
    ''' </summary>
    Public Overridable ReadOnly Property rucn_19p As Boolean
        Get
            Return GetRowBoolean("rucn_19p")
        End Get
    End Property

    ''' <summary>
    ''' poc_ball, balicky and paletky all follow the integer-to-Decimal pattern. A row with 4 in
    ''' paletky yields 4D.
    ''' </summary>
    Public Overridable ReadOnly Property poc_ball As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("poc_ball"))
            Return value
        End Get
    End Property

    ''' <summary>
    ''' Kept as a string even though its name resembles the numeric cisdok_ columns, so callers
    ''' receive the text form and must convert it themselves if they need a number.
    ''' </summary>
    Public Overridable ReadOnly Property cisdok_bll As String
        Get
            Return GetRowString("cisdok_bll")
        End Get
    End Property

    Public Overridable ReadOnly Property balicky As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("balicky"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property paletky As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("paletky"))
            Return value
        End Get
    End Property
End Class

''' <summary>
''' Derives from VfpDbf directly rather than from a document base class. It therefore has none of
''' VfpDoklad's members, and every column it needs is declared here. That is why columns such as
''' popis, druh, typ_uc, cisobj and suma_num1 appear again.
''' </summary>
Public Class Vp
    Inherits VfpDbf

    ''' <summary>
    ''' A single-letter column read as a string. Pol1 and Vyrcis map a column of the same name in
    ''' their own classes.
    ''' </summary>
    Public Overridable ReadOnly Property z As String
        Get
            Return GetRowString("z")
        End Get
    End Property

    Public Overridable ReadOnly Property typ As String
        Get
            Return GetRowString("typ")
        End Get
    End Property

    Public Overridable ReadOnly Property cop As String
        Get
            Return GetRowString("cop")
        End Get
    End Property

    ''' <summary>
    ''' cisdok and cisdok1 are both integer columns returned as Decimal. A stored 1001 comes back as
    ''' 1001D, which keeps numeric comparison with other Decimal keys direct.
    ''' </summary>
    Public Overridable ReadOnly Property cisdok As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("cisdok"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property druh As String
        Get
            Return GetRowString("druh")
        End Get
    End Property

    Public Overridable ReadOnly Property popis As String
        Get
            Return GetRowString("popis")
        End Get
    End Property

    Public Overridable ReadOnly Property cisdok1 As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("cisdok1"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property druh1 As String
        Get
            Return GetRowString("druh1")
        End Get
    End Property

    Public Overridable ReadOnly Property sklad1 As String
        Get
            Return GetRowString("sklad1")
        End Get
    End Property

    Public Overridable ReadOnly Property sklad As String
        Get
            Return GetRowString("sklad")
        End Get
    End Property

    Public Overridable ReadOnly Property dokucet As String
        Get
            Return GetRowString("dokucet")
        End Get
    End Property

    Public Overridable ReadOnly Property z_r1 As String
        Get
            Return GetRowString("z_r1")
        End Get
    End Property

    Public Overridable ReadOnly Property ucet As String
        Get
            Return GetRowString("ucet")
        End Get
    End Property

    Public Overridable ReadOnly Property firma As String
        Get
            Return GetRowString("firma")
        End Get
    End Property

    Public Overridable ReadOnly Property org_jed As String
        Get
            Return GetRowString("org_jed")
        End Get
    End Property

    Public Overridable ReadOnly Property typ_uc As String
        Get
            Return GetRowString("typ_uc")
        End Get
    End Property

    Public Overridable ReadOnly Property hs As String
        Get
            Return GetRowString("hs")
        End Get
    End Property

    Public Overridable ReadOnly Property czak As String
        Get
            Return GetRowString("czak")
        End Get
    End Property

    ''' <summary>
    ''' datum and datum_pr are two independent Date reads. No ordering or range between them is
    ''' enforced here.
    ''' </summary>
    Public Overridable ReadOnly Property datum As Date
        Get
            Return GetRowDate("datum")
        End Get
    End Property

    Public Overridable ReadOnly Property datum_pr As Date
        Get
            Return GetRowDate("datum_pr")
        End Get
    End Property

    Public Overridable ReadOnly Property stav_vp As String
        Get
            Return GetRowString("stav_vp")
        End Get
    End Property

    Public Overridable ReadOnly Property cas As String
        Get
            Return GetRowString("cas")
        End Get
    End Property

    ''' <summary>
    ''' suma_bez0 and the following suma_ values are straight decimal reads. No sum or difference
    ''' between them is formed in this class.
    ''' </summary>
    Public Overridable ReadOnly Property suma_bez0 As Decimal
        Get
            Return GetRowDecimal("suma_bez0")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_num1 As Decimal
        Get
            Return GetRowDecimal("suma_num1")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_num2 As Decimal
        Get
            Return GetRowDecimal("suma_num2")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_zah As Decimal
        Get
            Return GetRowDecimal("suma_zah")
        End Get
    End Property

    Public Overridable ReadOnly Property stav As String
        Get
            Return GetRowString("stav")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_hpr As String
        Get
            Return GetRowString("zaz_hpr")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_hpr1 As String
        Get
            Return GetRowString("zaz_hpr1")
        End Get
    End Property

    Public Overridable ReadOnly Property ucis As String
        Get
            Return GetRowString("ucis")
        End Get
    End Property

    Public Overridable ReadOnly Property prev_us As String
        Get
            Return GetRowString("prev_us")
        End Get
    End Property

    Public Overridable ReadOnly Property obdobie As String
        Get
            Return GetRowString("obdobie")
        End Get
    End Property

    ''' <summary>
    ''' A Boolean column read through GetRowBoolean.
    ''' </summary>
    Public Overridable ReadOnly Property archiv As Boolean
        Get
            Return GetRowBoolean("archiv")
        End Get
    End Property

    Public Overridable ReadOnly Property zn_odd As String
        Get
            Return GetRowString("zn_odd")
        End Get
    End Property

    Public Overridable ReadOnly Property dat_zmen As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property dokvi_15 As String
        Get
            Return GetRowString("dokvi_15")
        End Get
    End Property

    ''' <summary>
    ''' An integer-to-Decimal read. A value of 0 comes back as 0D.
    ''' </summary>
    Public Overridable ReadOnly Property tlac_s As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("tlac_s"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property exportd As String
        Get
            Return GetRowString("exportd")
        End Get
    End Property

    Public Overridable ReadOnly Property exportc As String
        Get
            Return GetRowString("exportc")
        End Get
    End Property

    ''' <summary>
    ''' The same integer route as the other numeric counters, so 5 becomes 5D.
    ''' </summary>
    Public Overridable ReadOnly Property nov_ucth As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("nov_ucth"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property zamok As String
        Get
            Return GetRowString("zamok")
        End Get
    End Property

    Public Overridable ReadOnly Property cisobj As String
        Get
            Return GetRowString("cisobj")
        End Get
    End Property

    Public Overridable ReadOnly Property miestopr As String
        Get
            Return GetRowString("miestopr")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_sz As String
        Get
            Return GetRowString("zaz_sz")
        End Get
    End Property

    ''' <summary>
    ''' smena_vp is integer-read and widened, so it is Decimal even though only whole values can
    ''' come through GetRowInteger.
    ''' </summary>
    Public Overridable ReadOnly Property smena_vp As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("smena_vp"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property stav_objx As String
        Get
            Return GetRowString("stav_objx")
        End Get
    End Property

    Public Overridable ReadOnly Property id_dav As String
        Get
            Return GetRowString("id_dav")
        End Get
    End Property

    Public Overridable ReadOnly Property cisdok_vp As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("cisdok_vp"))
            Return value
        End Get
    End Property

    ''' <summary>
    ''' zarad_vyr1 and vrat_vyr1 use identical integer-to-Decimal mappings on neighbouring columns.
    ''' </summary>
    Public Overridable ReadOnly Property zarad_vyr1 As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("zarad_vyr1"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property vrat_vyr1 As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("vrat_vyr1"))
            Return value
        End Get
    End Property

    ''' <summary>
    ''' txt_pozx1 and txt_pozx2 are read as integers despite their names and exposed as Decimal. A
    ''' stored 12 returns 12D.
    ''' </summary>
    Public Overridable ReadOnly Property txt_pozx1 As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("txt_pozx1"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property txt_pozx2 As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("txt_pozx2"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_hov As String
        Get
            Return GetRowString("zaz_hov")
        End Get
    End Property

    ''' <summary>
    ''' The six pol columns are separate string accessors with consecutive digits in their names.
    ''' There is no indexed access, so code that loops over them must name each property.
    ''' </summary>
    Public Overridable ReadOnly Property pol1n As String
        Get
            Return GetRowString("pol1n")
        End Get
    End Property

    Public Overridable ReadOnly Property pol2n As String
        Get
            Return GetRowString("pol2n")
        End Get
    End Property

    Public Overridable ReadOnly Property pol3n As String
        Get
            Return GetRowString("pol3n")
        End Get
    End Property

    Public Overridable ReadOnly Property pol4n As String
        Get
            Return GetRowString("pol4n")
        End Get
    End Property

    Public Overridable ReadOnly Property pol5n As String
        Get
            Return GetRowString("pol5n")
        End Get
    End Property

    Public Overridable ReadOnly Property pol6n As String
        Get
            Return GetRowString("pol6n")
        End Get
    End Property

    Public Overridable ReadOnly Property kodys_ex As String
        Get
            Return GetRowString("kodys_ex")
        End Get
    End Property

    ''' <summary>
    ''' An integer-read column surfaced as Decimal.
    ''' </summary>
    Public Overridable ReadOnly Property por_c_ball As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("por_c_ball"))
            Return value
        End Get
    End Property

    ''' <summary>
    ''' A two-character name used as stated. It is read as an integer and widened to Decimal.
    ''' </summary>
    Public Overridable ReadOnly Property f7 As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("f7"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property potvrd As String
        Get
            Return GetRowString("potvrd")
        End Get
    End Property

    Public Overridable ReadOnly Property chybx As String
        Get
            Return GetRowString("chybx")
        End Get
    End Property

    ''' <summary>
    ''' The last Boolean column of this layout, read through GetRowBoolean.
    ''' </summary>
    Public Overridable ReadOnly Property skk_je As Boolean
        Get
            Return GetRowBoolean("skk_je")
        End Get
    End Property
End Class

''' <summary>
''' A record layout that derives straight from VfpDbf. Several of its column names (zaz_hpr, z_r1,
''' z_cmat, sklad, cisdok, cisdok1, datum, tpoh, z) also appear in Vyrcis, but the two classes share
''' no members apart from those in VfpDbf.
''' </summary>
Public Class Pol1
    Inherits VfpDbf

    Public Overridable ReadOnly Property zaznam3 As String
        Get
            Return GetRowString("zaznam3")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_hpr As String
        Get
            Return GetRowString("zaz_hpr")
        End Get
    End Property

    Public Overridable ReadOnly Property z_r1 As String
        Get
            Return GetRowString("z_r1")
        End Get
    End Property

    Public Overridable ReadOnly Property z_cmat As String
        Get
            Return GetRowString("z_cmat")
        End Get
    End Property

    Public Overridable ReadOnly Property sklad As String
        Get
            Return GetRowString("sklad")
        End Get
    End Property

    ''' <summary>
    ''' cisdok and cisdok1 are integer reads returned as Decimal, in the same way as in Vp.
    ''' </summary>
    Public Overridable ReadOnly Property cisdok As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("cisdok"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property cisdok1 As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("cisdok1"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property ident As String
        Get
            Return GetRowString("ident")
        End Get
    End Property

    Public Overridable ReadOnly Property datum As Date
        Get
            Return GetRowDate("datum")
        End Get
    End Property

    ''' <summary>
    ''' A string column that also appears in Vyrcis under the same name.
    ''' </summary>
    Public Overridable ReadOnly Property tpoh As String
        Get
            Return GetRowString("tpoh")
        End Get
    End Property

    Public Overridable ReadOnly Property zaznam As String
        Get
            Return GetRowString("zaznam")
        End Get
    End Property

    Public Overridable ReadOnly Property z_cmatp As String
        Get
            Return GetRowString("z_cmatp")
        End Get
    End Property

    Public Overridable ReadOnly Property z As String
        Get
            Return GetRowString("z")
        End Get
    End Property

    ''' <summary>
    ''' kusy and kusy_p go through the integer helper, so fractional counts cannot come through and
    ''' 3 arrives as 3D.
    ''' </summary>
    Public Overridable ReadOnly Property kusy As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("kusy"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property kusy_p As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("kusy_p"))
            Return value
        End Get
    End Property

End Class

''' <summary>
''' Another VfpDbf-derived layout. It shares many column names with Pol1 but keeps its own
''' accessors. It adds intcis, vc_od, vc_do, druh_poh and the shop-related columns.
''' </summary>
Public Class Vyrcis
    Inherits VfpDbf

    Public Overridable ReadOnly Property zaznam As String
        Get
            Return GetRowString("zaznam")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_hpr As String
        Get
            Return GetRowString("zaz_hpr")
        End Get
    End Property

    Public Overridable ReadOnly Property z_r1 As String
        Get
            Return GetRowString("z_r1")
        End Get
    End Property

    Public Overridable ReadOnly Property z_cmat As String
        Get
            Return GetRowString("z_cmat")
        End Get
    End Property

    Public Overridable ReadOnly Property sklad As String
        Get
            Return GetRowString("sklad")
        End Get
    End Property

    Public Overridable ReadOnly Property cisdok As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("cisdok"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property cisdok1 As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("cisdok1"))
            Return value
        End Get
    End Property

    ''' <summary>
    ''' Integer read widened to Decimal.
    ''' </summary>
    Public Overridable ReadOnly Property intcis As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("intcis"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property datum As Date
        Get
            Return GetRowDate("datum")
        End Get
    End Property

    Public Overridable ReadOnly Property tpoh As String
        Get
            Return GetRowString("tpoh")
        End Get
    End Property

    ''' <summary>
    ''' vc_od and vc_do are returned as strings, so any range test a caller does on them is a text
    ''' comparison unless the caller converts them first.
    ''' </summary>
    Public Overridable ReadOnly Property vc_od As String
        Get
            Return GetRowString("vc_od")
        End Get
    End Property

    Public Overridable ReadOnly Property vc_do As String
        Get
            Return GetRowString("vc_do")
        End Get
    End Property

    Public Overridable ReadOnly Property z As String
        Get
            Return GetRowString("z")
        End Get
    End Property

    ''' <summary>
    ''' An integer column exposed as Decimal. A stored 2 becomes 2D.
    ''' </summary>
    Public Overridable ReadOnly Property druh_poh As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("druh_poh"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property aky_shop As String
        Get
            Return GetRowString("aky_shop")
        End Get
    End Property

    ''' <summary>
    ''' The only decimal-helper read in this layout, so fractional digits are kept, unlike the
    ''' integer-read columns above.
    ''' </summary>
    Public Overridable ReadOnly Property cena_nakvc As Decimal
        Get
            Return GetRowDecimal("cena_nakvc")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_shop As String
        Get
            Return GetRowString("zaz_shop")
        End Get
    End Property

End Class

''' <summary>
''' The only class here that declares constructors, one of which sets the row directly. Once any
''' constructor is declared, VB no longer supplies the implicit parameterless one, which is why an
''' empty one is declared explicitly.
''' </summary>
Public Class Pamdavw
    Inherits VfpDbf

    ''' <summary>
    ''' Keeps parameterless creation available. The row is left as VfpDbf's own initialisation sets
    ''' it, so any property read before a row is assigned depends on how the helpers handle that
    ''' state.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Binds the wrapper to an existing DataRow in one step. The row object is stored by reference,
    ''' so later changes to that DataRow are seen by every property read afterwards.
    ''' </summary>
    Public Sub New(lrow As System.Data.DataRow)
        ' Assigns the inherited row member that every GetRow helper call in this class relies on.
        row = lrow
    End Sub
    Public Overridable ReadOnly Property druh As String
        Get
            Return GetRowString("druh")
        End Get
    End Property

    Public Overridable ReadOnly Property cisdok As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("cisdok"))
            Return value
        End Get
    End Property

    ''' <summary>
    ''' poloz is read with the integer helper and widened to Decimal. Banka maps a column of the
    ''' same name with the decimal helper instead.
    ''' </summary>
    Public Overridable ReadOnly Property poloz As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("poloz"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property datum As Date
        Get
            Return GetRowDate("datum")
        End Get
    End Property

    ''' <summary>
    ''' kcs_mdz and kcs_dlz, followed by kcs_md and kcs_dl further down, are four independent
    ''' decimal reads. No balance between the paired columns is computed or checked here.
    ''' </summary>
    Public Overridable ReadOnly Property kcs_mdz As Decimal
        Get
            Return GetRowDecimal("kcs_mdz")
        End Get
    End Property

    Public Overridable ReadOnly Property kcs_dlz As Decimal
        Get
            Return GetRowDecimal("kcs_dlz")
        End Get
    End Property

    Public Overridable ReadOnly Property mena As String
        Get
            Return GetRowString("mena")
        End Get
    End Property

    Public Overridable ReadOnly Property zdroj As String
        Get
            Return GetRowString("zdroj")
        End Get
    End Property

    ''' <summary>
    ''' A string column. Banka maps the same column name in its own accessor.
    ''' </summary>
    Public Overridable ReadOnly Property uid As String
        Get
            Return GetRowString("uid")
        End Get
    End Property

    Public Overridable ReadOnly Property md As String
        Get
            Return GetRowString("md")
        End Get
    End Property

    Public Overridable ReadOnly Property hs_md As String
        Get
            Return GetRowString("hs_md")
        End Get
    End Property

    Public Overridable ReadOnly Property kcs_md As Decimal
        Get
            Return GetRowDecimal("kcs_md")
        End Get
    End Property

    Public Overridable ReadOnly Property kcs_dl As Decimal
        Get
            Return GetRowDecimal("kcs_dl")
        End Get
    End Property

    Public Overridable ReadOnly Property poznamka As String
        Get
            Return GetRowString("poznamka")
        End Get
    End Property

    Public Overridable ReadOnly Property dat_zmen As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property

    ''' <summary>
    ''' The kbu_md, cbu_md, cfa_md, typ_md and zak_md strings form one group of _md columns. Each is
    ''' still an independent read.
    ''' </summary>
    Public Overridable ReadOnly Property kbu_md As String
        Get
            Return GetRowString("kbu_md")
        End Get
    End Property

    Public Overridable ReadOnly Property cbu_md As String
        Get
            Return GetRowString("cbu_md")
        End Get
    End Property

    Public Overridable ReadOnly Property cfa_md As String
        Get
            Return GetRowString("cfa_md")
        End Get
    End Property

    ''' <summary>
    ''' The only Date in the _md group, read with GetRowDate.
    ''' </summary>
    Public Overridable ReadOnly Property dsp_md As Date
        Get
            Return GetRowDate("dsp_md")
        End Get
    End Property

    Public Overridable ReadOnly Property typ_md As String
        Get
            Return GetRowString("typ_md")
        End Get
    End Property

    Public Overridable ReadOnly Property zak_md As String
        Get
            Return GetRowString("zak_md")
        End Get
    End Property

End Class


''' <summary>
''' The widest layout shown. It derives from VfpDbf directly and exposes amount, currency, account
''' and audit columns. Like the others, it only reads the row and performs no arithmetic across
''' columns.
''' </summary>
Public Class Banka
    Inherits VfpDbf

    ''' <summary>
    ''' banka and vypis are integer reads turned into Decimal, so a stored 7 in vypis is returned as
    ''' 7D.
    ''' </summary>
    Public Overridable ReadOnly Property banka As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("banka"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property vypis As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("vypis"))
            Return value
        End Get
    End Property


    ''' <summary>
    ''' Read with the decimal helper here, so any fractional part in the column is kept. Pamdavw
    ''' reads a column of the same name as an integer.
    ''' </summary>
    Public Overridable ReadOnly Property poloz As Decimal
        Get
            Return GetRowDecimal("poloz")
        End Get
    End Property

    Public Overridable ReadOnly Property datum As Date
        Get
            Return GetRowDate("datum")
        End Get
    End Property

    Public Overridable ReadOnly Property druh As String
        Get
            Return GetRowString("druh")
        End Get
    End Property

    Public Overridable ReadOnly Property oznac As String
        Get
            Return GetRowString("oznac")
        End Get
    End Property

    ''' <summary>
    ''' ciastka and ciastkacm are separate decimal columns. This class does not convert one into the
    ''' other with kurz or poc_meny.
    ''' </summary>
    Public Overridable ReadOnly Property ciastka As Decimal
        Get
            Return GetRowDecimal("ciastka")
        End Get
    End Property

    Public Overridable ReadOnly Property poznamka As String
        Get
            Return GetRowString("poznamka")
        End Get
    End Property

    ''' <summary>
    ''' The a-prefixed and p-prefixed account, type and hs columns are parallel string sets, each
    ''' returned as stored.
    ''' </summary>
    Public Overridable ReadOnly Property aucet As String
        Get
            Return GetRowString("aucet")
        End Get
    End Property

    Public Overridable ReadOnly Property atyp As String
        Get
            Return GetRowString("atyp")
        End Get
    End Property

    Public Overridable ReadOnly Property ahs As String
        Get
            Return GetRowString("ahs")
        End Get
    End Property

    Public Overridable ReadOnly Property pucet As String
        Get
            Return GetRowString("pucet")
        End Get
    End Property

    Public Overridable ReadOnly Property ptyp As String
        Get
            Return GetRowString("ptyp")
        End Get
    End Property

    Public Overridable ReadOnly Property phs As String
        Get
            Return GetRowString("phs")
        End Get
    End Property

    Public Overridable ReadOnly Property predk As String
        Get
            Return GetRowString("predk")
        End Get
    End Property

    Public Overridable ReadOnly Property zauct As String
        Get
            Return GetRowString("zauct")
        End Get
    End Property

    Public Overridable ReadOnly Property zapuh As String
        Get
            Return GetRowString("zapuh")
        End Get
    End Property

    Public Overridable ReadOnly Property koduh As String
        Get
            Return GetRowString("koduh")
        End Get
    End Property

    Public Overridable ReadOnly Property zaznam As String
        Get
            Return GetRowString("zaznam")
        End Get
    End Property

    Public Overridable ReadOnly Property kbu As String
        Get
            Return GetRowString("kbu")
        End Get
    End Property

    Public Overridable ReadOnly Property cbu As String
        Get
            Return GetRowString("cbu")
        End Get
    End Property

    Public Overridable ReadOnly Property cfa As String
        Get
            Return GetRowString("cfa")
        End Get
    End Property

    ''' <summary>
    ''' dsp and zauc_kr are the Date columns in this part of the layout, each a direct GetRowDate
    ''' read.
    ''' </summary>
    Public Overridable ReadOnly Property dsp As Date
        Get
            Return GetRowDate("dsp")
        End Get
    End Property

    Public Overridable ReadOnly Property hs As String
        Get
            Return GetRowString("hs")
        End Get
    End Property

    Public Overridable ReadOnly Property zak As String
        Get
            Return GetRowString("zak")
        End Get
    End Property

    Public Overridable ReadOnly Property zauc_kr As Date
        Get
            Return GetRowDate("zauc_kr")
        End Get
    End Property

    Public Overridable ReadOnly Property mena As String
        Get
            Return GetRowString("mena")
        End Get
    End Property

    ''' <summary>
    ''' kurz is read with the decimal helper, while poc_meny just below goes through the integer
    ''' helper and is widened to Decimal. This is the same split as in VfpDokladExterny.
    ''' </summary>
    Public Overridable ReadOnly Property kurz As Decimal
        Get
            Return GetRowDecimal("kurz")
        End Get
    End Property

    Public Overridable ReadOnly Property ciastkacm As Decimal
        Get
            Return GetRowDecimal("ciastkacm")
        End Get
    End Property

    Public Overridable ReadOnly Property poc_meny As Decimal
        Get
            Dim value As New Decimal(GetRowInteger("poc_meny"))
            Return value
        End Get
    End Property

    Public Overridable ReadOnly Property subor_hb As String
        Get
            Return GetRowString("subor_hb")
        End Get
    End Property

    Public Overridable ReadOnly Property ss As String
        Get
            Return GetRowString("ss")
        End Get
    End Property

    Public Overridable ReadOnly Property ks As String
        Get
            Return GetRowString("ks")
        End Get
    End Property

    Public Overridable ReadOnly Property vlucet As String
        Get
            Return GetRowString("vlucet")
        End Get
    End Property

    Public Overridable ReadOnly Property zost As Decimal
        Get
            Return GetRowDecimal("zost")
        End Get
    End Property

    Public Overridable ReadOnly Property poznamhb As String
        Get
            Return GetRowString("poznamhb")
        End Get
    End Property

    ''' <summary>
    ''' kcs_mdzi, kcs_dlzi and menai form a second amount-and-currency set next to ciastka and mena.
    ''' No link between the sets is enforced here.
    ''' </summary>
    Public Overridable ReadOnly Property kcs_mdzi As Decimal
        Get
            Return GetRowDecimal("kcs_mdzi")
        End Get
    End Property

    Public Overridable ReadOnly Property kcs_dlzi As Decimal
        Get
            Return GetRowDecimal("kcs_dlzi")
        End Get
    End Property

    Public Overridable ReadOnly Property menai As String
        Get
            Return GetRowString("menai")
        End Get
    End Property

    Public Overridable ReadOnly Property zdroj As String
        Get
            Return GetRowString("zdroj")
        End Get
    End Property

    Public Overridable ReadOnly Property uid As String
        Get
            Return GetRowString("uid")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_hpr As String
        Get
            Return GetRowString("zaz_hpr")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property

    ''' <summary>
    ''' The change date and change time are separate columns. cas_zmen is a string, so a full
    ''' timestamp must be assembled by the caller.
    ''' </summary>
    Public Overridable ReadOnly Property dat_zmen As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property cas_zmen As String
        Get
            Return GetRowString("cas_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_uhr As String
        Get
            Return GetRowString("zaz_uhr")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_dok As String
        Get
            Return GetRowString("zaz_dok")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_dph As String
        Get
            Return GetRowString("zaz_dph")
        End Get
    End Property

    ''' <summary>
    ''' A Boolean read through GetRowBoolean.
    ''' </summary>
    Public Overridable ReadOnly Property dphpredf As Boolean
        Get
            Return GetRowBoolean("dphpredf")
        End Get
    End Property

    Public Overridable ReadOnly Property tz As String
        Get
            Return GetRowString("tz")
        End Get
    End Property

    Public Overridable ReadOnly Property regcis As String
        Get
            Return GetRowString("regcis")
        End Get
    End Property

    ''' <summary>
    ''' Three numbered string columns with no indexed access, in the same pattern as the pol columns
    ''' in Vp.
    ''' </summary>
    Public Overridable ReadOnly Property u_kat_1 As String
        Get
            Return GetRowString("u_kat_1")
        End Get
    End Property

    Public Overridable ReadOnly Property u_kat_2 As String
        Get
            Return GetRowString("u_kat_2")
        End Get
    End Property

    Public Overridable ReadOnly Property u_kat_3 As String
        Get
            Return GetRowString("u_kat_3")
        End Get
    End Property

    ''' <summary>
    ''' kri_cias and kri_kurz are independent decimal reads. Their product, or any conversion using
    ''' them, is left to the caller.
    ''' </summary>
    Public Overridable ReadOnly Property kri_cias As Decimal
        Get
            Return GetRowDecimal("kri_cias")
        End Get
    End Property

    Public Overridable ReadOnly Property kri_kurz As Decimal
        Get
            Return GetRowDecimal("kri_kurz")
        End Get
    End Property

    ''' <summary>
    ''' The last two accessors are plain string reads. A new column in this layout is added in the
    ''' same way, with the column name as the literal passed to the matching helper.
    ''' </summary>
    Public Overridable ReadOnly Property cbubanka As String
        Get
            Return GetRowString("cbubanka")
        End Get
    End Property

    Public Overridable ReadOnly Property kbubanka As String
        Get
            Return GetRowString("kbubanka")
        End Get
    End Property


End Class
End Namespace
