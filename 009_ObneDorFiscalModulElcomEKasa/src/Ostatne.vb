Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Globalization
Imports System.Threading

Friend Module Ostatne

    ''' <summary> Funkcia kontroluje existenciu lomítka \, vstupný text vráti s lomítkom na konci. </summary>
    ''' <param name="Text"></param>
    ''' <returns></returns>
    Friend Function AddBs(Text As String) As String
        Dim Vystup As String = Text
        If (Not ((Text.EndsWith("\") Or String.IsNullOrEmpty(Text)))) Then
            Vystup = Text & "\"
        End If
        Return Vystup
    End Function

    ''' <summary> Načíta Text subor do stringu. </summary>
    ''' <param name="Subor"></param>
    ''' <returns></returns>
    Friend Function FileToStr(Subor As String) As String

        Dim fi As New FileInfo(Subor)

        Dim sr As StreamReader
        Dim Text As String = ""

        Try
            ' Code page 1250 is the Windows Central European encoding. On failure the user sees a
            ' message and an empty string is returned.
            sr = New StreamReader(Subor, System.Text.Encoding.GetEncoding(1250))
            Text = sr.ReadToEnd()
            sr.Close()
        Catch Ex As Exception
            MessageBox.Show("Nie je možné načítať súbor: """ & fi.FullName & """!" & vbCrLf & vbCrLf & Ex.Message, "Pozor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return Text

    End Function

    ''' <summary> Zapíše string do súboru. </summary>
    ''' <param name="Text"></param>
    ''' <param name="Subor"></param>
    ''' <param name="PridavatNaKoniecSuboru"></param>
    ''' <returns></returns>
    Friend Function StrToFile(Text As String, Subor As String, Optional PridavatNaKoniecSuboru As Boolean = False) As Boolean

        Dim fi As New FileInfo(Subor)

        Dim sr As StreamWriter
        Dim Result As Boolean = True

        Try
            If (Not (fi.Directory.Exists)) Then My.Computer.FileSystem.CreateDirectory(fi.DirectoryName)
            ' The missing directory is created first. Any failure is shown to the user and
            ' reported as False.
            sr = New StreamWriter(Subor, PridavatNaKoniecSuboru, System.Text.Encoding.GetEncoding(1250))
            sr.Write(Text)
            sr.Close()
        Catch Ex As Exception
            MessageBox.Show("Nie je možné zapísať súbor: """ & fi.FullName & """!" & vbCrLf & vbCrLf & Ex.Message, "Pozor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Result = False
        End Try

        Return Result

    End Function

    ''' <summary> Zapíše string do súboru kódovaného v UTF8. </summary>
    ''' <param name="Text"></param>
    ''' <param name="Subor"></param>
    ''' <param name="PridavatNaKoniecSuboru"></param>
    ''' <returns></returns>
    Friend Function StrToFileUTF8(Text As String, Subor As String, Optional PridavatNaKoniecSuboru As Boolean = False) As Boolean

        Dim fi As New FileInfo(Subor)

        Dim sr As StreamWriter
        Dim Result As Boolean = True

        Try
            If (Not (fi.Directory.Exists)) Then My.Computer.FileSystem.CreateDirectory(fi.DirectoryName)
            ' Encoding.UTF8 writes a byte order mark when it starts a new or empty file.
            sr = New StreamWriter(Subor, PridavatNaKoniecSuboru, System.Text.Encoding.UTF8)
            sr.Write(Text)
            sr.Close()
        Catch Ex As Exception
            MessageBox.Show("Nie je možné zapísať súbor: """ & fi.FullName & """!" & vbCrLf & vbCrLf & Ex.Message, "Pozor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Result = False
        End Try

        Return Result

    End Function

    ''' <summary> Prevedie string na pole bajtov. </summary>
    ''' <param name="Text"></param>
    ''' <returns></returns>
    Friend Function StringToByteArray(Text As String) As Byte()
        Dim Enc As New System.Text.ASCIIEncoding()
        ' Characters outside ASCII, including Slovak diacritics, become "?".
        Return Enc.GetBytes(Text)
    End Function

    ''' <summary> Prevedie pole bajtov na string. </summary>
    ''' <param name="Text"></param>
    ''' <returns></returns>
    Friend Function ByteArrayToString(Text As Byte()) As String
        Dim Enc As New System.Text.ASCIIEncoding()
        Return Enc.GetString(Text)
    End Function

    ''' <summary> Nahradí v stringu Text reťazec Hladat reťazcom Nahradit. </summary>
    ''' <param name="Text"></param>
    ''' <param name="Hladat"></param>
    ''' <param name="Nahradit"></param>
    ''' <returns></returns>
    Friend Function StrTran(Text As String, Hladat As String, Nahradit As String) As String
        Dim Sb As New StringBuilder(Text)
        ' Matching is ordinal and case-sensitive. Hladat must not be empty.
        Return Sb.Replace(Hladat, Nahradit).ToString
    End Function

    ''' <summary> Nahradí v stringu Text znaky z pola Hladat znakmi z pola Nahradit. </summary>
    ''' <param name="Text"></param>
    ''' <param name="Hladat"></param>
    ''' <param name="Nahradit"></param>
    ''' <returns></returns>
    Friend Function ChrTran(Text As String, Hladat As String, Nahradit As String) As String

        Dim Vystup As String = Text

        'ak máme menej znakov v poli nahradit, 
        '  tak vynahradíme to čo sa zmestí, zvyšné doplníme prázdnym stringom
        Dim Odkial As String
        For i As Integer = 0 To Hladat.Length - 1
            ' Characters of Hladat beyond the length of Nahradit are deleted, so an empty Nahradit
            ' removes them all.
            If (Not (Nahradit.Length >= i + 1)) Then
                Odkial = ""
            Else
                Odkial = Nahradit.Chars(i)
            End If
            ' Pairs are applied one after another to the running result, so a character produced
            ' by an earlier pair can be replaced again by a later one. Example: ChrTran("ab",
            ' "ab", "bc") gives "cc".
            Vystup = Vystup.Replace(Hladat.Chars(i), Odkial)
        Next

        Return Vystup

    End Function

    ''' <summary> Zopakuje string Text. </summary>
    ''' <param name="Text"></param>
    ''' <param name="Pocet"></param>
    ''' <returns></returns>
    Friend Function Replicate(Text As String, Pocet As Integer) As String
        Dim sb As New StringBuilder
        ' Pocet 0 gives an empty string.
        sb.Insert(0, Text, Pocet)
        Return sb.ToString
    End Function

    ''' <summary> V stringu ponechá len čísla. </summary>
    ''' <param name="Text"></param>
    ''' <returns></returns>
    Friend Function IbaCisla(Text As String) As String
        If (Text Is Nothing) Then Return ""
        Dim AllowCharacters As String = "0123456789"
        ' Two passes. The first strips the allowed characters, leaving only the unwanted ones. The
        ' second strips those from the original. Example: "A1-2" gives Temp "A-" and then "12".
        Dim Temp As String = ChrTran(Text, AllowCharacters, "")  '1 replacing action
        Return ChrTran(Text, Temp, "").Trim()  '2 replacing action
    End Function

    ''' <summary> V stringu ponechá len písmená. </summary>
    ''' <param name="Text"></param>
    ''' <returns></returns>
    Friend Function IbaPismena(Text As String) As String
        If (Text Is Nothing) Then Return ""
        Dim AllowCharacters As String = "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ"
        Dim Temp As String = ChrTran(Text, AllowCharacters, "")  '1 replacing action
        Return ChrTran(Text, Temp, "").Trim()  '2 replacing action
    End Function

    ''' <summary> V stringu ponechá iba povolené znaky. </summary>
    ''' <param name="Text"></param>
    ''' <returns></returns>
    Friend Function IbaPovoleneZnaky(Text As String) As String
        Dim AllowCharacters As String = "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZáäćčďéěíĺľńňóôŕřśšťúůýźžÁÄĆČĎÉĚÍĹĽŃŇÓÔŔŘŚŠŤÚŮÝŹŽ0123456789~!?@#$%^*()_+|/\-=[]{};:,. "
        Dim Temp As String = ChrTran(Text, AllowCharacters, Space(1))      '1 replacing action
        ' The first character of Temp becomes a space and the other unwanted characters are
        ' removed, because ChrTran uses an empty string when replacements run out. If Temp is
        ' empty the text is returned unchanged.
        Return ChrTran(Text, Temp, Space(1))  '2 replacing action
    End Function

    ''' <summary> Vráti hodnotu Veľkosť v bajtoch, kB, MB, GB, TB s odpovedajúcim sufixom {B, kB, MB, GB, TB} . </summary>
    ''' <param name="Velkost"> Veľkosť v bajtoch. </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function VelkostBajty(Velkost As ULong) As String
        ' The thresholds are powers of 1024. Example: 1536 gives "1.5 kB". The decimal separator
        ' follows the current culture.
        Select Case Velkost
            Case Is < 1024  ' bajty
                Return Velkost.ToString & " B"
            Case Is < 1048576  ' kilobajty
                Return (Velkost / 1024).ToString("0.0") & " kB"
            Case Is < 1073741824 ' megabajty
                Return (Velkost / 1048576).ToString("0.0") & " MB"
            Case Is < 1099511627776 ' gigabajty
                Return (Velkost / 1073741824).ToString("0.0") & " GB"
            Case Else  ' terabajty
                Return (Velkost / 1099511627776).ToString("0.0") & " TB"
        End Select
    End Function

    ''' <summary> Vráti string o aktuálnom systéme, s jeho verziami a o internom sw. </summary>
    ''' <returns></returns>
    Friend Function SystemInfo() As String

        Dim s As String = ""
        ' Sections are separated by empty lines.
        s &= String.Format("{0}{1}", "ŠTART PROGRAMU:", vbCrLf)
        s &= String.Format(" Aktuálny dátum, čas: {0}{1}", Now.ToLocalTime, vbCrLf)
        s &= String.Format("{0}{1}", "", vbCrLf)
        s &= String.Format("{0}{1}", "PROGRAM:", vbCrLf)
        s &= String.Format(" Program: {0}{1}", My.Application.Info.AssemblyName, vbCrLf)
        s &= String.Format(" Cesta: {0}{1}", My.Application.Info.DirectoryPath, vbCrLf)
        s &= String.Format(" Verzia: {0}{1}", FM.Verzia, vbCrLf)
        s &= String.Format(" Dátum EXE: {0}{1}", FM.VerziaDatum, vbCrLf)
        s &= String.Format(" Pamäť: {0}{1}", VelkostBajty(Convert.ToUInt32(Process.GetCurrentProcess().PrivateMemorySize64)), vbCrLf)
        s &= String.Format("{0}{1}", "", vbCrLf)
        s &= String.Format("{0}{1}", "UŽÍVATEĽ:", vbCrLf)
        s &= String.Format(" Užívateľ: {0}{1}", SystemInformation.UserName, vbCrLf)
        s &= String.Format(" Názov počítača: {0}{1}", SystemInformation.ComputerName, vbCrLf)
        s &= String.Format(" Terminálové pripojenie: {0}{1}", IIf(SystemInformation.TerminalServerSession, "Áno", "Nie"), vbCrLf)
        s &= String.Format("{0}{1}", "", vbCrLf)
        s &= String.Format("{0}{1}", "WINDOWS:", vbCrLf)
        s &= String.Format(" Operačný systém: {0}, verzia: {1}{2}", My.Computer.Info.OSFullName.Trim, My.Computer.Info.OSVersion, vbCrLf)

        Return s

    End Function

    ''' <summary> Zaokruhlí číslo na po sebe vybraný počet desatinných miest. </summary>
    ''' <param name="Cislo"></param>
    ''' <param name="DesatinneMiesta"></param>
    ''' <returns></returns>
    Friend Function Round(Cislo As Double, DesatinneMiesta As Integer) As Double
        ' Goes through Decimal, which keeps at most 15 significant digits, so 2.675 becomes
        ' exactly 2.675 and rounds to 2.68. Values outside the Decimal range raise
        ' OverflowException.
        Return Convert.ToDouble(System.Math.Round(Convert.ToDecimal(Cislo), DesatinneMiesta, MidpointRounding.AwayFromZero))
    End Function

    ''' <summary> Zaokruhlí číslo na po sebe vybraný počet desatinných miest. </summary>
    ''' <param name="Cislo"></param>
    ''' <param name="DesatinneMiesta"></param>
    ''' <returns></returns>
    Friend Function Round(Cislo As Decimal, DesatinneMiesta As Integer) As Decimal
        Return System.Math.Round(Cislo, DesatinneMiesta, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary> Konvertuje double na string, zaokruhlí na po sebe vybraný počet desatinných miest. </summary>
    ''' <param name="Cislo"></param>
    ''' <param name="MinimalnyPocetDesMiest">
    ''' Minimálny počet desatinných miest, v zaokruhlenom výsledku.
    ''' Ak je zadané 0, tak sa celé čísla nezaokruhľujú.
    ''' </param>
    ''' <param name="MaximalnyPocetDesMiest">
    ''' Maximálny povolený počet desatinných miest pre zaokruhlenie.
    ''' </param>
    ''' <returns>číslo nie je zavokruhlené, ale naformtované do string</returns>
    Friend Function Num2Str(Cislo As Double, MinimalnyPocetDesMiest As Integer, MaximalnyPocetDesMiest As Integer) As String
        Dim Vysledok As String = ""
        Dim c As Double = Round(Cislo, MaximalnyPocetDesMiest)
        ' The culture format may produce a comma, which is replaced so the result always uses a
        ' dot. Example: Num2Str(1.23456, 2, 3) gives "1.235", and Num2Str(1.5, 2, 4) gives "1.50".
        Vysledok = c.ToString(VratPocetDesatinnychMiestStringFormat(c, MinimalnyPocetDesMiest)).Replace(",", ".")
        Return Vysledok
    End Function

    ''' <summary> Vráti zaohruhlenú hodnotu absolútne. </summary>
    ''' <param name="pCislo"></param>
    ''' <param name="pZaokruhlitNaCislo"></param>
    ''' <returns></returns>
    Friend Function RoundX(pCislo As Decimal, pZaokruhlitNaCislo As Decimal) As Decimal
        If (pZaokruhlitNaCislo <> 0) Then
            ' Counts whole steps, rounds them half away from zero and multiplies back. Example:
            ' 1.23 with step 0.05 gives 24.6, then 25, then 1.25. 0.075 gives 1.5, then 2, then
            ' 0.10.
            Return System.Math.Round(pCislo / pZaokruhlitNaCislo, 0, MidpointRounding.AwayFromZero) * pZaokruhlitNaCislo
        Else
            ' With a zero step the value is rounded to a whole number.
            Return System.Math.Round(pCislo, 0, MidpointRounding.AwayFromZero)
        End If
    End Function

    ''' <summary> Zaokrúhľuje na 5 centov, nenulové sumy do 2 centov zaokrúhli na 5 centov. </summary>
    ''' <param name="pCislo"></param>
    ''' <returns></returns>
    Friend Function RoundNaPatCentov(pCislo As Decimal) As Decimal
        Dim Vysledok As Decimal
        Dim Zaporne As Boolean = pCislo < 0
        ' Rounding works on the absolute value and the sign is put back afterwards, so negative
        ' amounts round the same way as positive ones.
        pCislo = Math.Abs(pCislo)
        ' Amounts above zero up to 0.02 become 0.05 rather than 0.00, so a small nonzero total
        ' never rounds away. Example: 0.02 gives 0.05, -0.01 gives -0.05, 0 stays 0.
        If pCislo > 0 AndAlso pCislo <= 0.02D Then
            Vysledok = CDec(0.05) * If(Zaporne, -1, 1)
        Else
            Vysledok = RoundX(pCislo, CDec(0.05)) * If(Zaporne, -1, 1)
        End If
        Return Vysledok
    End Function

    ''' <summary> Vráti formát na formátovanie čísla na po sebe vybraný počet desatinných miest. (0.00000000000000000) </summary>
    ''' <param name="Cislo"></param>
    ''' <param name="Minimalne">Zadaním čísla 0 sa celé čísla nezaokruhľujú.</param>
    ''' <returns></returns>
    Friend Function VratPocetDesatinnychMiestStringFormat(Cislo As Double, Optional Minimalne As Integer = Nothing) As String

        Dim DS As Char = Convert.ToChar(Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        ' The value is formatted with 17 decimals and trailing zeros are trimmed, so the separator
        ' always remains. Index 1 is then the significant decimals, possibly empty. Example: 1.235
        ' gives "235", so 3 places. Format and split both use the current culture.
        Dim PocetDesatinnychMiest As Integer = Convert.ToDecimal(Cislo).ToString("0.00000000000000000").TrimEnd("0").Split(DS)(1).Length

        ' Minimalne defaults to Nothing, which is 0 for Integer, so by default no minimum applies.
        If PocetDesatinnychMiest < Minimalne Then PocetDesatinnychMiest = Minimalne

        Return String.Format("0.{0}", Replicate("0", PocetDesatinnychMiest))

    End Function

    ''' <summary> Vracia resp. "C:\Program Files (x86)" na 64bitových windows a "C:\Program Files" na 32bitových. </summary>
    ''' <returns></returns>
    Friend Function VratProgramFilesX86Adresar() As String
        Dim Arch As String = Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE")
        Dim ProgramFiles As String = My.Computer.FileSystem.SpecialDirectories.ProgramFiles

        ' Handle 64 bit
        If Arch IsNot Nothing Then
            ' The variable reflects the process architecture, so a 64-bit process reads
            ' ProgramFiles(x86). A 32-bit process keeps SpecialDirectories.ProgramFiles.
            If Arch.Contains("64") Then ProgramFiles = Environment.GetEnvironmentVariable("ProgramFiles(x86)")
        End If

        'nevráť Nothing
        If ProgramFiles Is Nothing Then ProgramFiles = My.Computer.FileSystem.SpecialDirectories.ProgramFiles

        Return ProgramFiles
    End Function

    ''' <summary> Vráti odsadený text na požadovanú veľkosť. </summary>
    ''' <param name="Text"></param>
    ''' <param name="Velkost"></param>
    ''' <returns></returns>
    Friend Function PadCenter(Text As String, Velkost As Integer) As String

        If (Text.Length = 0) Then
            Return String.Empty
        End If

        ' Text longer than Velkost is returned uncut. When the padding is odd, the extra space
        ' goes to the right. Example: "ab" with 5 gives " ab  ".
        If Not (Text.Length - 1 >= Velkost) Then
            Dim Odsadenie As Integer = (Velkost - Text.Length) \ 2
            Dim Value As String = Space(Odsadenie) & Text
            Dim PadChar As Char = ChrW(32)
            Value = Value.PadRight(Velkost, PadChar)
            Return Value
        End If

        Return Text
    End Function

    ''' <summary> Prevedie Text1 a Text2 na velkost Velkost. Napr.: zarovná textový popis vľavo a pravo, tá medzera v strede. </summary>
    ''' <param name="Text1"></param>
    ''' <param name="Text2"></param>
    ''' <param name="Velkost"></param>
    ''' <returns></returns>
    Friend Function PadText(Text1 As String, Text2 As String, Velkost As Integer) As String
        ' Text2 must not be longer than Velkost, because PadRight rejects a negative width. Text1
        ' is not shortened. Example: ("Suma", "1.00", 12) gives "Suma    1.00".
        Text1 = Text1.PadRight(Velkost - Text2.Length, CChar(" "))
        Dim Result As String = String.Format("{0}{1}", Text1, Text2)
        Return Result
    End Function

    ''' <summary> Vráti string bez diakritiky. Napr.: "Závesná šnúra rýpe hlaveneľ"  --> "Zavesna snura rype hlavenel". </summary>
    ''' <param name="s"></param>
    ''' <returns></returns>
    Friend Function RemoveDiacritics(s As String) As String
        ' FormD splits accented letters into a base letter and combining marks, and only the marks
        ' are dropped. Letters without a decomposition stay as they are.
        s = s.Normalize(NormalizationForm.FormD)
        Dim sb As New StringBuilder
        For i As Integer = 0 To s.Length - 1
            Dim c = s(i)
            If CharUnicodeInfo.GetUnicodeCategory(c) <> UnicodeCategory.NonSpacingMark Then
                sb.Append(c)
            End If
        Next
        Return sb.ToString()
    End Function

End Module
