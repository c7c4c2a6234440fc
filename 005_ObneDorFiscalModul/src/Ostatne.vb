Imports System.Text
Imports System.IO
Imports System.Windows.Forms.MessageBox
Imports System.Windows.Forms.MessageBoxButtons
Imports System.Windows.Forms.MessageBoxIcon
Imports ObneDor.FiscalModul.ElcomComm

Module Ostatne
   ''' <summary>
   ''' Zaručí na konci reťazca oddelovač adresára.
   ''' </summary>
   ''' <param name="Text">Pôvodný reťazec cesty.</param>
   ''' <returns>Vráti rovnaký reťazec s oddelovačom adresárov na konci. Ak už oddelovač bol, tak ho nepridáva ale nechá daný reťazec bez zmeny.</returns>
   Friend Function AddBs(ByVal Text As String) As String
      Dim Out As String = Text

      If Not (Text.EndsWith("\") Or String.IsNullOrEmpty(Text)) Then
         Out = Text & "\"
      End If

      Return Out
   End Function

   ''' <summary>
   ''' Nájde a načíta obsah textového súboru a vráti ho ako reťazec. Načítanie zohľadňuje použitie kódovej stránky CP1250 (EastEuropean).
   ''' </summary>
   ''' <param name="p_Subor">Meno a cesta k súboru ktorý chceme načítať.</param>
   ''' <returns>Obsah súboru v texte alebo prázdny reťazec.</returns>
   ''' <remarks>Načítanie zohľadňuje použitie kódovej stránky CP1250 (EastEuropean).</remarks>
   Friend Function FileToStr(ByVal p_Subor As String) As String
      Dim s As New FileInfo(p_Subor)
      Dim Pom As String = ""

      Try
         Dim sr As New StreamReader(p_Subor, System.Text.Encoding.GetEncoding(1250))

         Pom = sr.ReadToEnd()
         sr.Close()

      Catch Ex As Exception
         MessageBox.Show("Nie je možné načítať súbor: """ & s.FullName & """!" & vbCrLf & vbCrLf & Ex.Message, "Pozor", OK, Hand)
      End Try

      Return Pom
   End Function

   ''' <summary>
   ''' Uloží obsah premennej (string) do súboru. Uloženie zohľadňuje použitie kódovej stránky CP1250 (EastEuropean).
   ''' </summary>
   ''' <param name="Text">Text ktorý chceme zapísať do súboru.</param>
   ''' <param name="Subor">Meno a cesta k súboru kde ho chceme uložiť.</param>
   ''' <param name="PridavatNaKoniecSuboru">Ak je true, tak text pridáva na koniec existujúceho súboru. Ak je false, tak súbor prepisuje.</param>
   ''' <returns>True (úspech) / False (neúspech)</returns>
   Friend Function StrToFile(ByVal Text As String, ByVal Subor As String, Optional PridavatNaKoniecSuboru As Boolean = False) As Boolean
      Dim s As New FileInfo(Subor)
      Dim Pom As Boolean = True
      Try
         If Not s.Directory.Exists Then
            My.Computer.FileSystem.CreateDirectory(s.DirectoryName)
         End If

         Dim sw As New StreamWriter(Subor, PridavatNaKoniecSuboru, System.Text.Encoding.GetEncoding(1250))

         sw.Write(Text)
         sw.Close()
      Catch Ex As Exception
         MessageBox.Show("Nie je možné zapísať súbor: """ & s.FullName & """!" & vbCrLf & vbCrLf & Ex.Message, "Pozor", OK, Hand)
         Pom = False
      End Try

      Return Pom
   End Function

   ''' <summary>
   ''' Skonvertuje premennú String do premennej typu Byte().
   ''' </summary>
   ''' <param name="Text">Text ktorý chceme konvertovať</param>
   ''' <returns>Byte().</returns>
   Friend Function StringToByteArray(ByVal Text As String) As Byte()
      Dim encoding As New System.Text.ASCIIEncoding()

      Return encoding.GetBytes(Text)
   End Function

   ''' <summary>
   ''' Skonvertuje premennú Byte() do premennej typu String.
   ''' </summary>
   ''' <param name="Text">Pole Byte ktoré chceme konvertovať</param>
   ''' <returns>String.</returns>
   Friend Function ByteArrayToString(ByVal Text() As Byte) As String
      Dim encoding As New System.Text.ASCIIEncoding()

      Return encoding.GetString(Text)
   End Function

   ''' <summary>
   ''' Nájde čast z textu podľa zadaní a zameniť ju za časť ktorú zadáme. Rozlišujú sa veľké a malé písmená. 
   ''' Toto je náhrada za VFP funciu StrTran (nie ChrTran).
   ''' </summary>
   ''' <param name="Text">Text v ktorom budeme vyhľadávať a nahrádzať.</param>
   ''' <param name="Hladat">Text, ktorý sa má zameniť.</param>
   ''' <param name="Nahradit">Text, za ktorý sa má zameniť text v premennej Hladat.</param>
   ''' <returns>Function vráti text v ktorom sú nahradené znaky (String).</returns>
   Friend Function StrTran(ByVal Text As String, ByVal Hladat As String, ByVal Nahradit As String) As String
      Dim Pom As New System.Text.StringBuilder(Text)

      Return Pom.Replace(Hladat, Nahradit).ToString()
   End Function

   ''' <summary>
   ''' Nájde znaky z textu podľa zadaní a zameniť ich za znaky ktoré zadáme. Rozlišujú sa veľké a malé písmená. Ak pre znak v Hladat nie je znak v Nahradit, znak sa odstráni.
   ''' Toto je náhrada za VFP funciu ChrTran (nie StrTran).
   ''' </summary>
   ''' <param name="Text">Text v ktorom budeme hľadať a nahrádzať znaky.</param>
   ''' <param name="Hladat">Znaky ktoré sa majú zamieňať - podmnožina abecedy.</param>
   ''' <param name="Nahradit">Znaky (podmnožina abecedy), ktorými sa bude cieľový text nahrádzať: Prvý znak v Nahradit sa zámení za prvý znak v Hladat, druhý za druhý atď.</param>
   ''' <returns>Function vráti text v ktorom sú nahradené znaky (String).</returns>
   Friend Function ChrTran(ByVal Text As String, ByVal Hladat As String, ByVal Nahradit As String) As String
      Dim Out As String = Text
      Dim Nah As String

      For cis As Integer = 0 To Hladat.Length - 1
         If (Nahradit.Length < (cis + 1)) Then
            Nah = ""
         Else
            Nah = Nahradit.Chars(cis)
         End If

         Out = Out.Replace(Hladat.Chars(cis), Nah)
      Next

      Return Out
   End Function

   ''' <summary>
   ''' Zreplikuje daný reťazec / počet opakovaní.
   ''' </summary>
   ''' <param name="Text">Text, ktorý sa má replikovať.</param>
   ''' <param name="Pocet">Počet kolkokrát sa má text zreplikovať.</param>
   ''' <returns>Function vráti reťazec (string) o dĺžke v závislosti od Pocet a dĺžky reťazca Text.</returns>
   Friend Function Replicate(ByVal Text As String, ByVal Pocet As Integer) As String
      Dim Pom As New System.Text.StringBuilder

      Pom.Insert(0, Text, Pocet)

      Return Pom.ToString
   End Function

   ''' <summary>
   ''' Vezme z reťazca len číslice.
   ''' </summary>
   ''' <param name="Text">Reťazec s texom z ktorého sa má brať len čísla.</param>
   ''' <returns>Function vráti text len z číslic (string).</returns>
   Friend Function IbaCisla(ByVal Text As String) As String
      Const Abeceda As String = "0123456789"

      Return If(Text Is Nothing, "", ChrTran(Text, ChrTran(Text, Abeceda, ""), "").Trim)
   End Function

   ''' <summary>
   ''' Vezme z reťazca len písmená.
   ''' </summary>
   ''' <param name="Text">Reťazec s texom z ktorého sa má brať len písmená.</param>
   ''' <returns>Function vráti text len z písmen (string).</returns>
   Friend Function IbaPismena(ByVal Text As String) As String
      Const Abeceda As String = "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ"

      Return If(Text Is Nothing, "", ChrTran(Text, ChrTran(Text, Abeceda, ""), "").Trim)
   End Function

   ''' <summary>
   ''' Vezme z reťazca len povolené znaky.
   ''' </summary>
   ''' <param name="Text">Reťazec z ktorého sa má brať len povolené znaky.</param>
   ''' <returns>Function vráti text len z povolených znakov (string).</returns>
   Friend Function IbaPovoleneZnaky(ByVal Text As String) As String
      Dim Abeceda As String = "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZáäćčďéěíĺľńňóôŕřśšťúůýźžÁÄĆČĎÉĚÍĹĽŃŇÓÔŔŘŚŠŤÚŮÝŹŽ0123456789~!?@#$%^*()_+|/\-=[]{};:,. "

      Return ChrTran(Text, ChrTran(Text, Abeceda, " "), " ")
   End Function

   ''' <summary>
   ''' Skonvertuje veľkosť v bajtoch do textu v B - bajty, kB - kilobajty, MB - megabajty, GB - gigabajty, TB - terabajty.
   ''' </summary>
   ''' <param name="Velkost">Velkost v bajtoch.</param>
   ''' <returns>Text so zaokrúhlenou velkosťou.</returns>
   Friend Function VelkostBajty(ByVal Velkost As ULong) As String
      Dim Pom As String

      Select Case Velkost
         Case Is < 1024
            Pom = Velkost.ToString & " B"
         Case Is < 1024 * 1024
            Pom = (Velkost / 1024).ToString("0.0") & " kB"
         Case Is < 1024 * 1024 * 1024
            Pom = (Velkost / 1024 ^ 2).ToString("0.0") & " MB"
         Case Is < CLng(1024) * 1024 * 1024 * 1024
            Pom = (Velkost / 1024 ^ 3).ToString("0.0") & " GB"
         Case Else
            Pom = (Velkost / 1024 ^ 4).ToString("0.0") & " TB"
      End Select

      Return Pom
   End Function

   ''' <summary>
   ''' Vytvorí a vráti informácie o systéme a aplikácii.
   ''' </summary>
   ''' <returns>String informáciami o systéme a aplikácii.</returns>
   Friend Function SystemInfo() As String
      Dim Pom As String = ""

      '   Žurnál štart info text
      Pom += String.Format("{0}{1}", "ŠTART PROGRAMU:", vbCrLf)
      Pom += String.Format(" Aktuálny dátum, čas: {0}{1}", Now.ToLocalTime, vbCrLf)
      Pom += String.Format("{0}{1}", "", vbCrLf)

      '      - Sofware info: názov a verzia aplikácie, verzia EXE, cesta, 
      Pom += String.Format("{0}{1}", "PROGRAM:", vbCrLf)
      Pom += String.Format(" Program: {0}{1}", My.Application.Info.AssemblyName, vbCrLf)
      Pom += String.Format(" Cesta: {0}{1}", My.Application.Info.DirectoryPath, vbCrLf)
      Pom += String.Format(" Verzia: {0}{1}", FM.Verzia, vbCrLf)
      Pom += String.Format(" Dátum EXE: {0}{1}", FM.VerziaDatum, vbCrLf)
      Pom += String.Format(" Pamäť: {0}{1}", VelkostBajty(Convert.ToUInt32(Process.GetCurrentProcess().PrivateMemorySize64)), vbCrLf)
      Pom += String.Format("{0}{1}", "", vbCrLf)

      '      - Užívateľ, počítač a či ide o terminál service (1 info)
      Pom += String.Format("{0}{1}", "UŽÍVATEĽ:", vbCrLf)
      Pom += String.Format(" Užívateľ: {0}{1}", SystemInformation.UserName, vbCrLf)
      Pom += String.Format(" Názov počítača: {0}{1}", SystemInformation.ComputerName, vbCrLf)
      Pom += String.Format(" Terminálové pripojenie: {0}{1}", IIf(SystemInformation.TerminalServerSession, "Áno", "Nie"), vbCrLf)
      Pom += String.Format("{0}{1}", "", vbCrLf)

      '      - Verzia operačného systému (1 info)
      Pom += String.Format("{0}{1}", "WINDOWS:", vbCrLf)
      Pom += String.Format(" Operačný systém: {0}, verzia: {1}{2}", My.Computer.Info.OSFullName.Trim, My.Computer.Info.OSVersion, vbCrLf)

      Return Pom
   End Function

   ''' <summary>
   ''' Zaokrúhlí číslo (vyhradne na kladné čísla v type Double) na minimálny a maximálny počet desatinných miest a konvertuje do Stringu. 
   ''' - Zaokrúhľuje systematicky matematicky bez resp. pridáva na poslednom mieste hodnotu jedneho (pri pozitívnych číslach).
   ''' - Vždy na konci vynechá posledné nuly (aj po zaokrúhlení).
   ''' - Ak sú nastavené iba desatinné miesta (maximálny = 0), tak nezaokrúhľuje a jednoducho konvertuje do reťazca iba celú časť čísla.
   ''' - Ak je maximálny < ako minimálny tak sa zamenia medzi sebou.
   ''' </summary>
   ''' <param name="Cislo">Číslo ktoré chceme zaokrúhliť a následne konvertovať do reťazca.</param>
   ''' <param name="MinimalnyPocetDesMiest">Minimálny počet miest.</param>
   ''' <param name="MaximalnyPocetDesMiest">Maximálny počet miest.</param>
   ''' <returns>Function vráti zaokrúhlený reťazec zadaného čísla.</returns>
   Friend Function Num2Str(ByVal Cislo As Double, ByVal MinimalnyPocetDesMiest As Integer, ByVal MaximalnyPocetDesMiest As Integer) As String
      Dim Pom As Double = Round(Cislo, MaximalnyPocetDesMiest)

      Return Pom.ToString(VratPocetDesatinnychMiestStringFormat(Pom, MinimalnyPocetDesMiest)).Replace(",", ".")
   End Function

   ''' <summary>
   ''' Zaokrúhli na konkrétny počet desatinných miest v type Double. Vždy zaokrúhľuje smerom od nuly.
   ''' </summary>
   ''' <param name="Cislo">Číslo ktoré chceme zarkúhlovať.</param>
   ''' <param name="DesatinneMiesta">Počet desatinných miest na konci ktorý chceme zaokrúhliť.</param>
   ''' <returns>Zaokrúhlené číslo (Double).</returns>
   ''' <remarks>Double pre pozitívne čísla AwayFromZero to isté ako ToPositiveInfinity</remarks>
   Friend Function Round(ByVal Cislo As Double, ByVal DesatinneMiesta As Integer) As Double
      Return Math.Round(Convert.ToDecimal(Cislo), DesatinneMiesta, MidpointRounding.AwayFromZero)
   End Function

   ''' <summary>
   ''' Vráti textový formát desatinných miest pre číslo zadané ako parameter funkcie.
   ''' </summary>
   ''' <param name="Cislo">Číslo pre ktoré chceme vedieť formátovací reťazec.</param>
   ''' <param name="Minimalne">Minimálny počet desatinných miest.</param>
   ''' <returns>Formátovací vzor pre číslo zadané ako parameter funkcie.</returns>
   ''' <remarks>Textový formát vracia s oddelovačom desatinných miest bodka ako v americkom/anglickom štandarde (vyvolá potom problémy pri regionálnom nastavení v Slovensko ak sa to nepreveri pomocou funkcie Num2Str).</remarks>
   Friend Function VratPocetDesatinnychMiestStringFormat(ByVal Cislo As Double, Optional ByVal Minimalne As Integer = 0) As String
      Dim DesOdd As Char = System.Convert.ToChar(System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator) 'odd. desatinných miest

      Dim Pocet As Integer = Convert.ToDecimal(Cislo).ToString("0.00000000000000000").TrimEnd("0").Split(DesOdd)(1).Length
      If (Pocet < Minimalne) Then Pocet = Minimalne

      Return String.Format("0.{0}", Replicate("0", Pocet))
   End Function

   ''' <summary>
   ''' Nájde cestu k adresáru "Program Files (x86)" alebo "Program Files" v prípade že nie je dostupný x86.
   ''' </summary>
   ''' <returns>Existujúci adresár pravdepodobne "Program Files (x86)" alebo "Program Files".</returns>
   Friend Function VratProgramFilesX86Adresar() As String
      Dim PF As String = System.Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE")
      Dim Adr As String = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
      If (PF IsNot Nothing AndAlso PF.Contains("64")) Then Adr = System.Environment.GetEnvironmentVariable("ProgramFiles(x86)")

      If (Adr Is Nothing) Then Adr = My.Computer.FileSystem.SpecialDirectories.ProgramFiles()

      Return Adr
   End Function

   ''' <summary>
   ''' Zarovná reťazec na stred, medzery doplní pred a za reťazec.
   ''' </summary>
   ''' <param name="Text">Reťazec ktorý chceme zarovnať na stred.</param>
   ''' <param name="Velkost">Celková veľkosť ktorú ma text po zarovnaní na stred mať.</param>
   ''' <returns>Zarovnaný reťazec na stred (medzerami) do zadanej veľkosti.</returns>
   Friend Function PadCenter(ByVal Text As String, ByVal Velkost As Integer) As String
      If (Text.Length = 0) Then
         Return String.Empty
      ElseIf (Text.Length - 1 >= Velkost) Then
         Return Text
      Else
         Return (Microsoft.VisualBasic.Space((Velkost - Text.Length) \ 2) & Text).PadRight(Velkost)
      End If
   End Function
End Module
