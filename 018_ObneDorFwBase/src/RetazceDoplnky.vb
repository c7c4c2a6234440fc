Imports System.Globalization
Imports System.Runtime.CompilerServices
Imports System.Text

''' <summary>
''' Written from their callers: further string functions of Retazce (shortening and wrapping texts, an
''' amount in words, incrementing numbers in codes, RTF to HTML for mail bodies, valid e-mail addresses).
''' Those the callers also use as string extensions are marked Extension.
''' </summary>
Partial Public Module Retazce

    Private _sys3Posledne As Long

    ''' <summary> The text with the arguments put in its {0}, {1}... places (String.Format). </summary>
    <Extension()>
    Public Function Inject(ByVal pFormat As String, ByVal ParamArray pArgumenty() As Object) As String
        Return String.Format(pFormat, pArgumenty)
    End Function

    ''' <summary> RTF text as HTML (for mail bodies); a text that is not RTF is given as HTML text with its line breaks. </summary>
    <Extension()>
    Public Function Rtf2Html(ByVal pRtf As String) As String
        If String.IsNullOrEmpty(pRtf) Then Return String.Empty
        If Not pRtf.TrimStart().StartsWith("{\rtf", StringComparison.Ordinal) Then
            Return Net.WebUtility.HtmlEncode(pRtf).Replace(vbCrLf, "<br>").Replace(vbLf, "<br>")
        End If
        Using server As New DevExpress.XtraRichEdit.RichEditDocumentServer
            server.RtfText = pRtf
            Return server.HtmlText
        End Using
    End Function

    ''' <summary> A unique 8-digit name from the time (as FoxPro's SYS(3)); two calls never give the same one. </summary>
    Public Function Sys3() As String
        SyncLock GetType(Retazce)
            Dim cislo As Long = (DateTime.Now.Ticks \ TimeSpan.TicksPerMillisecond) Mod 100000000L
            If cislo <= _sys3Posledne AndAlso _sys3Posledne - cislo < 50000000L Then cislo = (_sys3Posledne + 1) Mod 100000000L
            _sys3Posledne = cislo
            Return cislo.ToString("D8", CultureInfo.InvariantCulture)
        End SyncLock
    End Function

    ''' <summary> The text shortened to at most pDlzka characters; a longer one ends with "...". </summary>
    Public Function SkratText(ByVal pText As String, ByVal pDlzka As Integer) As String
        If pText Is Nothing Then Return String.Empty
        If pText.Length <= pDlzka Then Return pText
        If pDlzka <= 3 Then Return pText.Substring(0, Math.Max(pDlzka, 0))
        Return pText.Substring(0, pDlzka - 3) & "..."
    End Function

    ''' <summary> The text wrapped at word boundaries into lines of at most pPocetZnakov characters (a longer word is cut). </summary>
    <Extension()>
    Public Function ZalomText(ByVal pText As String, ByVal pPocetZnakov As Integer) As String
        If String.IsNullOrEmpty(pText) OrElse pPocetZnakov <= 0 Then Return If(pText, String.Empty)
        Dim riadky As New List(Of String)
        For Each odsek As String In pText.Replace(vbCrLf, vbLf).Split(CChar(vbLf))
            Dim riadok As New StringBuilder
            For Each slovo As String In odsek.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                Dim zvysok As String = slovo
                While zvysok.Length > 0
                    Dim medzera As Integer = If(riadok.Length > 0, 1, 0)
                    If riadok.Length + medzera + zvysok.Length <= pPocetZnakov Then
                        If medzera = 1 Then riadok.Append(" ")
                        riadok.Append(zvysok)
                        zvysok = String.Empty
                    ElseIf riadok.Length > 0 Then
                        riadky.Add(riadok.ToString())
                        riadok.Clear()
                    Else
                        riadky.Add(zvysok.Substring(0, pPocetZnakov))
                        zvysok = zvysok.Substring(pPocetZnakov)
                    End If
                End While
            Next
            riadky.Add(riadok.ToString())
        Next
        Return String.Join(vbCrLf, riadky)
    End Function

    ''' <summary> A date written in the XML in the given format (else in any form the culture reads); Nothing (01.01.0001) when unreadable. </summary>
    Public Function ParseDatumFromXml(ByVal pText As String, ByVal pFormat As String) As Date
        Dim datum As Date
        If String.IsNullOrWhiteSpace(pText) Then Return Nothing
        If Date.TryParseExact(pText.Trim(), pFormat, CultureInfo.InvariantCulture, DateTimeStyles.None, datum) Then Return datum
        If Date.TryParse(pText.Trim(), datum) Then Return datum
        Return Nothing
    End Function

    ''' <summary>
    ''' The text with pVlozit put after every pKazdych characters, counted from the start (pOdZaciatku) or
    ''' from the end (e.g. an IBAN in groups of four). Separators already in the text are dropped first.
    ''' </summary>
    Public Function InsertSubstring(ByVal pText As String, ByVal pVlozit As String, ByVal pKazdych As Integer, ByVal pOdZaciatku As Boolean) As String
        If String.IsNullOrEmpty(pText) OrElse String.IsNullOrEmpty(pVlozit) OrElse pKazdych <= 0 Then Return If(pText, String.Empty)
        Dim cisty As String = pText.Replace(pVlozit, String.Empty)
        Dim casti As New List(Of String)
        If pOdZaciatku Then
            For i As Integer = 0 To cisty.Length - 1 Step pKazdych
                casti.Add(cisty.Substring(i, Math.Min(pKazdych, cisty.Length - i)))
            Next
        Else
            Dim koniec As Integer = cisty.Length
            While koniec > 0
                Dim zaciatok As Integer = Math.Max(0, koniec - pKazdych)
                casti.Insert(0, cisty.Substring(zaciatok, koniec - zaciatok))
                koniec = zaciatok
            End While
        End If
        Return String.Join(pVlozit, casti)
    End Function

    ''' <summary> The items of a list written "a, b, c" sorted (as text) and written the same way; Nothing stays Nothing. </summary>
    Public Function ZotriedeniePrvkovVRetazci(ByVal pText As String) As String
        If String.IsNullOrEmpty(pText) Then Return pText
        Dim prvky As List(Of String) = pText.Split(","c).Select(Function(p) p.Trim()).Where(Function(p) p.Length > 0).ToList()
        prvky.Sort(StringComparer.CurrentCulture)
        Return String.Join(", ", prvky)
    End Function

    ''' <summary> Only the valid e-mail addresses of the list (trimmed). </summary>
    Public Function VratLenSpravneEmaily(ByVal pAdresy As IEnumerable(Of String)) As String()
        If pAdresy Is Nothing Then Return New String() {}
        Return pAdresy.Where(Function(a) a IsNot Nothing).Select(Function(a) a.Trim()).Where(Function(a) EmailJeSpravny(a)).ToArray()
    End Function

    ''' <summary>
    ''' The code with its last number raised by one, its width kept ("A0099" -> "A0100", "K9" -> "K10");
    ''' a code without a number at its end gets "1".
    ''' </summary>
    Public Function StringIncrement(ByVal pText As String) As String
        If String.IsNullOrEmpty(pText) Then Return "1"
        Dim koniec As Integer = pText.Length
        Dim zaciatok As Integer = koniec
        While zaciatok > 0 AndAlso Char.IsDigit(pText(zaciatok - 1))
            zaciatok -= 1
        End While
        If zaciatok = koniec Then Return pText & "1"
        Dim cislo As String = pText.Substring(zaciatok)
        Dim nove As String = (Numerics.BigInteger.Parse(cislo, CultureInfo.InvariantCulture) + 1).ToString(CultureInfo.InvariantCulture)
        Return pText.Substring(0, zaciatok) & nove.PadLeft(cislo.Length, "0"c)
    End Function

    ''' <summary>
    ''' A number written as text raised by one; with pDoplnitNuly the result keeps the width with leading
    ''' zeros ("0099" -> "0100"), else it is written plainly ("0099" -> "100"). A text that is no number
    ''' has its last number raised (as StringIncrement).
    ''' </summary>
    <Extension()>
    Public Function NumericIncrement(ByVal pText As String, ByVal pDoplnitNuly As Boolean) As String
        If String.IsNullOrWhiteSpace(pText) Then Return "1"
        Dim cislo As Numerics.BigInteger
        Dim t As String = pText.Trim()
        If Not t.All(Function(c) Char.IsDigit(c)) OrElse Not Numerics.BigInteger.TryParse(t, NumberStyles.None, CultureInfo.InvariantCulture, cislo) Then Return StringIncrement(t)
        Dim nove As String = (cislo + 1).ToString(CultureInfo.InvariantCulture)
        Return If(pDoplnitNuly, nove.PadLeft(t.Length, "0"c), nove)
    End Function

    ''' <summary> A number written with a decimal comma or point (spaces ignored) as Decimal; 0 when unreadable. </summary>
    Public Function SkonvertujNaDec(ByVal pText As String) As Decimal
        If String.IsNullOrWhiteSpace(pText) Then Return 0D
        Dim t As String = pText.Replace(" ", String.Empty).Replace(ChrW(160), String.Empty).Replace(","c, "."c)
        Dim hodnota As Decimal
        If Decimal.TryParse(t, NumberStyles.Float, CultureInfo.InvariantCulture, hodnota) Then Return hodnota
        Return 0D
    End Function

    ''' <summary> The text without digits (e.g. "Bratislava 2" -> "Bratislava"). </summary>
    Public Function RetazecBezCisel(ByVal pText As String) As String
        If pText Is Nothing Then Return String.Empty
        Return New String(pText.Where(Function(c) Not Char.IsDigit(c)).ToArray()).Trim()
    End Function

    ''' <summary>
    ''' The time left until a deadline in words, to the minute ("2 dni 3 hodiny"); a deadline already past
    ''' reads "po termíne" and the time since it.
    ''' </summary>
    Public Function RozdielCasuSlovomTermin(ByVal pRozdiel As TimeSpan) As String
        Dim poTermine As Boolean = pRozdiel < TimeSpan.Zero
        Dim trvanie As TimeSpan = TimeSpan.FromMinutes(Math.Round(Math.Abs(pRozdiel.TotalMinutes)))
        Dim casti As New List(Of String)
        If trvanie.Days <> 0 Then casti.Add($"{trvanie.Days} {Sklonovanie(trvanie.Days, "dní", "deň", "dni")}")
        If trvanie.Hours <> 0 Then casti.Add($"{trvanie.Hours} {Sklonovanie(trvanie.Hours, "hodín", "hodina", "hodiny")}")
        If trvanie.Minutes <> 0 OrElse casti.Count = 0 Then casti.Add($"{trvanie.Minutes} {Sklonovanie(trvanie.Minutes, "minút", "minúta", "minúty")}")
        Return If(poTermine, "po termíne ", String.Empty) & String.Join(" ", casti)
    End Function

    ''' <summary>
    ''' An amount in Slovak words, the whole part written together ("tisícdvestotridsaťštyri"), the
    ''' hundredths after it as "a 50/100"; a negative amount starts with "mínus".
    ''' </summary>
    Public Function DecimalSlovom(ByVal pCislo As Decimal) As String
        Dim zaporne As Boolean = pCislo < 0
        Dim hodnota As Decimal = Math.Round(Math.Abs(pCislo), 2)
        Dim cele As Long = CLng(Math.Truncate(hodnota))
        Dim stotiny As Integer = CInt((hodnota - cele) * 100)
        Dim text As String = If(cele = 0, "nula", CeleSlovom(cele))
        If stotiny <> 0 Then text &= " a " & stotiny.ToString("00", CultureInfo.InvariantCulture) & "/100"
        Return If(zaporne, "mínus ", String.Empty) & text
    End Function

    Private ReadOnly _jednotky As String() = {"", "jeden", "dva", "tri", "štyri", "päť", "šesť", "sedem", "osem", "deväť",
        "desať", "jedenásť", "dvanásť", "trinásť", "štrnásť", "pätnásť", "šestnásť", "sedemnásť", "osemnásť", "devätnásť"}
    Private ReadOnly _desiatky As String() = {"", "", "dvadsať", "tridsať", "štyridsať", "päťdesiat", "šesťdesiat", "sedemdesiat", "osemdesiat", "deväťdesiat"}

    ''' <summary> 1 to 999 in words; pDve writes 2 as "dve" (before sto, tisíc). </summary>
    Private Function StovkySlovom(ByVal pCislo As Integer, ByVal pDve As Boolean) As String
        Dim sb As New StringBuilder
        Dim sto As Integer = pCislo \ 100
        Dim zvysok As Integer = pCislo Mod 100
        If sto = 1 Then
            sb.Append("sto")
        ElseIf sto > 1 Then
            sb.Append(If(sto = 2, "dve", _jednotky(sto))).Append("sto")
        End If
        If zvysok >= 20 Then
            sb.Append(_desiatky(zvysok \ 10))
            zvysok = zvysok Mod 10
        End If
        If zvysok > 0 Then sb.Append(If(zvysok = 2 AndAlso pDve AndAlso pCislo < 10, "dve", _jednotky(zvysok)))
        Return sb.ToString()
    End Function

    Private Function CeleSlovom(ByVal pCislo As Long) As String
        Dim sb As New StringBuilder
        Dim miliardy As Integer = CInt((pCislo \ 1000000000L) Mod 1000)
        Dim miliony As Integer = CInt((pCislo \ 1000000L) Mod 1000)
        Dim tisice As Integer = CInt((pCislo \ 1000L) Mod 1000)
        Dim zvysok As Integer = CInt(pCislo Mod 1000)
        If miliardy > 0 Then sb.Append(If(miliardy = 1, "jedna", StovkySlovom(miliardy, True))).Append(Sklonovanie(miliardy, "miliárd", "miliarda", "miliardy"))
        If miliony > 0 Then sb.Append(If(miliony = 1, "jeden", StovkySlovom(miliony, False))).Append(Sklonovanie(miliony, "miliónov", "milión", "milióny"))
        If tisice > 0 Then sb.Append(If(tisice = 1, String.Empty, StovkySlovom(tisice, True))).Append("tisíc")
        If zvysok > 0 Then sb.Append(StovkySlovom(zvysok, False))
        Return sb.ToString()
    End Function
End Module
