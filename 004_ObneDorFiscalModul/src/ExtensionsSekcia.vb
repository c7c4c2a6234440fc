Imports System.Globalization
Imports System.Runtime.CompilerServices

Module ExtensionsArray
    <Extension>
    Public Sub Add(Of T)(ByRef arr As T(), item As T)
        ' ByRef is needed so the resized array reaches the caller. Nothing becomes a one-element
        ' array. Each call copies the whole array.
        If arr IsNot Nothing Then
            Array.Resize(arr, arr.Length + 1)
            arr(arr.Length - 1) = item
        Else
            ReDim arr(0)
            arr(0) = item
        End If
    End Sub
End Module

Public Module ExtensionsDecimal
    ''' <summary> Sonverzia čísla na natvo s menou meny (napr. 10 Kč, 5 € )</summary>
    ''' <param name="Cislo"></param>
    ''' <returns></returns>
    Public Function ToCurrency(ByVal Cislo As Decimal) As String
        ' Trim drops the trailing space when the culture has no currency symbol.
        Return String.Format("{0:# ##0.00} {1}", Cislo, NumberFormatInfo.CurrentInfo.CurrencySymbol).Trim()
    End Function

    ''' <summary> Konverzia desatinného čísla na reťazec </summary>
    ''' <param name="Cislo">Číslo na konverziu</param>
    ''' <param name="RoundDesatiny">Čím zaokrúhliť číslo. Ak "-1" tak sa nerobí zaokrúhlenie</param>
    ''' <param name="FormatDesatiny">Koľko cifier má byť minimálne za desatinnou čiarkou. Ak je menej ako "FormatDesatiny" tak sa doplnia nuly. Ak je viac, tak sa nechajú tak</param>
    ''' <returns>Reťazec čísla v invariantnej kultúre</returns>
    <Runtime.CompilerServices.Extension()>
    Public Function ToStringInvariant(ByVal Cislo As Decimal, Optional ByVal RoundDesatiny As Integer = -1, Optional ByVal FormatDesatiny As Integer = -1) As String
        ' Konverzia na string
        Dim RetVal As String
        If RoundDesatiny = -1 Then
            RetVal = Convert.ToString(Cislo, CultureInfo.InvariantCulture)
        ElseIf RoundDesatiny = 999 Then
            RetVal = Convert.ToString(Cislo, CultureInfo.InvariantCulture)
        Else
            ' Halves round away from zero: 2.345 with 2 decimals gives 2.35, not 2.34.
            RetVal = Convert.ToString(Math.Round(Cislo, RoundDesatiny, MidpointRounding.AwayFromZero), CultureInfo.InvariantCulture)
        End If

        ' Ak "FormatDesatiny" väčšie ako nula, tak doplnia nuly
        If FormatDesatiny > 0 Then
            ' Ak nemá desatinnú čiarku, doplní sa na koniec
            If Not RetVal.Contains(".") Then RetVal &= "."

            ' Aktuálny počet čísel za desatinnou čiarkou
            Dim PocetCiselZaDesatinnouCiarkou = RetVal.Split("."c)(1).Length
            ' Example: 1.5 with FormatDesatiny 3 gives "1.500", and 7 gives "7." then "7.000".
            ' Longer fractions are never shortened.
            Dim DoplnitNuly As Integer = FormatDesatiny - PocetCiselZaDesatinnouCiarkou
            ' Ak je počet nul za desatinnou čiarkou menší ako akceptovaná hodnota,
            ' tak sa doplnia nuly
            If DoplnitNuly > 0 Then
                ' Doplnenie nul na koniec
                Dim NuloveMiesta As String = StrDup(DoplnitNuly, "0"c)
                RetVal &= NuloveMiesta
            End If
        End If
        ' Vrátenie hodnoty
        Return RetVal
    End Function
End Module

