' Maps the columns shared by the Objd_P and Objv_P row views to read-only properties built
' directly on VfpDbf. Each getter passes its own field name to GetRowString, GetRowDecimal,
' GetRowInteger or GetRowDate and returns the result. Several field names, such as cisobj, cenpo,
' czak, mena, datum_v and dat_zmen, also appear in Objednavky, but this class does not inherit
' from it, so the two sets of properties are independent. Both subclasses redeclare rozv_dat,
' hiding this property by name.
Namespace EcoSun.Dbf.Import

''' <summary>
''' No Boolean columns are mapped here; every property returns a String, a Decimal or a Date.
''' </summary>
Public Class Objednavky_P
    Inherits VfpDbf

    ''' <summary>
    ''' Read the same way as Objednavky.cisobj, through the integer getter with a Decimal result, so
    ''' a value from either class compares directly.
    ''' </summary>
    Public Overridable ReadOnly Property cisobj As Decimal
        Get
            Return GetRowInteger("cisobj")
        End Get
    End Property
    Public Overridable ReadOnly Property cenpo As String
        Get
            Return GetRowString("cenpo")
        End Get
    End Property
    Public Overridable ReadOnly Property z_r1 As String
        Get
            Return GetRowString("z_r1")
        End Get
    End Property
    Public Overridable ReadOnly Property cmat As String
        Get
            Return GetRowString("cmat")
        End Get
    End Property
    Public Overridable ReadOnly Property nazov As String
        Get
            Return GetRowString("nazov")
        End Get
    End Property
    Public Overridable ReadOnly Property sklad As String
        Get
            Return GetRowString("sklad")
        End Get
    End Property
    ''' <summary>
    ''' cena_bez, cena_pred and cena_dph go through GetRowDecimal, while dph between them uses
    ''' GetRowInteger. No price is derived from another here, so callers work with each value
    ''' exactly as its getter returns it.
    ''' </summary>
    Public Overridable ReadOnly Property cena_bez As Decimal
        Get
            Return GetRowDecimal("cena_bez")
        End Get
    End Property
    Public Overridable ReadOnly Property cena_pred As Decimal
        Get
            Return GetRowDecimal("cena_pred")
        End Get
    End Property
    ''' <summary>
    ''' dph and old_dph are both integer reads converted to Decimal. The class keeps no link between
    ''' them.
    ''' </summary>
    Public Overridable ReadOnly Property dph As Decimal
        Get
            Return GetRowInteger("dph")
        End Get
    End Property
    Public Overridable ReadOnly Property cena_dph As Decimal
        Get
            Return GetRowDecimal("cena_dph")
        End Get
    End Property
    Public Overridable ReadOnly Property mj As String
        Get
            Return GetRowString("mj")
        End Get
    End Property
    ''' <summary>
    ''' mj and mj2 are plain String reads; nothing here converts between them.
    ''' </summary>
    Public Overridable ReadOnly Property mj2 As String
        Get
            Return GetRowString("mj2")
        End Get
    End Property
    Public Overridable ReadOnly Property hmot_mj As Decimal
        Get
            Return GetRowDecimal("hmot_mj")
        End Get
    End Property
    ''' <summary>
    ''' kusy, kusy_p, rucn_ks, kusy_pr and vydane are five separate GetRowDecimal reads. Nothing
    ''' here checks one against another, so any bound between them is up to the caller.
    ''' </summary>
    Public Overridable ReadOnly Property kusy As Decimal
        Get
            Return GetRowDecimal("kusy")
        End Get
    End Property
    Public Overridable ReadOnly Property kusy_p As Decimal
        Get
            Return GetRowDecimal("kusy_p")
        End Get
    End Property
    Public Overridable ReadOnly Property rucn_ks As Decimal
        Get
            Return GetRowDecimal("rucn_ks")
        End Get
    End Property
    Public Overridable ReadOnly Property kusy_pr As Decimal
        Get
            Return GetRowDecimal("kusy_pr")
        End Get
    End Property
    Public Overridable ReadOnly Property vydane As Decimal
        Get
            Return GetRowDecimal("vydane")
        End Get
    End Property

    Public Overridable ReadOnly Property vc As String
        Get
            Return GetRowString("vc")
        End Get
    End Property
    Public Overridable ReadOnly Property kod_mz As String
        Get
            Return GetRowString("kod_mz")
        End Get
    End Property
    Public Overridable ReadOnly Property uplat_mz As String
        Get
            Return GetRowString("uplat_mz")
        End Get
    End Property
    ''' <summary>
    ''' datum_v is the only Date column before dat_zmen and rozv_dat. As a value type it never comes
    ''' back as Nothing.
    ''' </summary>
    Public Overridable ReadOnly Property datum_v As Date
        Get
            Return GetRowDate("datum_v")
        End Get
    End Property
    Public Overridable ReadOnly Property czak As String
        Get
            Return GetRowString("czak")
        End Get
    End Property
    Public Overridable ReadOnly Property vybavene As String
        Get
            Return GetRowString("vybavene")
        End Get
    End Property
    Public Overridable ReadOnly Property znacka As String
        Get
            Return GetRowString("znacka")
        End Get
    End Property
    Public Overridable ReadOnly Property zmena As String
        Get
            Return GetRowString("zmena")
        End Get
    End Property
    Public Overridable ReadOnly Property zaznam As String
        Get
            Return GetRowString("zaznam")
        End Get
    End Property
    Public Overridable ReadOnly Property zaznam2 As String
        Get
            Return GetRowString("zaznam2")
        End Get
    End Property
    Public Overridable ReadOnly Property zaz_hov As String
        Get
            Return GetRowString("zaz_hov")
        End Get
    End Property
    Public Overridable ReadOnly Property z_cmat As String
        Get
            Return GetRowString("z_cmat")
        End Get
    End Property
    Public Overridable ReadOnly Property z_cm2 As String
        Get
            Return GetRowString("z_cm2")
        End Get
    End Property
    Public Overridable ReadOnly Property cm2 As String
        Get
            Return GetRowString("cm2")
        End Get
    End Property
    ''' <summary>
    ''' obaln, pocet_b, pocmj_mat and por_cislow read through GetRowInteger, while pocet_mj beside
    ''' them uses GetRowDecimal. All of them are declared Decimal.
    ''' </summary>
    Public Overridable ReadOnly Property obaln As Decimal
        Get
            Return GetRowInteger("obaln")
        End Get
    End Property
    Public Overridable ReadOnly Property styp As String
        Get
            Return GetRowString("styp")
        End Get
    End Property
    Public Overridable ReadOnly Property pocet_mj As Decimal
        Get
            Return GetRowDecimal("pocet_mj")
        End Get
    End Property
    Public Overridable ReadOnly Property pocet_b As Decimal
        Get
            Return GetRowInteger("pocet_b")
        End Get
    End Property
    ''' <summary>
    ''' The integer getter is used here, while Obal_O reads a column of the same name through
    ''' GetRowDecimal.
    ''' </summary>
    Public Overridable ReadOnly Property pocmj_mat As Decimal
        Get
            Return GetRowInteger("pocmj_mat")
        End Get
    End Property
    Public Overridable ReadOnly Property mena As String
        Get
            Return GetRowString("mena")
        End Get
    End Property
    Public Overridable ReadOnly Property cena_zah As Decimal
        Get
            Return GetRowDecimal("cena_zah")
        End Get
    End Property
    Public Overridable ReadOnly Property obdobie As String
        Get
            Return GetRowString("obdobie")
        End Get
    End Property
    Public Overridable ReadOnly Property znackap As String
        Get
            Return GetRowString("znackap")
        End Get
    End Property
    Public Overridable ReadOnly Property zamok As String
        Get
            Return GetRowString("zamok")
        End Get
    End Property
    Public Overridable ReadOnly Property dat_zmen As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property
    ''' <summary>
    ''' num1 and num2 are field names used as they stand, each a plain decimal read.
    ''' </summary>
    Public Overridable ReadOnly Property num1 As Decimal
        Get
            Return GetRowDecimal("num1")
        End Get
    End Property
    Public Overridable ReadOnly Property num2 As Decimal
        Get
            Return GetRowDecimal("num2")
        End Get
    End Property
    Public Overridable ReadOnly Property je_ind_pc As String
        Get
            Return GetRowString("je_ind_pc")
        End Get
    End Property
    Public Overridable ReadOnly Property por_skp As String
        Get
            Return GetRowString("por_skp")
        End Get
    End Property
    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property
    Public Overridable ReadOnly Property zaznam4 As String
        Get
            Return GetRowString("zaznam4")
        End Get
    End Property
    Public Overridable ReadOnly Property old_dph As Decimal
        Get
            Return GetRowInteger("old_dph")
        End Get
    End Property
    ''' <summary>
    ''' cena_b_mj2, cena_z_mj2, kusy_xmj2, cenx_b_mj2 and cenx_z_mj2 are plain GetRowDecimal reads.
    ''' Nothing here relates them to mj, mj2 or kusy.
    ''' </summary>
    Public Overridable ReadOnly Property cena_b_mj2 As Decimal
        Get
            Return GetRowDecimal("cena_b_mj2")
        End Get
    End Property
    Public Overridable ReadOnly Property cena_z_mj2 As Decimal
        Get
            Return GetRowDecimal("cena_z_mj2")
        End Get
    End Property
    Public Overridable ReadOnly Property kusy_xmj2 As Decimal
        Get
            Return GetRowDecimal("kusy_xmj2")
        End Get
    End Property
    Public Overridable ReadOnly Property cenx_b_mj2 As Decimal
        Get
            Return GetRowDecimal("cenx_b_mj2")
        End Get
    End Property
    Public Overridable ReadOnly Property cenx_z_mj2 As Decimal
        Get
            Return GetRowDecimal("cenx_z_mj2")
        End Get
    End Property
    Public Overridable ReadOnly Property nvzorec_x As String
        Get
            Return GetRowString("nvzorec_x")
        End Get
    End Property
    Public Overridable ReadOnly Property nvzorec_y As String
        Get
            Return GetRowString("nvzorec_y")
        End Get
    End Property
    Public Overridable ReadOnly Property doln_x1 As String
        Get
            Return GetRowString("doln_x1")
        End Get
    End Property
    Public Overridable ReadOnly Property roz_0_dph As String
        Get
            Return GetRowString("roz_0_dph")
        End Get
    End Property
    ''' <summary>
    ''' spz_ax, ucet_ax, hs_ax and z_r1_ax are String columns. Each is read on its own, and no
    ''' fallback to a column without the _ax suffix exists in this class.
    ''' </summary>
    Public Overridable ReadOnly Property spz_ax As String
        Get
            Return GetRowString("spz_ax")
        End Get
    End Property
    Public Overridable ReadOnly Property ucet_ax As String
        Get
            Return GetRowString("ucet_ax")
        End Get
    End Property
    Public Overridable ReadOnly Property hs_ax As String
        Get
            Return GetRowString("hs_ax")
        End Get
    End Property
    Public Overridable ReadOnly Property z_r1_ax As String
        Get
            Return GetRowString("z_r1_ax")
        End Get
    End Property
    ''' <summary>
    ''' cena_kalku and per_rezk are decimal reads, while cenaz_k between them is a String that is
    ''' not parsed into a number here.
    ''' </summary>
    Public Overridable ReadOnly Property cena_kalku As Decimal
        Get
            Return GetRowDecimal("cena_kalku")
        End Get
    End Property
    Public Overridable ReadOnly Property cenaz_k As String
        Get
            Return GetRowString("cenaz_k")
        End Get
    End Property
    Public Overridable ReadOnly Property per_rezk As Decimal
        Get
            Return GetRowDecimal("per_rezk")
        End Get
    End Property
    Public Overridable ReadOnly Property por_cislow As Decimal
        Get
            Return GetRowInteger("por_cislow")
        End Get
    End Property
    Public Overridable ReadOnly Property zaz_sz As String
        Get
            Return GetRowString("zaz_sz")
        End Get
    End Property
    ''' <summary>
    ''' This is Overridable, but Objd_P and Objv_P each declare their own rozv_dat without
    ''' Overrides, which shadows this one. Keep the field string the same in all three so the value
    ''' does not depend on the reference type.
    ''' </summary>
    Public Overridable ReadOnly Property rozv_dat As Date
        Get
            Return GetRowDate("rozv_dat")
        End Get
    End Property
End Class

End Namespace
