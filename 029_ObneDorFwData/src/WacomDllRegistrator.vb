' Registers a fixed set of COM DLLs from one folder with regsvr32, in both the 32-bit and, on a
' 64-bit OS, the 64-bit registration. The constructor validates the folder and every file up front
' so later calls work on a known list. RegisterAll checks each DLL with IsComDllRegistered per
' bitness and calls RegisterComDll only when needed. RegisterComDll starts the matching regsvr32
' elevated and silent, then turns timeouts, non-zero exit codes and a declined prompt into
' exceptions. GetRegistrationStatus reports the same checks as text without registering anything.
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.IO

Partial Public Class WacomDllRegistrator
    ' Priečinok s DLL a zoznam názvov, ktoré chcete registrovať
    Private ReadOnly _baseDir As String
    ''' <summary>
    ''' Holds the constructor's materialized copy of the names, so later enumeration never re-runs
    ''' the caller's sequence.
    ''' </summary>
    Private ReadOnly _dllNames As List(Of String)
    ' Timeout pre regsvr32 – default 30s
    Private ReadOnly _timeoutMs As Integer = 30000

    ''' <summary>
    ''' Inicializácia registrátora
    ''' </summary>
    ''' <param name="baseDirectory">Priečinok, kde ležia DLL súbory</param>
    ''' <param name="dllNames">Zoznam názvov DLL na každom okolí</param>
    Public Sub New(baseDirectory As String, dllNames As IEnumerable(Of String))
        ' Validation order is a blank path, then a missing folder, a null list, an empty list, and
        ' finally each file. The first failure throws, so nothing is stored unless every listed
        ' DLL exists.
        If String.IsNullOrWhiteSpace(baseDirectory) Then
            Throw New ArgumentException("Cesta k priečinku nemôže byť prázdna.", NameOf(baseDirectory))
        End If
        If Not Directory.Exists(baseDirectory) Then
            Throw New DirectoryNotFoundException($"Priečinok neexistuje: {baseDirectory}")
        End If
        If dllNames Is Nothing Then
            Throw New ArgumentNullException(NameOf(dllNames))
        End If

        ' Pred-kontrola, že každý súbor existuje
        Dim names = dllNames.ToList()
        If Not names.Any() Then
            Throw New ArgumentException("Zoznam DLL nemôže byť prázdny.", NameOf(dllNames))
        End If
        For Each name In names
            Dim fullPath = Path.Combine(baseDirectory, name)
            If Not File.Exists(fullPath) Then
                Throw New FileNotFoundException($"DLL súbor sa nenašiel: {fullPath}")
            End If
        Next

        _baseDir = baseDirectory
        _dllNames = names
    End Sub

    ''' <summary>
    ''' Vykoná registráciu všetkých DLL zo zoznamu.
    ''' </summary>
    Public Sub RegisterAll()
        ' Each DLL is handled inside its own Try, so a failure on one is printed and the loop
        ' moves on. A throw during the 32-bit step also skips that DLL's 64-bit step.
        For Each dllName In _dllNames
            Dim fullPath = Path.Combine(_baseDir, dllName)
            Console.WriteLine($"--- Spracúvam {dllName} ---")
            Try
                ' 32-bit kontrola a registrácia
                If Not IsComDllRegistered(fullPath, force64Bit:=False) Then
                    Console.WriteLine($"32-bit: {dllName} nie je zaregistrovaná → registrujem…")
                    RegisterComDll(fullPath, force64Bit:=False)
                    Console.WriteLine($"32-bit: {dllName} úspešne zaregistrovaná.")
                Else
                    Console.WriteLine($"32-bit: {dllName} už je zaregistrovaná.")
                End If

                ' 64-bit kontrola a registrácia
                If Environment.Is64BitOperatingSystem Then
                    If Not IsComDllRegistered(fullPath, force64Bit:=True) Then
                        Console.WriteLine($"64-bit: {dllName} nie je zaregistrovaná → registrujem…")
                        RegisterComDll(fullPath, force64Bit:=True)
                        Console.WriteLine($"64-bit: {dllName} úspešne zaregistrovaná.")
                    Else
                        Console.WriteLine($"64-bit: {dllName} už je zaregistrovaná.")
                    End If
                Else
                    Console.WriteLine("64-bit: Preskakujem (32-bitový systém).")
                End If

            Catch ex As Exception
                Console.WriteLine($"Chyba pri spracovaní {dllName}: {ex.Message}")
            End Try
            Console.WriteLine()
        Next
    End Sub

    ''' <summary>
    ''' Spustí regsvr32.exe, čaká až do exitu alebo do vypršania timeout-u.
    ''' </summary>
    Private Sub RegisterComDll(dllFullPath As String, force64Bit As Boolean)
        If Not File.Exists(dllFullPath) Then
            Throw New FileNotFoundException("DLL súbor sa nenašiel:", dllFullPath)
        End If

        Dim regsvrPath As String
        ' On a 64-bit OS the System folder holds the 64-bit regsvr32 and SystemX86 holds the
        ' 32-bit one. On a 32-bit OS only the System folder is used, regardless of force64Bit.
        If force64Bit AndAlso Environment.Is64BitOperatingSystem Then
            regsvrPath = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.System), "regsvr32.exe")
        Else
            If Environment.Is64BitOperatingSystem Then
                regsvrPath = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.SystemX86), "regsvr32.exe")
            Else
                regsvrPath = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.System), "regsvr32.exe")
            End If
        End If

        If Not File.Exists(regsvrPath) Then
            Throw New FileNotFoundException($"regsvr32.exe sa nenašiel na ceste: {regsvrPath}")
        End If

        ' The "runas" verb requests elevation and needs UseShellExecute set to True. The /s switch
        ' keeps regsvr32 from showing its own message boxes, so the exit code is the only result
        ' read.
        Dim psi = New ProcessStartInfo With {
            .FileName = regsvrPath,
            .Arguments = $"/s ""{dllFullPath}""",
            .UseShellExecute = True,
            .Verb = "runas",
            .WindowStyle = ProcessWindowStyle.Hidden,
            .CreateNoWindow = True
        }

        Try
            Using proc = Process.Start(psi)
                If proc Is Nothing Then
                    Throw New InvalidOperationException("Nepodarilo sa spustiť regsvr32.exe.")
                End If
                ' With the 30000 ms default the wait ends after 30 seconds and the message reports
                ' "30s". Errors from Kill are ignored because the process may already have exited.
                If Not proc.WaitForExit(_timeoutMs) Then
                    Try
                        proc.Kill()
                    Catch
                    End Try
                    Throw New TimeoutException($"Registrácia {Path.GetFileName(dllFullPath)} trvala príliš dlho (timeout {_timeoutMs / 1000}s).")
                End If
                If proc.ExitCode <> 0 Then
                    Throw New InvalidOperationException(
                        $"Chyba regsvr32 (kód {proc.ExitCode}) pri registrácii {Path.GetFileName(dllFullPath)}.")
                End If
            End Using
        Catch ex As Win32Exception
            ' Code 1223 is the Win32 error raised when the elevation prompt is declined, and it
            ' becomes OperationCanceledException. Other start failures are wrapped, while the
            ' timeout and exit-code exceptions above pass through unchanged.
            If ex.NativeErrorCode = 1223 Then
                Throw New OperationCanceledException("Registrácia bola zrušená užívateľom (UAC prompt).", ex)
            End If
            Throw New InvalidOperationException($"Chyba pri spustení regsvr32: {ex.Message}", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Vráti dictionary s názvami DLL a textovým popisom stavu registrácie.
    ''' </summary>
    Public Function GetRegistrationStatus() As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)()
        For Each dllName In _dllNames
            Dim fullPath = Path.Combine(_baseDir, dllName)
            ' Entries are joined with ", ", for example "32-bit: ✓, 64-bit: ✗". On a 32-bit OS
            ' only the 32-bit entry appears.
            Dim statusList As New List(Of String)()

            Try
                If IsComDllRegistered(fullPath, force64Bit:=False) Then
                    statusList.Add("32-bit: ✓")
                Else
                    statusList.Add("32-bit: ✗")
                End If

                If Environment.Is64BitOperatingSystem Then
                    If IsComDllRegistered(fullPath, force64Bit:=True) Then
                        statusList.Add("64-bit: ✓")
                    Else
                        statusList.Add("64-bit: ✗")
                    End If
                End If

                ' The indexer overwrites rather than adds, so a name listed twice yields one key
                ' holding the last result.
                result(dllName) = String.Join(", ", statusList)
            Catch ex As Exception
                result(dllName) = $"Chyba: {ex.Message}"
            End Try
        Next
        Return result
    End Function
End Class
