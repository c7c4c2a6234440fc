' s14 g003f: the column names 003's TlacakHlasenieRZD formats into its criteria (String.Format("{0}=? And {1}=?",
' tPamRocneZD.C_Rok, tPamRocneZD.C_VykonatRZD)); each is the member's own name.
Partial Public Class tPamRocneZD
    Public Const C_Rok As String = "Rok"
    Public Const C_VykonatRZD As String = "VykonatRZD"
    Public Const C_NarokNaBonusNaUroky As String = "NarokNaBonusNaUroky"
End Class
