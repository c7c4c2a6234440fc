' Reads four columns through VfpDbf on every access. Two are flags read via GetRowBoolean, and two
' are amounts read via GetRowDecimal.
Namespace EcoSun.Dbf.Import
Partial Public Class Par_dph
    Inherits VfpDbf

    Public Overridable ReadOnly Property koef_zap As Boolean
        Get
            Return GetRowBoolean("koef_zap")
        End Get
    End Property

    Public Overridable ReadOnly Property koef_akt As Decimal
        Get
            Return GetRowDecimal("koef_akt")
        End Get
    End Property

    Public Overridable ReadOnly Property koef_kon As Decimal
        Get
            Return GetRowDecimal("koef_kon")
        End Get
    End Property

    Public Overridable ReadOnly Property koef_zaok As Boolean
        Get
            Return GetRowBoolean("koef_zaok")
        End Get
    End Property

End Class
End Namespace
