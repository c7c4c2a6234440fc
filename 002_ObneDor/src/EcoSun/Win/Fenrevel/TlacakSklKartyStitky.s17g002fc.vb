Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
    ' s17g002fc: Tlac names what it prints (cotlacim:=) when it prepares the label report; 014's PripravReport reads it
    ' from coTlacim (set by TlacakBase.Tlac), so this overload sets coTlacim and prepares the report as the base does.
    Partial Class TlacakSklKartyStitky
        Public Overloads Function PripravReport(ByRef lreportName As String, ByRef lreportTitle As String, Optional ByVal filePath As String = Nothing, Optional ByVal filePassword As String = Nothing, Optional ByVal lReportParObj As ReportParObj = Nothing, Optional ByVal cotlacim As eTypTlace = eTypTlace.Report) As Boolean
            coTlacim = cotlacim
            Return MyBase.PripravReport(lreportName, lreportTitle, filePath, filePassword, lReportParObj)
        End Function
    End Class
End Namespace
