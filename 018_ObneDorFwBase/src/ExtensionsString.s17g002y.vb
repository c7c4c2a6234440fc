' s17g002y: written from its caller (002 uPanelGridShopPredaj.5 TlacVydajkaTormero: the issue slip text is built with
' blank lines after each group, then "OdstranDuplicitneEntery(2)" and trimmed before it goes to the printer).
Imports System.Runtime.CompilerServices
Imports System.Text.RegularExpressions

Partial Public Module ExtensionsString
    ''' <summary>
    ''' Cuts every run of more than pMaxPocet line breaks (CR LF, CR or LF) down to its first pMaxPocet, so at most
    ''' pMaxPocet - 1 blank lines stand together. Example with 2: "a" + 4 x CR LF + "b" gives "a" + 2 x CR LF + "b".
    ''' </summary>
    <Extension()> Public Function OdstranDuplicitneEntery(ByVal Retazec As String, ByVal pMaxPocet As Integer) As String
        If String.IsNullOrEmpty(Retazec) OrElse pMaxPocet < 0 Then Return Retazec
        Return Regex.Replace(Retazec, "((?:\r\n|\r|\n){" & pMaxPocet & "})(?:\r\n|\r|\n)+", "$1")
    End Function
End Module
