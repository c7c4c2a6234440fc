' s15 g003g: the column names 003's TlacakStatistiky formats into its criteria (tPamPracovnyPomer.CZaciatok...), each the
' member's own name (as tTlacakPam's CPole constants of s14).
Partial Public Class tPamPracovnyPomer
    Public Const CParametre As String = "Parametre"
    Public Const CZaciatok As String = "Zaciatok"
    Public Const CKoniec As String = "Koniec"
    Public Const CDruhZamestnania As String = "DruhZamestnania"
    Public Const CStatisDoplnkovyKod As String = "StatisDoplnkovyKod"
End Class

Partial Public Class tPamPracovnyPomerParametre
    Public Const CUvazokHodin As String = "UvazokHodin"
    Public Const CUvazokHodinZP As String = "UvazokHodinZP"
End Class

Partial Public Class tPamMzdyVypocet
    Public Const CPracPomer As String = "PracPomer"
End Class

Partial Public Class tPamMzdyVypocetPolozky
    Public Const CPracovnyPomer As String = "PracovnyPomer"
End Class