Public Module ExtensionsString
    ''' <summary>
    ''' Vráti informáciu či je reťazec prázdny.
    ''' Tzn. že je nothing, "", alebo samé medzery = prázný
    ''' </summary>
    ''' <param name="Retazec">String na otestovanie</param>
    ''' <returns></returns>
    <Runtime.CompilerServices.Extension()>
    Function IsEmpty(ByVal Retazec As String) As Boolean
        ' Whitespace-only text counts as empty, and ?. makes Nothing empty without an exception.
        Return String.IsNullOrEmpty(Retazec?.Trim)
    End Function
    ''' <summary>
    ''' Vráti informáciu či reťazec nie je prázdny.
    ''' Tzn. že nie je nothing, "", ani samé medzery = prázný
    ''' </summary>
    ''' <param name="Retazec">String na otestovanie</param>
    <Runtime.CompilerServices.Extension()>
    Function IsNotEmpty(ByVal Retazec As String) As Boolean
        Return Not IsEmpty(Retazec)
    End Function
    ''' <summary>
    ''' Vráti hodnotu ak je reťazec prázdny.
    ''' Tzn. že je nothing, "", alebo samé medzery = prázný
    ''' </summary>
    ''' <param name="Retazec">String na otestovanie</param>
    ''' <param name="HodnotaAkPrazdne">String na vrátenie v prípade že "Retazec" je prázdny</param>
    <Runtime.CompilerServices.Extension()>
    Public Sub IfEmpty(ByRef Retazec As String, ByVal HodnotaAkPrazdne As String)
        ' Whitespace-only text is replaced as well.
        If IsEmpty(Retazec) Then Retazec = HodnotaAkPrazdne
    End Sub
    ''' <summary> Konverzia reťazca na decimal </summary>
    ''' <param name="Retazec">Reťazec obsahujúci hodnotu možná na konverziu</param>
    ''' <returns></returns>
    <Runtime.CompilerServices.Extension()>
    Public Function ToDecimal(ByVal Retazec As String) As Decimal
        ' Odstráni sa mezera z oboch strán
        Dim TextPom As String = Retazec.Trim.Replace(",", ".")
        ' Retazec must not be Nothing, because Trim runs before this check.
        If IsEmpty(TextPom) Then Return 0
        ' Vrátenie hodnoty
        Dim RetVal As Decimal
        Try
            ' The comma is changed to a dot, so "12,50" reads as 12.50, but "1,234.5" becomes
            ' "1.234.5", which fails and returns 0.
            RetVal = Convert.ToDecimal(TextPom, CultureInfo.InvariantCulture)
        Catch ex As Exception
            ' Unparsable text returns 0, which cannot be told apart from a real zero.
            RetVal = 0
        End Try
        Return RetVal
    End Function


    ''' <summary> Konverzia reťazca na double </summary>
    ''' <param name="Retazec">Reťazec obsahujúci hodnotu možná na konverziu</param>
    ''' <returns></returns>
    <Runtime.CompilerServices.Extension()>
    Public Function ToDouble(ByVal Retazec As String) As Double
        ' Odstráni sa mezera z oboch strán
        Dim TextPom As String = Retazec.Trim.Replace(",", ".")
        If IsEmpty(TextPom) Then Return 0
        ' Vrátenie hodnoty
        Dim RetVal As Double
        Try
            ' The comma is treated as a decimal point here too, and failures return 0.
            RetVal = Convert.ToDouble(TextPom, CultureInfo.InvariantCulture)
        Catch ex As Exception
            RetVal = 0
        End Try
        Return RetVal
    End Function

    ''' <summary> Konverzia reťazca na integer </summary>
    ''' <param name="Retazec">Reťazec obsahujúci hodnotu možná na konverziu</param>
    ''' <returns></returns>
    <Runtime.CompilerServices.Extension()>
    Public Function ToInteger(ByVal Retazec As String) As Integer
        ' Odstráni sa mezera z oboch strán
        Dim TextPom As String = Retazec.Trim()

        If IsEmpty(TextPom) Then Return 0
        ' Vrátenie hodnoty
        Dim RetVal As Integer
        Try
            ' No comma handling: "1.5" and "1,5" both fail and return 0.
            RetVal = Convert.ToInt32(TextPom, CultureInfo.InvariantCulture)
        Catch ex As Exception
            RetVal = 0
        End Try
        Return RetVal
    End Function
    ''' <summary> Je reťazec v zozname povolených hodnôt </summary>
    ''' <param name="Retazec">Reťazec obsahujúci hodnotu možná na konverziu</param>
    ''' <param name="MozneHodnoty">Povolené texty pre kontrolovaný reťazec</param>
    ''' <returns></returns>
    <Runtime.CompilerServices.Extension()>
    Public Function IsInList(ByVal Retazec As String, ByVal ParamArray MozneHodnoty As String()) As Boolean
        Dim RetValue As Boolean = False
        For Each Moznost In MozneHodnoty
            ' This is a substring match, not equality, so "ABC" matches "B". A Nothing Retazec
            ' gives False. An empty Moznost matches any non-null string.
            If Retazec?.Contains(Moznost) Then
                RetValue = True
                Exit For
            End If
        Next
        Return RetValue
    End Function
    ''' <summary> Je reťazec v zozname povolených hodnôt bez ohľadu na mená písmen</summary>
    ''' <param name="Retazec">Reťazec obsahujúci hodnotu možná na konverziu</param>
    ''' <param name="MozneHodnoty">Povolené texty pre kontrolovaný reťazec</param>
    ''' <returns></returns>
    <Runtime.CompilerServices.Extension()>
    Public Function IsInListIgnoreCase(ByVal Retazec As String, ByVal ParamArray MozneHodnoty As String()) As Boolean
        Dim RetValue As Boolean = False
        For Each Moznost In MozneHodnoty
            ' Unlike IsInList, a Nothing Retazec throws here. Lowercasing uses the current
            ' culture.
            If Retazec.ToLower.Contains(Moznost.ToLower) Then
                RetValue = True
                Exit For
            End If
        Next
        Return RetValue
    End Function

    ''' <summary> Konverzia reťazca na boolean </summary>
    ''' <param name="Retazec">Reťazec obsahujúci hodnotu možná na konverziu</param>
    ''' <returns></returns>
    <Runtime.CompilerServices.Extension()>
    Public Function ToBoolean(ByVal Retazec As String) As Boolean
        ' Vrátenie hodnoty
        Dim RetVal As Boolean
        Try
            ' Accepts "True"/"False" and numeric text, where any nonzero number is True. Other
            ' text gives False.
            RetVal = CBool(Retazec)
        Catch ex As Exception
            RetVal = False
        End Try
        Return RetVal
    End Function
End Module
