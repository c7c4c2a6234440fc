' Adds nine columns to what Par_Doklady provides, each exposed as a read-only Decimal whose value
' comes from the inherited GetRowInteger for a fixed column name. Nothing is cached, so every read
' reflects the current row.
Namespace EcoSun.Dbf.Import
Public Class Par_Vi
    Inherits Par_Doklady
    Overridable ReadOnly Property tlac_p As Decimal
        Get
            Return GetRowInteger("tlac_p")
        End Get
    End Property
    ''' <summary>
    ''' v_ceny and v_cen are separate columns whose names differ by one letter; each property is
    ''' bound only by its literal, so a mistyped literal can point both properties at the same
    ''' field.
    ''' </summary>
    Overridable ReadOnly Property v_ceny As Decimal
        Get
            Return GetRowInteger("v_ceny")
        End Get
    End Property
    Overridable ReadOnly Property vitl_h_poz As Decimal
        Get
            Return GetRowInteger("vitl_h_poz")
        End Get
    End Property
    Overridable ReadOnly Property vitl_p_poz As Decimal
        Get
            Return GetRowInteger("vitl_p_poz")
        End Get
    End Property
    Overridable ReadOnly Property v_cen As Decimal
        Get
            Return GetRowInteger("v_cen")
        End Get
    End Property
    Overridable ReadOnly Property v_dph As Decimal
        Get
            Return GetRowInteger("v_dph")
        End Get
    End Property
    Overridable ReadOnly Property vi_pod_p As Decimal
        Get
            Return GetRowInteger("vi_pod_p")
        End Get
    End Property
    Overridable ReadOnly Property vi_vc As Decimal
        Get
            Return GetRowInteger("vi_vc")
        End Get
    End Property
    Overridable ReadOnly Property vi_zap As Decimal
        Get
            Return GetRowInteger("vi_zap")
        End Get
    End Property
End Class
End Namespace
