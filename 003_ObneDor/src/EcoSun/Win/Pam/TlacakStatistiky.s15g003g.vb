' s15 g003g: the property names TlacakStatistiky.3 formats into its criteria beside g003f's _prop/_prp/_py: _stat the
' country (tStat.StatKod), _obc the municipality (tObce.NazovObce); each the member's own name.
Namespace EcoSun.Win.Pam
    Partial Public Class TlacakStatistiky
        Private NotInheritable Class _stat
            Public Const StatKod As String = "StatKod"
        End Class
        Private NotInheritable Class _obc
            Public Const NazovObce As String = "NazovObce"
        End Class
    End Class
End Namespace
