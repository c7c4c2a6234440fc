' Keeps one log per process run. Spusti creates the single shared instance, and static calls from
' the rest of the program queue timestamped lines into a bounded collection under one lock. A
' background thread drains that queue into a file, but it starts only once the command is
' recognised, argument processing ends or Ukonci runs, so early lines wait in memory until then.
' Ukonci detaches the instance, adds the summary lines and completes the queue, which lets the
' writer finish the file. Each write path catches its own failures so logging cannot change how
' the command runs.
Imports System.Collections.Concurrent
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading

''' <summary>
''' Zapisuje zhrnutý priebeh spustenia jedného príkazového riadka do vlastného logu.
''' </summary>
Public NotInheritable Class LogPrikazovehoRiadka

  ''' <summary>
  ''' Members are ordered by severity, and ZapisUdalost only ever raises Stav, so the final result
  ''' is the worst outcome reported during the run.
  ''' </summary>
  Private Enum Vysledok
    Ukoncene
    Upozornenie
    Preskocene
    Chyba
  End Enum

  ''' <summary>
  ''' Capacity of the line queue; once it is full, further lines are dropped and counted in
  ''' PocetVynechanychRiadkov instead of blocking the caller.
  ''' </summary>
  Private Const MaxPocetRiadkov As Integer = 256
  ''' <summary>
  ''' Longest time Ukonci waits for the background writer before returning.
  ''' </summary>
  Private Const MaxCakanieNaZapisMs As Integer = 250
  Private Const SkrytaHodnota As String = "***"
  ''' <summary>
  ''' Alternation of option and key names treated as credentials, shared by the regexes below.
  ''' </summary>
  Private Const KlucePovereni As String = "heslo|pwd|password|passphrase|token|access[_-]?token|refresh[_-]?token|secret|client[_-]?secret|api[_-]?key|authorization|connection[_-]?string"
  Private Shared Aktivny As LogPrikazovehoRiadka
  ''' <summary>
  ''' Matches an argument that is itself a credential option, such as "-token", "/pwd" or
  ''' "--password=abc". The volba group keeps the option, and oddelovac holds the optional "=" or
  ''' ":" after which the value is hidden.
  ''' </summary>
  Private Shared ReadOnly CitlivyArgument As New Regex("^(?<volba>(?:--?|/)(?:h|" & KlucePovereni & "))(?:\s*(?<oddelovac>[=:]).*)?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline Or RegexOptions.CultureInvariant)
  ''' <summary>
  ''' Matches a credential key followed by "=" at the start or after whitespace, ";", "?" or
  ''' "&amp;", as in connection strings and query strings.
  ''' </summary>
  Private Shared ReadOnly VlozenePoverenie As New Regex("(?:^|[\s;?&])(?:" & KlucePovereni & ")\s*=", RegexOptions.IgnoreCase Or RegexOptions.CultureInvariant)
  Private Shared ReadOnly PoverenieVUrl As New Regex("://[^/@\s]+@", RegexOptions.CultureInvariant)
  ''' <summary>
  ''' Guards Aktivny and the instance state changed by the static methods; the writer thread reads
  ''' Zaver only after the queue has been completed.
  ''' </summary>
  Private Shared ReadOnly Zamok As New Object

  Private ReadOnly Stopky As Stopwatch = Stopwatch.StartNew
  Private ReadOnly CasSpustenia As DateTimeOffset = DateTimeOffset.Now
  Private ReadOnly Riadky As New BlockingCollection(Of String)(MaxPocetRiadkov)
  Private ReadOnly VlaknoZapisu As Thread
  Private ReadOnly AdresarAplikacie As String
  Private ReadOnly Zaciatok As String
  Private ReadOnly PrikazovyRiadok As String
  Private Prikaz As String
  Private Stav As Vysledok
  Private PrihlaseneProstredie As String
  Private PrihlasenyPouzivatel As String
  ''' <summary>
  ''' These flags record whether the matching INFO lines were queued, so DokoncitZapis can add a
  ''' note when they are absent.
  ''' </summary>
  Private PrihlasenieZapisane As Boolean
  Private MetodaZapisana As Boolean
  Private ZapisSpusteny As Boolean
  Private Zaver As String
  Private PocetVynechanychRiadkov As Integer

  Private Sub New(pAdresarAplikacie As String, pVerzia As Version, pPocetArgumentov As Integer)
    Me.AdresarAplikacie = pAdresarAplikacie
    ' Header and command line are formatted here so their timestamps reflect the start, although
    ' they reach the file only later.
    Me.Zaciatok = Riadok("ŠTART", $"Začiatok. Verzia {pVerzia}, architektúra {If(Environment.Is64BitProcess, "x64", "x86")}, počet argumentov {pPocetArgumentov}.")
    Me.PrikazovyRiadok = Riadok("INFO", "Príkazový riadok: " & BezpecnyPrikazovyRiadok())
    ' A background thread lets the process exit without waiting for it; SpustiZapis starts it
    ' later, never the constructor.
    Me.VlaknoZapisu = New Thread(AddressOf ZapisSubor) With {.IsBackground = True}
  End Sub

  ''' <summary>
  ''' Spustí logovanie jedného spustenia. Ak už log beží, nechá pôvodnú inštanciu aktívnu.
  ''' </summary>
  Public Shared Sub Spusti(pAdresarAplikacie As String, pVerzia As Version, pPocetArgumentov As Integer)
    Try
      SyncLock Zamok
        ' A second call keeps the first instance, so its start time and queued lines survive.
        If Aktivny IsNot Nothing Then Return
        Volatile.Write(Aktivny, New LogPrikazovehoRiadka(pAdresarAplikacie, pVerzia, pPocetArgumentov))
      End SyncLock

    Catch ex As Exception
      ' Logovanie nesmie zabrániť spracovaniu príkazu.
    End Try
  End Sub

  ''' <summary>
  ''' Uloží prepínač príkazového riadka vybraný pre túto inštanciu aplikácie.
  ''' </summary>
  Public Shared Sub RozpoznanyPrikaz(pPrikaz As String)
    SyncLock Zamok
      If Aktivny Is Nothing Then Return
      ' DajNazovLogu reads this on the writer thread to build the file name, so it is stored
      ' before SpustiZapis starts that thread.
      Volatile.Write(Aktivny.Prikaz, pPrikaz)
      Aktivny.Zapis("INFO", $"Rozpoznaný prepínač {pPrikaz}.")
      Aktivny.SpustiZapis()
    End SyncLock
  End Sub

  ''' <summary>
  ''' Zapíše log len vtedy, keď boli predtým započítané všetky ostatné spracovávané argumenty.
  ''' </summary>
  Friend Shared Sub DokonciSpracovanieArgumentov()
    SyncLock Zamok
      If Aktivny IsNot Nothing Then Aktivny.SpustiZapis()
    End SyncLock
  End Sub

  ''' <summary>
  ''' Zaznamená dátové prostredie a používateľa po ich podarenom zistení.
  ''' </summary>
  Public Shared Sub Prihlasenie(pProstredie As String, pPouzivatel As String)
    ' The unlocked pre-check avoids the lock when no log is active; the value is read again under
    ' the lock because Ukonci may clear it in between.
    If Volatile.Read(Aktivny) Is Nothing Then Return

    SyncLock Zamok
      Dim instancia = Aktivny
      If instancia Is Nothing Then Return
      ' Repeating the same environment and user adds no line, but a different pair is logged
      ' again.
      If instancia.PrihlasenieZapisane AndAlso
          String.Equals(instancia.PrihlaseneProstredie, pProstredie, StringComparison.Ordinal) AndAlso
          String.Equals(instancia.PrihlasenyPouzivatel, pPouzivatel, StringComparison.Ordinal) Then Return

      instancia.PrihlaseneProstredie = pProstredie
      instancia.PrihlasenyPouzivatel = pPouzivatel
      instancia.PrihlasenieZapisane = True
      instancia.Zapis("INFO", $"Prihlásené dátové prostredie: {If(pProstredie, "neuvedené")}. Prihlásený používateľ: {If(pPouzivatel, "neuvedený")}.")
    End SyncLock
  End Sub

  ''' <summary>
  ''' Zaznamená hlavnú metódu aplikácie spustenú počas tejto inštancie.
  ''' </summary>
  Public Shared Sub SpustenaMetoda(pTrieda As String, pMetoda As String)
    If Volatile.Read(Aktivny) Is Nothing Then Return

    SyncLock Zamok
      Dim instancia = Aktivny
      If instancia Is Nothing Then Return
      instancia.MetodaZapisana = True
      instancia.Zapis("INFO", $"Spustená metóda: {pTrieda}.{pMetoda}.")
    End SyncLock
  End Sub

  ''' <summary>
  ''' Zistí, či je aktívnou inštanciou rozpoznaný konkrétny prepínač.
  ''' </summary>
  Public Shared Function JePrikaz(pPrikaz As String) As Boolean
    Dim instancia = Volatile.Read(Aktivny)
    ' Reads without the lock and compares ordinally, so a difference in letter case counts as a
    ' different command.
    Return instancia IsNot Nothing AndAlso String.Equals(Volatile.Read(instancia.Prikaz), pPrikaz, StringComparison.Ordinal)
  End Function

  Public Shared Sub Info(pText As String)
    ' Ukoncene is the lowest state, so Info lines never change the final result.
    ZapisUdalost("INFO", pText, Vysledok.Ukoncene)
  End Sub

  Public Shared Sub Upozornenie(pText As String)
    ZapisUdalost("UPOZORNENIE", pText, Vysledok.Upozornenie)
  End Sub

  Public Shared Sub Preskocene(pDovod As String)
    ZapisUdalost("PRESKOČENÉ", pDovod, Vysledok.Preskocene)
  End Sub

  Public Shared Sub Chyba(pDovod As String)
    ZapisUdalost("CHYBA", pDovod, Vysledok.Chyba)
  End Sub

  ''' <summary>
  ''' Zapíše bežnú i vnorenú výnimku s identifikáciou miesta jej vzniku a začiatku call stacku.
  ''' </summary>
  Public Shared Sub Vynimka(pVynimka As Exception, Optional pZlyhanie As Boolean = True)
    If Volatile.Read(Aktivny) Is Nothing Then Return

    Try
      Dim text = New StringBuilder
      Dim chyba As Exception = pVynimka
      ' Walks the InnerException chain from outer to inner, joining entries with " <- ". Each
      ' entry holds the type name, the HResult as eight hex digits, the throwing method and up to
      ' five more stack frames.
      Do While chyba IsNot Nothing
        If text.Length > 0 Then text.Append(" <- ")
        text.Append($"{chyba.GetType.FullName} (0x{chyba.HResult:X8})")

        Dim miesto As MethodBase = chyba.TargetSite
        If miesto IsNot Nothing Then text.Append($" v {miesto.DeclaringType?.FullName}.{miesto.Name}")

        Dim ramce = New StackTrace(chyba, False).GetFrames
        If ramce IsNot Nothing Then
          ' Listing starts at index 1, skipping frame 0; with three frames the loop visits indices
          ' 1 and 2, and with a single frame the upper bound is 0, so nothing is added.
          For index = 1 To Math.Min(ramce.Length - 1, 5)
            Dim metoda As MethodBase = ramce(index).GetMethod
            If metoda IsNot Nothing Then text.Append($" > {metoda.DeclaringType?.FullName}.{metoda.Name}")
          Next
        End If

        chyba = chyba.InnerException
      Loop

      ZapisUdalost(If(pZlyhanie, "CHYBA", "UPOZORNENIE"), text.ToString, If(pZlyhanie, Vysledok.Chyba, Vysledok.Upozornenie))

    Catch ex As Exception
      ' If gathering diagnostics fails, a fixed line with the same severity is still recorded so
      ' the outcome is not lost.
      ZapisUdalost(If(pZlyhanie, "CHYBA", "UPOZORNENIE"), "Nepodarilo sa načítať diagnostické údaje výnimky.", If(pZlyhanie, Vysledok.Chyba, Vysledok.Upozornenie))
    End Try
  End Sub

  ''' <summary>
  ''' Doplní záverečný riadok logu a uloží zhrnutý výsledok.
  ''' </summary>
  Public Shared Sub Ukonci(Optional pCakatNaZapis As Boolean = True)
    Try
      Dim instancia As LogPrikazovehoRiadka
      SyncLock Zamok
        instancia = Aktivny
        If instancia Is Nothing Then Return

        ' Aktivny is cleared before the queue is completed, so later static calls return early
        ' instead of adding to a completed collection.
        Volatile.Write(Aktivny, Nothing)
        instancia.DokoncitZapis()
      End SyncLock

      ' Waits at most MaxCakanieNaZapisMs and only for a started thread; with pCakatNaZapis False
      ' the background writer may be cut off when the process exits.
      If pCakatNaZapis AndAlso instancia.ZapisSpusteny Then instancia.VlaknoZapisu.Join(MaxCakanieNaZapisMs)

    Catch ex As Exception
      ' Logovanie nesmie zmeniť výsledok programu.
    End Try
  End Sub

  Private Sub DokoncitZapis()
    Dim text As String
    Select Case Me.Stav
      Case Vysledok.Chyba
        text = "Chyba pri spracovaní."
      Case Vysledok.Preskocene
        text = "Operácia bola preskočená."
      Case Vysledok.Upozornenie
        text = "Obsluha sa ukončila s upozornením."
      Case Else
        text = "Obsluha sa ukončila."
    End Select

    Dim exitCode = Environment.ExitCode
    ' A nonzero exit code overrides a non-error summary: with Stav Upozornenie and ExitCode 2 the
    ' text becomes the error-code wording, and the reported code stays 2.
    If exitCode <> 0 AndAlso Me.Stav <> Vysledok.Chyba Then text = "Obsluha vrátila chybový kód."

    Dim koniec = $"{text} Kód procesu {exitCode}, trvanie {Me.Stopky.ElapsedMilliseconds} ms."
    If Me.PocetVynechanychRiadkov > 0 Then koniec &= $" Počet vynechaných riadkov logu {Me.PocetVynechanychRiadkov}."
    If Not Me.PrihlasenieZapisane Then
      Me.Zaver = Riadok("INFO", "Prihlásené dátové prostredie a používateľ: prihlásenie v tejto inštancii nebolo zaznamenané.")
    End If
    If Not Me.MetodaZapisana Then
      Me.Zaver &= Riadok("INFO", "Spustená metóda: v tejto inštancii nebolo zaznamenané spustenie funkcie.")
    End If
    ' Zaver must be complete before CompleteAdding, because the writer writes it as soon as the
    ' consuming enumeration ends.
    Me.Zaver &= Riadok("KONIEC", koniec)
    Me.Riadky.CompleteAdding()
    ' Starts the writer if it has not started yet, so a run that never recognised a command still
    ' produces a file.
    Me.SpustiZapis()
  End Sub

  Private Sub SpustiZapis()
    ' A thread can be started only once, and the flag prevents a second start. It stays False
    ' after a failed start, so a later call tries again.
    If Me.ZapisSpusteny Then Return
    Try
      Me.VlaknoZapisu.Start()
      Me.ZapisSpusteny = True
    Catch ex As Exception
      ' Diagnostiku nesmie zablokovať nedostupný systém vlákien.
    End Try
  End Sub

  Private Shared Sub ZapisUdalost(pUroven As String, pText As String, pStav As Vysledok)
    If Volatile.Read(Aktivny) Is Nothing Then Return

    SyncLock Zamok
      Dim instancia = Aktivny
      If instancia Is Nothing Then Return
      ' Raises the state only toward greater severity; for example, Chyba after Upozornenie stays
      ' Chyba.
      If pStav > instancia.Stav Then instancia.Stav = pStav
      instancia.Zapis(pUroven, pText)
    End SyncLock
  End Sub

  Private Sub Zapis(pUroven As String, pText As String)
    ' TryAdd without a timeout returns False at once when 256 lines are already queued.
    If Not Me.Riadky.TryAdd(Riadok(pUroven, pText)) Then Me.PocetVynechanychRiadkov += 1
  End Sub

  ''' <summary>
  ''' Otvorí vlastný súbor logu až pri zápise jedného logu.
  ''' </summary>
  Private Sub ZapisSubor()
    Try
      ' The file name is built on the writer thread from Prikaz and the constructor's timestamp.
      Dim nazov = Me.DajNazovLogu()
      Dim subor = OtvorSubor(Me.AdresarAplikacie, nazov, Me.Zaciatok)
      If subor Is Nothing Then
        ' Uloženie priamo pri aplikácii sa nemusí podariť bez práv na zápis do adresára inštalácie.
        Dim zaciatok = Me.Zaciatok.TrimEnd(ChrW(13), ChrW(10)) & " Používa sa záložný priečinok, pretože zápis pri aplikácii zlyhal." & Environment.NewLine
        ' Fallbacks come in order, first per-user local application data and then the temp folder;
        ' the header gets a note that a fallback is used.
        subor = OtvorSubor(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "ObneDor", "EcoSun"), nazov, zaciatok)
        If subor Is Nothing Then subor = OtvorSubor(Path.Combine(Path.GetTempPath(), "ObneDor", "EcoSun"), nazov, zaciatok)
      End If
      ' With no writable location no file is written, and queued lines stay in memory.
      If subor Is Nothing Then Return

      Using subor
        subor.Write(Me.PrikazovyRiadok)
        ' Blocks until a line arrives and ends only after CompleteAdding and an empty queue, so
        ' the summary in Zaver is always written last.
        For Each riadok As String In Me.Riadky.GetConsumingEnumerable
          subor.Write(riadok)
        Next
        subor.Write(Me.Zaver)
      End Using

    Catch ex As Exception
      ' Zlyhanie zápisu logu nesmie ovplyvniť batch súbor ani exit kód programu.
    End Try
  End Sub

  Private Function DajNazovLogu() As String
    Dim prikaz = "START"
    ' Trailing colons are dropped and characters other than letters, digits, "_" and "-" become
    ' "_"; for example, "/a:b:" becomes "_a_b".
    If Not String.IsNullOrEmpty(Me.Prikaz) Then prikaz = Regex.Replace(Me.Prikaz.TrimEnd(":"c), "[^A-Za-z0-9_-]", "_")
    Dim cas = Me.CasSpustenia.ToString("yyyyMMdd_HHmmss_fff", CultureInfo.InvariantCulture)
    Return $"EcoSun-CMD_{prikaz}_{cas}"
  End Function

  Private Shared Function OtvorSubor(pKoren As String, pNazov As String, pZaciatok As String) As StreamWriter
    Dim subor As StreamWriter = Nothing
    Try
      ' Blank or relative roots are rejected so no file is created relative to the working
      ' directory.
      If String.IsNullOrWhiteSpace(pKoren) OrElse Not Path.IsPathRooted(pKoren) Then Return Nothing

      Dim adresar = Path.Combine(pKoren, "LogFiles", "CommandLine")
      Directory.CreateDirectory(adresar)
      ' When a name exists, the next suffix is tried, from "name.log" and "name_1.log" up to
      ' "name_99.log"; after 100 taken names Nothing is returned.
      For index = 0 To 99
        Dim koncovka = If(index = 0, String.Empty, "_" & index.ToString(CultureInfo.InvariantCulture))
        Dim cesta = Path.Combine(adresar, pNazov & koncovka & ".log")
        Dim prud As FileStream
        Try
          ' CreateNew never overwrites, and FileShare.Read lets others read the log while it is
          ' written.
          prud = New FileStream(cesta, FileMode.CreateNew, FileAccess.Write, FileShare.Read)
        Catch ex As IOException When File.Exists(cesta)
          Continue For
        End Try

        Try
          subor = New StreamWriter(prud, Encoding.UTF8)
        Catch
          ' The stream is disposed when it cannot be wrapped, then the error is rethrown to the
          ' outer handler.
          prud.Dispose()
          Throw
        End Try
        ' AutoFlush pushes each line to disk as it is written, so a process ending mid-run keeps
        ' what was already logged.
        subor.AutoFlush = True
        subor.Write(pZaciatok)
        Return subor
      Next

    Catch ex As Exception
      If subor IsNot Nothing Then
        Try
          subor.Dispose()
        Catch
        End Try
      End If
    End Try

    Return Nothing
  End Function

  Private Shared Function BezpecnyPrikazovyRiadok() As String
    Try
      Dim argumenty = Environment.GetCommandLineArgs
      Dim hodnotaPoverenia As Boolean
      ' Index 0, the program path, is kept unchanged.
      For index = 1 To argumenty.Length - 1
        Dim argument = argumenty(index)
        Dim match = CitlivyArgument.Match(argument.TrimStart)
        ' The flag means the previous argument was a credential option without a separator, so
        ' this one is its value; "-pwd abc" logs as "-pwd ***". If the hidden argument is itself
        ' such an option, masking continues.
        If hodnotaPoverenia Then
          argumenty(index) = SkrytaHodnota
          hodnotaPoverenia = match.Success AndAlso Not match.Groups("oddelovac").Success
        ElseIf match.Success Then
          Dim oddelovac = match.Groups("oddelovac")
          ' With a separator only the value is hidden, so "--token=xyz" becomes "--token=***".
          argumenty(index) = match.Groups("volba").Value & If(oddelovac.Success, oddelovac.Value & SkrytaHodnota, String.Empty)
          hodnotaPoverenia = Not oddelovac.Success
        Else
          Dim textArgumentu = MaskujHesloPodpisu(argument)
          ' An argument holding a key=value credential or URL user information is replaced as a
          ' whole.
          argumenty(index) = If(VlozenePoverenie.IsMatch(textArgumentu) OrElse PoverenieVUrl.IsMatch(textArgumentu), SkrytaHodnota, textArgumentu)
        End If
      Next
      ' Arguments are joined with Windows-style quoting, so the logged line reads as a command
      ' line.
      Return String.Join(" ", Array.ConvertAll(argumenty, AddressOf UvodzovkyArgumentu))

    Catch ex As Exception
      ' On any failure a fixed message replaces the command line, so unmasked arguments are not
      ' logged.
      Return "Príkazový riadok sa nepodarilo bezpečne zapísať."
    End Try
  End Function

  Private Shared Function MaskujHesloPodpisu(pArgument As String) As String
    Dim text = pArgument.TrimStart
    ' Only the two signing-command prefixes are altered; other arguments pass through unchanged.
    If Not (text.StartsWith("-rPodpisAPosliFA", StringComparison.OrdinalIgnoreCase) OrElse
        text.StartsWith("-rTestPodpisAPosliFA", StringComparison.OrdinalIgnoreCase)) Then Return pArgument

    Dim prvyOddelovac = pArgument.IndexOf(";"c)
    ' With no ";" or with ";" as the last character, nothing is hidden.
    If prvyOddelovac < 0 OrElse prvyOddelovac = pArgument.Length - 1 Then Return pArgument

    Dim index = prvyOddelovac + 1
    ' Consecutive separators after the first are skipped, so the next search starts inside the
    ' following field.
    Do While index < pArgument.Length AndAlso pArgument(index) = ";"c
      index += 1
    Loop

    Dim druhyOddelovac = pArgument.IndexOf(";"c, index)
    ' Keeps everything up to the second field, so "-rPodpisAPosliFA;a;b;c" becomes
    ' "-rPodpisAPosliFA;a;***". With no second ";", "-rPodpisAPosliFA;a" becomes
    ' "-rPodpisAPosliFA;***".
    Dim odIndex = If(druhyOddelovac >= 0, druhyOddelovac + 1, prvyOddelovac + 1)
    Return pArgument.Substring(0, odIndex) & SkrytaHodnota
  End Function

  Private Shared Function UvodzovkyArgumentu(pArgument As String) As String
    ' Non-empty arguments without whitespace or quotes are returned as they are, while an empty
    ' argument becomes "".
    If pArgument.Length > 0 AndAlso pArgument.IndexOfAny({" "c, ChrW(9), ChrW(10), ChrW(13), """"c}) < 0 Then Return pArgument

    Dim text = New StringBuilder
    text.Append(""""c)

    ' Counts backslashes waiting for the next character, since their meaning depends on whether a
    ' quote follows.
    Dim zalomeneBacklashe = 0
    For Each znak In pArgument
      If znak = "\"c Then
        zalomeneBacklashe += 1
      Else
        ' Before a quote, the waiting backslashes are doubled and one more escapes the quote, so
        ' a\"b is written as a\\\"b; elsewhere they stay as they are.
        text.Append("\"c, If(znak = """"c, zalomeneBacklashe * 2 + 1, zalomeneBacklashe))
        text.Append(znak)
        zalomeneBacklashe = 0
      End If
    Next

    ' Trailing backslashes are doubled so they do not escape the closing quote.
    text.Append("\"c, zalomeneBacklashe * 2)
    text.Append(""""c)
    Return text.ToString
  End Function

  Private Shared Function Riadok(pUroven As String, pText As String) As String
    Dim cas = DateTimeOffset.Now.ToString("yyyy-MM-dd HH:mm:ss.fff zzz", CultureInfo.InvariantCulture)
    ' CR and LF become spaces so each entry stays on one line, and null text gives an empty
    ' message.
    Dim text = If(pText, String.Empty).Replace(ChrW(13), " "c).Replace(ChrW(10), " "c)
    Return $"{cas} [{pUroven}] {text}{Environment.NewLine}"
  End Function

End Class
