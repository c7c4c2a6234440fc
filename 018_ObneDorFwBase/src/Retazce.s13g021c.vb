Partial Public Module Retazce

    ''' <summary> s13g021c: Text2Rtf with the given font and size (points; RTF counts half-points) in bold. 021's
    ''' collective invoicing (GenerovanieZbernychFaktur) writes the taken-over note lines with it. </summary>
    Public Function Text2RtfFontBold(ByVal Text As String, ByVal FontName As String, ByVal FontSize As Single) As String
        Const hlavicka As String = "{\rtf1\ansi\ansicpg1250\deff0{\fonttbl{\f0 Tahoma;}}\f0\fs17 "
        Dim polVelkosti As Integer = CInt(Math.Round(FontSize * 2, MidpointRounding.AwayFromZero))
        Return "{\rtf1\ansi\ansicpg1250\deff0{\fonttbl{\f0 " & FontName & ";}}\f0\fs" & polVelkosti & "\b " & Text2Rtf(Text).Substring(hlavicka.Length)
    End Function

End Module
