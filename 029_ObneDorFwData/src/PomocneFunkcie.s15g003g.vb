' s15 g003g: the Slovak name of a month (1-12: "Január"... "December"), as 003's print forms write it into their forms and
' headings (PomocneFunkcie.NazovMesiacaSk(ROT.Obdobie)); empty for a number outside 1-12.
Partial Public Class PomocneFunkcie
    Public Shared Function NazovMesiacaSk(ByVal mesiac As Integer) As String
        If mesiac < 1 OrElse mesiac > 12 Then Return String.Empty
        Dim sk As New Global.System.Globalization.CultureInfo("sk-SK")
        Return sk.TextInfo.ToTitleCase(sk.DateTimeFormat.GetMonthName(mesiac))
    End Function
End Class
