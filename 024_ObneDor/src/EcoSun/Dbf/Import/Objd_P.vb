' Adds more columns to the Objednavky_P row view. Each property is read-only and returns what the
' inherited getter gives for its own field name. Through Objednavky_P, an Objd_P also exposes
' every column declared there, all reaching VfpDbf's getters the same way.
Namespace EcoSun.Dbf.Import

Public Class Objd_P
    Inherits Objednavky_P

    ''' <summary>
    ''' mozne_ov and cdok_ov are both typed Decimal but use different getters: mozne_ov goes through
    ''' GetRowDecimal and cdok_ov through GetRowInteger.
    ''' </summary>
    Public Overridable ReadOnly Property mozne_ov As Decimal
        Get
            Return GetRowDecimal("mozne_ov")
        End Get
    End Property
    Public Overridable ReadOnly Property cdok_ov As Decimal
        Get
            Return GetRowInteger("cdok_ov")
        End Get
    End Property
    ''' <summary>
    ''' isvc is the only Boolean in this class and its base, since Objednavky_P maps no Boolean
    ''' columns.
    ''' </summary>
    Public Overridable ReadOnly Property isvc As Boolean
        Get
            Return GetRowBoolean("isvc")
        End Get
    End Property
    Public Overridable ReadOnly Property zaz_hovx1 As String
        Get
            Return GetRowString("zaz_hovx1")
        End Get
    End Property
    Public Overridable ReadOnly Property sdv As Decimal
        Get
            Return GetRowDecimal("sdv")
        End Get
    End Property
    Public Overridable ReadOnly Property sdv_md As String
        Get
            Return GetRowString("sdv_md")
        End Get
    End Property
    Public Overridable ReadOnly Property sdv_dl As String
        Get
            Return GetRowString("sdv_dl")
        End Get
    End Property
    Public Overridable ReadOnly Property rozvoz As Decimal
        Get
            Return GetRowInteger("rozvoz")
        End Get
    End Property
    Public Overridable ReadOnly Property rozv_kusy As Decimal
        Get
            Return GetRowDecimal("rozv_kusy")
        End Get
    End Property
    ''' <summary>
    ''' Declared without Overrides, so it shadows Objednavky_P.rozv_dat. Both read "rozv_dat", so
    ''' the value is the same whether a caller holds an Objd_P or an Objednavky_P reference.
    ''' </summary>
    Public Overridable ReadOnly Property rozv_dat As Date
        Get
            Return GetRowDate("rozv_dat")
        End Get
    End Property
    Public Overridable ReadOnly Property dzaz_ballx As String
        Get
            Return GetRowString("dzaz_ballx")
        End Get
    End Property
    Public Overridable ReadOnly Property por_c_ball As String
        Get
            Return GetRowString("por_c_ball")
        End Get
    End Property
    Public Overridable ReadOnly Property por_hc_ba As String
        Get
            Return GetRowString("por_hc_ba")
        End Get
    End Property
    Public Overridable ReadOnly Property zadane_v As Decimal
        Get
            Return GetRowDecimal("zadane_v")
        End Get
    End Property
    Public Overridable ReadOnly Property odvedene_v As Decimal
        Get
            Return GetRowDecimal("odvedene_v")
        End Get
    End Property
    Public Overridable ReadOnly Property kusy_rvp As Decimal
        Get
            Return GetRowDecimal("kusy_rvp")
        End Get
    End Property
End Class

End Namespace
