Imports System
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Public Class HtmlHelper

  ' Načítanie celého HTML súboru do stringu a nahradenie relatívnych ciest base64 reprezentáciami
  ' 'htmlPriecinok': základný adresár, v ktorom sa nachádzajú obrázky a iné zdroje
  ' 'htmlNazov': názov HTML súboru
  ' Typ obrázka sa určuje podľa prípony súboru (.jpg, .jpeg, .png, .gif, inak image/<prípona>)
  Public Shared Function NacitajKompletHtmlDoStringu(ByVal htmlPriecinok As String, ByVal htmlNazov As String) As String
    Dim celaCesta As String = System.IO.Path.Combine(htmlPriecinok, htmlNazov)
    If Not System.IO.File.Exists(celaCesta) Then
      Throw New System.Exception(String.Format("Súbor {0} neexistuje", celaCesta))
    End If
    Dim html As String
    ' The encoding is windows-1250 unless the file starts with a byte order mark, which then
    ' takes precedence because the last argument is True.
    Using reader As New System.IO.StreamReader(celaCesta, System.Text.Encoding.GetEncoding("windows-1250"), True)
      html = reader.ReadToEnd()
    End Using
    ' Matches src values in single or double quotes, in any letter case; the value may not
    ' contain a quote or '>'. Each embedded image is rewritten with double quotes.
    html = System.Text.RegularExpressions.Regex.Replace(html, "src=[""']([^""'>]+)[""']", New System.Text.RegularExpressions.MatchEvaluator(
      Function(m)
        ' Forward slashes become backslashes so Path.Combine and File.Exists resolve web-style
        ' relative paths on Windows.
        Dim relativePath As String = m.Groups(1).Value.Replace("/", "\")
        Dim fullPath As String = System.IO.Path.Combine(htmlPriecinok, relativePath)
        If Not System.IO.File.Exists(fullPath) Then
          ' If the file is not under htmlPriecinok, the path is tried as given, that is,
          ' relative to the process working directory.
          If System.IO.File.Exists(relativePath) Then
            fullPath = relativePath
          End If
        End If
        If System.IO.File.Exists(fullPath) Then
          Dim bytes() As Byte = System.IO.File.ReadAllBytes(fullPath)
          Dim base64String As String = Convert.ToBase64String(bytes)
          Dim ext As String = System.IO.Path.GetExtension(fullPath).ToLowerInvariant().TrimStart("."c)
          Dim mimeType As String
          Select Case ext
            Case "jpg", "jpeg" : mimeType = "image/jpeg"
            Case "png" : mimeType = "image/png"
            Case "gif" : mimeType = "image/gif"
            ' Other extensions are used unchanged; a file without an extension gives "image/".
            Case Else : mimeType = String.Format("image/{0}", ext)
          End Select
          Return String.Format("src=""data:{0};base64,{1}""", mimeType, base64String)
        Else
          ' Sources that do not resolve to an existing file, such as http URLs, are left exactly
          ' as written.
          Return m.Value
        End If
      End Function), System.Text.RegularExpressions.RegexOptions.IgnoreCase)
    Return html
  End Function

  ' Nájde prvý výskyt zadaného textu v HTML stringu a vráti celý HTML element (vrátane vnorených elementov) ako string
  ' Funguje s ľubovoľným HTML elementom (div, p, span, table, atď.)
  ' 'html': celý HTML string, v ktorom sa má hľadať
  ' 'hladanyText': text, ktorý sa má v HTML elemente nájsť
  ' 'Return': string obsahujúci celý HTML element nájdený podľa zadaného textu
  Public Shared Function NajdiElementPodlaTextuVNom(ByVal html As String, ByVal hladanyText As String) As String
    ' Only the first case-insensitive occurrence is used; later ones are ignored.
    Dim textIndex As Integer = html.IndexOf(hladanyText, StringComparison.OrdinalIgnoreCase)
    If textIndex < 0 Then Return String.Empty
    Dim htmlPredTextom As String = html.Substring(0, textIndex)
    ' Searching right to left finds the last opening tag that starts before the text. Closing
    ' tags never match here because \w must follow '<'.
    Dim openingMatch As Match = Regex.Match(htmlPredTextom, "<\s*(\w+)(\s[^>]*)?>", RegexOptions.RightToLeft)
    If Not openingMatch.Success Then Return String.Empty
    Dim tagName As String = openingMatch.Groups(1).Value
    Dim startIdx As Integer = openingMatch.Index
    Dim searchIdx As Integer = openingMatch.Index + openingMatch.Length
    ' tagName consists only of word characters, so it can be put into the pattern without
    ' escaping.
    Dim openingPattern As String = "<\s*" & tagName & "(?:\s[^>]*)?>"
    Dim closingPattern As String = "</\s*" & tagName & "\s*>"
    Dim nestedCount As Integer = 1
    Dim endIdx As Integer = searchIdx
    ' Opening and closing tags with the same name are counted until the starting tag's own
    ' closing tag is consumed. For "<div>a<div>b</div>c</div>" the count goes 1, 2, 1, 0.
    While nestedCount > 0
      ' Match positions are relative to this substring, so endIdx advances by Index + Length.
      Dim htmlFromEnd As String = html.Substring(endIdx)
      Dim nextOpen As Match = Regex.Match(htmlFromEnd, openingPattern, RegexOptions.IgnoreCase)
      Dim nextClose As Match = Regex.Match(htmlFromEnd, closingPattern, RegexOptions.IgnoreCase)
      ' Without a matching closing tag the element cannot be delimited, and an empty string is
      ' returned.
      If Not nextClose.Success Then Return String.Empty
      If nextOpen.Success AndAlso nextOpen.Index < nextClose.Index Then
        nestedCount += 1
        endIdx += nextOpen.Index + nextOpen.Length
      Else
        nestedCount -= 1
        endIdx += nextClose.Index + nextClose.Length
      End If
    End While
    ' The result runs from the '<' of the opening tag through the '>' of its closing tag.
    Return html.Substring(startIdx, endIdx - startIdx)
  End Function

  ' Spojí dva HTML stringy tak, že:
  ' - do <head> vloží obsah <head> prvého aj druhého dokumentu,
  ' - v body vytvorí dva <div> elementy s triedami "section-a" a "section-b",
  '   ktoré obsahujú telá prvého a druhého HTML dokumentu
  ' 'prvyHtmlObsah': HTML string, ktorý sa vloží do sekcie-a
  ' 'druhyHtmlObsah': HTML string, ktorý sa vloží do sekcie-b
  ' 'Returns': 'HTML string obsahujúci nový dokument s dvoma sekciami
  Public Shared Function SpojHtmlSubory(ByVal prvyHtmlObsah As String, ByVal druhyHtmlObsah As String) As String
    ' Regex pre <head> a <body>
    Dim headPattern As String = "<head>(.*?)</head>"
    ' body may have attributes, which are discarded; head matches only the bare "<head>".
    ' Singleline and the lazy .*? capture multi-line content up to the first closing tag.
    Dim bodyPattern As String = "<body[^>]*>(.*?)</body>"
    ' Extrahujeme <head> a <body> z prvého a druhého HTML
    Dim headMatch1 As Match = Regex.Match(prvyHtmlObsah, headPattern, RegexOptions.IgnoreCase Or RegexOptions.Singleline)
    Dim bodyMatch1 As Match = Regex.Match(prvyHtmlObsah, bodyPattern, RegexOptions.IgnoreCase Or RegexOptions.Singleline)
    Dim headMatch2 As Match = Regex.Match(druhyHtmlObsah, headPattern, RegexOptions.IgnoreCase Or RegexOptions.Singleline)
    Dim bodyMatch2 As Match = Regex.Match(druhyHtmlObsah, bodyPattern, RegexOptions.IgnoreCase Or RegexOptions.Singleline)
    ' Vytvorenie výstupného HTML
    Dim sb As New StringBuilder()
    sb.AppendLine("<!DOCTYPE html>")
    sb.AppendLine("<html>")
    sb.AppendLine("<head>")
    ' Pridáme obsah <head> z prvého aj druhého dokumentu
    If headMatch1.Success Then
      sb.AppendLine(headMatch1.Groups(1).Value)
    End If
    If headMatch2.Success Then
      sb.AppendLine(headMatch2.Groups(1).Value)
    End If
    sb.AppendLine("</head>")
    sb.AppendLine("<body>")
    ' Pridáme obsah <body> do dvoch <div> sekcií
    sb.AppendLine("<div class='section-a'>")
    If bodyMatch1.Success Then
      sb.AppendLine(bodyMatch1.Groups(1).Value)
    End If
    sb.AppendLine("</div>")
    sb.AppendLine("<div class='section-b'>")
    If bodyMatch2.Success Then
      sb.AppendLine(bodyMatch2.Groups(1).Value)
    End If
    sb.AppendLine("</div>")
    sb.AppendLine("</body>")
    sb.AppendLine("</html>")
    Return sb.ToString()
  End Function

End Class
