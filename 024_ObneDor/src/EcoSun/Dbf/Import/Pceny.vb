' Maps each column of a table row onto a read-only property, with VfpDbf, the direct base,
' supplying the row and the typed accessors. Six leading columns come back as String, one trailing
' column as Boolean, and every other column goes through GetRowDecimal. Several column families
' repeat with a two-digit suffix from 01 to 12, and the cp family also has a 00 member. A caller
' that needs one member by number must therefore choose the property by name, because the class
' has no indexed form. Nothing is stored here, so each property read goes back to the accessor.
Namespace EcoSun.Dbf.Import
''' <summary>
''' Pceny derives directly from VfpDbf rather than from Par_Doklady, so members declared in
''' Par_Doklady are not part of this type.
''' </summary>
Public Class Pceny
    Inherits VfpDbf

#Region "Properties"
    ''' <summary>
    ''' String columns come back exactly as GetRowString gives them. This class applies no trimming,
    ''' padding or null check of its own, so comparing these values against keys elsewhere depends
    ''' on that accessor's behaviour.
    ''' </summary>
    Overridable ReadOnly Property z As String
        Get
            Return GetRowString("z")
        End Get
    End Property
    Overridable ReadOnly Property ido As String
        Get
            Return GetRowString("ido")
        End Get
    End Property
    Overridable ReadOnly Property cmat As String
        Get
            Return GetRowString("cmat")
        End Get
    End Property
    Overridable ReadOnly Property nazov As String
        Get
            Return GetRowString("nazov")
        End Get
    End Property
    Overridable ReadOnly Property sklad As String
        Get
            Return GetRowString("sklad")
        End Get
    End Property
    ''' <summary>
    ''' z_cmat and cmat are separate columns; their properties are linked only through their
    ''' literals, not through any shared logic.
    ''' </summary>
    Overridable ReadOnly Property z_cmat As String
        Get
            Return GetRowString("z_cmat")
        End Get
    End Property
    ''' <summary>
    ''' From here to cp_12 every numeric column uses GetRowDecimal. Par_Ve, by contrast, routes most
    ''' of its numbers through the integer accessor, so no integer conversion is applied to numbers
    ''' in this class.
    ''' </summary>
    Overridable ReadOnly Property pocstav As Decimal
        Get
            Return GetRowDecimal("pocstav")
        End Get
    End Property
    Overridable ReadOnly Property cenaskl As Decimal
        Get
            Return GetRowDecimal("cenaskl")
        End Get
    End Property
    Overridable ReadOnly Property pocet_mj As Decimal
        Get
            Return GetRowDecimal("pocet_mj")
        End Get
    End Property
    ''' <summary>
    ''' First of twelve prijem columns. Suffixes are two digits with a leading zero, so index n maps
    ''' to the literal "prijem" &amp; n.ToString("00"): n = 7 gives prijem07 and n = 12 gives
    ''' prijem12. A loop over them has to name all twelve properties or rebuild the literal for the
    ''' accessor.
    ''' </summary>
    Overridable ReadOnly Property prijem01 As Decimal
        Get
            Return GetRowDecimal("prijem01")
        End Get
    End Property
    Overridable ReadOnly Property prijem02 As Decimal
        Get
            Return GetRowDecimal("prijem02")
        End Get
    End Property
    Overridable ReadOnly Property prijem03 As Decimal
        Get
            Return GetRowDecimal("prijem03")
        End Get
    End Property
    Overridable ReadOnly Property prijem04 As Decimal
        Get
            Return GetRowDecimal("prijem04")
        End Get
    End Property
    Overridable ReadOnly Property prijem05 As Decimal
        Get
            Return GetRowDecimal("prijem05")
        End Get
    End Property
    Overridable ReadOnly Property prijem06 As Decimal
        Get
            Return GetRowDecimal("prijem06")
        End Get
    End Property
    Overridable ReadOnly Property prijem07 As Decimal
        Get
            Return GetRowDecimal("prijem07")
        End Get
    End Property
    Overridable ReadOnly Property prijem08 As Decimal
        Get
            Return GetRowDecimal("prijem08")
        End Get
    End Property
    Overridable ReadOnly Property prijem09 As Decimal
        Get
            Return GetRowDecimal("prijem09")
        End Get
    End Property
    Overridable ReadOnly Property prijem10 As Decimal
        Get
            Return GetRowDecimal("prijem10")
        End Get
    End Property
    Overridable ReadOnly Property prijem11 As Decimal
        Get
            Return GetRowDecimal("prijem11")
        End Get
    End Property
    ''' <summary>
    ''' prijem12 ends the series. There is no prijem00 or prijem13, so an index outside 1 to 12 has
    ''' no property to map to.
    ''' </summary>
    Overridable ReadOnly Property prijem12 As Decimal
        Get
            Return GetRowDecimal("prijem12")
        End Get
    End Property
    ''' <summary>
    ''' skp01 to skp12 repeat the same twelve-slot layout. Keeping the getters ordered by suffix
    ''' makes a copied getter whose literal was not updated easy to spot; such a getter would read
    ''' the previous column twice.
    ''' </summary>
    Overridable ReadOnly Property skp01 As Decimal
        Get
            Return GetRowDecimal("skp01")
        End Get
    End Property
    Overridable ReadOnly Property skp02 As Decimal
        Get
            Return GetRowDecimal("skp02")
        End Get
    End Property
    Overridable ReadOnly Property skp03 As Decimal
        Get
            Return GetRowDecimal("skp03")
        End Get
    End Property
    Overridable ReadOnly Property skp04 As Decimal
        Get
            Return GetRowDecimal("skp04")
        End Get
    End Property
    Overridable ReadOnly Property skp05 As Decimal
        Get
            Return GetRowDecimal("skp05")
        End Get
    End Property
    Overridable ReadOnly Property skp06 As Decimal
        Get
            Return GetRowDecimal("skp06")
        End Get
    End Property
    Overridable ReadOnly Property skp07 As Decimal
        Get
            Return GetRowDecimal("skp07")
        End Get
    End Property
    Overridable ReadOnly Property skp08 As Decimal
        Get
            Return GetRowDecimal("skp08")
        End Get
    End Property
    Overridable ReadOnly Property skp09 As Decimal
        Get
            Return GetRowDecimal("skp09")
        End Get
    End Property
    Overridable ReadOnly Property skp10 As Decimal
        Get
            Return GetRowDecimal("skp10")
        End Get
    End Property
    Overridable ReadOnly Property skp11 As Decimal
        Get
            Return GetRowDecimal("skp11")
        End Get
    End Property
    Overridable ReadOnly Property skp12 As Decimal
        Get
            Return GetRowDecimal("skp12")
        End Get
    End Property
    ''' <summary>
    ''' skv literals differ from skp only in the third letter; a literal with the wrong letter still
    ''' compiles and reads the sibling field when that field exists.
    ''' </summary>
    Overridable ReadOnly Property skv01 As Decimal
        Get
            Return GetRowDecimal("skv01")
        End Get
    End Property
    Overridable ReadOnly Property skv02 As Decimal
        Get
            Return GetRowDecimal("skv02")
        End Get
    End Property
    Overridable ReadOnly Property skv03 As Decimal
        Get
            Return GetRowDecimal("skv03")
        End Get
    End Property
    Overridable ReadOnly Property skv04 As Decimal
        Get
            Return GetRowDecimal("skv04")
        End Get
    End Property
    Overridable ReadOnly Property skv05 As Decimal
        Get
            Return GetRowDecimal("skv05")
        End Get
    End Property
    Overridable ReadOnly Property skv06 As Decimal
        Get
            Return GetRowDecimal("skv06")
        End Get
    End Property
    Overridable ReadOnly Property skv07 As Decimal
        Get
            Return GetRowDecimal("skv07")
        End Get
    End Property
    Overridable ReadOnly Property skv08 As Decimal
        Get
            Return GetRowDecimal("skv08")
        End Get
    End Property
    Overridable ReadOnly Property skv09 As Decimal
        Get
            Return GetRowDecimal("skv09")
        End Get
    End Property
    Overridable ReadOnly Property skv10 As Decimal
        Get
            Return GetRowDecimal("skv10")
        End Get
    End Property
    Overridable ReadOnly Property skv11 As Decimal
        Get
            Return GetRowDecimal("skv11")
        End Get
    End Property
    Overridable ReadOnly Property skv12 As Decimal
        Get
            Return GetRowDecimal("skv12")
        End Get
    End Property
    ''' <summary>
    ''' pson stands alone between the skv and pon families and has no numeric suffix, so it is not a
    ''' member of either series.
    ''' </summary>
    Overridable ReadOnly Property pson As Decimal
        Get
            Return GetRowDecimal("pson")
        End Get
    End Property
    ''' <summary>
    ''' Twelve more columns on the same two-digit scheme: index 1 gives pon01 and index 10 gives
    ''' pon10.
    ''' </summary>
    Overridable ReadOnly Property pon01 As Decimal
        Get
            Return GetRowDecimal("pon01")
        End Get
    End Property
    Overridable ReadOnly Property pon02 As Decimal
        Get
            Return GetRowDecimal("pon02")
        End Get
    End Property
    Overridable ReadOnly Property pon03 As Decimal
        Get
            Return GetRowDecimal("pon03")
        End Get
    End Property
    Overridable ReadOnly Property pon04 As Decimal
        Get
            Return GetRowDecimal("pon04")
        End Get
    End Property
    Overridable ReadOnly Property pon05 As Decimal
        Get
            Return GetRowDecimal("pon05")
        End Get
    End Property
    Overridable ReadOnly Property pon06 As Decimal
        Get
            Return GetRowDecimal("pon06")
        End Get
    End Property
    Overridable ReadOnly Property pon07 As Decimal
        Get
            Return GetRowDecimal("pon07")
        End Get
    End Property
    Overridable ReadOnly Property pon08 As Decimal
        Get
            Return GetRowDecimal("pon08")
        End Get
    End Property
    Overridable ReadOnly Property pon09 As Decimal
        Get
            Return GetRowDecimal("pon09")
        End Get
    End Property
    Overridable ReadOnly Property pon10 As Decimal
        Get
            Return GetRowDecimal("pon10")
        End Get
    End Property
    Overridable ReadOnly Property pon11 As Decimal
        Get
            Return GetRowDecimal("pon11")
        End Get
    End Property
    Overridable ReadOnly Property pon12 As Decimal
        Get
            Return GetRowDecimal("pon12")
        End Get
    End Property
    ''' <summary>
    ''' vydaj01 to vydaj12 have the same shape as the prijem series. Code that pairs them by suffix,
    ''' for instance prijem03 with vydaj03, must keep both literals on the same number.
    ''' </summary>
    Overridable ReadOnly Property vydaj01 As Decimal
        Get
            Return GetRowDecimal("vydaj01")
        End Get
    End Property
    Overridable ReadOnly Property vydaj02 As Decimal
        Get
            Return GetRowDecimal("vydaj02")
        End Get
    End Property
    Overridable ReadOnly Property vydaj03 As Decimal
        Get
            Return GetRowDecimal("vydaj03")
        End Get
    End Property
    Overridable ReadOnly Property vydaj04 As Decimal
        Get
            Return GetRowDecimal("vydaj04")
        End Get
    End Property
    Overridable ReadOnly Property vydaj05 As Decimal
        Get
            Return GetRowDecimal("vydaj05")
        End Get
    End Property
    Overridable ReadOnly Property vydaj06 As Decimal
        Get
            Return GetRowDecimal("vydaj06")
        End Get
    End Property
    Overridable ReadOnly Property vydaj07 As Decimal
        Get
            Return GetRowDecimal("vydaj07")
        End Get
    End Property
    Overridable ReadOnly Property vydaj08 As Decimal
        Get
            Return GetRowDecimal("vydaj08")
        End Get
    End Property
    Overridable ReadOnly Property vydaj09 As Decimal
        Get
            Return GetRowDecimal("vydaj09")
        End Get
    End Property
    Overridable ReadOnly Property vydaj10 As Decimal
        Get
            Return GetRowDecimal("vydaj10")
        End Get
    End Property
    Overridable ReadOnly Property vydaj11 As Decimal
        Get
            Return GetRowDecimal("vydaj11")
        End Get
    End Property
    Overridable ReadOnly Property vydaj12 As Decimal
        Get
            Return GetRowDecimal("vydaj12")
        End Get
    End Property
    ''' <summary>
    ''' pi01 is a different field from prijem01, even though both start with p and end in 01; only
    ''' the exact literal decides which column is read.
    ''' </summary>
    Overridable ReadOnly Property pi01 As Decimal
        Get
            Return GetRowDecimal("pi01")
        End Get
    End Property
    Overridable ReadOnly Property pi02 As Decimal
        Get
            Return GetRowDecimal("pi02")
        End Get
    End Property
    Overridable ReadOnly Property pi03 As Decimal
        Get
            Return GetRowDecimal("pi03")
        End Get
    End Property
    Overridable ReadOnly Property pi04 As Decimal
        Get
            Return GetRowDecimal("pi04")
        End Get
    End Property
    Overridable ReadOnly Property pi05 As Decimal
        Get
            Return GetRowDecimal("pi05")
        End Get
    End Property
    Overridable ReadOnly Property pi06 As Decimal
        Get
            Return GetRowDecimal("pi06")
        End Get
    End Property
    Overridable ReadOnly Property pi07 As Decimal
        Get
            Return GetRowDecimal("pi07")
        End Get
    End Property
    Overridable ReadOnly Property pi08 As Decimal
        Get
            Return GetRowDecimal("pi08")
        End Get
    End Property
    Overridable ReadOnly Property pi09 As Decimal
        Get
            Return GetRowDecimal("pi09")
        End Get
    End Property
    Overridable ReadOnly Property pi10 As Decimal
        Get
            Return GetRowDecimal("pi10")
        End Get
    End Property
    Overridable ReadOnly Property pi11 As Decimal
        Get
            Return GetRowDecimal("pi11")
        End Get
    End Property
    Overridable ReadOnly Property pi12 As Decimal
        Get
            Return GetRowDecimal("pi12")
        End Get
    End Property
    ''' <summary>
    ''' With vi, seven prefixes share the plain 01 to 12 suffix form without an underscore: prijem,
    ''' skp, skv, pon, vydaj, pi and vi.
    ''' </summary>
    Overridable ReadOnly Property vi01 As Decimal
        Get
            Return GetRowDecimal("vi01")
        End Get
    End Property
    Overridable ReadOnly Property vi02 As Decimal
        Get
            Return GetRowDecimal("vi02")
        End Get
    End Property
    Overridable ReadOnly Property vi03 As Decimal
        Get
            Return GetRowDecimal("vi03")
        End Get
    End Property
    Overridable ReadOnly Property vi04 As Decimal
        Get
            Return GetRowDecimal("vi04")
        End Get
    End Property
    Overridable ReadOnly Property vi05 As Decimal
        Get
            Return GetRowDecimal("vi05")
        End Get
    End Property
    Overridable ReadOnly Property vi06 As Decimal
        Get
            Return GetRowDecimal("vi06")
        End Get
    End Property
    Overridable ReadOnly Property vi07 As Decimal
        Get
            Return GetRowDecimal("vi07")
        End Get
    End Property
    Overridable ReadOnly Property vi08 As Decimal
        Get
            Return GetRowDecimal("vi08")
        End Get
    End Property
    Overridable ReadOnly Property vi09 As Decimal
        Get
            Return GetRowDecimal("vi09")
        End Get
    End Property
    Overridable ReadOnly Property vi10 As Decimal
        Get
            Return GetRowDecimal("vi10")
        End Get
    End Property
    Overridable ReadOnly Property vi11 As Decimal
        Get
            Return GetRowDecimal("vi11")
        End Get
    End Property
    Overridable ReadOnly Property vi12 As Decimal
        Get
            Return GetRowDecimal("vi12")
        End Get
    End Property
    ''' <summary>
    ''' poc_00 and sk_00 carry a _00 suffix but have no 01 to 12 siblings in this class, so each is
    ''' a single column rather than the first slot of a series.
    ''' </summary>
    Overridable ReadOnly Property poc_00 As Decimal
        Get
            Return GetRowDecimal("poc_00")
        End Get
    End Property
    Overridable ReadOnly Property sk_00 As Decimal
        Get
            Return GetRowDecimal("sk_00")
        End Get
    End Property
    ''' <summary>
    ''' The cp family is the only one written with an underscore and the only one that starts at 00,
    ''' giving thirteen columns from cp_00 to cp_12. A name built for index n needs "cp_" &amp;
    ''' n.ToString("00"), so n = 0 gives cp_00 and n = 5 gives cp_05. The prefix-plus-digits form
    ''' used by the other families would produce cp05, which is not a column here.
    ''' </summary>
    Overridable ReadOnly Property cp_00 As Decimal
        Get
            Return GetRowDecimal("cp_00")
        End Get
    End Property
    Overridable ReadOnly Property cp_01 As Decimal
        Get
            Return GetRowDecimal("cp_01")
        End Get
    End Property
    Overridable ReadOnly Property cp_02 As Decimal
        Get
            Return GetRowDecimal("cp_02")
        End Get
    End Property
    Overridable ReadOnly Property cp_03 As Decimal
        Get
            Return GetRowDecimal("cp_03")
        End Get
    End Property
    Overridable ReadOnly Property cp_04 As Decimal
        Get
            Return GetRowDecimal("cp_04")
        End Get
    End Property
    Overridable ReadOnly Property cp_05 As Decimal
        Get
            Return GetRowDecimal("cp_05")
        End Get
    End Property
    Overridable ReadOnly Property cp_06 As Decimal
        Get
            Return GetRowDecimal("cp_06")
        End Get
    End Property
    Overridable ReadOnly Property cp_07 As Decimal
        Get
            Return GetRowDecimal("cp_07")
        End Get
    End Property
    Overridable ReadOnly Property cp_08 As Decimal
        Get
            Return GetRowDecimal("cp_08")
        End Get
    End Property
    Overridable ReadOnly Property cp_09 As Decimal
        Get
            Return GetRowDecimal("cp_09")
        End Get
    End Property
    Overridable ReadOnly Property cp_10 As Decimal
        Get
            Return GetRowDecimal("cp_10")
        End Get
    End Property
    Overridable ReadOnly Property cp_11 As Decimal
        Get
            Return GetRowDecimal("cp_11")
        End Get
    End Property
    Overridable ReadOnly Property cp_12 As Decimal
        Get
            Return GetRowDecimal("cp_12")
        End Get
    End Property
    ''' <summary>
    ''' The only Boolean in the class, read through GetRowBoolean; a null or empty logical field
    ''' yields whatever that accessor returns, with no default chosen here.
    ''' </summary>
    Overridable ReadOnly Property chybna_pc As Boolean
        Get
            Return GetRowBoolean("chybna_pc")
        End Get
    End Property
#End Region
End Class
End Namespace
