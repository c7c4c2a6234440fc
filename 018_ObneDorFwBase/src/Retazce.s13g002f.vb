Partial Public Module Retazce
    ''' <summary>
    ''' s13g002f (002's EditPol and EditShopPredaj): True for an EAN/GTIN code of 8, 12, 13 or 14 digits whose last digit is
    ''' its check digit (weights 3 and 1 alternating from the digit left of it, e.g. 4006381333931).
    ''' </summary>
    Public Function JePlatnyEAN(kod As String) As Boolean
        If kod Is Nothing Then Return False
        kod = kod.Trim()
        If kod.Length <> 8 AndAlso kod.Length <> 12 AndAlso kod.Length <> 13 AndAlso kod.Length <> 14 Then Return False
        For Each c As Char In kod
            If c < "0"c OrElse c > "9"c Then Return False
        Next
        Dim suma As Integer = 0
        For i As Integer = kod.Length - 2 To 0 Step -1
            suma += (AscW(kod(i)) - 48) * If((kod.Length - 2 - i) Mod 2 = 0, 3, 1)
        Next
        Return (10 - suma Mod 10) Mod 10 = AscW(kod(kod.Length - 1)) - 48
    End Function
End Module
