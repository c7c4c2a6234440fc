' s14 g003f: the column names 003's TlacakStatistiky formats into its criteria ($"{tTlacakPam.CPole1}=?"); each is the
' name of tTlacak's own member.
Partial Public Class tTlacakPam
    Public Const CPole1 As String = "Pole1"
    Public Const CPole2 As String = "Pole2"
    Public Const CPole3 As String = "Pole3"
    Public Const CPole4 As String = "Pole4"
    Public Const CPole5 As String = "Pole5"
    Public Const CPole6 As String = "Pole6"
    Public Const CPole7 As String = "Pole7"
    Public Const CPole10 As String = "Pole10"
End Class
