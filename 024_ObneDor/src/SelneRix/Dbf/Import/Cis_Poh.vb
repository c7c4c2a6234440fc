' Maps one table record to read-only properties whose getters fetch a column by name through the
' typed GetRow helpers inherited from VfpDbf. Text columns use GetRowString, flag columns use
' GetRowBoolean and dat_zmen uses GetRowDate. Every numeric property is declared Decimal but
' filled from GetRowInteger, so Visual Basic converts the value to Decimal on return. The class
' stores nothing itself, so each read returns whatever the base helpers supply at that call.
Imports System.Data.OleDb

Namespace EcoSun.Dbf.Import

''' <summary>
''' Each property is Overridable, so a derived class can change how a single column is read, for
''' instance to supply a default, without touching the lookups for the other columns.
''' </summary>
Public Class Cis_Poh
    Inherits VfpDbf

    ''' <summary>
    ''' Column names are passed as exact string keys; renaming a property leaves the lookup
    ''' unchanged, but changing a literal points the getter at a different column.
    ''' </summary>
    Public Overridable ReadOnly Property typ As String
        Get
            Return GetRowString("typ")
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


    Public Overridable ReadOnly Property ucet_fa As String
        Get
            Return GetRowString("ucet_fa")
        End Get
    End Property


    Public Overridable ReadOnly Property ucet_dphm As String
        Get
            Return GetRowString("ucet_dphm")
        End Get
    End Property


    Public Overridable ReadOnly Property ucet_dphv As String
        Get
            Return GetRowString("ucet_dphv")
        End Get
    End Property


    Public Overridable ReadOnly Property ucet_ndm As String
        Get
            Return GetRowString("ucet_ndm")
        End Get
    End Property


    Public Overridable ReadOnly Property ucet_ndv As String
        Get
            Return GetRowString("ucet_ndv")
        End Get
    End Property


    Public Overridable ReadOnly Property druh_nd As String
        Get
            Return GetRowString("druh_nd")
        End Get
    End Property


    Public Overridable ReadOnly Property druh_dph As String
        Get
            Return GetRowString("druh_dph")
        End Get
    End Property


    Public Overridable ReadOnly Property for_uh As String
        Get
            Return GetRowString("for_uh")
        End Get
    End Property


    Public Overridable ReadOnly Property p_v As String
        Get
            Return GetRowString("p_v")
        End Get
    End Property


    Public Overridable ReadOnly Property prev_cen As String
        Get
            Return GetRowString("prev_cen")
        End Get
    End Property


    ''' <summary>
    ''' polo is declared Decimal but read through GetRowInteger, and the result is converted to
    ''' Decimal on return, so a stored 3 becomes 3D.
    ''' </summary>
    Public Overridable ReadOnly Property polo As Decimal
        Get
            Return GetRowInteger("polo")
        End Get
    End Property

    ''' <summary>
    ''' Flag columns go through GetRowBoolean and receive no further conversion in this class.
    ''' </summary>
    Public Overridable ReadOnly Property nemazat As Boolean
        Get
            Return GetRowBoolean("nemazat")
        End Get
    End Property

    Public Overridable ReadOnly Property zahra As Boolean
        Get
            Return GetRowBoolean("zahra")
        End Get
    End Property

    Public Overridable ReadOnly Property colne As Boolean
        Get
            Return GetRowBoolean("colne")
        End Get
    End Property

    Public Overridable ReadOnly Property ptyp As String
        Get
            Return GetRowString("ptyp")
        End Get
    End Property


    ''' <summary>
    ''' dan_dok, smala and svelka follow the same Integer-to-Decimal path as polo, so any arithmetic
    ''' on them in callers uses Decimal rules.
    ''' </summary>
    Public Overridable ReadOnly Property dan_dok As Decimal
        Get
            Return GetRowInteger("dan_dok")
        End Get
    End Property


    Public Overridable ReadOnly Property smala As Decimal
        Get
            Return GetRowInteger("smala")
        End Get
    End Property


    Public Overridable ReadOnly Property svelka As Decimal
        Get
            Return GetRowInteger("svelka")
        End Get
    End Property

    Public Overridable ReadOnly Property do_dph As Boolean
        Get
            Return GetRowBoolean("do_dph")
        End Get
    End Property

    Public Overridable ReadOnly Property zak_exp As Boolean
        Get
            Return GetRowBoolean("zak_exp")
        End Get
    End Property

    Public Overridable ReadOnly Property zak_uct1 As Boolean
        Get
            Return GetRowBoolean("zak_uct1")
        End Get
    End Property

    Public Overridable ReadOnly Property zak_uct2 As Boolean
        Get
            Return GetRowBoolean("zak_uct2")
        End Get
    End Property

    ''' <summary>
    ''' kod_zmen (String) and dat_zmen (Date) also appear with the same names and types in Cis_Pred,
    ''' Cis_Sop and Ind_Cen, so code that handles that pair generically can rely on them.
    ''' </summary>
    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property

    ''' <summary>
    ''' dat_zmen keeps the Date type from GetRowDate, unlike datum_skl in C_sklepo, which is
    ''' returned as text.
    ''' </summary>
    Public Overridable ReadOnly Property dat_zmen As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property

    ''' <summary>
    ''' vyroba_k, cis_rpxy and nedan_dok are other Decimal properties filled from GetRowInteger.
    ''' </summary>
    Public Overridable ReadOnly Property vyroba_k As Decimal
        Get
            Return GetRowInteger("vyroba_k")
        End Get
    End Property

    Public Overridable ReadOnly Property c_prior1 As String
        Get
            Return GetRowString("c_prior1")
        End Get
    End Property

    Public Overridable ReadOnly Property skonto As Boolean
        Get
            Return GetRowBoolean("skonto")
        End Get
    End Property

    Public Overridable ReadOnly Property puc_dph As String
        Get
            Return GetRowString("puc_dph")
        End Get
    End Property

    Public Overridable ReadOnly Property dobrop As Boolean
        Get
            Return GetRowBoolean("dobrop")
        End Get
    End Property

    Public Overridable ReadOnly Property platkar As Boolean
        Get
            Return GetRowBoolean("platkar")
        End Get
    End Property

    Public Overridable ReadOnly Property c_o_fa As String
        Get
            Return GetRowString("c_o_fa")
        End Get
    End Property

    Public Overridable ReadOnly Property podmienka As String
        Get
            Return GetRowString("podmienka")
        End Get
    End Property

    Public Overridable ReadOnly Property hs_typ As String
        Get
            Return GetRowString("hs_typ")
        End Get
    End Property

    Public Overridable ReadOnly Property sko_text As String
        Get
            Return GetRowString("sko_text")
        End Get
    End Property

    Public Overridable ReadOnly Property cis_rpxy As Decimal
        Get
            Return GetRowInteger("cis_rpxy")
        End Get
    End Property

    Public Overridable ReadOnly Property nedan_dok As Decimal
        Get
            Return GetRowInteger("nedan_dok")
        End Get
    End Property

    Public Overridable ReadOnly Property suhr_vyk As Boolean
        Get
            Return GetRowBoolean("suhr_vyk")
        End Get
    End Property

    Public Overridable ReadOnly Property edi_typ As String
        Get
            Return GetRowString("edi_typ")
        End Get
    End Property

    ''' <summary>
    ''' sluzba and nie_kvykaz close the list of flag columns; each one maps directly from
    ''' GetRowBoolean.
    ''' </summary>
    Public Overridable ReadOnly Property sluzba As Boolean
        Get
            Return GetRowBoolean("sluzba")
        End Get
    End Property

    Public Overridable ReadOnly Property nie_kvykaz As Boolean
        Get
            Return GetRowBoolean("nie_kvykaz")
        End Get
    End Property

End Class
End Namespace
