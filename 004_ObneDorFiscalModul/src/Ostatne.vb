Imports ObneDor.FiscalModul.KasoTaxIS

''' <summary>
''' Ostatné pomocné triedy
''' </summary>
Module Ostatne
#Region "Import a export dát"

    ''' <summary>
    ''' Funkcia vráti cestu k adresáru. Na konci cesty je '\'
    ''' </summary>
    ''' <param name="Text"></param>
    ''' <returns></returns>
    Friend Function AddBs(Text As String) As String
        Dim S As String = Text

        ' Empty text is returned unchanged rather than becoming "\"; otherwise one backslash is
        ' added only if missing, so "C:\Data" gives "C:\Data\".
        If Not (Text.EndsWith("\") Or String.IsNullOrEmpty(Text)) Then S = Text & "\"
        Return S
    End Function

    ''' <summary>
    ''' Funkcia vrati obash textoveho suboru
    ''' </summary>
    ''' <param name="Subor"></param>
    ''' <returns></returns>
    Friend Function FileToStr(Subor As String) As String
        Dim Fi As New IO.FileInfo(Subor)
        Dim Reader As IO.StreamReader
        Dim Text = ""

        ' On a read error the message is shown and an empty string is returned, so callers cannot
        ' tell a failed read from an empty file.
        Try
            ' The file is read as Windows code page 1250, the same code page StrToFile writes.
            Reader = New IO.StreamReader(Subor, System.Text.Encoding.GetEncoding(1250))
            Text = Reader.ReadToEnd
            Reader.Close()
        Catch ex As Exception
            MessageBox.Show("Nie je možné načítať súbor: """ & Fi.FullName & """!" & vbNewLine & vbNewLine & ex.Message, "Pozor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return Text
    End Function

    ''' <summary>
    ''' Do suboru zapiše text. Ak existuje, prepíše ho celý.
    ''' </summary>
    ''' <param name="Subor">Cesta k súboru</param>
    ''' <param name="Text">Text ktorý sa má zapísať do súboru</param>
    ''' <param name="PridavatNaKoniecSuboru">Určuje čo sa s textom v súbore má spraviť- prepísať ho celý, alebo pridať text na koniec súboru. Prednastavene sa prepíše celý.</param>
    ''' <remarks>V prípade uvedenia cesty k neexistujúcemu adresáru, bude vytvorený!</remarks>
    Friend Function StrToFile(Text As String, Subor As String, Optional PridavatNaKoniecSuboru As Boolean = False) As Boolean
        Dim Fi = New IO.FileInfo(Subor)
        Dim Writer As IO.StreamWriter
        Dim vysledok = True

        ' The missing directory is created first because StreamWriter does not create folders. On
        ' any error the message is shown and False is returned.
        Try
            'Skontroluj, a ked treba, vytvor adresar
            If Not (Fi.Directory.Exists) Then My.Computer.FileSystem.CreateDirectory(Fi.DirectoryName)

            ' The second argument selects appending (True) or overwriting (False). Characters
            ' outside code page 1250 are not kept.
            Writer = New IO.StreamWriter(Subor, PridavatNaKoniecSuboru, System.Text.Encoding.GetEncoding(1250))
            Writer.Write(Text)
            Writer.Close()
        Catch ex As Exception
            MessageBox.Show("Nie je možné zapísať súbor: """ & Fi.FullName & """!" & vbNewLine & vbNewLine & ex.Message, "Pozor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            vysledok = False
        End Try

        Return vysledok
    End Function

    ''' <summary>
    ''' This is the same as StrToFile but writes UTF-8. Encoding.UTF8 writes a byte order mark when
    ''' the file starts empty.
    ''' </summary>
    Friend Function StrToFileUTF8(Text As String, Subor As String, Optional PridavatNaKoniecSuboru As Boolean = False) As Boolean
        Dim Fi = New IO.FileInfo(Subor)
        Dim Writer As IO.StreamWriter
        Dim vysledok = True

        Try
            'Skontroluj, a ked treba, vytvor adresar
            If Not (Fi.Directory.Exists) Then My.Computer.FileSystem.CreateDirectory(Fi.DirectoryName)

            Writer = New IO.StreamWriter(Subor, PridavatNaKoniecSuboru, System.Text.Encoding.UTF8)
            Writer.Write(Text)
            Writer.Close()
        Catch ex As Exception
            MessageBox.Show("Nie je možné zapísať súbor: """ & Fi.FullName & """!" & vbNewLine & vbNewLine & ex.Message, "Pozor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            vysledok = False
        End Try

        Return vysledok
    End Function

    ''' <summary>
    ''' Funkcia prevedie text na pole bajtov
    ''' </summary>
    ''' <param name="Text">Text</param>
    ''' <returns></returns>
    Friend Function StringToByteArray(Text As String) As Byte()
        ' ASCII keeps only characters 0 to 127; others, such as Slovak diacritics, become "?".
        Dim pole As New System.Text.ASCIIEncoding
        Return pole.GetBytes(Text)
    End Function

    ''' <summary>
    ''' Funkcia prevedie pole bajtov na string
    ''' </summary>
    ''' <param name="Text">Pole bajtov</param>
    ''' <returns></returns>
    Friend Function ByteArrayToString(Text As Byte()) As String
        ' Bytes above 127 decode to "?".
        Dim pole As New System.Text.ASCIIEncoding
        Return pole.GetString(Text)
    End Function
#End Region

#Region "Práca s textom"

    ''' <summary>
    ''' Funkcia nahradí v texte všetky výskyty hľadaného reťazca
    ''' </summary>
    Friend Function StrTran(Text As String, Hladat As String, Nahradit As String) As String
        ' The search is case sensitive, and Hladat must not be empty.
        Dim sb As New System.Text.StringBuilder(Text)
        Return sb.Replace(Hladat, Nahradit).ToString
    End Function

    ''' <summary>
    ''' Funkcia nahradí v texte znaky z Hladat znakmi na rovnakej pozícii v Nahradit. Znaky bez náhrady odstráni.
    ''' </summary>
    Friend Function ChrTran(Text As String, Hladat As String, Nahradit As String) As String
        Dim Vysledok As String = Text

        ' Null or empty text gives an empty string.
        If String.IsNullOrEmpty(Text) Then
            Return String.Empty
        Else
            Dim Znak As String

            ' Replacements run one character at a time, so a later pair can replace an earlier
            ' result: ChrTran("ab", "ab", "bc") gives "bb", then "cc".
            For i As Integer = 0 To Hladat.Length - 1
                ' Characters of Hladat with no counterpart in Nahradit are removed.
                If Nahradit.Length < i + 1 Then
                    Znak = ""
                Else
                    Znak = CStr(Nahradit(i))
                End If
                Vysledok = Vysledok.Replace(CStr(Hladat(i)), Znak)
            Next
            Return Vysledok
        End If
    End Function

    ''' <summary>
    ''' Funkcia vráti text zopakovaný zadaný počet krát
    ''' </summary>
    Friend Function Replicate(Text As String, Pocet As Integer) As String
        Dim sb As New System.Text.StringBuilder
        sb.Insert(0, Text, Pocet)
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Funkcia vráti z textu iba číslice
    ''' </summary>
    Friend Function IbaCisla(Text As String) As String
        If Text Is Nothing Then
            Return ""
        Else
            ' The inner call removes the digits, leaving the unwanted characters; the outer call
            ' removes those from the original. For example, "A-12 3" gives "123".
            Return ChrTran(Text, ChrTran(Text, "0123456789", ""), "").Trim
        End If
    End Function

    ''' <summary>
    ''' Funkcia vráti z textu iba písmená
    ''' </summary>
    Friend Function IbaPismena(Text As String) As String
        If Text Is Nothing Then
            Return ""
        Else
            ' Only ASCII letters are kept, so "Čaj 2" gives "aj".
            Return ChrTran(Text, ChrTran(Text, "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ", ""), "").Trim
        End If
    End Function

    ''' <summary>
    ''' Funkcia vráti z textu iba povolené znaky
    ''' </summary>
    Friend Function IbaPovoleneZnaky(Text As String) As String
        ' vbCrLf is included so line breaks count as allowed.
        Dim PovoleneZnaky As String = "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZáäćčďéěíĺľńňóôŕřśšťúůýźžÁÄĆČĎÉĚÍĹĽŃŇÓÔŔŘŚŠŤÚŮÝŹŽ0123456789~!?@#$%^*()_+|/\-=[]{};:,. " & vbCrLf
        Return ChrTran(Text, ChrTran(Text, PovoleneZnaky, " "), " ")
    End Function

    ''' <summary>
    ''' Funkcia vráti veľkosť v bajtoch ako text s jednotkou
    ''' </summary>
    Friend Function VelkostBajty(Velkost As ULong) As String
        Select Case Velkost
            ' The limits are powers of 1024. The division yields Double, formatted with the
            ' current culture, so 1536 gives "1.5 kB" or "1,5 kB".
            Case Is < 1024UL
                Return Velkost.ToString & " B"
            Case Is < 1048576UL
                Return (Velkost / 1024).ToString("0.0") & " kB"
            Case Is < 1073741824UL
                Return (Velkost / 1048576).ToString("0.0") & " MB"
            Case Is < 1099511627776UL
                Return (Velkost / 1073741824).ToString("0.0") & " GB"
            Case Else
                Return (Velkost / 1099511627776).ToString("0.0") & " TB"
        End Select
    End Function

    ''' <summary>
    ''' Funkcia vycentruje text na zadanú veľkosť
    ''' </summary>
    Friend Function PadCenter(Text As String, Velkost As Integer) As String
        ' Empty text gives an empty string, not Velkost spaces.
        If Text.Length = 0 Then
            Return String.Empty
        Else
            ' Text longer than Velkost is returned whole, not truncated.
            If Not (Text.Length - 1 < Velkost) Then
                Return Text
            Else
                ' An odd leftover space goes to the right, so "AB" at 7 gives "  AB   ".
                Dim Medzery As Integer = (Velkost - Text.Length) \ 2
                Dim Vysledok As String = Space(Medzery) & Text
                Vysledok = Vysledok.PadRight(Velkost)
                Return Vysledok
            End If
        End If
    End Function

    ''' <summary>
    ''' Funkcia vráti Text1 doplnený medzerami a Text2 zarovnaný vpravo na zadanú veľkosť
    ''' </summary>
    Friend Function PadText(Text1 As String, Text2 As String, Velkost As Integer) As String
        ' Text2 must not be longer than Velkost. A long Text1 is not cut, so the result can exceed
        ' Velkost. For example, "Spolu", "1.20", 12 gives "Spolu   1.20".
        Text1 = Text1.PadRight(Velkost - Text2.Length, " "c)
        Dim Vysledok As String = String.Format("{0}{1}", Text1, Text2)
        Return Vysledok
    End Function

    ''' <summary>
    ''' Funkcia odstráni z textu diakritiku
    ''' </summary>
    Friend Function RemoveDiacritics(s As String) As String
        ' FormD splits "č" into "c" plus a combining mark, and dropping NonSpacingMark leaves "c".
        ' Letters with no decomposed form are kept as they are.
        s = s.Normalize(System.Text.NormalizationForm.FormD)
        Dim sb As New System.Text.StringBuilder

        For Each Znak As Char In s
            If Not (System.Globalization.CharUnicodeInfo.GetUnicodeCategory(Znak) = System.Globalization.UnicodeCategory.NonSpacingMark) Then sb.Append(Znak)
        Next
        Return sb.ToString
    End Function
#End Region

#Region "Zaokrúhľovanie"

    Friend Function Round(Cislo As Double, DesatinneMiesta As Integer) As Double
        ' Rounding goes through Decimal so that 2.675 gives 2.68, not the binary-double 2.67.
        ' Values outside the Decimal range, NaN and infinity throw.
        Return Convert.ToDouble(System.Math.Round(Convert.ToDecimal(Cislo), DesatinneMiesta, MidpointRounding.AwayFromZero))
    End Function

    Friend Function Round(Cislo As Decimal, DesatinneMiesta As Integer) As Decimal
        ' Midpoints round away from zero, so 0.125 gives 0.13, not 0.12.
        Return System.Math.Round(Cislo, DesatinneMiesta, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' Funkcia na zaokrúhlovaniu čísel
    ''' </summary>
    ''' <param name="pCislo">Číslo na zaokrúhlovania</param>
    ''' <param name="pZaokruhlitNaCislo">Číslo, na ktoré sa má zaokrúhliť</param>
    ''' <example>RoundX(Obchod.CenaCelkom, 0.05)</example>
    Friend Function RoundX(pCislo As Decimal, pZaokruhlitNaCislo As Decimal) As Decimal
        If pZaokruhlitNaCislo <> 0 Then
            ' The number is divided by the step, rounded, then multiplied back: 12.37 / 0.05 =
            ' 247.4 gives 12.35, and 12.375 gives 248 × 0.05 = 12.40. A step of 0 rounds to a
            ' whole number.
            Return Math.Round(pCislo / pZaokruhlitNaCislo, 0, MidpointRounding.AwayFromZero) * pZaokruhlitNaCislo
        Else
            Return Math.Round(pCislo, 0, MidpointRounding.AwayFromZero)
        End If
    End Function

    ''' <summary>
    ''' Funkcia na zaokrúhlovanie čísel vo forme money
    ''' </summary>
    ''' <param name="pCislo">Číslo na zaokrúhlovania vo forme money</param>
    Friend Function RoundNaPatCentov(pCislo As Decimal) As Decimal
        ' The sign is removed first so negative amounts round symmetrically: -1.23 gives -1.25.
        Dim CislenyZnamienkoMinus As Boolean = (pCislo < 0)
        pCislo = Math.Abs(pCislo)

        ' Amounts 0.01 to 0.02 would round to 0, so they become 0.05 instead. A nonzero amount
        ' therefore never rounds to zero, while 0 stays 0.
        If pCislo > 0D AndAlso pCislo <= 0.02D Then
            RoundNaPatCentov = 0.05D * If(CislenyZnamienkoMinus, -1D, 1D)
        Else
            RoundNaPatCentov = RoundX(pCislo, 0.05D) * If(CislenyZnamienkoMinus, -1D, 1D)
        End If
    End Function
#End Region

#Region "Formátovanie čísel"
    ''' <summary>
    ''' Funkcia vráti číslo ako reťazec s desatinnou bodkou
    ''' </summary>
    ''' <param name="Cislo">Vstupné číslo</param>
    ''' <param name="MinimalnyPocetDesMiest">Na minimálny počet desatinných miest doplní čísla 0</param>
    ''' <param name="MaximalnyPocetDesMiest">Na maximálny počet desatinných miest sa číslo zaokrúhli</param>
    ''' <returns></returns>
    Friend Function Num2Str(Cislo As Double, MinimalnyPocetDesMiest As Integer, MaximalnyPocetDesMiest As Integer) As String
        Dim RetVal As String = ""
        ' The number is rounded first, so digits are counted on the rounded value: Num2Str(1.5, 2,
        ' 4) gives "1.50".
        Dim vstupneCisloRound As Double = Round(Cislo, MaximalnyPocetDesMiest)

        ' The comma is swapped because "." in the format prints the culture separator.
        RetVal = vstupneCisloRound.ToString(VratPocetDesatinnychMiestStringFormat(vstupneCisloRound, MinimalnyPocetDesMiest)).Replace(",", ".")
        Return RetVal
    End Function

    ''' <summary>
    ''' Funkcia vráti počet desatinných miest čísla pre ToString format.
    ''' </summary>
    ''' <param name="Cislo"></param>
    ''' <returns></returns>
    Friend Function VratPocetDesatinnychMiestStringFormat(Cislo As Double, Optional Minimalne As Integer = 0) As String
        ' The separator is read from the current culture because the ToString below uses it.
        Dim DecimalSeparator = Convert.ToChar(System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        ' 1.25 prints as "1.25000000000000000", trims to "1.25", and its fractional part "25" has
        ' length 2, giving "0.00".
        Dim PocetDesMiest = CDec(Cislo).ToString("0.00000000000000000").TrimEnd("0"c).Split(DecimalSeparator)(1).Length

        If PocetDesMiest < Minimalne Then PocetDesMiest = Minimalne
        Return String.Format("0.{0}", Replicate("0", PocetDesMiest))
    End Function
#End Region

    ''' <summary>
    ''' Funkcia vráti adresár pre program files (x86) pre OS 32-64bit
    ''' </summary>
    ''' <returns>povráti adresár</returns>
    Friend Function VratProgramFilesX86Adresar() As String
        Dim OperatyvnaPamat = Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE")
        Dim ProgramFilesX86Adresar = My.Computer.FileSystem.SpecialDirectories.ProgramFiles

        ' A 64-bit process reads ProgramFiles(x86); in a 32-bit process ProgramFiles already
        ' points to the x86 folder.
        If Not (OperatyvnaPamat Is Nothing) Then If OperatyvnaPamat.Contains("64") Then ProgramFilesX86Adresar = Environment.GetEnvironmentVariable("ProgramFiles(x86)")
        ' Without ProgramFiles(x86), as on 32-bit Windows, the plain ProgramFiles folder is used.
        If (ProgramFilesX86Adresar Is Nothing) Then ProgramFilesX86Adresar = My.Computer.FileSystem.SpecialDirectories.ProgramFiles

        Return ProgramFilesX86Adresar
    End Function

    ''' <summary>
    ''' Funkcia vráti systémové informácie o programe, užívateľovi a OS
    ''' </summary>
    ''' <returns></returns>
    Friend Function SystemInfo() As String
        Dim Vysledok = ""

        ' Sections are separated by an empty line.
        Vysledok &= String.Format("{0}{1}", "ŠTART PROGRAMU:", vbNewLine)
        Vysledok &= String.Format(" Aktuálny dátum, čas: {0}{1}", Now.ToLocalTime, vbNewLine)
        Vysledok &= String.Format("{0}{1}", "", vbNewLine)
        Vysledok &= String.Format("{0}{1}", "PROGRAM:", vbNewLine)
        Vysledok &= String.Format(" Program: {0}{1}", My.Application.Info.AssemblyName, vbNewLine)
        Vysledok &= String.Format(" Cesta: {0}{1}", My.Application.Info.DirectoryPath, vbNewLine)
        Vysledok &= String.Format(" Verzia: {0}{1}", FM.Verzia, vbNewLine)
        Vysledok &= String.Format(" Dátum EXE: {0}{1}", FM.VerziaDatum, vbNewLine)
        Vysledok &= String.Format(" Pamäť: {0}{1}", VelkostBajty(System.Convert.ToUInt32(System.Diagnostics.Process.GetCurrentProcess().PrivateMemorySize64)), vbNewLine)
        Vysledok &= String.Format("{0}{1}", "", vbNewLine)
        Vysledok &= String.Format("{0}{1}", "UŽÍVATEĽ:", vbNewLine)
        Vysledok &= String.Format(" Užívateľ: {0}{1}", SystemInformation.UserName, vbNewLine)
        Vysledok &= String.Format(" Názov počítača: {0}{1}", SystemInformation.ComputerName, vbNewLine)
        Vysledok &= String.Format(" Terminálové pripojenie: {0}{1}", IIf(SystemInformation.TerminalServerSession, "Áno", "Nie"), vbNewLine)
        Vysledok &= String.Format("{0}{1}", "", vbNewLine)
        Vysledok &= String.Format("{0}{1}", "WINDOWS:", vbNewLine)
        Vysledok &= String.Format(" Operačný systém: {0}, verzia: {1}{2}", My.Computer.Info.OSFullName.Trim, My.Computer.Info.OSVersion, vbNewLine)

        Return Vysledok
    End Function
End Module
