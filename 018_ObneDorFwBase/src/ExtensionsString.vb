Imports System.Globalization
Imports System.Runtime.CompilerServices
Imports System.Text
Imports System.Text.RegularExpressions

Public Module ExtensionsString

    <Extension>
    Public Function GetHashCode2(Retazec As String) As Integer

        ' MD5 gives a hash that stays the same across processes and runs, unlike
        ' String.GetHashCode. Only its first four bytes are used.
        Dim provider = System.Security.Cryptography.MD5.Create()
        Dim hashVal As Byte() = provider.ComputeHash(Encoding.UTF8.GetBytes(Retazec))
        Return BitConverter.ToInt32(hashVal, 0)

    End Function

    ''' <summary>
    ''' Vráti True ak je string NULL alebo prázdny
    ''' </summary>
    ''' <param name="Retazec"></param>
    ''' <returns></returns>
    <Runtime.CompilerServices.Extension()> Public Function IsEmpty(Retazec As String) As Boolean

        ' Whitespace-only text counts as empty, since it is trimmed first.
        Return String.IsNullOrEmpty(Retazec?.Trim())

    End Function

    ''' <summary>
    ''' Vráti True ak string nie je Null ani prázdny
    ''' </summary>
    ''' <param name="Retazec"></param>
    ''' <returns></returns>
    <Runtime.CompilerServices.Extension()> Public Function IsNotEmpty(Retazec As String) As Boolean
        Return String.IsNullOrEmpty(Retazec?.Trim()) = False
    End Function

    ''' <summary>
    ''' Ak je Stirng prázdny alebo Null tak namiesto neho vráti dodaný string
    ''' </summary>
    ''' <param name="Retazec">Samotný reťazec</param>
    ''' <param name="HodnotaAkPrazdne">Sem sa vloží string ak je reťazec sám prázdny alebo Null</param>
    <Runtime.CompilerServices.Extension()> Public Sub IfEmpty(ByRef Retazec As String, HodnotaAkPrazdne As String)
        If IsEmpty(Retazec) Then
            Retazec = HodnotaAkPrazdne
        End If
    End Sub

    ''' <summary>
    ''' Ak je Stirng neprázdny tak doň vloží dodaný string
    ''' </summary>
    ''' <param name="Retazec">Samotný reťazec</param>
    ''' <param name="HodnotaAkNieJePrazdne">Sem sa vloží string ak je reťazec neprázdny</param>
    <Runtime.CompilerServices.Extension()> Public Sub IfNotEmpty(ByRef Retazec As String, HodnotaAkNieJePrazdne As String)
        If IsNotEmpty(Retazec) Then
            ' Appends to the existing value rather than replacing it.
            Retazec &= HodnotaAkNieJePrazdne
        End If
    End Sub

    ''' <summary>
    ''' Dáva pozor na 1 detail. Inovariant v regionu používa presne .
    ''' Oracle používa prvý paran vždy .
    ''' </summary>
    <Runtime.CompilerServices.Extension()>
    Public Function ToDecimal(Retazec As String) As Decimal
        If IsEmpty(Retazec?.Trim) Then Return 0
        ' Commas become dots, so "1,5" and "1.5" both give 1.5. "1.234,5" becomes "1.234.5"
        ' and returns 0.
        Dim IR = Retazec.Trim.Replace(","c, "."c)
        Try
            ' Any parse failure returns 0, so 0 does not tell a real zero from bad input.
            Return Convert.ToDecimal(IR, System.Globalization.CultureInfo.InvariantCulture)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    <Runtime.CompilerServices.Extension()>
    Public Function ToDouble(Retazec As String) As Double
        Dim IR = Retazec.Trim.Replace(","c, "."c)
        If IsEmpty(IR) Then Return 0
        Try
            Return Convert.ToDouble(IR, System.Globalization.CultureInfo.InvariantCulture)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Konvertuje string na integer. Ak taký formát pre konverzlu čísla nie je tak vráti 0
    ''' </summary>
    ''' <param name="Retazec">String, ktorý sa konvertuje na Integer</param>
    ''' <returns></returns>
    <Runtime.CompilerServices.Extension()> Public Function ToInteger(Retazec As String) As Integer
        If IsEmpty(Retazec) Then Return 0
        Dim lRetazec = Retazec.Trim
        If IsEmpty(lRetazec) Then Return 0
        Try
            ' Only whole numbers parse. "1.5" or a value outside the Int32 range returns 0.
            Return Convert.ToInt32(lRetazec, System.Globalization.CultureInfo.InvariantCulture)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    <Runtime.CompilerServices.Extension()> Public Function ToLong(Retazec As String) As Long
        Dim lRetazec = Retazec.Trim
        If IsEmpty(lRetazec) Then Return 0
        Try
            Return Convert.ToInt64(lRetazec, System.Globalization.CultureInfo.InvariantCulture)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    <Runtime.CompilerServices.Extension()> Public Function IsInList(Retazec As String, ParamArray MozneHodnoty() As String) As Boolean

        Dim Je As Boolean = False

        For Each MoznaHodnota In MozneHodnoty
            ' Matches when any listed value is a substring, not only on equality: "abc" is in
            ' the list "b". Nothing never matches.
            If Retazec?.Contains(MoznaHodnota) Then
                Je = True
                Exit For
            End If
        Next

        Return Je

    End Function

    <Extension()> Public Function IsInListIgnoreCase(Retazec As String, ParamArray MozneHodnoty() As String) As Boolean

        Dim Je As Boolean = False

        For Each MoznaHodnota In MozneHodnoty
            ' Case is ignored by lowering both sides with the current culture.
            If Retazec.ToLower.Contains(MoznaHodnota.ToLower) Then
                Je = True
                Exit For
            End If
        Next

        Return Je

    End Function

    '''<summary>
    ''' Testuje či reťazec obsahuje iba povolené znaky zo zapísaného charSet.
    ''' Funkcia je case-sensitive.
    ''' Ak je zapnutý parameter requireSpecified, vyžadovaný musí byť každý z poľa charSet.
    ''' </summary>
    <Extension()> Public Function ContainsOnlySpecifiedChars(ByVal inputStr As String, ByVal charSet As String(), Optional ByVal requireSpecified As Boolean = False) As Boolean
        ' With requireSpecified, every charSet entry must occur at least once, or the result
        ' is False.
        If requireSpecified Then
            Dim requirementSatisfied As Boolean = False
            For i As Integer = 0 To charSet.Length - 1 Step 1
                If (inputStr.Contains(charSet(i))) = False Then
                    requirementSatisfied = True
                End If
            Next
            If requirementSatisfied Then
                Return False
            End If
        End If
        ' The entries form one regex character class. The pattern also matches an empty
        ' string, so "" passes unless an entry is required.
        Dim regexPattern As String = String.Format("^[{0}]*$", String.Join(",", charSet))
        Return Regex.IsMatch(inputStr, regexPattern)
    End Function

    ''' <summary>
    ''' Premení reťazec na Boolean. Ak nie je možné tak vráti False
    ''' </summary>
    ''' <param name="Retazec">String, ktorý sa konvertuje na Boolean</param>
    ''' <returns></returns>
    <Runtime.CompilerServices.Extension()> Public Function ToBoolean(Retazec As String) As Boolean
        If IsEmpty(Retazec) Then Return False
        Try
            ' CBool accepts "True"/"False" and numeric text. Anything else returns False.
            Return CBool(Retazec)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Premení string na date.
    ''' </summary>
    <Runtime.CompilerServices.Extension()> Public Function ToDate(Retazec As String,
                                                                  Optional format As String = "",
                                                                  Optional cultureSk As Boolean = True) As DateTime
        ' Slovak culture is the default. cultureSk = False switches to the invariant culture.
        Dim lCulture = System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK")
        If cultureSk = False Then lCulture = CultureInfo.InvariantCulture
        Try
            If format <> "" Then
                Return DateTime.ParseExact(Retazec, format, lCulture)
            Else
                Return DateTime.Parse(Retazec, lCulture)
            End If
        Catch
            ' Unparsable input returns DateTime.MinValue, not an error.
            Return New Date()
        End Try
    End Function

    ''' <summary>
    ''' Konvertuje string na guid. Ak sa mu to nepodarí tak to vráti empty guid
    ''' </summary>
    <Runtime.CompilerServices.Extension()> Public Function ToGuid(ByVal Retazec As String) As Guid
        Dim Gd As Guid
        ' TryParse leaves Guid.Empty on failure, including for Nothing.
        Guid.TryParse(Retazec, Gd)
        Return Gd
    End Function

    ''' <summary>
    ''' Prevedie string na pole stringov po jendotlivých písmenkách - znakoch.
    ''' </summary>
    ''' <param name="retazec">Spracovávaný string</param>
    ''' <returns></returns>
    <Extension()> Public Function ToStringArray(ByVal retazec As String) As String()
        ' Whitespace-only input also gives an empty array, because IsEmpty trims.
        If retazec.IsEmpty Then Return {}
        Dim lParts As Char() = retazec.ToCharArray()
        Dim lStringParts = lParts.Select(Function(c) c.ToString()).ToArray()
        Return lStringParts
    End Function

    ''' <summary>
    ''' Substring, ktorý vráti praného a prázdny string ak nemá čo vrátiť
    ''' </summary>
    <Runtime.CompilerServices.Extension>
    Public Function SafeSubstring(zdroj As String, startIndex As Integer, length As Integer) As String
        If zdroj.IsEmpty Then Return String.Empty
        ' Out-of-range start and length are clamped: ("abcdef", 4, 10) gives "ef", and a start
        ' past the end gives "".
        If startIndex < 0 Then startIndex = 0
        If startIndex >= zdroj.Length Then Return ""
        Dim availableLength As Integer = zdroj.Length - startIndex
        If length > availableLength Then length = availableLength
        Return zdroj.Substring(startIndex, length)
    End Function

    ''' <summary>
    ''' Extension namiesta indexOf
    ''' </summary>
    <Runtime.CompilerServices.Extension()> Public Function Substring(Retazec As String, startIndex As Integer, endIndex As Integer,
                                                                        returnPovodnyAkIndexyNevyhovuju As Boolean, Optional errorAkProblem As Boolean = True) As String

        Dim Sub_ As String = String.Empty
        If returnPovodnyAkIndexyNevyhovuju Then Sub_ = Retazec

        ' endIndex is exclusive: ("abcdef", 1, 4) gives "bcd".
        Dim dlzka = endIndex - startIndex
        ' A negative index keeps the fallback, which is the original string or "" depending on
        ' returnPovodnyAkIndexyNevyhovuju.
        If startIndex >= 0 AndAlso endIndex >= 0 Then
            ' With errorAkProblem, an invalid range throws ArgumentOutOfRangeException from
            ' String.Substring. Otherwise the fallback is kept.
            If errorAkProblem Then
                Sub_ = Retazec.Substring(startIndex, dlzka)
            Else
                If MozemSubstring(Retazec, startIndex, dlzka) Then
                    Sub_ = Retazec.Substring(startIndex, dlzka)
                End If
            End If
        End If

        Return Sub_

    End Function

    <Extension()> Public Function MozemSubstring(Retazec As String, startIndex As Integer, length As Integer) As Boolean
        If startIndex < 0 Then Return False
        If startIndex > Retazec.Length Then Return False
        If length < 0 Then Return False
        ' Compared as startIndex > Length - length so that startIndex + length cannot overflow
        ' Integer.
        If startIndex > Retazec.Length - length Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Nahradí posledný výskyt podreťazca
    ''' </summary>
    <Extension()> Public Function ReplaceLast(Retazec As String, oldString As String, newString As String) As String

        ' LastIndexOf(String) compares culture-sensitively. No match returns the input
        ' unchanged.
        Dim place = Retazec.LastIndexOf(oldString)

        If place = -1 Then
            Return Retazec
        End If

        Return Retazec.Remove(place, oldString.Length).Insert(place, newString)

    End Function

    ''' <summary>
    ''' Domnieva extension - tak ako vo wordfe nakoľko poskakuje
    ''' E="teXT"
    ''' E.WriteLine("Text")
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub WriteLine(ByRef Retazec As String, Text As String)

        ' Nothing is treated as empty, and the first line gets no leading newline.
        Retazec = If(Retazec, String.Empty)

        ' A newline is added only if one is not already there: "a" then "b" gives "a" &
        ' NewLine & "b".
        If Retazec.Length > 0 AndAlso Not Retazec.EndsWith(System.Environment.NewLine) Then
            Retazec = String.Format("{0}{1}", Retazec, System.Environment.NewLine)
        End If

        Retazec = String.Format("{0}{1}", Retazec, Text)

    End Sub

    ''' <summary>
    ''' Výstup vynechá riadok
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub WriteBlankLine(ByRef Retazec As String, Optional Pocet As Int32 = 1)
        Retazec = If(Retazec, String.Empty)
        ' A zero or negative count still adds one line break.
        Pocet = If(Pocet <= 0, 1, Pocet)
        ' Invoke the String.Join...
        Dim concated = String.Join(String.Empty, Enumerable.Repeat(Environment.NewLine, Pocet))
        ' ...to concatenate the strings with String.Empty as the seperator.
        Retazec = String.Format("{0}{1}", Retazec, concated)
    End Sub

    ''' <summary>
    ''' Spočíta, kolko krát sa subString vyskytuje v mainString
    ''' </summary>
    <Runtime.CompilerServices.Extension()> Public Function CountOccurrences(mainString As String, substring As String) As Integer
        ' Counts non-overlapping matches of the escaped literal: "aaa" with "aa" gives 1.
        Return System.Text.RegularExpressions.Regex.Split(mainString, System.Text.RegularExpressions.Regex.Escape(substring)).Length - 1
    End Function

    <System.Runtime.CompilerServices.Extension()> Public Function StartsWith(Retazec As String, StartingValues() As String) As Boolean

        Dim Je As Boolean = False

        For Each Start In StartingValues
            ' Culture-sensitive StartsWith. An empty array gives False.
            If Retazec.StartsWith(Start) Then
                Je = True
                Exit For
            End If
        Next

        Return Je

    End Function

End Module
