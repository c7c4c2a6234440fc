' Exposes one row of a per-register settings table through VfpDbf as read-only properties. Most
' columns are strings such as account, type and document fields. Flags come from GetRowBoolean,
' opening balances from GetRowDecimal, and their dates from GetRowDate, while count and
' number-range columns are integer reads returned as Decimal. Many column names repeat in
' Pokladna, with pokladna shared under the same name and getter. Each property reads through the
' base class on every call and nothing is cached.
Namespace EcoSun.Dbf.Import
Partial Public Class Poklpar
    Inherits VfpDbf

    ''' <summary>
    ''' Integer read returned as Decimal, matching the type of Pokladna.pokladna.
    ''' </summary>
    Public Overridable ReadOnly Property pokladna As Decimal
        Get
            Return GetRowInteger("pokladna")
        End Get
    End Property

    Public Overridable ReadOnly Property naz_pok As String
        Get
            Return GetRowString("naz_pok")
        End Get
    End Property

    Public Overridable ReadOnly Property ucet As String
        Get
            Return GetRowString("ucet")
        End Get
    End Property

    Public Overridable ReadOnly Property hs As String
        Get
            Return GetRowString("hs")
        End Get
    End Property

    Public Overridable ReadOnly Property typ_pokl As String
        Get
            Return GetRowString("typ_pokl")
        End Get
    End Property

    ''' <summary>
    ''' proti is a flag. The columns after it, pucet, phs and typ_proti, are strings and are read
    ''' whatever the flag's value.
    ''' </summary>
    Public Overridable ReadOnly Property proti As Boolean
        Get
            Return GetRowBoolean("proti")
        End Get
    End Property

    Public Overridable ReadOnly Property pucet As String
        Get
            Return GetRowString("pucet")
        End Get
    End Property

    Public Overridable ReadOnly Property phs As String
        Get
            Return GetRowString("phs")
        End Get
    End Property

    Public Overridable ReadOnly Property typ_proti As String
        Get
            Return GetRowString("typ_proti")
        End Get
    End Property

    ''' <summary>
    ''' Read through GetRowInteger and returned as Decimal, the same as Pokladna.dph_perc.
    ''' </summary>
    Public Overridable ReadOnly Property dph_perc As Decimal
        Get
            Return GetRowInteger("dph_perc")
        End Get
    End Property

    ''' <summary>
    ''' danp and danv are two separate string columns, each returned as stored.
    ''' </summary>
    Public Overridable ReadOnly Property danp As String
        Get
            Return GetRowString("danp")
        End Get
    End Property

    Public Overridable ReadOnly Property danv As String
        Get
            Return GetRowString("danv")
        End Get
    End Property

    Public Overridable ReadOnly Property ucet_dph As String
        Get
            Return GetRowString("ucet_dph")
        End Get
    End Property

    Public Overridable ReadOnly Property hs_dph As String
        Get
            Return GetRowString("hs_dph")
        End Get
    End Property

    Public Overridable ReadOnly Property typ_dph As String
        Get
            Return GetRowString("typ_dph")
        End Get
    End Property

    Public Overridable ReadOnly Property pdoklad As String
        Get
            Return GetRowString("pdoklad")
        End Get
    End Property

    Public Overridable ReadOnly Property vdoklad As String
        Get
            Return GetRowString("vdoklad")
        End Get
    End Property

    ''' <summary>
    ''' pocstav is a decimal read, and its date, datpocstav, is a separate DateTime column.
    ''' pocstav_sk and pocst_eurs, further down, are further decimal columns read independently.
    ''' </summary>
    Public Overridable ReadOnly Property pocstav As Decimal
        Get
            Return GetRowDecimal("pocstav")
        End Get
    End Property

    Public Overridable ReadOnly Property datpocstav As DateTime
        Get
            Return GetRowDate("datpocstav")
        End Get
    End Property

    Public Overridable ReadOnly Property dat_zmen As DateTime
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property cas_zmen As String
        Get
            Return GetRowString("cas_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property

    ''' <summary>
    ''' deviz is a flag, and mena, two columns later, is a plain string. Nothing here links the two.
    ''' </summary>
    Public Overridable ReadOnly Property deviz As Boolean
        Get
            Return GetRowBoolean("deviz")
        End Get
    End Property

    Public Overridable ReadOnly Property mena As String
        Get
            Return GetRowString("mena")
        End Get
    End Property

    Public Overridable ReadOnly Property pocstav_sk As Decimal
        Get
            Return GetRowDecimal("pocstav_sk")
        End Get
    End Property

    Public Overridable ReadOnly Property ucet_kz As String
        Get
            Return GetRowString("ucet_kz")
        End Get
    End Property

    Public Overridable ReadOnly Property ucet_ks As String
        Get
            Return GetRowString("ucet_ks")
        End Get
    End Property

    ''' <summary>
    ''' typ_ucetkz and typ_ucetks go with ucet_kz and ucet_ks, read just above. All four are
    ''' strings.
    ''' </summary>
    Public Overridable ReadOnly Property typ_ucetkz As String
        Get
            Return GetRowString("typ_ucetkz")
        End Get
    End Property

    Public Overridable ReadOnly Property typ_ucetks As String
        Get
            Return GetRowString("typ_ucetks")
        End Get
    End Property

    ''' <summary>
    ''' Read through GetRowBoolean here, while Pokladna reads a column of the same name as a string.
    ''' </summary>
    Public Overridable ReadOnly Property predk As Boolean
        Get
            Return GetRowBoolean("predk")
        End Get
    End Property

    Public Overridable ReadOnly Property pomdph As Boolean
        Get
            Return GetRowBoolean("pomdph")
        End Get
    End Property

    Public Overridable ReadOnly Property pole_dopis As String
        Get
            Return GetRowString("pole_dopis")
        End Get
    End Property

    Public Overridable ReadOnly Property par_druhd As Decimal
        Get
            Return GetRowInteger("par_druhd")
        End Get
    End Property

    Public Overridable ReadOnly Property zobraz_pk As Decimal
        Get
            Return GetRowInteger("zobraz_pk")
        End Get
    End Property

    Public Overridable ReadOnly Property dev_editsk As Decimal
        Get
            Return GetRowInteger("dev_editsk")
        End Get
    End Property

    Public Overridable ReadOnly Property u_lencezpk As Decimal
        Get
            Return GetRowInteger("u_lencezpk")
        End Get
    End Property

    ''' <summary>
    ''' cis_rady, cis_rpod, cis_rpdo, cis_rvod, cis_rvdo and cisdok_nov are integer reads returned
    ''' as Decimal. Nothing here checks how these numbers relate to one another.
    ''' </summary>
    Public Overridable ReadOnly Property cis_rady As Decimal
        Get
            Return GetRowInteger("cis_rady")
        End Get
    End Property

    Public Overridable ReadOnly Property cis_rpod As Decimal
        Get
            Return GetRowInteger("cis_rpod")
        End Get
    End Property

    Public Overridable ReadOnly Property cis_rpdo As Decimal
        Get
            Return GetRowInteger("cis_rpdo")
        End Get
    End Property

    Public Overridable ReadOnly Property cis_rvod As Decimal
        Get
            Return GetRowInteger("cis_rvod")
        End Get
    End Property

    Public Overridable ReadOnly Property cis_rvdo As Decimal
        Get
            Return GetRowInteger("cis_rvdo")
        End Get
    End Property

    Public Overridable ReadOnly Property cisdok_nov As Decimal
        Get
            Return GetRowInteger("cisdok_nov")
        End Get
    End Property

    Public Overridable ReadOnly Property udph_povin As Decimal
        Get
            Return GetRowInteger("udph_povin")
        End Get
    End Property

    ''' <summary>
    ''' zavkr_skk is a decimal amount with its own date column, zavkr_dat, read next through
    ''' GetRowDate.
    ''' </summary>
    Public Overridable ReadOnly Property zavkr_skk As Decimal
        Get
            Return GetRowDecimal("zavkr_skk")
        End Get
    End Property

    Public Overridable ReadOnly Property zavkr_dat As DateTime
        Get
            Return GetRowDate("zavkr_dat")
        End Get
    End Property

    ''' <summary>
    ''' pocst_eurs is a decimal read, and prepo_eurs, the last column mapped, is a DateTime read
    ''' through GetRowDate.
    ''' </summary>
    Public Overridable ReadOnly Property pocst_eurs As Decimal
        Get
            Return GetRowDecimal("pocst_eurs")
        End Get
    End Property

    Public Overridable ReadOnly Property prepo_eurs As DateTime
        Get
            Return GetRowDate("prepo_eurs")
        End Get
    End Property

End Class
End Namespace
