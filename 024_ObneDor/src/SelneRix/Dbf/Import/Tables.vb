' Exposes rows of several DBF tables as typed objects. Each class inherits VfpDbf and has one
' read-only property per column. Each getter passes the column name as a string literal to one of
' the base class row readers: GetRowString, GetRowInteger, GetRowDecimal, GetRowDate or
' GetRowBoolean. The classes keep no fields of their own and do no arithmetic, so every value
' comes from VfpDbf at the moment it is read. Opening the table, moving between rows and handling
' an absent column are left to the base class. Every property is Overridable, so a subclass can
' remap one column without changing its callers.
Imports ObneDor.SelneRix.Dbf

Namespace EcoSun.Dbf.Import

''' <summary>
''' The widest class here. It mixes String, Decimal, Date and Boolean columns. Several columns come
''' in pairs whose names differ only by a trailing e: nad_hodn/nad_hodne, opravky/opravkye,
''' zost_hodn/zost_hodne, zost93/zost93e, mesodpis/mesodpise, z_zvyshod/z_zvyshode. Each member of a
''' pair is read from its own column, and neither is derived from the other. A maintainer adding or
''' renaming one side of a pair must handle the other side separately.
''' </summary>
Public Class Zim

  Inherits VfpDbf


  Public Overridable ReadOnly Property oznac As String
    Get
      ' The getter stores nothing. Each access calls GetRowString again, so two reads taken before
      ' and after the base class changes row can return different values. The same holds for every
      ' property in this file, so callers that need a stable snapshot must copy the values out
      ' first.
      Return Me.GetRowString("oznac")
    End Get
  End Property

  ''' <summary>
  ''' Declared Decimal but read through GetRowInteger. The reader's result is converted to Decimal
  ''' on return, so a stored 12 reaches callers as 12D. Changing the reader to GetRowDecimal would
  ''' change what this property can return, so any such switch should be checked against the
  ''' column's contents.
  ''' </summary>
  Public Overridable ReadOnly Property evci As Decimal
    Get
      Return Me.GetRowInteger("evci")
    End Get
  End Property

  Public Overridable ReadOnly Property nazov As String
    Get
      Return Me.GetRowString("nazov")
    End Get
  End Property

  Public Overridable ReadOnly Property cdruh As String
    Get
      Return Me.GetRowString("cdruh")
    End Get
  End Property

  ''' <summary>
  ''' One of three independent String columns sharing the odptyp prefix: odptyp, odptypuct and
  ''' odptyps. Each is read by its own literal name, and nothing here keeps them consistent with one
  ''' another.
  ''' </summary>
  Public Overridable ReadOnly Property odptyp As String
    Get
      Return Me.GetRowString("odptyp")
    End Get
  End Property

  Public Overridable ReadOnly Property odptypuct As String
    Get
      Return Me.GetRowString("odptypuct")
    End Get
  End Property

  Public Overridable ReadOnly Property odptyps As String
    Get
      Return Me.GetRowString("odptyps")
    End Get
  End Property

  ''' <summary>
  ''' Read with GetRowDecimal, so any fractional part the reader returns is kept. Its counterpart
  ''' zost93e is a separate column read the same way further down.
  ''' </summary>
  Public Overridable ReadOnly Property zost93 As Decimal
    Get
      Return Me.GetRowDecimal("zost93")
    End Get
  End Property

  Public Overridable ReadOnly Property odpbezl As Decimal
    Get
      Return Me.GetRowDecimal("odpbezl")
    End Get
  End Property

  ''' <summary>
  ''' Like odpskupuct below, this column goes through GetRowInteger and is widened to Decimal on
  ''' return. It is not read with GetRowDecimal, even though its neighbours zost93 and odpbezl are.
  ''' </summary>
  Public Overridable ReadOnly Property odpskup As Decimal
    Get
      Return Me.GetRowInteger("odpskup")
    End Get
  End Property

  Public Overridable ReadOnly Property odpskupuct As Decimal
    Get
      Return Me.GetRowInteger("odpskupuct")
    End Get
  End Property

  ''' <summary>
  ''' doba_odpd and doba_odpu are separate integer-read columns that differ only in their last
  ''' letter. A typo in either literal would read the other column's name space, not this one, so
  ''' keep the strings exact.
  ''' </summary>
  Public Overridable ReadOnly Property doba_odpd As Decimal
    Get
      Return Me.GetRowInteger("doba_odpd")
    End Get
  End Property

  Public Overridable ReadOnly Property doba_odpu As Decimal
    Get
      Return Me.GetRowInteger("doba_odpu")
    End Get
  End Property

  Public Overridable ReadOnly Property typ_im As String
    Get
      Return Me.GetRowString("typ_im")
    End Get
  End Property

  Public Overridable ReadOnly Property typo As String
    Get
      Return Me.GetRowString("typo")
    End Get
  End Property

  Public Overridable ReadOnly Property vyrcis As String
    Get
      Return Me.GetRowString("vyrcis")
    End Get
  End Property

  ''' <summary>
  ''' Date is a value type, so this property can never return Nothing. Whatever GetRowDate produces
  ''' for an empty date field is what callers receive, and emptiness has to be tested against that
  ''' value. The same applies to datzar, datvyr, datzvys and every other Date property in this file.
  ''' </summary>
  Public Overridable ReadOnly Property datnad As Date
    Get
      Return Me.GetRowDate("datnad")
    End Get
  End Property

  Public Overridable ReadOnly Property datzar As Date
    Get
      Return Me.GetRowDate("datzar")
    End Get
  End Property

  Public Overridable ReadOnly Property datvyr As Date
    Get
      Return Me.GetRowDate("datvyr")
    End Get
  End Property

  Public Overridable ReadOnly Property datzvys As Date
    Get
      Return Me.GetRowDate("datzvys")
    End Get
  End Property

  Public Overridable ReadOnly Property dodavatel As String
    Get
      Return Me.GetRowString("dodavatel")
    End Get
  End Property

  Public Overridable ReadOnly Property vyrobca As String
    Get
      Return Me.GetRowString("vyrobca")
    End Get
  End Property

  Public Overridable ReadOnly Property zeme As String
    Get
      Return Me.GetRowString("zeme")
    End Get
  End Property

  ''' <summary>
  ''' ucet_im, ucet_opr and ucet_od each have a utyp_ partner column (utyp_im, utyp_opr, utyp_od).
  ''' All six are plain Strings read independently. Any pairing between them is the caller's
  ''' concern, because the class never relates one to another.
  ''' </summary>
  Public Overridable ReadOnly Property ucet_im As String
    Get
      Return Me.GetRowString("ucet_im")
    End Get
  End Property

  Public Overridable ReadOnly Property utyp_im As String
    Get
      Return Me.GetRowString("utyp_im")
    End Get
  End Property

  Public Overridable ReadOnly Property ucet_opr As String
    Get
      Return Me.GetRowString("ucet_opr")
    End Get
  End Property

  Public Overridable ReadOnly Property utyp_opr As String
    Get
      Return Me.GetRowString("utyp_opr")
    End Get
  End Property

  Public Overridable ReadOnly Property ucet_od As String
    Get
      Return Me.GetRowString("ucet_od")
    End Get
  End Property

  Public Overridable ReadOnly Property utyp_od As String
    Get
      Return Me.GetRowString("utyp_od")
    End Get
  End Property

  ''' <summary>
  ''' A two-letter column read as a String. The same column name appears in no other class in this
  ''' file.
  ''' </summary>
  Public Overridable ReadOnly Property hs As String
    Get
      Return Me.GetRowString("hs")
    End Get
  End Property

  Public Overridable ReadOnly Property poist_zm As String
    Get
      Return Me.GetRowString("poist_zm")
    End Get
  End Property

  Public Overridable ReadOnly Property sposzar As String
    Get
      Return Me.GetRowString("sposzar")
    End Get
  End Property

  Public Overridable ReadOnly Property sposvyr As String
    Get
      Return Me.GetRowString("sposvyr")
    End Get
  End Property

  Public Overridable ReadOnly Property techstav As String
    Get
      Return Me.GetRowString("techstav")
    End Get
  End Property

  ''' <summary>
  ''' Although the getter reads a whole-number column, it is typed Decimal. Comparisons against
  ''' integer literals in calling code therefore go through Decimal conversion, for example rokvyr =
  ''' 2000 compares 2000D.
  ''' </summary>
  Public Overridable ReadOnly Property rokvyr As Decimal
    Get
      Return Me.GetRowInteger("rokvyr")
    End Get
  End Property

  Public Overridable ReadOnly Property nad_hodn As Decimal
    Get
      Return Me.GetRowDecimal("nad_hodn")
    End Get
  End Property

  Public Overridable ReadOnly Property opravky As Decimal
    Get
      Return Me.GetRowDecimal("opravky")
    End Get
  End Property

  Public Overridable ReadOnly Property opravkydan As Decimal
    Get
      Return Me.GetRowDecimal("opravkydan")
    End Get
  End Property

  Public Overridable ReadOnly Property zvys_hodn As Decimal
    Get
      Return Me.GetRowDecimal("zvys_hodn")
    End Get
  End Property

  Public Overridable ReadOnly Property zost_hodn As Decimal
    Get
      Return Me.GetRowDecimal("zost_hodn")
    End Get
  End Property

  Public Overridable ReadOnly Property z_hodn_dan As Decimal
    Get
      Return Me.GetRowDecimal("z_hodn_dan")
    End Get
  End Property

  Public Overridable ReadOnly Property poznamka As String
    Get
      Return Me.GetRowString("poznamka")
    End Get
  End Property

  Public Overridable ReadOnly Property znak_u As String
    Get
      Return Me.GetRowString("znak_u")
    End Get
  End Property

  Public Overridable ReadOnly Property zodpov As String
    Get
      Return Me.GetRowString("zodpov")
    End Get
  End Property

  Public Overridable ReadOnly Property poznam As String
    Get
      Return Me.GetRowString("poznam")
    End Get
  End Property

  Public Overridable ReadOnly Property trieda As String
    Get
      Return Me.GetRowString("trieda")
    End Get
  End Property

  ''' <summary>
  ''' Boolean columns come through GetRowBoolean and are returned as a plain Boolean. No third state
  ''' is visible from this property, whatever the underlying field holds.
  ''' </summary>
  Public Overridable ReadOnly Property test As Boolean
    Get
      Return Me.GetRowBoolean("test")
    End Get
  End Property

  Public Overridable ReadOnly Property leasing As String
    Get
      Return Me.GetRowString("leasing")
    End Get
  End Property

  Public Overridable ReadOnly Property obstaraj As String
    Get
      Return Me.GetRowString("obstaraj")
    End Get
  End Property

  ''' <summary>
  ''' dlzka, sirka, vyska and hmotnost are all exposed as String, not as a number. Callers that need
  ''' arithmetic on them must parse the text themselves and decide how to treat blank or malformed
  ''' values; this class offers no numeric view.
  ''' </summary>
  Public Overridable ReadOnly Property dlzka As String
    Get
      Return Me.GetRowString("dlzka")
    End Get
  End Property

  Public Overridable ReadOnly Property sirka As String
    Get
      Return Me.GetRowString("sirka")
    End Get
  End Property

  Public Overridable ReadOnly Property vyska As String
    Get
      Return Me.GetRowString("vyska")
    End Get
  End Property

  Public Overridable ReadOnly Property hmotnost As String
    Get
      Return Me.GetRowString("hmotnost")
    End Get
  End Property

  ''' <summary>
  ''' zivot and jkpov both go through GetRowInteger and come back as Decimal. They follow the same
  ''' widening rule as evci.
  ''' </summary>
  Public Overridable ReadOnly Property zivot As Decimal
    Get
      Return Me.GetRowInteger("zivot")
    End Get
  End Property

  Public Overridable ReadOnly Property jkpov As Decimal
    Get
      Return Me.GetRowInteger("jkpov")
    End Get
  End Property

  ''' <summary>
  ''' Another column kept as String, like the four above it. No numeric parsing happens in the
  ''' class.
  ''' </summary>
  Public Overridable ReadOnly Property prikon As String
    Get
      Return Me.GetRowString("prikon")
    End Get
  End Property

  ''' <summary>
  ''' zvys is a Boolean column and is unrelated at this level to zvys_hodn, which is a Decimal
  ''' column. Sharing a prefix does not link their values here.
  ''' </summary>
  Public Overridable ReadOnly Property zvys As Boolean
    Get
      Return Me.GetRowBoolean("zvys")
    End Get
  End Property

  Public Overridable ReadOnly Property zniz As Boolean
    Get
      Return Me.GetRowBoolean("zniz")
    End Get
  End Property

  Public Overridable ReadOnly Property uctz As String
    Get
      Return Me.GetRowString("uctz")
    End Get
  End Property

  ''' <summary>
  ''' Reads the column literally named v as a String. The name is used exactly as it stands.
  ''' </summary>
  Public Overridable ReadOnly Property v As String
    Get
      Return Me.GetRowString("v")
    End Get
  End Property

  Public Overridable ReadOnly Property skoda As Boolean
    Get
      Return Me.GetRowBoolean("skoda")
    End Get
  End Property

  ''' <summary>
  ''' orokytyp and alikvot are whole-number reads widened to Decimal. The class does no range check,
  ''' so any value the reader returns is passed on.
  ''' </summary>
  Public Overridable ReadOnly Property orokytyp As Decimal
    Get
      Return Me.GetRowInteger("orokytyp")
    End Get
  End Property

  Public Overridable ReadOnly Property alikvot As Decimal
    Get
      Return Me.GetRowInteger("alikvot")
    End Get
  End Property

  Public Overridable ReadOnly Property suma As Decimal
    Get
      Return Me.GetRowDecimal("suma")
    End Get
  End Property

  ''' <summary>
  ''' ocena_all and ocena_all1 are two distinct Decimal columns. The trailing 1 is part of the
  ''' column name and does not mean an index computed here.
  ''' </summary>
  Public Overridable ReadOnly Property ocena_all As Decimal
    Get
      Return Me.GetRowDecimal("ocena_all")
    End Get
  End Property

  Public Overridable ReadOnly Property ocena_all1 As Decimal
    Get
      Return Me.GetRowDecimal("ocena_all1")
    End Get
  End Property

  Public Overridable ReadOnly Property ocena_akt As Decimal
    Get
      Return Me.GetRowDecimal("ocena_akt")
    End Get
  End Property

  Public Overridable ReadOnly Property k_cena_u As Decimal
    Get
      Return Me.GetRowDecimal("k_cena_u")
    End Get
  End Property

  Public Overridable ReadOnly Property k_cena_d As Decimal
    Get
      Return Me.GetRowDecimal("k_cena_d")
    End Get
  End Property

  ''' <summary>
  ''' povskupd and povskupu are integer reads returned as Decimal. povcdruh, next to them, is a
  ''' String column separate from cdruh near the top of the class.
  ''' </summary>
  Public Overridable ReadOnly Property povskupd As Decimal
    Get
      Return Me.GetRowInteger("povskupd")
    End Get
  End Property

  Public Overridable ReadOnly Property povskupu As Decimal
    Get
      Return Me.GetRowInteger("povskupu")
    End Get
  End Property

  Public Overridable ReadOnly Property povcdruh As String
    Get
      Return Me.GetRowString("povcdruh")
    End Get
  End Property

  Public Overridable ReadOnly Property pol As String
    Get
      Return Me.GetRowString("pol")
    End Get
  End Property

  ''' <summary>
  ''' mesodpis is one of four separate Decimal columns; the others are mesodpise, mesodpisd and
  ''' mesodpisde further down. None is computed from the others, so any relation between them is
  ''' held only by the data.
  ''' </summary>
  Public Overridable ReadOnly Property mesodpis As Decimal
    Get
      Return Me.GetRowDecimal("mesodpis")
    End Get
  End Property

  Public Overridable ReadOnly Property to1dan As String
    Get
      Return Me.GetRowString("to1dan")
    End Get
  End Property

  Public Overridable ReadOnly Property to1uct As String
    Get
      Return Me.GetRowString("to1uct")
    End Get
  End Property

  ''' <summary>
  ''' z_zars and z_zvys are Booleans. The z_ Decimal and integer columns that follow are read
  ''' independently of them, so a false flag does not zero any of those values here.
  ''' </summary>
  Public Overridable ReadOnly Property z_zars As Boolean
    Get
      Return Me.GetRowBoolean("z_zars")
    End Get
  End Property

  Public Overridable ReadOnly Property z_zvys As Boolean
    Get
      Return Me.GetRowBoolean("z_zvys")
    End Get
  End Property

  Public Overridable ReadOnly Property z_zvyshod As Decimal
    Get
      Return Me.GetRowDecimal("z_zvyshod")
    End Get
  End Property

  Public Overridable ReadOnly Property z_zos_dan As Decimal
    Get
      Return Me.GetRowDecimal("z_zos_dan")
    End Get
  End Property

  Public Overridable ReadOnly Property z_zos_uct As Decimal
    Get
      Return Me.GetRowDecimal("z_zos_uct")
    End Get
  End Property

  ''' <summary>
  ''' z_rokyod and z_zvysrok are whole-number reads widened to Decimal, for example a stored 5
  ''' becomes 5D.
  ''' </summary>
  Public Overridable ReadOnly Property z_rokyod As Decimal
    Get
      Return Me.GetRowInteger("z_rokyod")
    End Get
  End Property

  Public Overridable ReadOnly Property z_zvysrok As Decimal
    Get
      Return Me.GetRowInteger("z_zvysrok")
    End Get
  End Property

  ''' <summary>
  ''' The date and the clock-like text are stored in separate columns: datv_d is a Date, while
  ''' casv_d is a String. Nothing here merges them into one DateTime, so a caller wanting both must
  ''' combine and parse them itself. datv_u/casv_u and dat_zmen/cas_zmen follow the same split.
  ''' </summary>
  Public Overridable ReadOnly Property datv_d As Date
    Get
      Return Me.GetRowDate("datv_d")
    End Get
  End Property

  Public Overridable ReadOnly Property casv_d As String
    Get
      Return Me.GetRowString("casv_d")
    End Get
  End Property

  Public Overridable ReadOnly Property datv_u As Date
    Get
      Return Me.GetRowDate("datv_u")
    End Get
  End Property

  Public Overridable ReadOnly Property casv_u As String
    Get
      Return Me.GetRowString("casv_u")
    End Get
  End Property

  Public Overridable ReadOnly Property oplan As Boolean
    Get
      Return Me.GetRowBoolean("oplan")
    End Get
  End Property

  ''' <summary>
  ''' ver_vypod and ver_vypou are Strings. Their counters poc_vypod and poc_vypou below are integer
  ''' reads typed Decimal.
  ''' </summary>
  Public Overridable ReadOnly Property ver_vypod As String
    Get
      Return Me.GetRowString("ver_vypod")
    End Get
  End Property

  Public Overridable ReadOnly Property ver_vypou As String
    Get
      Return Me.GetRowString("ver_vypou")
    End Get
  End Property

  Public Overridable ReadOnly Property poc_vypod As Decimal
    Get
      Return Me.GetRowInteger("poc_vypod")
    End Get
  End Property

  Public Overridable ReadOnly Property poc_vypou As Decimal
    Get
      Return Me.GetRowInteger("poc_vypou")
    End Get
  End Property

  ''' <summary>
  ''' akt_konc_d and akt_konc_u are full Decimal reads, so they keep fractions, unlike the poc_
  ''' counters just above.
  ''' </summary>
  Public Overridable ReadOnly Property akt_konc_d As Decimal
    Get
      Return Me.GetRowDecimal("akt_konc_d")
    End Get
  End Property

  Public Overridable ReadOnly Property akt_konc_u As Decimal
    Get
      Return Me.GetRowDecimal("akt_konc_u")
    End Get
  End Property

  Public Overridable ReadOnly Property zaznam As String
    Get
      Return Me.GetRowString("zaznam")
    End Get
  End Property

  ''' <summary>
  ''' A Boolean column. The z_dosu column beside it is a String and is read independently.
  ''' </summary>
  Public Overridable ReadOnly Property idos As Boolean
    Get
      Return Me.GetRowBoolean("idos")
    End Get
  End Property

  Public Overridable ReadOnly Property z_dosu As String
    Get
      Return Me.GetRowString("z_dosu")
    End Get
  End Property

  Public Overridable ReadOnly Property dat_zmen As Date
    Get
      Return Me.GetRowDate("dat_zmen")
    End Get
  End Property

  Public Overridable ReadOnly Property cas_zmen As String
    Get
      Return Me.GetRowString("cas_zmen")
    End Get
  End Property

  ''' <summary>
  ''' kod_zmen, dat_zmen and cas_zmen also appear in other classes in this file. Each class reads
  ''' them from its own table, so equal names do not mean shared values.
  ''' </summary>
  Public Overridable ReadOnly Property kod_zmen As String
    Get
      Return Me.GetRowString("kod_zmen")
    End Get
  End Property

  Public Overridable ReadOnly Property ver_zmen As String
    Get
      Return Me.GetRowString("ver_zmen")
    End Get
  End Property

  ''' <summary>
  ''' The e-suffixed partner of nad_hodn. It is a separate Decimal column with no conversion between
  ''' the two done in this class.
  ''' </summary>
  Public Overridable ReadOnly Property nad_hodne As Decimal
    Get
      Return Me.GetRowDecimal("nad_hodne")
    End Get
  End Property

  Public Overridable ReadOnly Property z_zvyshode As Decimal
    Get
      Return Me.GetRowDecimal("z_zvyshode")
    End Get
  End Property

  ''' <summary>
  ''' Read as a String, so any numeric-looking content stays text.
  ''' </summary>
  Public Overridable ReadOnly Property zaok_uct As String
    Get
      Return Me.GetRowString("zaok_uct")
    End Get
  End Property

  ''' <summary>
  ''' opravkye and opravkyde pair with opravky and opravkydan. All four are independent Decimal
  ''' reads.
  ''' </summary>
  Public Overridable ReadOnly Property opravkye As Decimal
    Get
      Return Me.GetRowDecimal("opravkye")
    End Get
  End Property

  Public Overridable ReadOnly Property opravkyde As Decimal
    Get
      Return Me.GetRowDecimal("opravkyde")
    End Get
  End Property

  Public Overridable ReadOnly Property zost_hodne As Decimal
    Get
      Return Me.GetRowDecimal("zost_hodne")
    End Get
  End Property

  Public Overridable ReadOnly Property z_hodn_de As Decimal
    Get
      Return Me.GetRowDecimal("z_hodn_de")
    End Get
  End Property

  Public Overridable ReadOnly Property mesodpise As Decimal
    Get
      Return Me.GetRowDecimal("mesodpise")
    End Get
  End Property

  Public Overridable ReadOnly Property mesodpisd As Decimal
    Get
      Return Me.GetRowDecimal("mesodpisd")
    End Get
  End Property

  Public Overridable ReadOnly Property mesodpisde As Decimal
    Get
      Return Me.GetRowDecimal("mesodpisde")
    End Get
  End Property

  Public Overridable ReadOnly Property zost93e As Decimal
    Get
      Return Me.GetRowDecimal("zost93e")
    End Get
  End Property

  ''' <summary>
  ''' The last column of this class, a Boolean read like test, zvys and zniz.
  ''' </summary>
  Public Overridable ReadOnly Property haluz As Boolean
    Get
      Return Me.GetRowBoolean("haluz")
    End Get
  End Property


End Class

''' <summary>
''' A small table with one whole-number column and String/Date columns. Its zodpov column has the
''' same name as a String column in Zim. The two classes are unrelated types, so any match between
''' rows must be made by callers comparing the strings.
''' </summary>
Public Class Zodpov

    Inherits VfpDbf


    ''' <summary>
    ''' Read through GetRowInteger and widened to Decimal, so a stored 7 arrives as 7D.
    ''' </summary>
    Public Overridable ReadOnly Property osc As Decimal
        Get
            Return Me.GetRowInteger("osc")
        End Get
    End Property

    Public Overridable ReadOnly Property zodpov As String
        Get
            Return Me.GetRowString("zodpov")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return Me.GetRowString("kod_zmen")
        End Get
    End Property

    ''' <summary>
    ''' dat_zmen is a Date and cas_zmen is a separate String. As in Zim, the class never combines
    ''' them.
    ''' </summary>
    Public Overridable ReadOnly Property dat_zmen As Date
        Get
            Return Me.GetRowDate("dat_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property cas_zmen As String
        Get
            Return Me.GetRowString("cas_zmen")
        End Get
    End Property


End Class

''' <summary>
''' Holds String identifiers, several Decimal sums, one Date and whole-number fields typed Decimal.
''' None of the sums is derived from another here; each is its own column.
''' </summary>
Public Class All_Blok

    Inherits VfpDbf

    Public Overridable ReadOnly Property ean As String
        Get
            Return Me.GetRowString("ean")
        End Get
    End Property

    ''' <summary>
    ''' suma_so, suma_bo, suma_b, suma_s, sumaz_b and sumaz_s are all read with GetRowDecimal. Any
    ''' total across them must be computed by the caller.
    ''' </summary>
    Public Overridable ReadOnly Property suma_so As Decimal
        Get
            Return Me.GetRowDecimal("suma_so")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_bo As Decimal
        Get
            Return Me.GetRowDecimal("suma_bo")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_b As Decimal
        Get
            Return Me.GetRowDecimal("suma_b")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_s As Decimal
        Get
            Return Me.GetRowDecimal("suma_s")
        End Get
    End Property

    Public Overridable ReadOnly Property sumaz_b As Decimal
        Get
            Return Me.GetRowDecimal("sumaz_b")
        End Get
    End Property

    Public Overridable ReadOnly Property sumaz_s As Decimal
        Get
            Return Me.GetRowDecimal("sumaz_s")
        End Get
    End Property

    Public Overridable ReadOnly Property datum As Date
        Get
            Return Me.GetRowDate("datum")
        End Get
    End Property

    ''' <summary>
    ''' cisdok, uzav and prevod go through GetRowInteger and come back as Decimal, matching how
    ''' Predaj reads its cisdok and prevod.
    ''' </summary>
    Public Overridable ReadOnly Property cisdok As Decimal
        Get
            Return Me.GetRowInteger("cisdok")
        End Get
    End Property

    Public Overridable ReadOnly Property uzav As Decimal
        Get
            Return Me.GetRowInteger("uzav")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_hpr As String
        Get
            Return Me.GetRowString("zaz_hpr")
        End Get
    End Property

    Public Overridable ReadOnly Property prevod As Decimal
        Get
            Return Me.GetRowInteger("prevod")
        End Get
    End Property

    Public Overridable ReadOnly Property sn As String
        Get
            Return Me.GetRowString("sn")
        End Get
    End Property

    ''' <summary>
    ''' Although datum above is a Date, line_datum is a String. It is not parsed or checked against
    ''' datum, so the two can disagree without this class noticing.
    ''' </summary>
    Public Overridable ReadOnly Property line_datum As String
        Get
            Return Me.GetRowString("line_datum")
        End Get
    End Property

    Public Overridable ReadOnly Property line_id As String
        Get
            Return Me.GetRowString("line_id")
        End Get
    End Property


End Class

''' <summary>
''' Has both an ean String and numeric columns. Unlike Zodpov, it reads dat_zmen and kod_zmen but no
''' cas_zmen, so no time-like text is available from this table.
''' </summary>
Public Class Cis_Kar

    Inherits VfpDbf


    Public Overridable ReadOnly Property ean As String
        Get
            Return Me.GetRowString("ean")
        End Get
    End Property

    Public Overridable ReadOnly Property zaznam As String
        Get
            Return Me.GetRowString("zaznam")
        End Get
    End Property

    Public Overridable ReadOnly Property matskup As String
        Get
            Return Me.GetRowString("matskup")
        End Get
    End Property

    ''' <summary>
    ''' Read with GetRowDecimal and returned as is. No division by 100 or other scaling is applied,
    ''' so callers receive the raw stored value.
    ''' </summary>
    Public Overridable ReadOnly Property percento As Decimal
        Get
            Return Me.GetRowDecimal("percento")
        End Get
    End Property

    ''' <summary>
    ''' za_aku and typ are whole-number reads widened to Decimal.
    ''' </summary>
    Public Overridable ReadOnly Property za_aku As Decimal
        Get
            Return Me.GetRowInteger("za_aku")
        End Get
    End Property

    Public Overridable ReadOnly Property typ As Decimal
        Get
            Return Me.GetRowInteger("typ")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return Me.GetRowString("kod_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property dat_zmen As Date
        Get
            Return Me.GetRowDate("dat_zmen")
        End Get
    End Property


End Class

''' <summary>
''' Every column here is exposed as a String, including dobdorok and dobdo. Nothing is parsed, so
''' any date or number meaning must be extracted by the caller.
''' </summary>
Public Class DotNetWshop

    Inherits VfpDbf

    Public Overridable ReadOnly Property verziashop As String
        Get
            Return Me.GetRowString("verziashop")
        End Get
    End Property

    Public Overridable ReadOnly Property verziadot As String
        Get
            Return Me.GetRowString("verziadot")
        End Get
    End Property

    Public Overridable ReadOnly Property dobdorok As String
        Get
            Return Me.GetRowString("dobdorok")
        End Get
    End Property

    Public Overridable ReadOnly Property dobdo As String
        Get
            Return Me.GetRowString("dobdo")
        End Get
    End Property

    ''' <summary>
    ''' The last String column of this class, read independently of the other four.
    ''' </summary>
    Public Overridable ReadOnly Property dkp_sys As String
        Get
            Return Me.GetRowString("dkp_sys")
        End Get
    End Property

End Class

''' <summary>
''' Every property reads a custo_ column that differs only by its suffix letter. Some suffixes are
''' String reads and the rest are whole-number reads typed Decimal. Mixing up a suffix in the
''' literal silently reads a different column, so the strings must be kept exact.
''' </summary>
Public Class Par_Cust

    Inherits VfpDbf

    Public Overridable ReadOnly Property custo_a As String
        Get
            Return Me.GetRowString("custo_a")
        End Get
    End Property

    Public Overridable ReadOnly Property custo_ad As String
        Get
            Return Me.GetRowString("custo_ad")
        End Get
    End Property

    ''' <summary>
    ''' custo_d and custo_j use GetRowInteger. custo_a and custo_ad above use GetRowString.
    ''' </summary>
    Public Overridable ReadOnly Property custo_d As Decimal
        Get
            Return Me.GetRowInteger("custo_d")
        End Get
    End Property

    Public Overridable ReadOnly Property custo_j As Decimal
        Get
            Return Me.GetRowInteger("custo_j")
        End Get
    End Property

    Public Overridable ReadOnly Property custo_z As String
        Get
            Return Me.GetRowString("custo_z")
        End Get
    End Property

    Public Overridable ReadOnly Property custo_k As Decimal
        Get
            Return Me.GetRowInteger("custo_k")
        End Get
    End Property

    Public Overridable ReadOnly Property custo_p As Decimal
        Get
            Return Me.GetRowInteger("custo_p")
        End Get
    End Property

    Public Overridable ReadOnly Property custo_h As String
        Get
            Return Me.GetRowString("custo_h")
        End Get
    End Property

    ''' <summary>
    ''' custo_l and custo_x are the final two integer-read columns, returned as Decimal.
    ''' </summary>
    Public Overridable ReadOnly Property custo_l As Decimal
        Get
            Return Me.GetRowInteger("custo_l")
        End Get
    End Property

    Public Overridable ReadOnly Property custo_x As Decimal
        Get
            Return Me.GetRowInteger("custo_x")
        End Get
    End Property

End Class

''' <summary>
''' The largest class after Zim. Amounts, rates and counts sit side by side as independent columns.
''' The class computes no totals, so for example suma_bezm and suma_dphm are read separately, and
''' any relation between them is up to the data and the caller. Whole-number columns such as cisdok,
''' cisp and the id_ fields go through GetRowInteger but are typed Decimal.
''' </summary>
Public Class Predaj

    Inherits VfpDbf


    Public Overridable ReadOnly Property cisdok As Decimal
        Get
            Return Me.GetRowInteger("cisdok")
        End Get
    End Property

    ''' <summary>
    ''' datum and datumt are two separate Date columns. The cas String below is not merged into
    ''' either.
    ''' </summary>
    Public Overridable ReadOnly Property datum As Date
        Get
            Return Me.GetRowDate("datum")
        End Get
    End Property

    Public Overridable ReadOnly Property datumt As Date
        Get
            Return Me.GetRowDate("datumt")
        End Get
    End Property

    Public Overridable ReadOnly Property cas As String
        Get
            Return Me.GetRowString("cas")
        End Get
    End Property

    Public Overridable ReadOnly Property uzaver As Decimal
        Get
            Return Me.GetRowInteger("uzaver")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_oz As String
        Get
            Return Me.GetRowString("kod_oz")
        End Get
    End Property

    Public Overridable ReadOnly Property perc_oz As Decimal
        Get
            Return Me.GetRowDecimal("perc_oz")
        End Get
    End Property

    ''' <summary>
    ''' suma_bez0, suma_bezm and suma_bezv are three independent Decimal columns read by exact
    ''' literal names.
    ''' </summary>
    Public Overridable ReadOnly Property suma_bez0 As Decimal
        Get
            Return Me.GetRowDecimal("suma_bez0")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_bezm As Decimal
        Get
            Return Me.GetRowDecimal("suma_bezm")
        End Get
    End Property

    ''' <summary>
    ''' sc_dphm and sc_dphv are read with GetRowDecimal like the sums around them, so fractional
    ''' parts the reader returns are kept.
    ''' </summary>
    Public Overridable ReadOnly Property sc_dphm As Decimal
        Get
            Return Me.GetRowDecimal("sc_dphm")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_dphm As Decimal
        Get
            Return Me.GetRowDecimal("suma_dphm")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_bezv As Decimal
        Get
            Return Me.GetRowDecimal("suma_bezv")
        End Get
    End Property

    Public Overridable ReadOnly Property sc_dphv As Decimal
        Get
            Return Me.GetRowDecimal("sc_dphv")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_dphv As Decimal
        Get
            Return Me.GetRowDecimal("suma_dphv")
        End Get
    End Property

    Public Overridable ReadOnly Property cisp As Decimal
        Get
            Return Me.GetRowInteger("cisp")
        End Get
    End Property

    Public Overridable ReadOnly Property stav As String
        Get
            Return Me.GetRowString("stav")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_hpr As String
        Get
            Return Me.GetRowString("zaz_hpr")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_sz As String
        Get
            Return Me.GetRowString("zaz_sz")
        End Get
    End Property

    ''' <summary>
    ''' cis_sz is an integer read returned as Decimal. zaz_sz just above is a String, and the two
    ''' are not linked in code.
    ''' </summary>
    Public Overridable ReadOnly Property cis_sz As Decimal
        Get
            Return Me.GetRowInteger("cis_sz")
        End Get
    End Property

    Public Overridable ReadOnly Property prevod As Decimal
        Get
            Return Me.GetRowInteger("prevod")
        End Get
    End Property

    Public Overridable ReadOnly Property stol As String
        Get
            Return Me.GetRowString("stol")
        End Get
    End Property

    ''' <summary>
    ''' id_stol, id_miesto and id_blocku are whole-number reads widened to Decimal. id_naz_b below
    ''' is a String despite sharing the id_ prefix.
    ''' </summary>
    Public Overridable ReadOnly Property id_stol As Decimal
        Get
            Return Me.GetRowInteger("id_stol")
        End Get
    End Property

    Public Overridable ReadOnly Property id_miesto As Decimal
        Get
            Return Me.GetRowInteger("id_miesto")
        End Get
    End Property

    Public Overridable ReadOnly Property id_blocku As Decimal
        Get
            Return Me.GetRowInteger("id_blocku")
        End Get
    End Property

    Public Overridable ReadOnly Property id_naz_b As String
        Get
            Return Me.GetRowString("id_naz_b")
        End Get
    End Property

    ''' <summary>
    ''' c_pk and c_pk2, kod and kod2, and uhciast and uhciast2 are pairs of distinct columns. The
    ''' trailing 2 is part of each column name.
    ''' </summary>
    Public Overridable ReadOnly Property c_pk As String
        Get
            Return Me.GetRowString("c_pk")
        End Get
    End Property

    Public Overridable ReadOnly Property c_pk2 As String
        Get
            Return Me.GetRowString("c_pk2")
        End Get
    End Property

    Public Overridable ReadOnly Property ean_zk As String
        Get
            Return Me.GetRowString("ean_zk")
        End Get
    End Property

    Public Overridable ReadOnly Property kod As String
        Get
            Return Me.GetRowString("kod")
        End Get
    End Property

    Public Overridable ReadOnly Property kod2 As String
        Get
            Return Me.GetRowString("kod2")
        End Get
    End Property

    Public Overridable ReadOnly Property uhciast As Decimal
        Get
            Return Me.GetRowDecimal("uhciast")
        End Get
    End Property

    Public Overridable ReadOnly Property uhciast2 As Decimal
        Get
            Return Me.GetRowDecimal("uhciast2")
        End Get
    End Property

    Public Overridable ReadOnly Property poc_strl As Decimal
        Get
            Return Me.GetRowInteger("poc_strl")
        End Get
    End Property

    ''' <summary>
    ''' menit is the only Boolean column of this class.
    ''' </summary>
    Public Overridable ReadOnly Property menit As Boolean
        Get
            Return Me.GetRowBoolean("menit")
        End Get
    End Property

    Public Overridable ReadOnly Property typ_pk As String
        Get
            Return Me.GetRowString("typ_pk")
        End Get
    End Property

    Public Overridable ReadOnly Property ams As String
        Get
            Return Me.GetRowString("ams")
        End Get
    End Property

    Public Overridable ReadOnly Property stat1 As String
        Get
            Return Me.GetRowString("stat1")
        End Get
    End Property

    Public Overridable ReadOnly Property dat_zmen As Date
        Get
            Return Me.GetRowDate("dat_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return Me.GetRowString("kod_zmen")
        End Get
    End Property

    ''' <summary>
    ''' cisdok3 and cisdok5 are integer reads typed Decimal, but cisdok5a further down is a String.
    ''' The same prefix does not imply the same type.
    ''' </summary>
    Public Overridable ReadOnly Property cisdok3 As Decimal
        Get
            Return Me.GetRowInteger("cisdok3")
        End Get
    End Property

    ''' <summary>
    ''' ofirma, oulica, omesto, ostat, oico and oregcis are all kept as String. No numeric
    ''' conversion happens in this class, even for columns whose contents might look numeric.
    ''' </summary>
    Public Overridable ReadOnly Property ofirma As String
        Get
            Return Me.GetRowString("ofirma")
        End Get
    End Property

    Public Overridable ReadOnly Property oulica As String
        Get
            Return Me.GetRowString("oulica")
        End Get
    End Property

    Public Overridable ReadOnly Property omesto As String
        Get
            Return Me.GetRowString("omesto")
        End Get
    End Property

    Public Overridable ReadOnly Property ostat As String
        Get
            Return Me.GetRowString("ostat")
        End Get
    End Property

    Public Overridable ReadOnly Property oico As String
        Get
            Return Me.GetRowString("oico")
        End Get
    End Property

    Public Overridable ReadOnly Property oregcis As String
        Get
            Return Me.GetRowString("oregcis")
        End Get
    End Property

    Public Overridable ReadOnly Property cisdok5 As Decimal
        Get
            Return Me.GetRowInteger("cisdok5")
        End Get
    End Property

    ''' <summary>
    ''' Read with GetRowDecimal, while uhr_hots right after it goes through GetRowInteger.
    ''' </summary>
    Public Overridable ReadOnly Property zaplatene As Decimal
        Get
            Return Me.GetRowDecimal("zaplatene")
        End Get
    End Property

    Public Overridable ReadOnly Property uhr_hots As Decimal
        Get
            Return Me.GetRowInteger("uhr_hots")
        End Get
    End Property

    ''' <summary>
    ''' kurz_m and kurz_cm are separate Decimal columns. No conversion between the amounts uses them
    ''' here.
    ''' </summary>
    Public Overridable ReadOnly Property kurz_m As Decimal
        Get
            Return Me.GetRowDecimal("kurz_m")
        End Get
    End Property

    ''' <summary>
    ''' tlac_fm40, tlac_fm41, tlac_efox and je_demob are whole-number reads widened to Decimal. A
    ''' stored 1 reaches callers as 1D, so tests should compare Decimal values.
    ''' </summary>
    Public Overridable ReadOnly Property tlac_fm40 As Decimal
        Get
            Return Me.GetRowInteger("tlac_fm40")
        End Get
    End Property

    Public Overridable ReadOnly Property tlac_fm41 As Decimal
        Get
            Return Me.GetRowInteger("tlac_fm41")
        End Get
    End Property

    Public Overridable ReadOnly Property tlac_efox As Decimal
        Get
            Return Me.GetRowInteger("tlac_efox")
        End Get
    End Property

    Public Overridable ReadOnly Property je_demob As Decimal
        Get
            Return Me.GetRowInteger("je_demob")
        End Get
    End Property

    Public Overridable ReadOnly Property kore_bl As String
        Get
            Return Me.GetRowString("kore_bl")
        End Get
    End Property

    Public Overridable ReadOnly Property cisdok5a As String
        Get
            Return Me.GetRowString("cisdok5a")
        End Get
    End Property

    Public Overridable ReadOnly Property axa_id As String
        Get
            Return Me.GetRowString("axa_id")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_cm As String
        Get
            Return Me.GetRowString("kod_cm")
        End Get
    End Property

    Public Overridable ReadOnly Property kurz_cm As Decimal
        Get
            Return Me.GetRowDecimal("kurz_cm")
        End Get
    End Property

    ''' <summary>
    ''' poc_cmeny is a whole-number read. The suma_cme and suma_cmx columns after it keep full
    ''' Decimal precision.
    ''' </summary>
    Public Overridable ReadOnly Property poc_cmeny As Decimal
        Get
            Return Me.GetRowInteger("poc_cmeny")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_cme As Decimal
        Get
            Return Me.GetRowDecimal("suma_cme")
        End Get
    End Property

    Public Overridable ReadOnly Property suma_cmx As Decimal
        Get
            Return Me.GetRowDecimal("suma_cmx")
        End Get
    End Property

    ''' <summary>
    ''' The last column of this class, kept as a String like the other _id columns.
    ''' </summary>
    Public Overridable ReadOnly Property efox_id As String
        Get
            Return Me.GetRowString("efox_id")
        End Get
    End Property


End Class

''' <summary>
''' Mixes prices, quantities and text columns. Most amounts use GetRowDecimal, but dph, obaln,
''' vazen_t, bona_y and bona_x go through GetRowInteger and are typed Decimal. The class derives no
''' price from another; cena_bez, cena_pred, cena_p_dph, cena_zlava and cena_dph are each their own
''' column.
''' </summary>
Public Class Predaj_P

    Inherits VfpDbf

    Public Overridable ReadOnly Property cmat As String
        Get
            Return Me.GetRowString("cmat")
        End Get
    End Property

    Public Overridable ReadOnly Property nazov As String
        Get
            Return Me.GetRowString("nazov")
        End Get
    End Property

    Public Overridable ReadOnly Property sklad As String
        Get
            Return Me.GetRowString("sklad")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_bez As Decimal
        Get
            Return Me.GetRowDecimal("cena_bez")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_pred As Decimal
        Get
            Return Me.GetRowDecimal("cena_pred")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_p_dph As Decimal
        Get
            Return Me.GetRowDecimal("cena_p_dph")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_zlava As Decimal
        Get
            Return Me.GetRowDecimal("cena_zlava")
        End Get
    End Property

    ''' <summary>
    ''' dph is read as a whole number widened to Decimal, unlike cena_dph, which is read with
    ''' GetRowDecimal. A stored 20 arrives as 20D with no fraction from this getter.
    ''' </summary>
    Public Overridable ReadOnly Property dph As Decimal
        Get
            Return Me.GetRowInteger("dph")
        End Get
    End Property

    Public Overridable ReadOnly Property cena_dph As Decimal
        Get
            Return Me.GetRowDecimal("cena_dph")
        End Get
    End Property

    Public Overridable ReadOnly Property mj As String
        Get
            Return Me.GetRowString("mj")
        End Get
    End Property

    ''' <summary>
    ''' kusy, kusy_dd, kusy_kom and kusy_bag are separate Decimal columns. No quantity is summed or
    ''' converted between units here.
    ''' </summary>
    Public Overridable ReadOnly Property kusy As Decimal
        Get
            Return Me.GetRowDecimal("kusy")
        End Get
    End Property

    Public Overridable ReadOnly Property kusy_dd As Decimal
        Get
            Return Me.GetRowDecimal("kusy_dd")
        End Get
    End Property

    Public Overridable ReadOnly Property mj_p_dd As Decimal
        Get
            Return Me.GetRowDecimal("mj_p_dd")
        End Get
    End Property

    ''' <summary>
    ''' mj_n_dd is a String, while mj_p_dd just above is a Decimal.
    ''' </summary>
    Public Overridable ReadOnly Property mj_n_dd As String
        Get
            Return Me.GetRowString("mj_n_dd")
        End Get
    End Property

    Public Overridable ReadOnly Property nazov_dd As String
        Get
            Return Me.GetRowString("nazov_dd")
        End Get
    End Property

    Public Overridable ReadOnly Property vc As String
        Get
            Return Me.GetRowString("vc")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_mz As String
        Get
            Return Me.GetRowString("kod_mz")
        End Get
    End Property

    Public Overridable ReadOnly Property uplat_mz As String
        Get
            Return Me.GetRowString("uplat_mz")
        End Get
    End Property

    Public Overridable ReadOnly Property stornop As String
        Get
            Return Me.GetRowString("stornop")
        End Get
    End Property

    Public Overridable ReadOnly Property kto_stor As String
        Get
            Return Me.GetRowString("kto_stor")
        End Get
    End Property

    Public Overridable ReadOnly Property zmena As String
        Get
            Return Me.GetRowString("zmena")
        End Get
    End Property

    Public Overridable ReadOnly Property znacka As String
        Get
            Return Me.GetRowString("znacka")
        End Get
    End Property

    Public Overridable ReadOnly Property zaznam As String
        Get
            Return Me.GetRowString("zaznam")
        End Get
    End Property

    Public Overridable ReadOnly Property zaz_hpr As String
        Get
            Return Me.GetRowString("zaz_hpr")
        End Get
    End Property

    Public Overridable ReadOnly Property z_cmat As String
        Get
            Return Me.GetRowString("z_cmat")
        End Get
    End Property

    ''' <summary>
    ''' obaln is an integer read typed Decimal.
    ''' </summary>
    Public Overridable ReadOnly Property obaln As Decimal
        Get
            Return Me.GetRowInteger("obaln")
        End Get
    End Property

    Public Overridable ReadOnly Property styp As String
        Get
            Return Me.GetRowString("styp")
        End Get
    End Property

    Public Overridable ReadOnly Property prevod As Decimal
        Get
            Return Me.GetRowInteger("prevod")
        End Get
    End Property

    Public Overridable ReadOnly Property stol As String
        Get
            Return Me.GetRowString("stol")
        End Get
    End Property

    Public Overridable ReadOnly Property dat_zmen As Date
        Get
            Return Me.GetRowDate("dat_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return Me.GetRowString("kod_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property zap As String
        Get
            Return Me.GetRowString("zap")
        End Get
    End Property

    Public Overridable ReadOnly Property zaptxt As String
        Get
            Return Me.GetRowString("zaptxt")
        End Get
    End Property

    Public Overridable ReadOnly Property pocet_b As Decimal
        Get
            Return Me.GetRowDecimal("pocet_b")
        End Get
    End Property

    Public Overridable ReadOnly Property pocmj_mat As Decimal
        Get
            Return Me.GetRowDecimal("pocmj_mat")
        End Get
    End Property

    ''' <summary>
    ''' zmaz_polod and iisvc are the only Boolean columns of this class.
    ''' </summary>
    Public Overridable ReadOnly Property zmaz_polod As Boolean
        Get
            Return Me.GetRowBoolean("zmaz_polod")
        End Get
    End Property

    Public Overridable ReadOnly Property tdoplnok As String
        Get
            Return Me.GetRowString("tdoplnok")
        End Get
    End Property

    Public Overridable ReadOnly Property bagetax As String
        Get
            Return Me.GetRowString("bagetax")
        End Get
    End Property

    Public Overridable ReadOnly Property bagetaid As String
        Get
            Return Me.GetRowString("bagetaid")
        End Get
    End Property

    ''' <summary>
    ''' kusy_bag, cen_b_bag and cen_d_bag are independent Decimal reads. bagetax and bagetaid above
    ''' them are Strings.
    ''' </summary>
    Public Overridable ReadOnly Property kusy_bag As Decimal
        Get
            Return Me.GetRowDecimal("kusy_bag")
        End Get
    End Property

    Public Overridable ReadOnly Property cen_b_bag As Decimal
        Get
            Return Me.GetRowDecimal("cen_b_bag")
        End Get
    End Property

    Public Overridable ReadOnly Property cen_d_bag As Decimal
        Get
            Return Me.GetRowDecimal("cen_d_bag")
        End Get
    End Property

    Public Overridable ReadOnly Property mj2 As String
        Get
            Return Me.GetRowString("mj2")
        End Get
    End Property

    Public Overridable ReadOnly Property num1 As Decimal
        Get
            Return Me.GetRowDecimal("num1")
        End Get
    End Property

    Public Overridable ReadOnly Property zaznam4 As String
        Get
            Return Me.GetRowString("zaznam4")
        End Get
    End Property

    Public Overridable ReadOnly Property kusy_kom As Decimal
        Get
            Return Me.GetRowDecimal("kusy_kom")
        End Get
    End Property

    Public Overridable ReadOnly Property iisvc As Boolean
        Get
            Return Me.GetRowBoolean("iisvc")
        End Get
    End Property

    Public Overridable ReadOnly Property kore_bl As String
        Get
            Return Me.GetRowString("kore_bl")
        End Get
    End Property

    ''' <summary>
    ''' vazen_t goes through GetRowInteger, while kuchyna and kuchyna_p below use GetRowDecimal and
    ''' keep any fractional part.
    ''' </summary>
    Public Overridable ReadOnly Property vazen_t As Decimal
        Get
            Return Me.GetRowInteger("vazen_t")
        End Get
    End Property

    Public Overridable ReadOnly Property mattyp As String
        Get
            Return Me.GetRowString("mattyp")
        End Get
    End Property

    Public Overridable ReadOnly Property kuchyna As Decimal
        Get
            Return Me.GetRowDecimal("kuchyna")
        End Get
    End Property

    Public Overridable ReadOnly Property kuchyna_p As Decimal
        Get
            Return Me.GetRowDecimal("kuchyna_p")
        End Get
    End Property

    ''' <summary>
    ''' bona_y and bona_x are the final columns. Both are whole-number reads widened to Decimal.
    ''' </summary>
    Public Overridable ReadOnly Property bona_y As Decimal
        Get
            Return Me.GetRowInteger("bona_y")
        End Get
    End Property

    Public Overridable ReadOnly Property bona_x As Decimal
        Get
            Return Me.GetRowInteger("bona_x")
        End Get
    End Property


End Class

''' <summary>
''' Holds String text columns, two Date columns, percentage-style Decimals and several whole-number
''' columns typed Decimal. The class only reads values and never validates or combines them.
''' </summary>
Public Class Zakaznik

    Inherits VfpDbf

    Public Overridable ReadOnly Property ean As String
        Get
            Return Me.GetRowString("ean")
        End Get
    End Property

    ''' <summary>
    ''' Read with GetRowDecimal, so the value carries no leading zeros or formatting. Callers
    ''' needing a fixed-width text form must format the Decimal themselves.
    ''' </summary>
    Public Overridable ReadOnly Property rodne_c As Decimal
        Get
            Return Me.GetRowDecimal("rodne_c")
        End Get
    End Property

    Public Overridable ReadOnly Property meno As String
        Get
            Return Me.GetRowString("meno")
        End Get
    End Property

    Public Overridable ReadOnly Property priez As String
        Get
            Return Me.GetRowString("priez")
        End Get
    End Property

    Public Overridable ReadOnly Property ulica As String
        Get
            Return Me.GetRowString("ulica")
        End Get
    End Property

    Public Overridable ReadOnly Property mesto As String
        Get
            Return Me.GetRowString("mesto")
        End Get
    End Property

    ''' <summary>
    ''' datum_vs and dat_nar_z are the two Date columns. Both are value-typed, so an empty field
    ''' appears as whatever Date GetRowDate returns.
    ''' </summary>
    Public Overridable ReadOnly Property datum_vs As Date
        Get
            Return Me.GetRowDate("datum_vs")
        End Get
    End Property

    Public Overridable ReadOnly Property perc As Decimal
        Get
            Return Me.GetRowDecimal("perc")
        End Get
    End Property

    Public Overridable ReadOnly Property sidlisko As String
        Get
            Return Me.GetRowString("sidlisko")
        End Get
    End Property

    ''' <summary>
    ''' neplatny, nie_zlav, daj_cenu and daj_info are exposed as Decimal via GetRowInteger, not as
    ''' Boolean. Any flag-like test must compare numbers, for example value &lt;&gt; 0D, and the
    ''' class defines no such test.
    ''' </summary>
    Public Overridable ReadOnly Property neplatny As Decimal
        Get
            Return Me.GetRowInteger("neplatny")
        End Get
    End Property

    Public Overridable ReadOnly Property nie_zlav As Decimal
        Get
            Return Me.GetRowInteger("nie_zlav")
        End Get
    End Property

    Public Overridable ReadOnly Property daj_cenu As Decimal
        Get
            Return Me.GetRowInteger("daj_cenu")
        End Get
    End Property

    Public Overridable ReadOnly Property daj_info As Decimal
        Get
            Return Me.GetRowInteger("daj_info")
        End Get
    End Property

    Public Overridable ReadOnly Property inf_text As String
        Get
            Return Me.GetRowString("inf_text")
        End Get
    End Property

    Public Overridable ReadOnly Property tel As String
        Get
            Return Me.GetRowString("tel")
        End Get
    End Property

    Public Overridable ReadOnly Property email As String
        Get
            Return Me.GetRowString("email")
        End Get
    End Property

    ''' <summary>
    ''' line_datum and line_id are Strings, mirroring the same-named columns in All_Blok. Each class
    ''' reads them from its own table.
    ''' </summary>
    Public Overridable ReadOnly Property line_datum As String
        Get
            Return Me.GetRowString("line_datum")
        End Get
    End Property

    Public Overridable ReadOnly Property line_id As String
        Get
            Return Me.GetRowString("line_id")
        End Get
    End Property

    Public Overridable ReadOnly Property dat_nar_z As Date
        Get
            Return Me.GetRowDate("dat_nar_z")
        End Get
    End Property

    ''' <summary>
    ''' hs1_zak pairs with perc_hs1, and hs2_zak pairs with perc_hs2. The String and Decimal halves
    ''' are separate columns with no link enforced here.
    ''' </summary>
    Public Overridable ReadOnly Property hs1_zak As String
        Get
            Return Me.GetRowString("hs1_zak")
        End Get
    End Property

    Public Overridable ReadOnly Property perc_hs1 As Decimal
        Get
            Return Me.GetRowDecimal("perc_hs1")
        End Get
    End Property

    Public Overridable ReadOnly Property hs2_zak As String
        Get
            Return Me.GetRowString("hs2_zak")
        End Get
    End Property

    Public Overridable ReadOnly Property perc_hs2 As Decimal
        Get
            Return Me.GetRowDecimal("perc_hs2")
        End Get
    End Property

    ''' <summary>
    ''' web_karta is a whole-number read returned as Decimal.
    ''' </summary>
    Public Overridable ReadOnly Property web_karta As Decimal
        Get
            Return Me.GetRowInteger("web_karta")
        End Get
    End Property

    ''' <summary>
    ''' zaznam_h is a String column distinct from the zaznam columns read in Zim, Cis_Kar and
    ''' Predaj_P.
    ''' </summary>
    Public Overridable ReadOnly Property zaznam_h As String
        Get
            Return Me.GetRowString("zaznam_h")
        End Get
    End Property


End Class

End Namespace
