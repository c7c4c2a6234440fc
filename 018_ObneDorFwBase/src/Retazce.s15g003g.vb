' s15 g003g: a number as the text 003's ExportToFDFPam writes into a form field beside its unit ("3" & " rokov "):
' without trailing zeros of the fraction.
Partial Public Module Retazce
    Public Function DecimalToText(ByVal pCislo As Decimal) As String
        Return pCislo.ToString("0.##", Global.System.Globalization.CultureInfo.GetCultureInfo("sk-SK"))
    End Function
End Module
