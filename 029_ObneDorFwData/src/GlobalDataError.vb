' Turns exceptions into diagnostic reports and into shorter messages shown to users. WriteErrorLog
' sends the exception to LogPrikazovehoRiadka, then appends the report built by GetErrorPopis to a
' text file and stores it through DataSpolFun.ZapisLog. GetErrorPopis gathers the time, versions,
' user and connection details, the exception, its inner-exception chain, its Data entries, its
' stack trace and a file/line call list, then removes every VlastneErrory marker tag.
' DajErrorTextPrePouzivatela checks the exception and its direct inner exception against an
' ordered chain of type and message tests, and returns a rewritten message and two display flags
' through ByRef parameters; some branches use private parsers that pull table, column and value
' names out of database error text. The VlastneErrory tags are shared: a message that starts with
' one of them picks a display mode, and both report builders strip them.
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.Xpo.Exceptions
Imports ObneDor.Fw.Base.ExtensionsString
Imports System.Text.RegularExpressions

Public Class GlobalDataError

    ''' <summary>
    ''' Shared and writable, so callers can point logging elsewhere before the first error; a
    ''' relative name such as the default resolves against the process's current directory, not the
    ''' executable's folder.
    ''' </summary>
    Public Shared ErrorLogFile As String = "Error.txt"

    ''' <summary>
    ''' Convenience overload that passes an empty function name, which GetErrorPopis treats as "no
    ''' Funkcia line".
    ''' </summary>
    Public Shared Sub WriteErrorLog(ex As Exception, lAplikaciaData As AplikaciaData)
        WriteErrorLog(ex, String.Empty, lAplikaciaData)
    End Sub

    ''' <summary>
    ''' Returns True when the text contains "Duplicate entry" or "duplicate key" (case-sensitive),
    ''' and through ByRef cuts the text down to the fragment from that marker up to the first CR+LF
    ''' after it, with a CR+LF in front. Example: "A" &amp; vbNewLine &amp; "Duplicate entry '5' for
    ''' key 'PK'" &amp; vbNewLine &amp; "B" becomes vbNewLine &amp; "Duplicate entry '5' for key
    ''' 'PK'". On False the text is left unchanged.
    ''' </summary>
    Public Shared Function JeDuplicita(ByRef lTextSpravy As String) As Boolean
        Dim lZaciatokDuplicita As Integer
        Dim lDuplicita As String

        If lTextSpravy.Contains("Duplicate entry") Or lTextSpravy.Contains("duplicate key") Then
            ' "Duplicate entry" is searched first, so when both markers occur the fragment starts
            ' at that one.
            lZaciatokDuplicita = lTextSpravy.IndexOf("Duplicate entry")
            If lZaciatokDuplicita < 0 Then
                lZaciatokDuplicita = lTextSpravy.IndexOf("duplicate key")
            End If
            lDuplicita = lTextSpravy.Substring(lZaciatokDuplicita)
            ' A CR+LF must follow the marker; if the rest of the text has none, IndexOf gives -1
            ' and Substring throws ArgumentOutOfRangeException. A lone LF does not count, because
            ' vbNewLine is CR+LF.
            lDuplicita = lDuplicita.Substring(0, lDuplicita.IndexOf(vbNewLine))
            lTextSpravy = vbNewLine & lDuplicita
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Writes one exception three ways in a fixed order: command-line log, then the text file, then
    ''' the application log table. The report text is built once and used for both the file and the
    ''' log table.
    ''' </summary>
    Public Shared Sub WriteErrorLog(ex As Exception, funkcia As String, lAplikaciaData As AplikaciaData)

        ' Runs before and outside the Try, so the command-line record exists even when building
        ' the report, opening the file or writing to the database fails.
        LogPrikazovehoRiadka.Vynimka(ex, True)

        ' Every failure in this block is caught and dropped, so an error raised while logging
        ' never reaches the caller. Because the file write and ZapisLog share this block, a
        ' failure in the file step skips the database log as well.
        Try
            ' Append mode: the file is created if it does not exist, and each report is added
            ' after the previous ones.
            Dim lWriter As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(ErrorLogFile, True)
            Dim lPopis As String = GetErrorPopis(ex, funkcia, lAplikaciaData)
            lWriter.Write(lPopis)
            lWriter.Close()
            lWriter = Nothing

            ' The exception message is passed on its own as well as the full report, so the log
            ' entry has both a short and a long form.
            DataSpolFun.ZapisLog(lAplikaciaData, "Chyba", "", ex.Message, lPopis, Nothing)
        Catch e As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Builds the multi-line diagnostic report as a string and has no side effects apart from
    ''' reading application and system state. Sections are added in a fixed order: date, versions,
    ''' app data, memory, function name, exception, inner chain, Data, stack trace, call list. A
    ''' nested Try around the app-data section and an outer Try around the rest mean that a failure
    ''' in one section adds a short note instead of losing the whole report. All marker tags are
    ''' removed at the end.
    ''' </summary>
    Public Shared Function GetErrorPopis(ex As Exception, funkcia As String, lAplikaciaData As AplikaciaData) As String

        Dim lAssembly As Reflection.AssemblyName = System.Reflection.Assembly.GetAssembly(GetType(DataSpolFun)).GetName()
        ' The assembly that declares XPObject is passed to Verzia.Projekt, so the report shows the
        ' XPO library version next to the program's own version.
        Dim lxpo As Reflection.AssemblyName = System.Reflection.Assembly.GetAssembly(GetType(DevExpress.Xpo.XPObject)).GetName()

        Dim lBuild As New System.Text.StringBuilder
        ' Default text printed in the DB spojenie line when no data layer exists; lStav stays
        ' empty in that case.
        Dim lConnStr As String = My.Resources.Neexistuje
        Dim lStav As String = ""

        ' Added before any Try, so every report starts with a timestamp even when everything after
        ' it fails.
        lBuild.AppendLine(String.Format(My.Resources.Dátum_0, Now))

        Try

            lBuild.AppendLine(String.Format(My.Resources.Verzia_EXE_0_DX_1, AplikaciaData.Verzia.Projekt(), AplikaciaData.Verzia.Projekt(lxpo)))

            ' A Nothing AplikaciaData is allowed and only prints a placeholder line; the memory
            ' and exception sections that follow do not depend on it.
            If lAplikaciaData IsNot Nothing Then
                ' A separate Try, so a failure while reading organisation, user or connection data
                ' only adds the note below, and the memory and exception sections still run.
                Try
                    lBuild.AppendLine(String.Format(My.Resources.Vlastná_organizácia_0, lAplikaciaData.SpolocneAppBase.VlastnaOrganizaciaInfo))

                    Dim lPouz As tUzivatel = lAplikaciaData.AktualnyUzivatel
                    ' Without a current user, the user line is still written, with an empty name,
                    ' so the layout of the report stays the same.
                    If lPouz IsNot Nothing Then
                        lBuild.AppendLine(String.Format(My.Resources.Používateľ_0, lPouz.LoginMeno))
                        If lPouz.Telefon IsNot Nothing Then
                            lBuild.AppendLine(String.Format(My.Resources.Telefón_0, lPouz.Telefon))
                        End If
                    Else
                        lBuild.AppendLine(String.Format(My.Resources.Používateľ_0, ""))
                    End If

                    ' The connection string and connection state are read only when a default data
                    ' layer exists; otherwise the resource default and an empty state are printed.
                    If lAplikaciaData.DefaultDataLayerSun IsNot Nothing Then
                        lConnStr = ConnectionSun.UkazConnectionString(lAplikaciaData.AktualneDatoveProstredie)
                        lStav = lAplikaciaData.DefaultDataLayerSun.ConnectionSun.State.ToString()
                    End If
                    lBuild.AppendLine(String.Format(My.Resources.DB_spojenie_0_V_1, lConnStr, lAplikaciaData.AktualnaVerziaDat))
                    lBuild.AppendLine(String.Format(My.Resources.Stav_spojenia_0, lStav))
                Catch exInner As Exception
                    ' Appending to the StringBuilder is itself wrapped, so the catch handler
                    ' cannot throw out of GetErrorPopis.
                    Try
                        lBuild.AppendLine("-----------------------------------------")
                        lBuild.AppendLine("Nastal problém vo výpise chyby (AppData):")
                        lBuild.AppendLine(exInner.Message)
                        lBuild.AppendLine("-----------------------------------------")
                    Catch ex2 As Exception
                        'prestaneme pridávať
                    End Try
                End Try
            Else
                lBuild.AppendLine(String.Format("AplikaciaData: Nothing"))
            End If

            ' AvailableVirtualMemory is in bytes; dividing by 1024 twice gives MB, rounded to
            ' whole units. Example: 1,610,612,736 bytes / 1024 / 1024 = 1536 MB.
            lBuild.AppendLine(String.Format("Voľná aplikačná pamäť: {0} MB", Math.Round(My.Computer.Info.AvailableVirtualMemory / 1024 / 1024, 0)))
            ' The "n0" format prints the handle count with group separators and no decimals.
            lBuild.AppendLine(String.Format("Pamäť - využitých GDI objektov: {0}/10 000", Systemove.GetGdiHandleCount.ToString("n0")))

            ' In VB, Nothing compares equal to String.Empty, so both a Nothing and an empty
            ' function name leave out the Funkcia line.
            If funkcia <> String.Empty Then
                lBuild.AppendLine(String.Format(My.Resources.Funkcia_0, funkcia))
            End If

            lBuild.AppendLine()
            ' The full type name goes before the message, so the exception type can be told apart
            ' even when two messages read the same.
            lBuild.AppendLine(String.Format("{0} - {1}", ex.GetType.ToString, ex.Message))

            'ak má výnimka obsahuje inú výnimku, vypíšem aj túto
            lBuild.AppendLine()
            ' Starts the inner chain with a three-space indent; each deeper level adds three more.
            GetInnerErrorPopis(ex, lBuild, "   ")

            lBuild.AppendLine()
            ' Adds the Data dictionaries of the exception and of its direct inner exception, when
            ' there are any.
            DoplnDataPoznaceneKuException(lBuild, ex)

            lBuild.AppendLine("StackTrace:")
            lBuild.AppendLine(ex.StackTrace)

            ' Appends the file/line call list taken from the same exception; the raw stack trace
            ' above is kept as well, because the call list leaves out frames that have no line
            ' numbers.
            ZapisVolaniaRiadokCislo(ex, lBuild)

        Catch exInner As Exception
            Try
                lBuild.AppendLine("Nastal problém vo výpise chyby:")
                lBuild.AppendLine(exInner.Message)
            Catch ex2 As Exception
                'prestaneme pridávať
            End Try
        End Try

        'dodatočne mazanie z popisu, napr. potlačené viacero dialógov
        lBuild.AppendLine("---------------------------------------------------------")
        ' StringBuilder.Replace removes every occurrence of each tag anywhere in the report,
        ' including inside messages and Data values, so no marker text reaches the file or the log
        ' table.
        For Each vynechat As String In GlobalDataError.VlastneErrory.Zoznam()
            lBuild.Replace(vynechat, String.Empty)
        Next

        Return lBuild.ToString
    End Function

    ''' <summary>
    ''' Walks InnerException links one at a time, recursing until a level has no inner exception.
    ''' Each level writes a header that names the outer message, then the inner type and message and
    ''' its stack trace, prefixed with the current indent; only the first stack-trace line gets the
    ''' indent. Only the InnerException property is followed, so an AggregateException shows just
    ''' its first inner exception.
    ''' </summary>
    Public Shared Sub GetInnerErrorPopis(ex As Exception, ByRef sb As System.Text.StringBuilder, odskok As String)
        If ex.InnerException IsNot Nothing Then
            sb.AppendLine()
            sb.AppendLine(String.Format("Inner exception of {0}", ex.Message))
            sb.AppendLine(String.Format("{0}{1} - {2}", odskok, ex.InnerException.GetType.ToString, ex.InnerException.Message))
            sb.AppendLine(String.Format("{0}{1}", odskok, ex.InnerException.StackTrace))

            ' The indent grows by three spaces for each level, so the nesting depth can be read
            ' from the left margin.
            GetInnerErrorPopis(ex.InnerException, sb, odskok & "   ")
        End If
    End Sub

    Private Shared Sub ZapisVolaniaRiadokCislo(pEx As Exception, ByRef pBuilder As System.Text.StringBuilder)
        Dim llocal_callstack As String = String.Empty

        'now I'm parsing the exception's stack trace because the exception throw might be done from a different DLL that is built not in debug mode and doesn't include line numbers.
        ' I could also use the caller's stack frame and loop it up the chain, but for now this is simpler

        Dim lStack As New System.Diagnostics.StackTrace(pEx, True)

        ' An exception that was built but never thrown has no frames; nothing is added in that
        ' case.
        If lStack.FrameCount = 0 Then
            Return
        End If

        Try
            Dim llocalLine As Integer
            Dim llocal_f As IO.FileInfo
            Dim llocal_filename As String

            For Each l_sf As System.Diagnostics.StackFrame In lStack.GetFrames()
                llocalLine = l_sf.GetFileLineNumber
                llocal_filename = l_sf.GetFileName()
                ' GetFileLineNumber returns 0 when no symbol information is available, so only
                ' frames with a real line are listed.
                If llocalLine > 0 Then
                    If Not String.IsNullOrEmpty(llocal_filename) Then
                        ' FileInfo is used only to cut the full build path down to the file name.
                        ' Example line: "Form1.vb:-> Void Save(): 42".
                        llocal_f = New IO.FileInfo(llocal_filename)
                        llocal_callstack += String.Format("{0}:-> {1}: {2}{3}", llocal_f.Name, l_sf.GetMethod.ToString, llocalLine, vbNewLine)
                    Else
                        ' A frame can have a line number but no file name; it is still listed,
                        ' under a fixed "no file" label.
                        llocal_callstack += String.Format("bez súboru:-> {0}: {1}{2}", l_sf.GetMethod().ToString, llocalLine, vbNewLine)
                    End If
                End If
            Next

            ' Trim with the CR and LF characters removes the trailing newline left by the last
            ' entry, so AppendLine below does not leave a blank line.
            llocal_callstack = llocal_callstack.Trim(vbNewLine.ToCharArray)
        Catch ex As Exception
            ' If reading a frame throws, the partial list is replaced by a fixed "no StackFrame"
            ' text instead of being dropped.
            llocal_callstack = "Žiadny StackFrame"
        End Try

        If Not String.IsNullOrEmpty(llocal_callstack) Then
            pBuilder.AppendLine()
            pBuilder.AppendLine("Volania:")
            pBuilder.AppendLine(llocal_callstack)
        End If

    End Sub

    ''' <summary>
    ''' Prints every key/value pair from Exception.Data of the exception and of its direct inner
    ''' exception, under separate headings. Deeper inner exceptions are not read. A Nothing value
    ''' prints as "null"; each key is printed through ToString.
    ''' </summary>
    Private Shared Sub DoplnDataPoznaceneKuException(sb As System.Text.StringBuilder, ex As Exception)
        If ex Is Nothing Then Return

        Dim lDataPopis As New System.Text.StringBuilder

        'dáta
        If ex.Data IsNot Nothing AndAlso ex.Data.Keys.Count > 0 Then
            lDataPopis.AppendLine("Data:")

            For Each key In ex.Data.Keys
                Dim lValue As Object = ex.Data(key)
                ' If(lValue?.ToString(), "null") also covers a value whose ToString returns
                ' Nothing.
                lDataPopis.AppendLine($"{key.ToString()}: {If(lValue?.ToString(), "null")}")
            Next
        End If

        'inner exp data
        If ex.InnerException IsNot Nothing AndAlso ex.InnerException.Data IsNot Nothing AndAlso ex.InnerException.Data.Keys.Count > 0 Then
            lDataPopis.AppendLine("Vnorené Data:")

            For Each key In ex.InnerException.Data.Keys
                Dim lValue As Object = ex.InnerException.Data(key)
                lDataPopis.AppendLine($"{key.ToString()}: {If(lValue?.ToString(), "null")}")
            Next
        End If

        Dim lData As String = lDataPopis.ToString()
        ' Only appended when at least one entry was found, so exceptions with empty Data add no
        ' blank lines.
        If lData.IsNotEmpty() Then
            sb.AppendLine()
            sb.AppendLine(lData)
            sb.AppendLine()
        End If

    End Sub

    ''' <summary>
    ''' Marker tags that code placing an exception message can put at its start.
    ''' DajErrorTextPrePouzivatela turns each tag into a pair of display flags, and both builders
    ''' strip all of them from the text they return.
    ''' </summary>
    Public Class VlastneErrory
        ''' <summary>
        ''' A new array is built on each read; its order does not matter, because it is only used to
        ''' strip tags.
        ''' </summary>
        Public Shared ReadOnly Property Zoznam() As String()
            Get
                Return {ChybaAnoStacktraceNie, ChybaNieStacktraceNie, ChybaNieStacktraceAno, ZobrazPozorNamiestoErrorASchovajStacktrace, ZobrazPozorNamiestoErrorANechajStacktrace, NezobrazPozorNamiestoErrorAleSchovajStacktrace, CommitTransactionValidationProblem}
            End Get
        End Property

        ''' <summary>
        ''' Each tag is its own name inside angle brackets, so it cannot clash with ordinary message
        ''' words; the value is the string that StartsWith looks for.
        ''' </summary>
        Public Shared ReadOnly Property ChybaAnoStacktraceNie As String = "<ChybaAnoStacktraceNie>"
        Public Shared ReadOnly Property ChybaNieStacktraceNie As String = "<ChybaNieStacktraceNie>"
        Public Shared ReadOnly Property ChybaNieStacktraceAno As String = "<ChybaNieStacktraceAno>"
        Public Shared ReadOnly Property ZobrazPozorNamiestoErrorASchovajStacktrace As String = "<ZobrazPozorNamiestoErrorASchovajStacktrace>"
        Public Shared ReadOnly Property ZobrazPozorNamiestoErrorANechajStacktrace As String = "<ZobrazPozorNamiestoErrorANechajStacktrace>"
        Public Shared ReadOnly Property NezobrazPozorNamiestoErrorAleSchovajStacktrace As String = "<NezobrazPozorNamiestoErrorAleSchovajStacktrace>"

        Public Shared ReadOnly Property CommitTransactionValidationProblem As String = "<CommitTransactionValidationProblem>"
    End Class

    ''' <summary>
    ''' Returns through ByRef a user message (lNovaSprava) and two display flags, chosen by the
    ''' first branch whose test matches ex or its direct inner exception. If no branch matches, the
    ''' incoming lNovaSprava and both flags are kept. Both lNovaSprava and povodnaSprava must be
    ''' non-Nothing on entry, because the final loop calls Replace on them. povodnaSprava is the
    ''' caller's full text, which many branches add as a "Detail" block, and it comes back with the
    ''' marker tags removed.
    ''' </summary>
    Public Shared Sub DajErrorTextPrePouzivatela(ByRef lZobrazitPozorNamiestoChyba As Boolean, ByRef lSchovatStackTrace As Boolean, ByRef lNovaSprava As String, ex As Exception, appData As AplikaciaData, ByRef povodnaSprava As String)

        Dim lPopis As String

        ' The full report is built up front, and later branches search it as lower-case text; this
        ' lets them see words from deeper inner exceptions and stack traces that the one-level
        ' predicates below do not reach. This call does not write anything.
        lPopis = GlobalDataError.GetErrorPopis(ex, "", appData)

        If Not String.IsNullOrEmpty(ex?.Message) Then
            ' Shared by all three predicates: each one resets it and then sets it to whichever
            ' exception matched, so a branch must read actEx only right after its own predicate
            ' returned True. When a test invokes two predicates, the second one decides actEx.
            Dim actEx As Exception = Nothing
            ' Exact type test (Is, not TypeOf), so a subclass does not match. It checks ex first,
            ' then only the direct inner exception.
            Dim Is_TypePredicate = Function(typEx As Type) As Boolean
                                       actEx = Nothing

                                       If ex.GetType() Is typEx Then
                                           actEx = ex
                                           Return True
                                       ElseIf ex.InnerException IsNot Nothing AndAlso ex.InnerException.GetType() Is typEx Then
                                           actEx = ex.InnerException
                                           Return True
                                       End If

                                       Return False
                                   End Function

            ' Runs the message test on both ex and its inner message. If both match, actEx is ex;
            ' a Nothing message counts as no match.
            Dim Is_MessagePredicate = Function(exMessagePredicate As Func(Of String, Boolean)) As Boolean
                                          Dim exMsg As String = ex.Message
                                          Dim innerExMsg As String = ex.InnerException?.Message
                                          Dim exMsgCheck As Boolean = (exMsg IsNot Nothing AndAlso exMessagePredicate.Invoke(exMsg))
                                          Dim innerExMsgCheck As Boolean = (innerExMsg IsNot Nothing AndAlso exMessagePredicate.Invoke(innerExMsg))
                                          actEx = Nothing

                                          If exMsgCheck Then
                                              actEx = ex
                                          ElseIf innerExMsgCheck Then
                                              actEx = ex.InnerException
                                          End If

                                          Return (exMsgCheck Or innerExMsgCheck)
                                      End Function

            ' The type decides which single exception is examined, and only that one's message is
            ' tested. If ex has the type but the message fails, the inner exception is not tried
            ' even if it would match.
            Dim Is_TypeAndMessagePredicate = Function(typEx As Type, exMessagePredicate As Func(Of String, Boolean)) As Boolean
                                                 Dim Ex_MessagePredicate = Function(e As Exception) As Boolean
                                                                               actEx = Nothing

                                                                               If e.Message IsNot Nothing AndAlso exMessagePredicate.Invoke(e.Message) Then
                                                                                   actEx = e
                                                                                   Return True
                                                                               End If

                                                                               Return False
                                                                           End Function

                                                 If ex.GetType() Is typEx Then
                                                     Return Ex_MessagePredicate.Invoke(ex)
                                                 ElseIf ex.InnerException IsNot Nothing AndAlso ex.InnerException.GetType() Is typEx Then
                                                     Return Ex_MessagePredicate.Invoke(ex.InnerException)
                                                 End If

                                                 Return False
                                             End Function

            ' Branch order matters, because only the first match applies. The tag tests come first
            ' so that tagged messages always get the mode their tag asks for. Each tag must be at
            ' the start of the outer or inner message, and the tag is removed from the caller's
            ' full text, not from actEx.Message.
            If Is_MessagePredicate.Invoke(Function(x) x.StartsWith(GlobalDataError.VlastneErrory.ChybaNieStacktraceNie)) Then
                lNovaSprava = povodnaSprava.Replace(GlobalDataError.VlastneErrory.ChybaNieStacktraceNie, String.Empty)
                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = True

            ElseIf Is_TypePredicate.Invoke(GetType(FormatException)) AndAlso actEx.Data.Contains("ImportXlsDatum") Then
                lNovaSprava = CType(actEx.Data("ImportXlsDatum"), String)
                lZobrazitPozorNamiestoChyba = False
                lSchovatStackTrace = False

            ElseIf Is_MessagePredicate.Invoke(Function(x) x.StartsWith(GlobalDataError.VlastneErrory.ChybaAnoStacktraceNie)) Then
                lNovaSprava = povodnaSprava.Replace(GlobalDataError.VlastneErrory.ChybaAnoStacktraceNie, String.Empty)
                lZobrazitPozorNamiestoChyba = False
                lSchovatStackTrace = True

            ElseIf Is_MessagePredicate.Invoke(Function(x) x.StartsWith(GlobalDataError.VlastneErrory.ChybaNieStacktraceAno)) Then
                lNovaSprava = povodnaSprava.Replace(GlobalDataError.VlastneErrory.ChybaNieStacktraceAno, String.Empty)
                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = False

            ElseIf Is_MessagePredicate.Invoke(Function(x) x.StartsWith(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace)) Then
                lNovaSprava = povodnaSprava.Replace(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace, String.Empty)
                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = True

            ElseIf Is_MessagePredicate.Invoke(Function(x) x.StartsWith(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorANechajStacktrace)) Then
                lNovaSprava = povodnaSprava.Replace(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorANechajStacktrace, String.Empty)
                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = False

            ElseIf Is_MessagePredicate.Invoke(Function(x) x.StartsWith(GlobalDataError.VlastneErrory.NezobrazPozorNamiestoErrorAleSchovajStacktrace)) Then
                lNovaSprava = povodnaSprava.Replace(GlobalDataError.VlastneErrory.NezobrazPozorNamiestoErrorAleSchovajStacktrace, String.Empty)
                lZobrazitPozorNamiestoChyba = False
                lSchovatStackTrace = True

            ElseIf Is_MessagePredicate.Invoke(Function(x) x.StartsWith(GlobalDataError.VlastneErrory.CommitTransactionValidationProblem)) Then
                lNovaSprava = povodnaSprava.Replace(GlobalDataError.VlastneErrory.NezobrazPozorNamiestoErrorAleSchovajStacktrace, String.Empty)
                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = True

            ElseIf Is_MessagePredicate.Invoke(Function(x) x.IndexOf("was not recognized as a valid DateTime", StringComparison.OrdinalIgnoreCase) >= 0 OrElse x.IndexOf("The DateTime represented by the string is not supported in calendar", StringComparison.OrdinalIgnoreCase) >= 0) Then
                lNovaSprava = "Nesprávny formát dátumu alebo neplatný dátum."
                lNovaSprava &= vbNewLine & "Skontrolujte zadanú hodnotu a požadovaný formát dátumu. Pri importe skontrolujte aj dátumové stĺpce v súbore a ich nastavenie v definícii importu."

                lNovaSprava &= vbNewLine & vbNewLine & "Detail: " & actEx.Message
                lZobrazitPozorNamiestoChyba = False
                lSchovatStackTrace = False

            ElseIf Is_MessagePredicate.Invoke(Function(x) x.ToLower().Contains("outofmemory")) Then
                lNovaSprava = "Aplikácia má nedostatok pamäte a nie je schopná ďalšej funkcie. Zatvorte aplikáciu a znovu ju spustite"
                ' The hint about using more memory is added only when the process is not 64-bit.
                If Not Systemove.JeAplikacia64bit Then
                    lNovaSprava &= vbNewLine & "V prípade, že má Váš PC dostatok RAM tak namiesto Ecosun.exe použite Ecosun64.exe kde Windows nelimituje maximálnu povolenú RAM na jednu aplikáciu tak ako pri 32-bitových aplikáciach."
                End If

                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = True
            ElseIf Is_MessagePredicate.Invoke(Function(x) x.ToLower().Contains("data too long for column")) Then
                Dim parsedInfo As Tuple(Of String, String, Integer, String) = ExtrahujInfoZDataTooLongExceptionMySQL(ex, appData)

                lNovaSprava = String.Format("Hodnota ""{0}"" v stĺpci ""{1}"" tabuľky ""{2}"" prekračuje limit počtu znakov tohto stĺpca {3}",
                                            parsedInfo.Item4,
                                            parsedInfo.Item2,
                                            parsedInfo.Item1,
                                            IIf(parsedInfo.Item3 > 0, "(max " & parsedInfo.Item3 & " znakov)", ""))

                ' The raw text is added only when the table, column or value could not be parsed,
                ' so a fully parsed message stays short.
                If IsEmpty(parsedInfo.Item1) OrElse IsEmpty(parsedInfo.Item2) OrElse IsEmpty(parsedInfo.Item4) Then
                    lNovaSprava &= vbNewLine & vbNewLine & "Detail:" & vbNewLine & vbNewLine & povodnaSprava.TrimEnd()
                End If

                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = True
            ElseIf ex.InnerException?.Message IsNot Nothing AndAlso ex.InnerException.Message.ToLower().Contains("data too long for column ") Then
                Dim parsedInfo As Tuple(Of String, String, Integer, String) = ExtrahujInfoZDataTooLongExceptionMySQL(ex.InnerException, appData)

                lNovaSprava = String.Format("Hodnota ""{0}"" v stĺpci ""{1}"" tabuľky ""{2}"" prekračuje limit počtu znakov tohto stĺpca {3}",
                                            parsedInfo.Item4,
                                            parsedInfo.Item2,
                                            parsedInfo.Item1,
                                            IIf(parsedInfo.Item3 > 0, "(max " & parsedInfo.Item3 & " znakov)", ""))

                lNovaSprava &= vbNewLine & vbNewLine & "Detail:" & vbNewLine & vbNewLine & povodnaSprava.TrimEnd()

                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = True
            ElseIf ex.Message.Contains("String or binary data would be truncated in table") AndAlso ex.Message.Contains("Truncated value:") Then
                Dim parsedInfo As Tuple(Of String, String, Integer, String) = ExtrahujInfoZDataTooLongExceptionMsSQL(If(ex.InnerException, ex), appData)

                lNovaSprava = String.Format("Nie je možné zapísať dáta - hodnota ""{0}"" v stĺpci ""{1}"" tabuľky ""{2}"" prekračuje limit počtu znakov tohto stĺpca {3}",
                                            parsedInfo.Item4,
                                            parsedInfo.Item1,
                                            parsedInfo.Item2,
                                            IIf(parsedInfo.Item3 > 0, "(max " & parsedInfo.Item3 & " znakov)", ""))

                lNovaSprava &= vbNewLine & vbNewLine & "Detail:" & vbNewLine & vbNewLine & povodnaSprava.TrimEnd()

                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = True

            ElseIf Is_MessagePredicate.Invoke(Function(x) x.Contains("String or binary data would be truncated")) Then
                lNovaSprava = "Nie je možné zapísať dáta - hodnota v niektorom stĺpci prekračuje maximálny počet znakov, ktorý sa do neho zmestí"
                lNovaSprava &= vbNewLine & vbNewLine & "Detail:" & vbNewLine & vbNewLine & povodnaSprava.TrimEnd()

                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = True

            ElseIf Is_MessagePredicate.Invoke(Function(x) x.Contains("výnimka 'MySql.Data.MySqlClient.MySqlException (0x80004005): Duplicate entry '")) AndAlso Is_MessagePredicate.Invoke(Function(x) x.Contains("' for key '")) Then
                lNovaSprava = ExtrahujInfoPreDuplicateEntry(actEx)
                lNovaSprava &= vbNewLine & vbNewLine & "Detail:" & vbNewLine & vbNewLine & povodnaSprava.TrimEnd()
                lZobrazitPozorNamiestoChyba = False
                lSchovatStackTrace = False

            ElseIf Is_MessagePredicate.Invoke(Function(x) If(x.ToLower().Contains("insert") OrElse x.ToLower().Contains("update"), If(x.Contains("Duplicate entry "), x.Contains(" for key 'UniqueCislo'") OrElse x.Contains(" for key 'UniqueCisloFA'"), False), False)) Then
                lNovaSprava = ExtrahujInfoPreDuplicateEntry(actEx)
                lNovaSprava &= vbNewLine & vbNewLine & "Detail:" & vbNewLine & vbNewLine & povodnaSprava.TrimEnd()
                lZobrazitPozorNamiestoChyba = False
                lSchovatStackTrace = False

            ElseIf Is_MessagePredicate.Invoke(Function(x) x.Contains("the 'PRIMARY' filegroup is full. Create disk space by deleting unneeded files")) Then
                lNovaSprava = $"Bol dosiahnutý limit veľkosti databázy - MSSQL nedovolí Ecosunu uložiť dáta{vbNewLine}{vbNewLine}"
                lNovaSprava &= $"(Nie miesto na disku ale MSSQL free verzia/subscription plan limit){vbNewLine}{vbNewLine}"
                lNovaSprava &= $"Navýšte limit, prípadne archivujte históriu zmien, presunťe prílohy z databázy do priečinka alebo odstránte staré záznamy{vbNewLine}{vbNewLine}"


                lNovaSprava &= vbNewLine & vbNewLine & vbNewLine & "Detail:" & vbNewLine & vbNewLine & povodnaSprava.TrimEnd()
                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = True

            ElseIf Is_TypePredicate.Invoke(GetType(SchemaCorrectionNeededException)) Then
                If actEx.Message.Contains("Unknown column") Then
                    lNovaSprava = "Spustite konverziu - aplikácia má nový stĺpec, ktorý ešte nie je v databáze."
                    lNovaSprava &= vbNewLine & "Horná lišta aplikácia -> Systém -> Databázové funkcie -> Konverzia ročných tabuliek -> Celkové ročné konverzie"
                ElseIf actEx.Message.Contains("Invalid column") AndAlso appData?.SpolocneAppData?.JeWebApp Then
                    lNovaSprava = "Aktualizujte API - štruktúra databázy nevyhovuje. Pravdepodobne je v API knižniciach Ecosunu stĺpec, ktorý sa z Ecosunu odstránil."
                ElseIf actEx.Message.Contains("Sql text: SQL logic") AndAlso actEx.Message.Contains("no such column:") Then
                    lNovaSprava = "Spustite konverziu, aplikácia má nový stĺpec, ktorý ešte nie je v databáze."
                    lNovaSprava &= vbNewLine & "Horná lišta aplikácia -> Systém -> Databázové funkcie -> Konverzia ročných tabuliek -> Celkové ročné konverzie"
                Else
                    lNovaSprava = actEx.Message
                End If

                lNovaSprava &= vbNewLine & vbNewLine & vbNewLine & "Detail:" & vbNewLine & vbNewLine & povodnaSprava.TrimEnd()
                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = True

            ElseIf TypeOf ex Is InvalidOperationException AndAlso ex.Message.Contains("Internal XPO error") AndAlso appData?.SpolocneAppData?.Zaldera And ex.StackTrace.IsNotEmpty() AndAlso ex.StackTrace.ToLower().CountOccurrences("obnedor") <= 4 Then
                lNovaSprava = "Niekto zmenil databázový typ úlohy, zatvorte a otvorte kalendár."

                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = True

            ElseIf Is_TypeAndMessagePredicate.Invoke(GetType(System.IO.IOException), Function(x) x.Contains("cannot access the file") AndAlso x.Contains("because it is being used by another process")) Then
                lNovaSprava = "Súbor je práve používaný iným procesom alebo užívateľom. Nie je možné k nemu pristupovať."

                lNovaSprava &= vbNewLine & vbNewLine & actEx.Message

                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = True

            ElseIf Is_TypePredicate.Invoke(GetType(LockingException)) Then
                lNovaSprava = "Nie je možné uložiť zmeny, záznam bol medzičasom zmenený alebo odstránený niekým iným - kliknite na zelené tlačidlo ""obnoviť"" (refresh) a skúste znovu."
                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = True

            ElseIf Is_TypeAndMessagePredicate.Invoke(GetType(ArgumentException), Function(x) x.Contains("Illegal characters in path")) Then
                lNovaSprava = "Nepovolené znaky v ceste súboru - názov súboru alebo priečinka alebo cesta umiestnenia obsahuje niektorý zo zakázaných znakov pre súbory - Váš počítač nedokáže takýto súbor uložiť - pre úspešné uloženie je potrebné problémové znaky odstrániť."
                lNovaSprava &= vbNewLine
                ' Control characters are filtered out of both invalid-character lists, so only
                ' printable characters are listed, separated by spaces.
                lNovaSprava &= vbNewLine & String.Format("Nepovolené znaky cesty umiestnenia: {0}", String.Join(" ", System.IO.Path.GetInvalidPathChars().Where(Function(c) Not Char.IsControl(c))))
                lNovaSprava &= vbNewLine & String.Format("Nepovolené znaky názvu súboru: {0}", String.Join(" ", System.IO.Path.GetInvalidFileNameChars.Where(Function(c) Not Char.IsControl(c))))
                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = True

            ElseIf (ex.GetType().FullName = "DevExpress.XtraReports.ScriptExecutionException") OrElse (ex.Message.ToLower().Contains("script") AndAlso ex.Message.ToLower().Contains("report")) Then
                lNovaSprava = "Chyba v skripte tlačovej zostavy."
                If ex.Message.Contains("not declared") Then
                    lNovaSprava &= " Aktualizácia aplikácie resetne základné zostavy" & vbNewLine & "Najčastejšia príčina je, že sa odstránili zo zostavy cez dizajnér nejaké prvky ale ešte sa na ne stále odkazuje skript."
                End If
                lNovaSprava &= vbNewLine & vbNewLine & ex.Message

                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = False

            ElseIf ex.InnerException IsNot Nothing AndAlso ((ex.InnerException.GetType().FullName = "DevExpress.XtraReports.ScriptExecutionException") OrElse (ex.InnerException.Message.ToLower().Contains("script") AndAlso ex.InnerException.Message.ToLower().Contains("report"))) Then
                lNovaSprava = "Chyba v skripte tlačovej zostavy."
                If ex.InnerException.Message.Contains("not declared") Then
                    lNovaSprava &= " Aktualizácia aplikácie resetne základné zostavy" & vbNewLine & "Najčastejšia príčina je, že sa odstránili zo zostavy cez dizajnér nejaké prvky ale ešte sa na ne stále odkazuje skript."
                End If
                lNovaSprava &= vbNewLine & vbNewLine & ex.InnerException.Message

                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = False

            ElseIf Is_TypePredicate.Invoke(GetType(System.IO.DirectoryNotFoundException)) Then
                Dim tempPath As String = System.IO.Path.GetTempPath()

                If actEx.Message.IndexOf(tempPath, StringComparison.OrdinalIgnoreCase) >= 0 AndAlso Not System.IO.Directory.Exists(tempPath) Then
                    Try
                        ' A side effect in a message builder: the folder is created at once, and
                        ' the text tells the user to retry. If creation fails, the reason is added
                        ' to the message.
                        System.IO.Directory.CreateDirectory(tempPath)
                        lNovaSprava = "Chyba - Windows priečinok pre dočasné súbory neexistoval, EcoSun ho vytvoril. Zopakujte požadovanú operáciu."
                    Catch ex2 As Exception
                        lNovaSprava = "Chyba - neexistuje Windows priečinok pre dočasné súbory a nepodarilo sa ho vytvoriť. Skúste reštartovať EcoSun. Ak problém pretrváva, skontrolujte prístupové práva k priečinku."
                        lNovaSprava &= vbNewLine & vbNewLine & "Dôvod zlyhania obnovy priečinka: " & ex2.Message
                    End Try
                Else
                    lNovaSprava = "Chyba - priečinok neexistuje."
                End If

                lNovaSprava &= vbNewLine & vbNewLine & actEx.Message
                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = False

            ElseIf Is_MessagePredicate.Invoke(Function(x) x.Contains("Error starting process:") AndAlso x.Contains("selenium-manager.exe --browser")) Then
                lNovaSprava &= vbNewLine & "Skúste stiahnuť aktuálny driver pre Edge cez Systém -> Nastavenia -> PU -> API prípstup k banke -> ""Stiahnuť aktuálnu verziu"""
                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = True
            ElseIf Is_MessagePredicate.Invoke(Function(x) x.Contains("This Version of Microsoft Edge WebDriver only supports Microsoft Edge version") AndAlso x.Contains("Current browser version")) Then
                lNovaSprava = "Aktuálna verzia prehliadača Edge je vyššia ako Edge ovládač a nie je možné pokračovať. Nepodarilo sa ho stiahnuť automaticky."
                lNovaSprava &= "Stiahnite si aktuálny driver pre Edge cez Systém -> Nastavenia -> PU -> API prípstup k banke -> ""Stiahnuť aktuálnu verziu"""

                lNovaSprava &= vbNewLine & vbNewLine & actEx.Message
                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = True

            ElseIf Is_TypePredicate.Invoke(GetType(CannotLoadObjectsException)) Then
                lNovaSprava = "Záznam, ktorý sa pokúšate načítať alebo použiť už neexistuje - pravdepodobne ho niekto medzitým odstránil"
                lNovaSprava &= vbNewLine & vbNewLine & actEx.Message
                lZobrazitPozorNamiestoChyba = False
                lSchovatStackTrace = False

            ElseIf Is_TypeAndMessagePredicate.Invoke(GetType(BadImageFormatException), Function(x) x.Contains("Could not load file or assembly 'Interop.CoreScanner")) Then
                lNovaSprava = "Nepodarilo sa načítať Interop.CoreScanner.dll - pravdepodobne ide o 64bit vs 32bit konflikt Ecosunu vs DLL"
                lNovaSprava &= vbNewLine & vbNewLine & actEx.Message

                lZobrazitPozorNamiestoChyba = False
                lSchovatStackTrace = False

            ElseIf Is_MessagePredicate.Invoke(Function(x) x.Contains("Incorrect key file for table") AndAlso x.Contains("try to repair it") AndAlso appData IsNot Nothing AndAlso appData.SQLEngine = eSQLEngineType.MySQL) Then
                lNovaSprava = "Nedostatok miesta na disku alebo poškodená databáza - MySQL nedokáže zapisovať dočasné pomocné súbory"
                lNovaSprava &= vbNewLine & vbNewLine & actEx.Message

                lZobrazitPozorNamiestoChyba = False
                lSchovatStackTrace = False

            ElseIf Is_MessagePredicate.Invoke(Function(x) x.Contains("Nie je možné vytvoriť priečinok pre Settings") AndAlso Systemove.PriecinokExistujeAleNemamPristup(New Cesty(appData).Settings)) Then
                lNovaSprava = $"Prístup do priečinku s pohľadmi je zamietnutý - Ecosun nemôže načítať rozloženia okien - kontaktujte správcu Vášho servera{vbNewLine}{New Cesty(appData).Settings}"
                lNovaSprava &= vbNewLine & vbNewLine & actEx.Message
                lZobrazitPozorNamiestoChyba = False
                lSchovatStackTrace = False

            ElseIf Is_TypePredicate.Invoke(GetType(System.Runtime.InteropServices.COMException)) Then
                If lPopis.ToLower.Contains("outlook") Then
                    lNovaSprava = "Nepodarilo sa komunikovať s Outlookom - skontrolujte, či je nainštalovaný alebo či nie je rozdiel v 64x vs 32x medzi Ecosunom a Outlookom. Ak to doteraz fungovalo, reštartovanie Outlooku/PC môže pomôcť. Taktiež ""Repair"" Outlooku cez Windows nastavenia vyrieši problémy s regitráciou COM objektov Outlooku."
                ElseIf lPopis.ToLower.Contains("workbook") OrElse lPopis.ToLower.Contains("excel") Then
                    lNovaSprava = "Nepodarilo sa komunikovať s Excelom - skúste zatvoriť ak už je nejaký Excel otvorený a skúsiť znovu. Najčastejšie dôvody: Jednorázový problém kde sa nepodarilo Excelu súbor na otvorenie, Excel nie je nainštalovaný alebo je rozdiel v 64x vs 32x medzi Ecosunom a Excelom. Ak to doteraz fungovalo, skúsenie ešte raz alebo zatvorenie všetkých otvorených Excelov alebo reštartovanie PC môže pomôcť."
                Else
                    lNovaSprava = "Nepodarilo sa komunikovať s aplikáciou tretej strany cez COM (Excel, Outlook, Word, ...) - skontrolujte, či je nainštalovaná a či nie je rozdiel v 64x vs 32x medzi Ecosunom a aplikáciou, ktorú sa snažíte cez Ecosun použiť. Ak to doteraz fungovalo, zatvorenie alebo reštartovanie aplikácie/PC môže pomôcť."
                End If

                lNovaSprava &= vbNewLine & vbNewLine & actEx.Message

                lZobrazitPozorNamiestoChyba = False
                lSchovatStackTrace = False

            ElseIf Is_MessagePredicate.Invoke(Function(x) x.Contains("Unable to cast COM object of type 'Microsoft.Office.Interop.Excel.ApplicationClass' to interface type 'Microsoft.Office.Interop.Excel._Application'. This operation failed because the QueryInterface call on the COM component for the interface with IID '{000208D5-0000-0000-C000-000000000046}' failed due to the following error: Interface not registered (Exception from HRESULT: 0x80040155).")) Then
                lNovaSprava = "Nepodarilo sa komunikovať s aplikáciou Excel - cez Excel -> ""Konto"" -> ""Čo je Excel"" pozri te či používate Excel v 32-bitovej verzii alebo 64-bitovej verzii a je potrebné spustiť Ecosun.exe pri 32-bitovej a Ecosun64.exe pri 64-bitovej."
                lNovaSprava &= vbNewLine & vbNewLine & actEx.Message

                lZobrazitPozorNamiestoChyba = False
                lSchovatStackTrace = False
            ElseIf Is_MessagePredicate.Invoke(Function(x) x.ToLower().Contains("deadlock")) OrElse lPopis.ToLower.Contains("deadlock") Then
                lNovaSprava = "Deadlock - databáza nemôže uložiť dáta - zopakujte akciu ešte raz"
                lNovaSprava &= vbNewLine & vbNewLine & "Do databázy išli z Ecosunu naraz dva príkazy (zmena/odstránenie/nový záznam) a navzájom sa zablokovali - príkaz 1 zobral nejakú tabuľku alebo riadky a chcel aj ďalšiu tabuľku alebo ďalšie riadky ale túto tabuľku/riadky už zobral príkaz 2, ktorý ešte chcel dokončiť čo robí v tabuľke alebo riadkoch, ktoré už drží príkaz 1 a tak navzájom čakajú do nekonečna - keď sa toto stane tak databáza vyberie jeden príkaz a zhodí ho a teda druhý môže pokračovať. tomu príkazu, ktorý databáza zhodí vráti ""deadlock"" error"
                lNovaSprava &= vbNewLine & vbNewLine & actEx.Message
                lZobrazitPozorNamiestoChyba = False
                lSchovatStackTrace = False
            ElseIf Is_MessagePredicate.Invoke(Function(x) x.Contains("Pre typ pokladne") AndAlso x.Contains("nie je táto funkcia podporovaná")) Then
                lNovaSprava = actEx.Message
                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = True
            ElseIf Is_MessagePredicate.Invoke(Function(x) x.Contains("Could not create SSL/TLS secure channel")) Then
                lNovaSprava = "Nepodarilo sa vytvoriť SSL/TLS šifrovanú komunikáciu." & vbNewLine
                lNovaSprava &= "Počítač/server, na ktorom máte otvorený Ecosun toto spojenie odmieta alebo ho nedokáže vytvoriť" & vbNewLine
                lNovaSprava &= "Skontrolujte verziu Windowsu a:" & vbNewLine
                lNovaSprava &= "              -Či máte na počítači správny dátum/čas a časové pásmo - ak nesedí, TLS handshaky padajú" & vbNewLine
                lNovaSprava &= "              -Ak máte Windows XP/Windows server 2003 - nepodporuje TLS 1.2" & vbNewLine
                lNovaSprava &= "              -Ak máte Windows 7/Windows server 2008 R2 a vyššie- vyžaduje manuálne povoliť TLS 1.2 - kontaktujte Vášho IT správcu" & vbNewLine
                lNovaSprava &= "              -Ak máte Windows 8.1/Windows server 2012 R2 a vyššie - vyžaduje SchUseStrongCrypto=1 v registroch - kontaktujte Vášho IT správcu" & vbNewLine
                lNovaSprava &= "              -Ak máte Windows 10/Windows server 2016 a vyššie - podporuje TLS 1.2 automaticky" & vbNewLine
                lNovaSprava &= "              -Ak máte Windows, ktorý TLS 1.2 podporuje automaticky ale vidíte túto správu, kontaktujte Vášho IT správcu - zrejme konflikt pre antivírus/SSL inspection/firewall/inú časť systému (zvyčajne finstat.sk/slovensko.digital/financnasprava.sk)"
                lNovaSprava &= vbNewLine & vbNewLine & actEx.Message
                lZobrazitPozorNamiestoChyba = False
                lSchovatStackTrace = False
            ElseIf Is_TypePredicate.Invoke(GetType(MySql.Data.MySqlClient.MySqlException)) AndAlso TypeOf (actEx.GetBaseException()) Is System.Net.Sockets.SocketException AndAlso CType(actEx.GetBaseException(), System.Net.Sockets.SocketException).SocketErrorCode = System.Net.Sockets.SocketError.HostNotFound Then
                Dim destServer As String = Nothing
                Dim mySqlServerMsg As String
                Try
                    ' The connection string is first read with the generic builder so the
                    ' XpoProvider entry can be removed, because the MySQL builder rejects keywords
                    ' it does not know. Any ArgumentException leaves destServer as Nothing, and
                    ' the message then names no server.
                    Dim connStrBuilder = New System.Data.Common.DbConnectionStringBuilder()
                    connStrBuilder.ConnectionString = If(appData?.SpolocneAppData?.ConnectStringSun, String.Empty)
                    connStrBuilder.Remove("XpoProvider")
                    destServer = New MySql.Data.MySqlClient.MySqlConnectionStringBuilder(connStrBuilder.ConnectionString).Server
                Catch exC As ArgumentException
                End Try
                ' When a server name exists it is quoted, with a leading space, so it fits into
                ' the sentence; otherwise nothing is added.
                mySqlServerMsg = If(String.IsNullOrWhiteSpace(destServer), String.Empty, $" ""{destServer}""")

                lNovaSprava = $"EcoSun sa pri spustení nevie pripojiť k databáze, pretože počítač nevie nájsť adresu databázového servera podľa jeho názvu {mySqlServerMsg}."
                lZobrazitPozorNamiestoChyba = False
                lSchovatStackTrace = False
            ElseIf Is_MessagePredicate.Invoke(Function(x) x.Contains("t get hostname for your address")) Then
                lNovaSprava = $"{actEx.Message} - ak zadávate IP adresu, skúste zadať priamo hostname"
                lZobrazitPozorNamiestoChyba = False
                lSchovatStackTrace = False
            ElseIf Is_MessagePredicate.Invoke(Function(x) x.Contains("XpoProvider=MSSqlServerCE") AndAlso x.Contains("Not enough memory resources are available to complete this operation")) Then
                lNovaSprava = $"{actEx.Message} - Poznámka k tomuto erroru: skúste v definícií dátových prostredí, v ďalších parametroch znížiť max buffer size na 4096 alebo 8192, prípadne skontrolujte či sa "".sdf"" databázový súbor nepribližuje k 4gb limitu alebo či nie je poškodený"
                lZobrazitPozorNamiestoChyba = False
                lSchovatStackTrace = False
            ElseIf Is_MessagePredicate.Invoke(Function(x) x.Contains("HRESULT: 0x800711C7")) Then
                lNovaSprava = $"{actEx.Message} - Poznámka k tomuto erroru: Máte nasadenú politiku kontroly aplikácii ktorá nedovolí načítať niektorú knižnicu - kontaktujte Vášho správcu"
                lZobrazitPozorNamiestoChyba = False
                lSchovatStackTrace = False
            ElseIf Is_MessagePredicate.Invoke(Function(x) x.Contains("Too many connections")) Then
                lNovaSprava = $"{actEx.Message} - MySQL databáza dosiahla prednastavený limit pripojení na databázu: porovnajte počet užívateľov v Ecosune a max_connections v my.ini (1-5 spojení na užívateľa) a upravte podľa potreby a skontrolujte či nemáte otvorený port (či sa na Vašu databázu nepripájajú náhodní ľudia z vonku, prípadne pri výpadku elektriny počítačov počas používania aplikácie zostanú staré pripojenia otvorené ak má server záložný zdroj) - SELECT * FROM INFORMATION_SCHEMA.PROCESSLIST)"
                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = True
            ElseIf Is_MessagePredicate.Invoke(Function(x) x.Contains("Cannot add or update a child row: a foreign key constraint fails")) Then
                lNovaSprava = $"{DajVysvetlenieForeignKeyChyby(ex)} - {ex.Message}"
                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = True
            ElseIf Is_MessagePredicate.Invoke(Function(x) x.Contains("The timeout period elapsed prior to obtaining a connection from the pool.  This may have occurred because all pooled connections were in use and max pool size was reached")) Then
                lNovaSprava = "Aplikácia sa pokúsila otvoriť pripojenie na databázu ale Connector/NET connection pool (MySql.Data.dll) nemá/nevrátil žiadne pripojenie dostupné pred vypršaním timoutu, zvyčajne preto, že všetky spojenia v poole boli obsadené alebo sa nevrátili späť a pool dosiahol limit Max Pool Size."
                lNovaSprava &= $"{vbNewLine}Skontrolujte či sa opakovane nevytvára Uow alebo DataLayer, ktoré sa nezahodia ale zostanú otvorené. Tento limit je na proces+connection string, nie na databázu/dll."
                lNovaSprava &= $"{vbNewLine}{vbNewLine}{actEx.Message}"
                lZobrazitPozorNamiestoChyba = False
                lSchovatStackTrace = False
            ElseIf Is_MessagePredicate.Invoke(Function(x) x.Contains("System.Exception - Script(s) contain the following errors: ") AndAlso x.Contains("is not declared. It may be inaccessible due to its protection level")) Then
                lNovaSprava = "Tlačová zostava obsahuje errory - jej skript sa odkazuje na neexistujúce prvky."
                lNovaSprava &= $"{vbNewLine}Zostava bola pravdepodobne editovaná a odstránili sa prvky cez dizajnér ale ešte sa na ne odkazuje skript, možnosti:"
                lNovaSprava &= $"{vbNewLine}1) Odstránené prvky odstráňte aj zo skriptu;"
                lNovaSprava &= $"{vbNewLine}2) Ak ide o vlastnú zostavu, môžete ju obnoviť zo zálohy (náhľad -> otvoriť priečinok definície);"
                lNovaSprava &= $"{vbNewLine}3) Ak ide o základnú zostavu, aktualizácia Ecosunu ju obnoví do pôvodného stavu."
                lNovaSprava &= $"{vbNewLine}{vbNewLine}{actEx.Message}"
                lZobrazitPozorNamiestoChyba = False
                lSchovatStackTrace = True
            ElseIf Is_MessagePredicate.Invoke(Function(x) x.Contains("This version of Microsoft Edge WebDriver only supports Microsoft Edge version")) Then
                lNovaSprava = "Pre funkčnú komunikáciu Ecosunu s Edge prehliadačom je potrebný Edge driver vo verzii rovnakej ako je Edge prehliadač. Tento error vyskočil, lebo Edge driver na Vašom počítači neexistuje vôbec alebo je v staršej verzii nekomptatibilnej s aktuálnym Edge prehliadačom a ten ho odmietol."
                lNovaSprava &= $"{vbNewLine}Pre zjednodušené stiahnutie pozrite Nastavenia -> PU -> API prístup k banke -> Na spodku sekcia Edge driver -> tlačítko Stiahnuť aktuálnu verziu"
                lNovaSprava &= $"{vbNewLine}{vbNewLine}Detail: {vbNewLine}{actEx.Message}"
                lZobrazitPozorNamiestoChyba = True
                lSchovatStackTrace = True
            End If

        End If

        'dodatočne mazanie z popisu, napr. potlačené viacero dialógov
        For Each vynechat As String In GlobalDataError.VlastneErrory.Zoznam()
            lNovaSprava = lNovaSprava.Replace(vynechat, String.Empty)
            povodnaSprava = povodnaSprava.Replace(vynechat, String.Empty)
        Next

    End Sub

    ''' <summary>
    ''' Parses the SQL Server truncation message into (column, table, max size, value). The table
    ''' group is taken as the third dot-separated part of a three-part name and cut at the first
    ''' "_". Example: "... in table 'db.dbo.ORDER_A', column 'NAME'. Truncated value: 'abc'." gives
    ''' ("NAME", "ORDER", max, "abc"). A table name with fewer than three dot-separated parts
    ''' throws, and that is not caught here.
    ''' </summary>
    Private Shared Function ExtrahujInfoZDataTooLongExceptionMsSQL(ex As Exception, appData As AplikaciaData) As Tuple(Of String, String, Integer, String)
        Dim errorMsg As String = ex.Message
        ' Without RegexOptions.Singleline, ".*" does not cross a newline, so the table, the column
        ' and "Truncated value:" must all be on one line.
        Dim pattern As String = "table '([^']+)'.*column '([^']+)'.*Truncated value: '([^']*)'"

        Dim match As Match = Regex.Match(errorMsg, pattern)

        If match.Success Then
            Dim tableName As String = match.Groups(1).Value
            Dim columnName As String = match.Groups(2).Value
            Dim truncatedValue As String = match.Groups(3).Value

            Dim xpoTableName As String = tableName.Split("."c)(2)
            If xpoTableName.Contains("_") Then
                ' Only the part before the first underscore is kept, because that base name is
                ' what GetMaxPropertySize is queried with.
                xpoTableName = xpoTableName.Substring(0, xpoTableName.IndexOf("_") - 0)
            End If

            Dim maxPropertySizeImplied As Integer = appData.GetMaxPropertySize(xpoTableName, columnName, True)

            Return Tuple.Create(columnName, xpoTableName, maxPropertySizeImplied, truncatedValue)
        Else
            ' Fallback for a value that is not quoted: the value is the text after "Truncated
            ' value: " up to the first comma.
            Dim match2 As Match = Regex.Match(errorMsg, "table '([^']+)'.*column '([^']+)'.*Truncated value:")

            If match2.Success Then
                Dim tableName As String = match2.Groups(1).Value
                Dim columnName As String = match2.Groups(2).Value

                Dim truncatedValue As String = errorMsg.Split(New String() {"Truncated value: "}, StringSplitOptions.None)(1).Split(","c)(0)

                Dim xpoTableName As String = tableName.Split("."c)(2)
                If xpoTableName.Contains("_") Then
                    xpoTableName = xpoTableName.Substring(0, xpoTableName.IndexOf("_") - 0)
                End If

                Dim maxPropertySizeImplied As Integer = appData.GetMaxPropertySize(xpoTableName, columnName, True)

                Return Tuple.Create(columnName, xpoTableName, maxPropertySizeImplied, truncatedValue)
            End If

            ' When nothing matches, the result is empty strings and -1; the caller's "Item3 > 0"
            ' test then leaves out the max part.
            Return Tuple.Create(String.Empty, String.Empty, -1, String.Empty)
        End If
    End Function

    ''' <summary>
    ''' Parses a MySQL data-too-long message into (table, column, max size, value). Each part is
    ''' parsed in its own Try, so a part that cannot be found stays empty while the others are still
    ''' filled. The max size is looked up even when a name is empty.
    ''' </summary>
    Private Shared Function ExtrahujInfoZDataTooLongExceptionMySQL(ex As Exception, appData As AplikaciaData) As Tuple(Of String, String, Integer, String)
        'príklad: Data too long for column 'Importance_Translated' at row 1

        Dim errorMsg As String = ex.Message

        'zo sqlMsg vyparsovat zacate tabulky = medzi prvym ` a posledným ` 
        Dim xpoTableName As String = String.Empty
        Try
            'Vykonanie Sql 'update `UDIEL_a+f0` set `TYP_CLENSTVA_PRENES`=@p_292eb62f_29e8_4cc1_9df5_fee458ee8526, `MENO_PRIEZVISKO`=@p_042e5b7d_a31c_483d_ab0d_c137cb28add9, `DT_PODPISU`=@p_65b30cf2_1d26_4174_8c85_52791de5ea21 where `UDIEL_ID`=@Criteria0' ()--> #1406 - Data too long for column 'TYP_CLENSTVA_PRENES' at row 1

            Dim startIndex As Integer = errorMsg.IndexOf("`") + "`".Length
            ' The table is the text between the first and second backticks. Example: "update
            ' `ORDER_A` set ..." gives "ORDER_A", and then "ORDER". With no backtick at all,
            ' startIndex is 0 and endIndex is -1, Substring throws, and the name stays empty.
            Dim endIndex As Integer = errorMsg.IndexOf("`", startIndex)
            xpoTableName = errorMsg.Substring(startIndex, endIndex - startIndex)
            If xpoTableName.Contains("_") Then
                xpoTableName = xpoTableName.Substring(0, xpoTableName.IndexOf("_") - 0)
            End If
        Catch ex2 As Exception
        End Try

        'zo sqlMsg vyparsovat zacate stplca = vsetko medzi Data too long for column ' a nasledujucou '
        Dim columnName As String = String.Empty
        Try
            '#1406 - Data too long for column 'TYP_CLENSTVA_PRENES' at row 1
            Dim searchData As String = "Data too long for column '"
            ' The column is the text between the fixed prefix and the next single quote; the
            ' IndexOf search is case-sensitive.
            Dim startIndex As Integer = errorMsg.IndexOf(searchData) + searchData.Length
            Dim endIndex As Integer = errorMsg.IndexOf("'", startIndex)
            columnName = errorMsg.Substring(startIndex, endIndex - startIndex)
        Catch ex2 As Exception
        End Try

        Dim maxPropertySizeImplied As Integer = appData.GetMaxPropertySize(xpoTableName, columnName, True)

        Dim offendingValue As String = String.Empty
        Try
            'Vykonanie Sql '...(...) with parameters '{20156d69_9dbf_4171_bcb1_3e2310d90f44='BUGROSELECT33', ... '

            Dim startIndex As Integer = errorMsg.IndexOf("with parameters '{") + 18
            Dim endIndex As Integer = errorMsg.IndexOf("}'", startIndex)
            Dim parsedParams As String = errorMsg.Substring(startIndex, endIndex - startIndex)

            'pozicia parametra podla zoznamu stlpcov v sql kde je zvoleny stlpec (stlpec je v SQL vyrazeny ako '`MENO_NACITATELA`'
            Dim splittedSqlMsg() As String = errorMsg.Split(","c)
            ' The whole message is split on commas, and the index of the piece that is exactly the
            ' backticked column name is also taken as the index in the parameter list. Example:
            ' "(`A`,`B`,`C`)" gives the piece "`B`" at index 1, so the value is splittedParams(1).
            ' If no piece matches, the index is -1, the array access throws, and the value stays
            ' empty.
            Dim columnIndex As Integer = Array.IndexOf(splittedSqlMsg, "`" & columnName & "`")
            Dim splittedParams() As String = parsedParams.Split(","c)

            offendingValue = splittedParams(columnIndex)
            ' Removes surrounding single quotes and spaces and any leading "{" or trailing "}"
            ' left from splitting the parameter block.
            offendingValue = offendingValue.Trim("'"c, " "c).TrimStart("{"c).TrimEnd("}"c)
        Catch ex2 As Exception
        End Try

        Return Tuple.Create(xpoTableName, columnName, maxPropertySizeImplied, offendingValue)
    End Function

    ''' <summary>
    ''' Builds the user text for a duplicate-key error. It always names the problem, adds the table
    ''' when the SQL prefix can be parsed, and adds the key name when the table was found. Example:
    ''' a message with "Vykonanie Sql 'insert into `DOC` ..." and "for key 'UQ1'" gives lines with
    ''' "Stĺpec:UQ1" and "Tabuľka:DOC".
    ''' </summary>
    Private Shared Function ExtrahujInfoPreDuplicateEntry(ex As Exception) As String

        Dim result As String = $"{vbNewLine}Duplicita v stĺpci vyžadujúcom unikátne hodnoty{vbNewLine}"
        Dim tableName As String
        Dim keyword As String = "awiowenyruoa;wenyvta;wovht" 'zabranim naschval najdeniu - nikdy by sa na tom take nemalo stat - maximalny omyl

        ' The insert prefix is checked first, so a message that contains both prefixes is parsed
        ' as an insert.
        If ex.Message.Contains("Vykonanie Sql 'insert into") Then
            keyword = "insert into"
        ElseIf ex.Message.Contains("Vykonanie Sql 'update") Then
            keyword = "update"
        End If

        ' The keyword is put into the pattern without escaping, so it must not contain regex
        ' metacharacters; the table name is the first backtick-quoted word after it.
        Dim pattern As String = String.Format("{0} `([^`]+)`", keyword)
        Dim match As Match = Regex.Match(ex.Message, pattern)

        If match.Success Then
            tableName = match.Groups(1).Value
            result = $"{vbNewLine}Duplicita v stĺpci vyžadujúcom unikátne hodnoty v tabuľke:{vbNewLine}{tableName}{vbNewLine}{vbNewLine}"
        Else
            tableName = String.Empty
        End If

        ' The key name is searched for only after a table was found, so the variant with both
        ' column and table always replaces the table-only text.
        If tableName.IsNotEmpty() Then
            pattern = "for key '([^']+)'"
            match = Regex.Match(ex.Message, pattern)

            If match.Success Then
                Dim columnName As String = match.Groups(1).Value
                result = $"{vbNewLine}Duplicita v stĺpci vyžadujúcom unikátne hodnoty{vbNewLine}Stĺpec:{columnName}{vbNewLine}Tabuľka:{tableName}{vbNewLine}{vbNewLine}"
            End If
        End If

        'špeciálne pre faktúry
        If ex.Message.ToLower().Contains("tdoklad") AndAlso tableName?.ToLower()?.Contains("tdoklad") Then
            result &= vbNewLine & "Vyskúšajte spustiť servisnú funkciu v tabuľke FV -> Ďalšie (vedľa Funkcie) -> servisné nástroje -> ""Opraviť UniqueČíslo, UniqueČísloFA"" pre vyčistenie čísiel odstránených dokladov, a ak ide o import skontrolujte v ňom duplicity"
        End If

        Return result
    End Function

    ''' <summary>
    ''' Joins the non-empty messages of the whole InnerException chain and reads the names of the
    ''' foreign key and its tables from that text, using two patterns. The constraint pattern gives
    ''' the key, child column, parent table and parent column; the "alter table ... add constraint"
    ''' pattern gives the child table and the key. The more names are found, the more detailed the
    ''' sentence. Returns "" for Nothing or when the text shows no sign of a foreign key.
    ''' </summary>
    Private Shared Function DajVysvetlenieForeignKeyChyby(ex As Exception) As String
        If ex Is Nothing Then Return ""

        Dim logText As String = String.Empty

        Dim allErrors As New List(Of String)()
        Dim currEx As Exception = ex
        While currEx IsNot Nothing
            If Not currEx.Message.IsEmpty() Then
                allErrors.Add(currEx.Message)
            End If

            currEx = currEx.InnerException
        End While

        ' Lines are joined in chain order, outer first, so a match in the outer message is found
        ' before the same pattern in an inner one.
        logText = String.Join(Environment.NewLine, allErrors)

        Dim msg As String = logText

        If msg.IsEmpty() Then Return ""

        Dim mFK = New Regex("CONSTRAINT\s+`(?<fk>[^`]+)`\s+FOREIGN KEY\s+\(`(?<childcol>[^`]+)`\)\s+REFERENCES\s+`(?<parenttbl>[^`]+)`\s+\(`(?<parentcol>[^`]+)`\)", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Dim ms As Match = mFK.Match(msg)

        Dim mAT = New Regex("alter\s+table\s+`(?<childtbl>[^`]+)`\s+add\s+constraint\s+`(?<fk>[^`]+)`", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Dim ma As Match = mAT.Match(msg)

        ' The key name from the constraint text wins; the alter-table name is used only when the
        ' first pattern did not match.
        Dim fkName As String = If(ms.Success, ms.Groups("fk").Value, If(ma.Success, ma.Groups("fk").Value, ""))
        Dim childTable As String = If(ma.Success, ma.Groups("childtbl").Value, "")
        Dim childCol As String = If(ms.Success, ms.Groups("childcol").Value, "")
        Dim parentTable As String = If(ms.Success, ms.Groups("parenttbl").Value, "")
        Dim parentCol As String = If(ms.Success, ms.Groups("parentcol").Value, "")

        ' A named key alone, or the "foreign key constraint fails" phrase, is enough to go on and
        ' produce a diagnosis.
        If fkName.IsEmpty() AndAlso Not msg.ToLower().Contains("foreign key constraint fails") Then Return ""

        Dim diagnosis As String = ""

        ' The full sentence needs both patterns to match, because only the alter-table text gives
        ' the child table. Example: "alter table `ITEM` add constraint `FK1`" plus "CONSTRAINT
        ' `FK1` FOREIGN KEY (`DOC_ID`) REFERENCES `DOC` (`ID`)" names all four parts.
        If Not childTable.IsEmpty() AndAlso Not childCol.IsEmpty() AndAlso Not parentTable.IsEmpty() AndAlso Not parentCol.IsEmpty() Then
            diagnosis = $"Problém v dátach: tabuľka `{childTable}` má riadky, kde `{childCol}` odkazuje na neexistujúci záznam v `{parentTable}` (`{parentCol}`). FK: `{fkName}`."
        ElseIf Not parentTable.IsEmpty() Then
            diagnosis = $"Problém v dátach: existujú záznamy v child tabuľke bez parent záznamu pre FK `{fkName}` -> `{parentTable}`."
        Else
            diagnosis = $"Problém v dátach: MySQL odmietlo vytvoriť foreign key `{fkName}` lebo existujú osirotené záznamy."
        End If

        Return diagnosis
    End Function

End Class
