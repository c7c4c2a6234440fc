''' <summary>
''' Loads an FDF form-data file as windows-1250 text lines, edits those lines in memory and writes
''' them to a new file. The constructor fills the public lines array. The Nahrad, NahradParameter,
''' NahradUF and DoplnRiadok methods then rewrite or append lines by plain text search, and
''' VytvorFdf saves the result, so it has to run after the edits. With koduj set, values first pass
''' through ConvertToPDFEncode, which builds a text string of two characters per source character,
''' each produced by HexToStr. HexToStrUnicode works on its own and converts a string to ASCII.
''' </summary>
Public Class FdfHelperPAM

    ''' <summary>
    ''' Whole content of the source FDF, one element per line without line terminators; every edit
    ''' method changes this array in place and VytvorFdf writes it out.
    ''' </summary>
    Public lines As String()
    Public HodnotaUF As String = String.Empty
    Public Sub New(in_nazovOrigFDFSuboru As String, in_nazovNovehoFDFSuboru As String)


        ' A missing template throws here rather than inside ReadAllLines.
        If IO.File.Exists(in_nazovOrigFDFSuboru) = False Then Throw New System.Exception("Originálny FDF súbor sa nenašiel!")

        ' Plain case-sensitive string comparison, so "a.fdf" against "A.FDF", or a relative
        ' against a full path to the same file, passes. The new name is not stored; VytvorFdf
        ' receives its own path and repeats no check.
        If in_nazovNovehoFDFSuboru = in_nazovOrigFDFSuboru Then Throw New System.Exception("Názov vytváraného FDF súboru nemôže byť rovnaký ako názov originálneho FDF súboru!")

        'Načítame obsah originálneho FDF súboru do lines
        lines = IO.File.ReadAllLines(in_nazovOrigFDFSuboru, System.Text.Encoding.GetEncoding("windows-1250"))
    End Sub
    Public Sub VytvorFdf(in_nazovNovehoFDFSuboru As String)
        ' Creates or overwrites the target with the current lines in windows-1250, each followed
        ' by a line terminator.
        IO.File.WriteAllLines(in_nazovNovehoFDFSuboru, lines, System.Text.Encoding.GetEncoding("windows-1250"))
    End Sub
    ''' <summary>
    ''' Fills every empty literal "()" on each line that contains "(propname)" with "(value)".
    ''' Example: propname "Meno", value "Jan" turns "&lt;&lt;/T(Meno)/V()&gt;&gt;" into
    ''' "&lt;&lt;/T(Meno)/V(Jan)&gt;&gt;"; a line that already holds a value has no "()" and stays
    ''' as it is.
    ''' </summary>
    Public Sub Nahrad(propname As String, value As String, Optional koduj As Boolean = False)
        'Vyhľadáme riadky, ktorý v sebe obsahujú propname
        propname = "(" & propname & ")"
        For i = 0 To lines.Length - 1
            If lines(i).Contains(propname) Then
                If koduj Then value = ConvertToPDFEncode(value)
                lines(i) = lines(i).Replace("()", "(" & value & ")")
            End If
        Next
    End Sub


    ''' <summary>
    ''' Same search as Nahrad, but puts value after "/V/" where a line contains "/V/&gt;&gt;", with
    ''' no parentheses around it; lines without that exact marker are untouched. Example:
    ''' "/V/&gt;&gt;" with value "Ano" becomes "/V/Ano&gt;&gt;".
    ''' </summary>
    Public Sub NahradParameter(propname As String, value As String, Optional koduj As Boolean = False)
        'Vyhľadáme riadky, ktorý v sebe obsahujú propname
        propname = "(" & propname & ")"
        For i = 0 To lines.Length - 1
            If lines(i).Contains(propname) Then
                If koduj Then value = ConvertToPDFEncode(value)
                lines(i) = lines(i).Replace("/V/>>", "/V/" & value & ">>")
            End If
        Next
    End Sub

    ''' <summary>
    ''' Appends one line after the last existing one, so it lands after any trailer already in the
    ''' file; the array is turned into a list and back, copying all lines on each call.
    ''' </summary>
    Public Sub DoplnRiadokDoFDF(in_String As String)
        Dim pom As List(Of String) = lines.ToList
        pom.Add(in_String)
        lines = pom.ToArray
    End Sub
    ''' <summary>
    ''' Builds a complete field entry and appends it. Example: propname "Suma", value "10" gives
    ''' "&lt;&lt;/T(Suma)/V(10)&gt;&gt;"; propname goes in verbatim, so parentheses in it are not
    ''' escaped.
    ''' </summary>
    Public Sub DoplnRiadokHodnotuDoFDF(propname As String, value As String, Optional koduj As Boolean = False)
        If koduj Then value = ConvertToPDFEncode(value)
        Dim polozka = String.Format("<</T({0})/V({1})>>", propname, value)
        DoplnRiadokDoFDF(polozka)
    End Sub
    ''' <summary>
    ''' Unlike Nahrad, the matched text "UF(propname)" is itself replaced, so the name inside
    ''' UF(...) becomes value. Example: propname "x", value "dok" turns "/UF(x)" into "/UF(dok)".
    ''' </summary>
    Public Sub NahradUF(propname As String, value As String, Optional koduj As Boolean = False)
        'Vyhľadáme riadky, ktorý v sebe obsahujú propname
        propname = "UF(" & propname & ")"
        For i = 0 To lines.Length - 1
            If lines(i).Contains(propname) Then
                If koduj Then value = ConvertToPDFEncode(value)
                lines(i) = lines(i).Replace(propname, "UF(" & value & ")")
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns UTF-16 big-endian text packed one byte per .NET character, as PDF text strings use:
    ''' a two-character FE FF marker, then each input character as a high byte and a low byte.
    ''' Listed characters use explicit codes, and the rest fall to Case Else. Example: "A(" gives
    ''' the marker, Chr(0), "A", then three characters for the parenthesis.
    ''' </summary>
    Public Function ConvertToPDFEncode(in_String As String) As String

        Dim pom As String = HexToStr("FEFF")
        ' Set after a backslash; the next character that reaches Case Else is appended without its
        ' leading zero and clears it, while listed characters in between leave it set.
        Dim pom_riadiciznak As String = String.Empty
        For Each ch In in_String
            Select Case ch.ToString
                ' Parentheses get a backslash escape after the zero byte so they cannot close the
                ' surrounding FDF literal string.
                Case "("
                    pom &= HexToStr("005C28")
                    Continue For
                Case ")"
                    pom &= HexToStr("005C29")
                    Continue For
                Case "\"
                    pom &= HexToStr("00") & ch.ToString
                    pom_riadiciznak = ch
                    Continue For
                Case "<"
                    pom &= HexToStr("003C")
                    Continue For
                Case ">"
                    pom &= HexToStr("003E")
                    Continue For
                Case "‰"
                    pom &= HexToStr("2030")
                    Continue For
                Case "€"
                    pom &= HexToStr("20AC")
                    Continue For
                Case "Š"
                    pom &= HexToStr("0160")
                    Continue For
                Case "‹"
                    pom &= HexToStr("2039")
                    Continue For
                Case "Ť"
                    pom &= HexToStr("0164")
                    Continue For
                Case "Ž"
                    pom &= HexToStr("017D")
                    Continue For
                Case "‘"
                    pom &= HexToStr("2018")
                    Continue For
                Case "’"
                    pom &= HexToStr("2019")
                    Continue For
                Case """"
                    pom &= HexToStr("201C")
                    Continue For
                Case "š"
                    pom &= HexToStr("0161")
                    Continue For
                Case "›"
                    pom &= HexToStr("203A")
                    Continue For
                Case "ť"
                    pom &= HexToStr("0165")
                    Continue For
                Case "ž"
                    pom &= HexToStr("017E")
                    Continue For
                Case "Á"
                    pom &= HexToStr("00C1")
                    Continue For
                Case "Ä"
                    pom &= HexToStr("00C4")
                    Continue For
                Case "Ŕ"
                    pom &= HexToStr("0154")
                    Continue For
                Case "Ĺ"
                    pom &= HexToStr("0139")
                    Continue For
                Case "Ľ"
                    pom &= HexToStr("013D")
                    Continue For
                Case "Č"
                    pom &= HexToStr("010C")
                    Continue For
                Case "É"
                    pom &= HexToStr("00C9")
                    Continue For
                Case "Ë"
                    pom &= HexToStr("00CB")
                    Continue For
                Case "Ě"
                    pom &= HexToStr("011A")
                    Continue For
                Case "Í"
                    pom &= HexToStr("00CD")
                    Continue For
                Case "Ď"
                    pom &= HexToStr("010E")
                    Continue For
                Case "Ň"
                    pom &= HexToStr("0147")
                    Continue For
                Case "Ó"
                    pom &= HexToStr("00D3")
                    Continue For
                Case "Ô"
                    pom &= HexToStr("00D4")
                    Continue For
                Case "Ő"
                    pom &= HexToStr("0150")
                    Continue For
                Case "Ö"
                    pom &= HexToStr("00D6")
                    Continue For
                Case "Ř"
                    pom &= HexToStr("0158")
                    Continue For
                Case "Ů"
                    pom &= HexToStr("016E")
                    Continue For
                Case "Ú"
                    pom &= HexToStr("00DA")
                    Continue For
                Case "Ű"
                    pom &= HexToStr("0170")
                    Continue For
                Case "Ü"
                    pom &= HexToStr("00DC")
                    Continue For
                Case "Ý"
                    pom &= HexToStr("00DD")
                    Continue For
                Case "ß"
                    pom &= HexToStr("00DF")
                    Continue For
                Case "ŕ"
                    pom &= HexToStr("0155")
                    Continue For
                Case "á"
                    pom &= HexToStr("00E1")
                    Continue For
                Case "ä"
                    pom &= HexToStr("00E4")
                    Continue For
                Case "ĺ"
                    pom &= HexToStr("013A")
                    Continue For
                Case "ľ"
                    pom &= HexToStr("013E")
                    Continue For
                Case "č"
                    pom &= HexToStr("015C72")
                    Continue For
                Case "é"
                    pom &= HexToStr("00E9")
                    Continue For
                Case "ë"
                    pom &= HexToStr("00EB")
                    Continue For
                Case "ě"
                    pom &= HexToStr("011B")
                    Continue For
                Case "í"
                    pom &= HexToStr("00ED")
                    Continue For
                Case "ď"
                    pom &= HexToStr("010F")
                    Continue For
                Case "ň"
                    pom &= HexToStr("0148")
                    Continue For
                Case "ó"
                    pom &= HexToStr("00F3")
                    Continue For
                Case "ô"
                    pom &= HexToStr("00F4")
                    Continue For
                Case "ő"
                    pom &= HexToStr("0151")
                    Continue For
                Case "ö"
                    pom &= HexToStr("00F6")
                    Continue For
                Case "ř"
                    pom &= HexToStr("0159")
                    Continue For
                Case "ů"
                    pom &= HexToStr("016F")
                    Continue For
                Case "ú"
                    pom &= HexToStr("00FA")
                    Continue For
                Case "ű"
                    pom &= HexToStr("0171")
                    Continue For
                Case "ü"
                    pom &= HexToStr("00FC")
                    Continue For
                Case "ý"
                    pom &= HexToStr("00FD")
                    Continue For
                Case "»"
                    pom &= HexToStr("00BB")
                    Continue For
                Case "«"
                    pom &= HexToStr("00AB")
                    Continue For
                Case "|"
                    pom &= HexToStr("007C")
                    Continue For
                Case "§"
                    pom &= HexToStr("00A7")
                    Continue For
                Case "µ"
                    pom &= HexToStr("00B5")
                    Continue For
                Case "¶"
                    pom &= HexToStr("00B6")
                    Continue For
                Case "÷"
                    pom &= HexToStr("00F7")
                    Continue For
                Case "×"
                    pom &= HexToStr("00D7")
                    Continue For
                Case "°"
                    pom &= HexToStr("00B0")
                    Continue For
                Case "´"
                    pom &= HexToStr("00B4")
                    Continue For
                Case "¦"
                    pom &= HexToStr("00A6")
                    Continue For
                Case "–"
                    pom &= HexToStr("2013")
                    Continue For
                Case "—"
                    pom &= HexToStr("2014")
                    Continue For
                Case "‚"
                    pom &= HexToStr("201A")
                    Continue For
                ' Unlisted characters become a zero character followed by the character itself,
                ' which forms the big-endian pair when the code is below 256; e.g. "A" becomes
                ' Chr(0) & "A".
                Case Else
                    If pom_riadiciznak = String.Empty Then
                        pom &= HexToStr("00") & ch.ToString
                    Else
                        ' Character right after a backslash: appended alone, with no zero byte.
                        pom &= ch.ToString
                        pom_riadiciznak = String.Empty
                    End If
                    Continue For
            End Select
        Next

        Return pom
    End Function
    ''' <summary>
    ''' Turns each pair of hex digits into one character through Chr, so the input needs an even
    ''' length. Example: "FEFF" loops twice, giving Chr(&amp;HFE) then Chr(&amp;HFF).
    ''' </summary>
    Private Function HexToStr(hexValue As String) As String
        Dim vysledok As String = String.Empty
        Dim pom_znak As String = String.Empty

        ' Length / 2 is floating-point division in VB; with even lengths the bound is whole, e.g.
        ' "005C28" runs i from 0 to 2.
        For i As Integer = 0 To hexValue.Length / 2 - 1
            pom_znak = hexValue.Substring(i * 2, 2)
            vysledok &= Chr(Convert.ToUInt32(pom_znak, 16))
        Next


        Return vysledok
    End Function

    ''' <summary>
    ''' Shared, so no instance is needed. Converts the input's UTF-16 bytes to ASCII with
    ''' Encoding.Convert; characters outside ASCII become "?" through the default replacement
    ''' fallback, e.g. "Žilina" returns "?ilina". No hex digits are read.
    ''' </summary>
    Public Shared Function HexToStrUnicode(unicodeString As String) As String
        Dim ascii As System.Text.Encoding = System.Text.Encoding.ASCII
        Dim Unicode As System.Text.Encoding = System.Text.Encoding.Unicode
        'Convert the string into a byte array. 
        Dim unicodeBytes As Byte() = Unicode.GetBytes(unicodeString)

        'Perform the conversion from one encoding to the other. 
        Dim asciiBytes As Byte() = System.Text.Encoding.Convert(Unicode, ascii, unicodeBytes)

        'Convert the new byte[] into a char[] and then into a string.
        ' This is a slightly different approach to converting to illustrate 
        ' the use of GetCharCount/GetChars.
        Dim asciiChars As Char() = New [Char](ascii.GetCharCount(asciiBytes, 0, asciiBytes.Length) - 1) {}
        ' The array was sized by GetCharCount, so GetChars fills it exactly.
        ascii.GetChars(asciiBytes, 0, asciiBytes.Length, asciiChars, 0)
        Dim asciiString As New String(asciiChars)

        Return asciiString
    End Function

End Class
