' Maps a wide row onto read-only, overridable properties over VfpDbf. Each property forwards a
' literal column name to one of five base accessors chosen by the column's kind: GetRowString,
' GetRowInteger, GetRowDecimal, GetRowDate or GetRowBoolean. Whole-number columns are read into an
' Integer local and widened on return, so their Decimal signature never carries a fraction, while
' GetRowDecimal columns keep one. Nothing is stored in the class, so every get re-reads the base
' class's current row. Editing a literal changes which column is read, while renaming a property
' alone does not.
Imports ObneDor.EcoSun.CsvToDbf

' Mapovanie súboru DODOD.DBF
Namespace EcoSun.Dbf.Import

Public Class Dodod
    Inherits VfpDbf

    ''' <summary>
    ''' Text columns return the base class's string unchanged. The literal passed to GetRowString
    ''' selects the column, so it has to match the table's field name, not merely the property name.
    ''' </summary>
    Public Overridable ReadOnly Property vyber_s As String
        Get
            Return GetRowString("vyber_s")
        End Get
    End Property

    Public Overridable ReadOnly Property org_jed As String
        Get
            Return GetRowString("org_jed")
        End Get
    End Property

    Public Overridable ReadOnly Property skupod As String
        Get
            Return GetRowString("skupod")
        End Get
    End Property

    ''' <summary>
    ''' Uses the Integer-then-Decimal pattern of the other whole-number fields: a stored 30 becomes
    ''' 30D, and no value outside the Integer range can be produced by this getter.
    ''' </summary>
    Public Overridable ReadOnly Property doba_spl As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("doba_spl")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property kbu As String
        Get
            Return GetRowString("kbu")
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

    Public Overridable ReadOnly Property nazov As String
        Get
            Return GetRowString("nazov")
        End Get
    End Property

    Public Overridable ReadOnly Property ulica As String
        Get
            Return GetRowString("ulica")
        End Get
    End Property

    Public Overridable ReadOnly Property mesto As String
        Get
            Return GetRowString("mesto")
        End Get
    End Property

    Public Overridable ReadOnly Property stat As String
        Get
            Return GetRowString("stat")
        End Get
    End Property

    ''' <summary>
    ''' ico is read as text, so no numeric conversion happens in this getter and a value like 00123
    ''' is not turned into 123 here.
    ''' </summary>
    Public Overridable ReadOnly Property ico As String
        Get
            Return GetRowString("ico")
        End Get
    End Property

    Public Overridable ReadOnly Property osoba As String
        Get
            Return GetRowString("osoba")
        End Get
    End Property

    Public Overridable ReadOnly Property telefon As String
        Get
            Return GetRowString("telefon")
        End Get
    End Property

    Public Overridable ReadOnly Property fax As String
        Get
            Return GetRowString("fax")
        End Get
    End Property

    ''' <summary>
    ''' Date columns come back as a Date value through GetRowDate; no conversion or range check is
    ''' done in this class.
    ''' </summary>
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

    Public Overridable ReadOnly Property regcis As String
        Get
            Return GetRowString("regcis")
        End Get
    End Property

    Public Overridable ReadOnly Property oznac As String
        Get
            Return GetRowString("oznac")
        End Get
    End Property

    ''' <summary>
    ''' md, typmd, dal and typdal are four separate text columns read one by one, and nothing here
    ''' checks that they agree with each other.
    ''' </summary>
    Public Overridable ReadOnly Property md As String
        Get
            Return GetRowString("md")
        End Get
    End Property

    Public Overridable ReadOnly Property typmd As String
        Get
            Return GetRowString("typmd")
        End Get
    End Property

    Public Overridable ReadOnly Property dal As String
        Get
            Return GetRowString("dal")
        End Get
    End Property

    Public Overridable ReadOnly Property typdal As String
        Get
            Return GetRowString("typdal")
        End Get
    End Property

    ''' <summary>
    ''' fyz_os is a text read, not a GetRowBoolean read, so callers get the stored string rather
    ''' than True or False.
    ''' </summary>
    Public Overridable ReadOnly Property fyz_os As String
        Get
            Return GetRowString("fyz_os")
        End Get
    End Property

    Public Overridable ReadOnly Property z_r1 As String
        Get
            Return GetRowString("z_r1")
        End Get
    End Property

    ''' <summary>
    ''' Unlike the whole-number fields, i_zlava goes straight through GetRowDecimal, so a stored 2.5
    ''' stays 2.5D rather than losing its fraction.
    ''' </summary>
    Public Overridable ReadOnly Property i_zlava As Decimal
        Get
            Return GetRowDecimal("i_zlava")
        End Get
    End Property

    ''' <summary>
    ''' druhcen, zlav_ts and prevadzky all pass through the Integer local before widening, so code
    ''' comparing them with fractional Decimal values will only ever see whole numbers.
    ''' </summary>
    Public Overridable ReadOnly Property druhcen As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("druhcen")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property zlav_ts As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("zlav_ts")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property prevadzky As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("prevadzky")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property email As String
        Get
            Return GetRowString("email")
        End Get
    End Property

    ''' <summary>
    ''' The twelve groups suffixed 01 through 12 each pair two GetRowDecimal columns, obrato and
    ''' obratd, with a rok column read as a whole number. For suffix 01, a row holding 1500.75,
    ''' 320.10 and 7 yields 1500.75D, 320.10D and 7D. The suffix is part of each column literal, so
    ''' adding a thirteenth group means writing a new property trio.
    ''' </summary>
    Public Overridable ReadOnly Property obrato01 As Decimal
        Get
            Return GetRowDecimal("obrato01")
        End Get
    End Property

    Public Overridable ReadOnly Property obratd01 As Decimal
        Get
            Return GetRowDecimal("obratd01")
        End Get
    End Property

    ''' <summary>
    ''' rok01 is read through the Integer local, so of the three columns in its group only this one
    ''' is limited to whole numbers.
    ''' </summary>
    Public Overridable ReadOnly Property rok01 As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("rok01")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property obrato02 As Decimal
        Get
            Return GetRowDecimal("obrato02")
        End Get
    End Property

    Public Overridable ReadOnly Property obratd02 As Decimal
        Get
            Return GetRowDecimal("obratd02")
        End Get
    End Property

    Public Overridable ReadOnly Property rok02 As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("rok02")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property obrato03 As Decimal
        Get
            Return GetRowDecimal("obrato03")
        End Get
    End Property

    Public Overridable ReadOnly Property obratd03 As Decimal
        Get
            Return GetRowDecimal("obratd03")
        End Get
    End Property

    Public Overridable ReadOnly Property rok03 As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("rok03")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property obrato04 As Decimal
        Get
            Return GetRowDecimal("obrato04")
        End Get
    End Property

    Public Overridable ReadOnly Property obratd04 As Decimal
        Get
            Return GetRowDecimal("obratd04")
        End Get
    End Property

    Public Overridable ReadOnly Property rok04 As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("rok04")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property obrato05 As Decimal
        Get
            Return GetRowDecimal("obrato05")
        End Get
    End Property

    Public Overridable ReadOnly Property obratd05 As Decimal
        Get
            Return GetRowDecimal("obratd05")
        End Get
    End Property

    Public Overridable ReadOnly Property rok05 As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("rok05")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property obrato06 As Decimal
        Get
            Return GetRowDecimal("obrato06")
        End Get
    End Property

    Public Overridable ReadOnly Property obratd06 As Decimal
        Get
            Return GetRowDecimal("obratd06")
        End Get
    End Property

    Public Overridable ReadOnly Property rok06 As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("rok06")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property obrato07 As Decimal
        Get
            Return GetRowDecimal("obrato07")
        End Get
    End Property

    Public Overridable ReadOnly Property obratd07 As Decimal
        Get
            Return GetRowDecimal("obratd07")
        End Get
    End Property

    Public Overridable ReadOnly Property rok07 As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("rok07")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property obrato08 As Decimal
        Get
            Return GetRowDecimal("obrato08")
        End Get
    End Property

    Public Overridable ReadOnly Property obratd08 As Decimal
        Get
            Return GetRowDecimal("obratd08")
        End Get
    End Property

    Public Overridable ReadOnly Property rok08 As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("rok08")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property obrato09 As Decimal
        Get
            Return GetRowDecimal("obrato09")
        End Get
    End Property

    Public Overridable ReadOnly Property obratd09 As Decimal
        Get
            Return GetRowDecimal("obratd09")
        End Get
    End Property

    Public Overridable ReadOnly Property rok09 As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("rok09")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property obrato10 As Decimal
        Get
            Return GetRowDecimal("obrato10")
        End Get
    End Property

    Public Overridable ReadOnly Property obratd10 As Decimal
        Get
            Return GetRowDecimal("obratd10")
        End Get
    End Property

    Public Overridable ReadOnly Property rok10 As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("rok10")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property obrato11 As Decimal
        Get
            Return GetRowDecimal("obrato11")
        End Get
    End Property

    Public Overridable ReadOnly Property obratd11 As Decimal
        Get
            Return GetRowDecimal("obratd11")
        End Get
    End Property

    Public Overridable ReadOnly Property rok11 As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("rok11")
            Return xVal
        End Get
    End Property

    ''' <summary>
    ''' Suffix 12 closes the sequence. Each of the 36 group properties reads its own column
    ''' independently, so the order in which callers access them does not matter.
    ''' </summary>
    Public Overridable ReadOnly Property obrato12 As Decimal
        Get
            Return GetRowDecimal("obrato12")
        End Get
    End Property

    Public Overridable ReadOnly Property obratd12 As Decimal
        Get
            Return GetRowDecimal("obratd12")
        End Get
    End Property

    Public Overridable ReadOnly Property rok12 As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("rok12")
            Return xVal
        End Get
    End Property

    ''' <summary>
    ''' neplatic and neplatny share the whole-number path. If a subclass overrides one, the other
    ''' still reads its own column, because the getters share no state.
    ''' </summary>
    Public Overridable ReadOnly Property neplatic As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("neplatic")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property neplatny As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("neplatny")
            Return xVal
        End Get
    End Property

    ''' <summary>
    ''' limit is read as a whole number even though its Decimal type could hold fractions; a stored
    ''' 5000 is returned as 5000D.
    ''' </summary>
    Public Overridable ReadOnly Property limit As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("limit")
            Return xVal
        End Get
    End Property

    ''' <summary>
    ''' mena_2 and mena_3 are plain text reads; mena_4 to mena_6 near the end of the class follow
    ''' the same pattern under separate literals.
    ''' </summary>
    Public Overridable ReadOnly Property mena_2 As String
        Get
            Return GetRowString("mena_2")
        End Get
    End Property

    Public Overridable ReadOnly Property mena_3 As String
        Get
            Return GetRowString("mena_3")
        End Get
    End Property

    Public Overridable ReadOnly Property typdok As String
        Get
            Return GetRowString("typdok")
        End Get
    End Property

    Public Overridable ReadOnly Property ean As String
        Get
            Return GetRowString("ean")
        End Get
    End Property

    ''' <summary>
    ''' toler widens from Integer like the other whole-number fields, so the largest value this
    ''' getter can return is 2,147,483,647.
    ''' </summary>
    Public Overridable ReadOnly Property toler As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("toler")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property kod_odb As String
        Get
            Return GetRowString("kod_odb")
        End Get
    End Property

    Public Overridable ReadOnly Property pre_imp As String
        Get
            Return GetRowString("pre_imp")
        End Get
    End Property

    Public Overridable ReadOnly Property druhucet As String
        Get
            Return GetRowString("druhucet")
        End Get
    End Property

    ''' <summary>
    ''' txt_pozx1 and txt_pozx2 both read whole numbers from separately named columns; neither is
    ''' derived from the other.
    ''' </summary>
    Public Overridable ReadOnly Property txt_pozx1 As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("txt_pozx1")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property hs As String
        Get
            Return GetRowString("hs")
        End Get
    End Property

    Public Overridable ReadOnly Property dokucet As String
        Get
            Return GetRowString("dokucet")
        End Get
    End Property

    ''' <summary>
    ''' reg_pla_eu and kontakty are both read into an Integer local first, so a stored 1 returns 1D
    ''' and no fractional part can appear.
    ''' </summary>
    Public Overridable ReadOnly Property reg_pla_eu As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("reg_pla_eu")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property kod_stat As String
        Get
            Return GetRowString("kod_stat")
        End Get
    End Property

    ''' <summary>
    ''' regcisold is a separate column from regcis above, and reading one never touches the other.
    ''' </summary>
    Public Overridable ReadOnly Property regcisold As String
        Get
            Return GetRowString("regcisold")
        End Get
    End Property

    Public Overridable ReadOnly Property def_prev As String
        Get
            Return GetRowString("def_prev")
        End Get
    End Property

    Public Overridable ReadOnly Property def_kont As String
        Get
            Return GetRowString("def_kont")
        End Get
    End Property

    Public Overridable ReadOnly Property kontakty As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("kontakty")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property dod_dic As String
        Get
            Return GetRowString("dod_dic")
        End Get
    End Property

    ''' <summary>
    ''' zamok also appears in Ban_Uct. Each class reads it from its own row through its own
    ''' inherited accessor.
    ''' </summary>
    Public Overridable ReadOnly Property zamok As String
        Get
            Return GetRowString("zamok")
        End Get
    End Property

    ''' <summary>
    ''' briletor_cpov is a text read, while briletor_forma below is a whole-number read. The five
    ''' briletor properties therefore mix three accessor kinds: text, whole number and date.
    ''' </summary>
    Public Overridable ReadOnly Property briletor_cpov As String
        Get
            Return GetRowString("briletor_cpov")
        End Get
    End Property

    Public Overridable ReadOnly Property briletor_forma As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("briletor_forma")
            Return xVal
        End Get
    End Property

    ''' <summary>
    ''' briletor_datp and briletor_datz are independent date reads, and no order between them is checked.
    ''' </summary>
    Public Overridable ReadOnly Property briletor_datp As Date
        Get
            Return GetRowDate("briletor_datp")
        End Get
    End Property

    Public Overridable ReadOnly Property briletor_datz As Date
        Get
            Return GetRowDate("briletor_datz")
        End Get
    End Property

    ''' <summary>
    ''' Whole-number read, so briletor_id is limited to the Integer range before widening.
    ''' </summary>
    Public Overridable ReadOnly Property briletor_id As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("briletor_id")
            Return xVal
        End Get
    End Property

    ''' <summary>
    ''' d_webcenu, netl_dlfa and co_tl_dl all share the widened-Integer path, so each returns a
    ''' whole Decimal, such as 0D or 1D for a stored 0 or 1.
    ''' </summary>
    Public Overridable ReadOnly Property d_webcenu As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("d_webcenu")
            Return xVal
        End Get
    End Property

    ''' <summary>
    ''' typdoko is a distinct column from typdok above; both are text reads.
    ''' </summary>
    Public Overridable ReadOnly Property typdoko As String
        Get
            Return GetRowString("typdoko")
        End Get
    End Property

    Public Overridable ReadOnly Property netl_dlfa As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("netl_dlfa")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property co_tl_dl As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("co_tl_dl")
            Return xVal
        End Get
    End Property

    ''' <summary>
    ''' d_regist1 and d_regist2 are independent text reads, with no combining or trimming done in
    ''' this class.
    ''' </summary>
    Public Overridable ReadOnly Property d_regist1 As String
        Get
            Return GetRowString("d_regist1")
        End Get
    End Property

    Public Overridable ReadOnly Property d_regist2 As String
        Get
            Return GetRowString("d_regist2")
        End Get
    End Property

    Public Overridable ReadOnly Property txt_pozx2 As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("txt_pozx2")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property typus_ckx As String
        Get
            Return GetRowString("typus_ckx")
        End Get
    End Property

    ''' <summary>
    ''' doruc_od and doruc_do are returned as text, so any ordering or parsing between the two is
    ''' left to callers.
    ''' </summary>
    Public Overridable ReadOnly Property doruc_od As String
        Get
            Return GetRowString("doruc_od")
        End Get
    End Property

    Public Overridable ReadOnly Property doruc_do As String
        Get
            Return GetRowString("doruc_do")
        End Get
    End Property

    ''' <summary>
    ''' ddph15_dat uses GetRowDate while ddph15_n1 below uses the Integer path; the two reads are
    ''' unrelated in this code despite the shared prefix.
    ''' </summary>
    Public Overridable ReadOnly Property ddph15_dat As Date
        Get
            Return GetRowDate("ddph15_dat")
        End Get
    End Property

    Public Overridable ReadOnly Property ddph15_n1 As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("ddph15_n1")
            Return xVal
        End Get
    End Property

    ''' <summary>
    ''' fa_seln is the only logical column in this class and comes straight from GetRowBoolean with
    ''' no conversion.
    ''' </summary>
    Public Overridable ReadOnly Property fa_seln As Boolean
        Get
            Return GetRowBoolean("fa_seln")
        End Get
    End Property

    Public Overridable ReadOnly Property mena_4 As String
        Get
            Return GetRowString("mena_4")
        End Get
    End Property

    Public Overridable ReadOnly Property mena_5 As String
        Get
            Return GetRowString("mena_5")
        End Get
    End Property

    Public Overridable ReadOnly Property mena_6 As String
        Get
            Return GetRowString("mena_6")
        End Get
    End Property

    Public Overridable ReadOnly Property nbz_prep As String
        Get
            Return GetRowString("nbz_prep")
        End Get
    End Property

    Public Overridable ReadOnly Property pnz_kx As String
        Get
            Return GetRowString("pnz_kx")
        End Get
    End Property

    ''' <summary>
    ''' edi_fakt is the last mapped column. A new column is added by another Overridable property
    ''' whose literal matches the field name exactly and whose accessor matches its kind.
    ''' </summary>
    Public Overridable ReadOnly Property edi_fakt As String
        Get
            Return GetRowString("edi_fakt")
        End Get
    End Property


End Class
End Namespace
