' g003: the SelneRix spelling of the print parameters' members, as 003's prints and its window bridge MostikWinPamDll
' (and 002's) name them: the same fields as oTlacakParametreEcoSun / pTlacakParametreEcoSun.

Partial Public Class TlacakObjekt
    Public Property oTlacakParametreSelneRix As TlacakParametreEcoSun
        Get
            Return oTlacakParametreEcoSun
        End Get
        Set(value As TlacakParametreEcoSun)
            oTlacakParametreEcoSun = value
        End Set
    End Property
End Class

Partial Public Class TlacakBase
    Public Property oTlacakParametreSelneRix As TlacakParametreEcoSun
        Get
            Return oTlacakParametreEcoSun
        End Get
        Set(value As TlacakParametreEcoSun)
            oTlacakParametreEcoSun = value
        End Set
    End Property
End Class

Partial Public Class TlacakForm
    Public Property pTlacakParametreSelneRix As TlacakParametreEcoSun
        Get
            Return pTlacakParametreEcoSun
        End Get
        Set(value As TlacakParametreEcoSun)
            pTlacakParametreEcoSun = value
        End Set
    End Property
End Class
