' Runs the program's unattended command-line jobs. Each Run method performs one job against the
' data environment it receives and reports to the command-line log, and many of them also write a
' functional log file. The shared log fields follow one order: a job sets ServiceLogFile, opens
' the writer with GetLogWriter, does its work inside Try, and closes the writer in Finally with
' StopLogWriter. StopLogWriter turns any status other than exactly "OK" into an error message.
' MainServises prepares the environment, culture and args before the start object runs, and
' RunFENREVEL2CRM depends on those stored args. Option Compare Text makes plain = and <> string
' tests case-insensitive.
Option Compare Text

Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Public Class RunService
    ''' <summary>
    ''' Declared WithEvents so that the PriebehImportu events of the import built in
    ''' RunPohladavkyObrat reach ImportPohladavok_UkazPriebeh. Only that job assigns this field.
    ''' </summary>
    Private WithEvents ImportPohladavok As ImportEkonDataOASIS
    ''' <summary>
    ''' Target of the progress balloon tips. The progress handler tests it for Nothing and shows
    ''' nothing while it is unset.
    ''' </summary>
    Private CRMNotifyIcon As NotifyIcon
    ''' <summary>
    ''' File name of the functional log. Each logged job overwrites it before GetLogWriter. The
    ''' header message, StopLogWriter and the Process.Start calls all read this same value, so it
    ''' must be set first.
    ''' </summary>
    Public ServiceLogFile As String = "CRMservicesLog.txt"
    ''' <summary>
    ''' Error text captured from a -99 progress event. Whenever it is non-empty, StopLogWriter
    ''' reports an error and writes a Chyba line, even if the status is OK.
    ''' </summary>
    Dim ChybaBola As String = String.Empty

    ''' <summary>
    ''' Command-line arguments stored by MainServises. RunFENREVEL2CRM reads args(1), so it needs
    ''' MainServises to have run first with at least two arguments.
    ''' </summary>
    Dim args() As String
    ''' <summary>
    ''' Functional log writer shared by GetLogWriter, WriteLogWriter and StopLogWriter. Only one is
    ''' open at a time, and StopLogWriter sets it back to Nothing.
    ''' </summary>
    Dim logWriter As StreamWriter
    ''' <summary>
    ''' Folder prefix handed to DataSpolFun.dajCestuLogu. Finished jobs later join it with
    ''' ServiceLogFile when they open their log through Process.Start.
    ''' </summary>
    Dim CestaSuboruLog As String
    ''' <summary>
    ''' Total count from the last -1 progress event. Later progress texts show it as the first
    ''' number in "(total/value)".
    ''' </summary>
    Dim pocetPriebehu As String

    ''' <summary>
    ''' Default target of ZapisLog when no explicit path is passed. The two invoice jobs set it and
    ''' nothing here clears it, so later ZapisLog calls on the same instance keep appending to that
    ''' file. While it is empty, ZapisLog writes nothing.
    ''' </summary>
    Dim PrednastavenaCestaLogy As String = ""

    ''' <summary>
    ''' Fills the data environment first and keeps pArgs in args for jobs that read it later,
    ''' such as RunFENREVEL2CRM.
    ''' </summary>
    Public Sub MainServises(ByVal pArgs() As String, ByVal pAppData As AplikaciaDataEcosun)
        ' NaplnDatoveProstredie runs first so that the culture setup and the start object both see
        ' a filled data environment.
        AplikaciaData.NaplnDatoveProstredie(pAppData.AktualneSDatoveProstredie, pAppData.AktualneDatoveProstredie, False)
        args = pArgs

        'nastavenie kultury je tu kvoli vstupu z .bat suboru
        AplikaciaWin.ZapniCultureInfo(pAppData.SpolocneAppBase.SkratkaJazyka)

        ' The start object receives Me together with the data and the arguments, so it can call
        ' back into this instance, whose args field is already set.
        Dim starts As New RunServiceStartParam(Me, pAppData, args)
        starts.Start()

    End Sub

    ''' <summary>
    ''' Sends the price-offer notifications from MailingNotifCP inside the standard log bracket. An
    ''' exception becomes status "ERR: message" and goes to the error log, and StopLogWriter still
    ''' closes the functional log.
    ''' </summary>
    Public Sub RunSendMailObvoFenCP(lappdata As AplikaciaDataEcosun)
        Dim NotifikacieCpSrv As New MailingNotifCP(lappdata)
        Dim status As String = "OK"
        Dim OdpovedString As String = String.Empty
        ' Gives "FENREVEL_rNOTIFCPA_CPMailingLog.txt".
        ServiceLogFile = "FENREVEL_" & "-rNOTIFCPA".Substring(1) & "_CPMailingLog.txt"

        GetLogWriter(lappdata, String.Empty, "Hromadné odoslanie mailingov")

        Try
            NotifikacieCpSrv.PosliNotifikacieCP()
        Catch ex As Exception
            status = String.Format("ERR: {0}", ex.Message)
            GlobalDataError.WriteErrorLog(ex, String.Format("OASservices {0}, Notifikácie cenových ponúk", AplikaciaData.Verzia.Projekt), lappdata)
        Finally
            ' OdpovedString stays empty in this job, so StopLogWriter writes no
            ' progress-information block.
            StopLogWriter(status, OdpovedString)
        End Try
    End Sub

    ''' <summary>
    ''' pArgs must hold at least three entries, because pArgs(1) and pArgs(2) go to IniSpracuj. A
    ''' shorter array throws IndexOutOfRangeException before the start is logged.
    ''' </summary>
    Public Sub RunINI(pAppData As AplikaciaDataEcosun, pArgs() As String)
        AplikaciaWin.ZapniCultureInfo(pAppData.SpolocneAppBase.SkratkaJazyka)
        Dim Iniciuj As New IniSpracuj(pArgs(1), pArgs(2), pAppData)
        LogPrikazovehoRiadka.SpustenaMetoda(NameOf(RunService), NameOf(RunINI))
        Iniciuj.Spust()
        ' Logged after Spust returns, whatever happened inside it. If Spust throws, this line is
        ' not reached.
        LogPrikazovehoRiadka.Info("Operácia INI odovzdala riadenie.")
    End Sub

    ''' <summary>
    ''' Sends the pending mailing through the grid's send routine inside the usual log bracket, then
    ''' opens the finished log.
    ''' </summary>
    Public Sub SendMailingMail(lappdata As AplikaciaDataEcosun)
        Dim status As String = "OK"
        ' Gives "CRM_rM_EMailingLog.txt"; Substring(1) drops the leading dash.
        ServiceLogFile = "CRM_" & "-rM".Substring(1) & "_EMailingLog.txt"
        Dim OdpovedString As String = String.Empty

        GetLogWriter(lappdata, String.Empty, "Hromadné odoslanie mailingov")
        ' The mail service is started before the send call, as in the other mailing jobs of this
        ' class.
        MailyEcoSun.Start(lappdata)
        Try
            ' OdpovedString is handed to the mailing call. Whatever text it holds afterwards is
            ' written by StopLogWriter as the progress-information block.
            uPanelGridMailingZoznam.SendMailingMailWithStart(2, lappdata, OdpovedString)
        Catch ex As Exception
            status = String.Format("ERR: {0}", ex.Message)
            GlobalDataError.WriteErrorLog(ex, String.Format("CRMservices {0}, NacitajObratPohladavkyOasis", AplikaciaData.Verzia.Projekt), lappdata)
        Finally

            StopLogWriter(status, OdpovedString)
        End Try
        ' Opens the finished log with the shell's associated program. Any failure here is
        ' swallowed, so it cannot change the job's outcome.
        Try
            Process.Start(CestaSuboruLog & ServiceLogFile)
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' A variant of GetLogWriter that never throws. It returns empty text on success; on failure it
    ''' reports the exception on the command-line log and returns its message. The caller can then
    ''' continue without a functional log and record the failure elsewhere.
    ''' </summary>
    Private Function GetLogWriterCatchError(lappdata As AplikaciaDataEcosun, ByVal crmdata As String, ByVal startstring As String) As String
        Try
            GetLogWriter(lappdata, crmdata, startstring)
            Return String.Empty
        Catch exLog As Exception
            LogPrikazovehoRiadka.Upozornenie("Funkčný log sa nepodarilo otvoriť.")
            LogPrikazovehoRiadka.Vynimka(exLog, False)
            Return exLog.Message
        End Try
    End Function

    ''' <summary>
    ''' Opens ServiceLogFile in append mode, so each run adds a new block below the previous ones.
    ''' It then writes the header: the title from startstring, a separator, the program version, the
    ''' database and the start time. Pair every call with StopLogWriter, which closes the writer.
    ''' </summary>
    Private Sub GetLogWriter(lappdata As AplikaciaDataEcosun, ByVal crmdata As String, ByVal startstring As String)
        LogPrikazovehoRiadka.Info(String.Format("Otvára sa funkčný log {0} v priečinku LogFiles dátového prostredia.", ServiceLogFile))
        logWriter = My.Computer.FileSystem.OpenTextFileWriter(DataSpolFun.dajCestuLogu(lappdata, CestaSuboruLog) & ServiceLogFile, True)
        logWriter.WriteLine(startstring)
        logWriter.WriteLine("====================================")
        logWriter.WriteLine(MLString.ml_string(2421, "Verzia: {0}"), AplikaciaData.Verzia.Projekt)
        ' The format indices are reordered: {2} is the environment name, {0} the database and {1}
        ' the data version. For example, environment "Main", database "db1" and version 42 give
        ' "Main/db1 (V42)".
        logWriter.WriteLine("Databáza: {0}", String.Format("{2}/{0} (V{1})", lappdata.DefaultDataLayerSun.ConnectionSun.Database, lappdata.AktualnaVerziaDat, lappdata.AktualneDatoveProstredie.Nazov))
        logWriter.WriteLine(MLString.ml_string(2422, "Štart:  {0:dd.MM.yyy HH:mm:ss}"), Now)
    End Sub

    ''' <summary>
    ''' Writes "status text" as one line. It does nothing when no writer is open, so callers can use
    ''' it before GetLogWriter or after StopLogWriter without failing. An empty status leaves a
    ''' leading space.
    ''' </summary>
    Private Sub WriteLogWriter(ByVal loStatus As String, ByVal CoChces As String)
        If Not logWriter Is Nothing Then
            logWriter.WriteLine(String.Format("{0} {1}", loStatus, CoChces))
        End If
    End Sub

    ''' <summary>
    ''' Finishes the block opened by GetLogWriter. It must only follow that call, because it writes
    ''' to logWriter without a Nothing check.
    ''' </summary>
    Private Sub StopLogWriter(ByVal lStatus As String, ByVal OdpovedString As String)
        ' Ordinal comparison: only the exact text "OK" counts as success, so "ERR", "ERROR: ..."
        ' and "ok" all trigger the command-line error message. A pending ChybaBola does too.
        If Not String.Equals(lStatus, "OK", StringComparison.Ordinal) OrElse Not String.IsNullOrEmpty(ChybaBola) Then
            LogPrikazovehoRiadka.Chyba(String.Format("Funkcia hlási chybu. Detail je vo funkčnom logu {0}.", ServiceLogFile))
        End If
        If Not String.IsNullOrEmpty(ChybaBola) Then
            logWriter.WriteLine(String.Format(MLString.ml_string(2425, "Chyba: {0}"), ChybaBola))
        End If
        ' Argument {2} is vbCrLf, so the line holds the end time, then the status on its own line,
        ' then a blank line.
        logWriter.WriteLine(MLString.ml_string(2426, "Koniec: {0:dd.MM.yyy HH:mm:ss}{2} {1}{2}"), Now, lStatus, vbCrLf)
        If OdpovedString.IsNotEmpty Then
            logWriter.WriteLine(String.Format(MLString.ml_string(2572, "Informácia o priebehu{1} {0}"), OdpovedString, vbCrLf))
            logWriter.WriteLine(String.Empty)
        End If
        ' Closing flushes the file. Resetting the field turns later WriteLogWriter calls into
        ' no-ops until the next GetLogWriter.
        logWriter.Close()
        logWriter = Nothing
    End Sub

    Public Sub RunZALOHA(lappdata As AplikaciaDataEcosun)
        ServiceLogFile = "CRM_ZALOHA_Log.txt"
        Dim status As String = "OK"

        ' Passes "ZAL:" as crmdata after Substring(1) drops the leading dash; the header title is
        ' "ZÁLOHA".
        GetLogWriter(lappdata, ("-ZAL:").Substring(1).ToString, "ZÁLOHA")
        ' The backup form is shown modally, so the job blocks here until the dialog closes.
        Dim fz As New FormZalohovanie(lappdata.odkazAplikaciaWin, True, True)
        Try
            Dim ds As DialogResult = fz.ShowDialog()
            ' Abort marks the run as failed with status "ERR". An empty result file name is only
            ' reported as skipped and leaves the status OK.
            If ds = DialogResult.Abort Then
                LogPrikazovehoRiadka.Chyba("Dialóg zálohy hlási neúspešné zálohovanie.")
                status = "ERR"
            ElseIf String.IsNullOrEmpty(fz.VysledokZalohovaniaJeTu) Then
                LogPrikazovehoRiadka.Preskocene("Dialóg zálohy skončil bez vytvorenia záložného súboru.")
            End If

            WriteLogWriter("Informácia o priebehu", String.Empty)
            WriteLogWriter("Výsledok zálohovania: ", fz.VysledokZalohovaniaJeTu)
            WriteLogWriter("Priebeh: ", String.Empty)
            ' The progress text is written with an empty status, so the line starts with a single
            ' space before the dialog's LogPriebehu text.
            WriteLogWriter(String.Empty, fz.LogPriebehu)
        Catch ex As Exception
            status = String.Format("ERR: {0}", ex.Message)
            GlobalDataError.WriteErrorLog(ex, "ZALOHA", lappdata)
        Finally
            StopLogWriter(status, String.Empty)
        End Try
        Try
            Process.Start(CestaSuboruLog & ServiceLogFile)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Hands the stored args(1) to SpustFENREVEL2CRM and starts its parsing. This job writes no
    ''' functional log of its own.
    ''' </summary>
    Public Sub RunFENREVEL2CRM(lappdata As AplikaciaDataEcosun)
        Dim oasima As New SpustFENREVEL2CRM(lappdata)
        oasima.NacitajParOasisu(args(1))
        oasima.spustParsovanie()
        Dim CoDal As String = oasima.Prostredie & " " & oasima.Kod & " " & oasima.Agenada & vbCrLf
    End Sub

    ''' <summary>
    ''' Updates receivables and turnover through the import. Progress events feed the balloon tip
    ''' and ChybaBola, and the functional log is opened in the shell afterwards.
    ''' </summary>
    Public Sub RunPohladavkyObrat(lappdata As AplikaciaDataEcosun)
        ServiceLogFile = "CRM_" & "-rPOHLVFP".Substring(1) & "_AktOasis_Log.txt"
        Dim status As String = "OK"

        ' Assigning the WithEvents field attaches ImportPohladavok_UkazPriebeh. It must happen
        ' before the import runs so that progress events and -99 errors are caught; the import is
        ' created in the eAkoStart.zVonka mode.
        ImportPohladavok = New ImportEkonDataOASIS(lappdata, ImportEkonDataOASIS.eAkoStart.zVonka)
        Dim SqlDataHelper As New SqlDataHelper(lappdata)
        GetLogWriter(lappdata, SqlDataHelper.SQLType.ToString, MLString.ml_string(2419, "Aktualizácia pohľadávok a obratu (P)"))
        Try
            ' Errors reported through a -99 progress event land in ChybaBola, so StopLogWriter can
            ' flag the run as failed even when this call returns normally.
            ImportPohladavok.NacitajObratPohladavkyOasis()
        Catch ex As Exception
            status = String.Format("ERR: {0}", ex.Message)
            GlobalDataError.WriteErrorLog(ex, String.Format("CRMservices {0}, NacitajObratPohladavkyOasis", AplikaciaData.Verzia.Projekt), lappdata)
        Finally

            StopLogWriter(status, String.Empty)
        End Try
        Try
            Process.Start(CestaSuboruLog & ServiceLogFile)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same bracket as the other import jobs. The background flag is set on the importer
    ''' before ImportVsetkoDomus runs, an exception gives status ERR with its message, and the log
    ''' is closed and then opened.
    ''' </summary>
    Public Sub RunRALRAREXImp(lappdata As AplikaciaDataEcosun)
        ServiceLogFile = "RALRAREX_Import_Log.txt"
        Dim status As String = "OK"

        Dim ImportBSSc As New ImportRALRAREX(lappdata, True)
        ImportBSSc.spustenieNaPozadi = True

        Dim SqlDataHelper As New SqlDataHelper(lappdata)
        GetLogWriter(lappdata, SqlDataHelper.SQLType.ToString, "Import údajov z Domusu")
        Try
            ImportBSSc.ImportVsetkoDomus()
        Catch ex As Exception
            status = String.Format("ERR: {0}", ex.Message)
            GlobalDataError.WriteErrorLog(ex, String.Format("CRMservices {0}, RunRALRAREXImp", AplikaciaData.Verzia.Projekt), lappdata)
        Finally

            StopLogWriter(status, String.Empty)
        End Try
        Try
            Process.Start(CestaSuboruLog & ServiceLogFile)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Turns import progress events into balloon text and error state. -99 stores Text1 in
    ''' ChybaBola and shows a warning. -1 appends the total from text3 and remembers it. -2 shows
    ''' nothing. Positive values below 100 are dropped, and from 100 up the text gets
    ''' "(total/value)". Any other value shows Text1 unchanged.
    ''' </summary>
    Private Sub ImportPohladavok_UkazPriebeh(ByVal Text1 As String, ByVal text2 As String, text3 As String, ByVal InfoValue As Integer, ByVal Cancel As Boolean, Optional ByVal Progress2 As Boolean = False) Handles ImportPohladavok.PriebehImportu
        If InfoValue = -99 Then
            ChybaBola = Text1
            Info.Vystraha(Text1)
        Else
            If InfoValue = -1 Then
                ' Example: Text1 "Import" with text3 "250" gives "Import (250)" and stores "250"
                ' for later events.
                Text1 = String.Format("{0} ({1})", Text1, text3.ToString)
                pocetPriebehu = text3
            End If
            If InfoValue = -2 Then
                Text1 = String.Empty
            Else
                If InfoValue > 0 Then
                    ' Values from 1 to 99 return early, so only values of 100 or more update the
                    ' balloon.
                    If InfoValue < 100 Then
                        Exit Sub
                    End If
                    ' Example: after a total of 250, value 150 gives "Import (250/150)".
                    Text1 = String.Format("{0} ({1}/{2})", Text1, pocetPriebehu, InfoValue.ToString)
                End If
                Dim aNazov As String = MLString.ml_string(2427, "Import z OASIS-u")
                If CRMNotifyIcon IsNot Nothing Then
                    CRMNotifyIcon.Text = aNazov & vbCrLf & Text1
                    CRMNotifyIcon.ShowBalloonTip(60, aNazov, Text1, ToolTipIcon.Info)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the approval summary workbook through EditSchvalovanie inside the usual log bracket,
    ''' then opens the log.
    ''' </summary>
    Public Sub RunCCSumarnyMail(lappdata As AplikaciaDataEcosun, ByVal sumarTyp As String)
        ServiceLogFile = "CC_SumarMail_Log.txt"
        Dim status As String = "OK"

        Dim edScch As New EditSchvalovanie
        Dim SqlDataHelper As New SqlDataHelper(lappdata)
        GetLogWriter(lappdata, SqlDataHelper.SQLType.ToString, "Sumár schvaľovacích prípadov od začiatku roka")
        Try
            edScch.VytvorXLSPreSumarnyMail(lappdata)
        Catch ex As Exception
            status = String.Format("ERR: {0}", ex.Message)
            GlobalDataError.WriteErrorLog(ex, String.Format("CRMservices {0}, RunCCSumarnyMail", AplikaciaData.Verzia.Projekt), lappdata)
        Finally

            StopLogWriter(status, String.Empty)
        End Try
        Try
            Process.Start(CestaSuboruLog & ServiceLogFile)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub RunNapocitaMesObraty24(aplikaciaDataEcosun As AplikaciaDataEcosun)

        ' The year argument is always two below the current calendar year, and Nothing is passed
        ' as the last argument.
        tOrganizaciaOdbytMesiac.NapocitajTrzbyOrganizacie(Now.Year - 2, aplikaciaDataEcosun, Nothing)
    End Sub

    ''' <summary>
    ''' Builds a Win application wrapper and the status-import object from it. Only when
    ''' GLSPriamoMDB is on does it read the database file; otherwise it only logs a skip.
    ''' </summary>
    Public Sub RunBalikyGLSzMDB(aplikaciaDataEcosun As AplikaciaDataEcosun)
        Dim aWinApp = New AplikaciaWinEcoSun(aplikaciaDataEcosun, New SpolocneAppWin, Nothing)
        Dim calc = New GLSImportStavu(aWinApp)
        If aplikaciaDataEcosun.Nastavenia.GlobalOasis.GLSPriamoMDB Then

            Dim aFileInfo As New System.IO.FileInfo(aplikaciaDataEcosun.Nastavenia.GlobalOasis.GLSConnectExe)
            calc.BButtonEditSubor.HodnotaAutomatickyPamatat = False
            ' The .mdb file is expected in the same folder as the configured executable, so for an
            ' executable in folder D the editor gets D plus the fixed file name.
            ' HodnotaAutomatickyPamatat is switched off before the value is set, and the editor is
            ' made read-only before SpustVsetko runs.
            calc.BButtonEditSubor.EditValue = aFileInfo.DirectoryName & "\GLS Connect.mdb"
            calc.BButtonEditSubor.ReadOnly = True
            calc.SpustVsetko()
            calc.Dispose()
        Else
            LogPrikazovehoRiadka.Preskocene("V parametroch OASIS nie je zapnuté priame načítanie z GLS Connect MDB.")
        End If
    End Sub

    ''' <summary>
    ''' Runs the organization import through AldeRixImportOrganizacii with the Win application
    ''' reference. It does no logging of its own.
    ''' </summary>
    Public Sub RunAldeRixImportSoftip(aplikaciaDataEcosun As AplikaciaDataEcosun)
        Dim prd = New AldeRixImportOrganizacii(aplikaciaDataEcosun.odkazAplikaciaWin)
        prd.ImportujOrganizacie()
    End Sub

    ''' <summary>
    ''' Connects first and imports only when the connection succeeded. Either failure is logged and
    ''' ends the job early.
    ''' </summary>
    Public Sub RunAldeRixImportSoftipMSSQL(aplikaciaDataEcosun As AplikaciaDataEcosun)
        Dim prdmssql = New AldeRixImportOrganizaciiMSSQL(aplikaciaDataEcosun.odkazAplikaciaWin, False)
        Dim chybovastring As String = String.Empty
        If prdmssql.Pripojenie(chybovastring) = False Then
            LogPrikazovehoRiadka.Chyba("Pripojenie k databáze SOFTIP/MSSQL zlyhalo.")
            Exit Sub
        End If
        If prdmssql.Spust(chybovastring) = False Then
            LogPrikazovehoRiadka.Chyba("Import organizácií SOFTIP/MSSQL sa nedokončil.")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Runs option 25 of MostikFenrevel with empty MostikParams. The export and Alnovel methods
    ''' below differ only in the option number.
    ''' </summary>
    Public Sub RunDobrotaImport(ByVal aplikaciadataecosun As AplikaciadataEcosun)
        Dim MostikP = New MostikParams()
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(aplikaciadataecosun.odkazAplikaciaWin, 25, MostikP)
    End Sub

    Public Sub RunDobrotaExport(ByVal aplikaciadataecosun As AplikaciadataEcosun)
        Dim MostikP = New MostikParams()
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(aplikaciadataecosun.odkazAplikaciaWin, 26, MostikP)
    End Sub

    Public Sub RunAlnovelImport(ByVal aplikaciadataecosun As AplikaciadataEcosun)
        Dim MostikP = New MostikParams()
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(aplikaciadataecosun.odkazAplikaciaWin, 44, MostikP)
    End Sub

    ''' <summary>
    ''' Wraps Mostik option 27 in the functional log bracket, so an exception from it is recorded as
    ''' status ERR and the log is still closed.
    ''' </summary>
    Public Sub RunPrepocetSkladovychKariet(ADE As AplikaciaDataEcosun)
        ServiceLogFile = "Prepocet_kariet_Log.txt"
        GetLogWriter(ADE, "", "Prepočet skladových kariet")
        Dim status As String = "OK"
        Try
            Dim MostikP = New MostikParams()
            MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(ADE.odkazAplikaciaWin, 27, MostikP)
        Catch ex As Exception
            status = String.Format("ERR: {0}", ex.Message)
            GlobalDataError.WriteErrorLog(ex, "Prepočet skladových kariet", ADE)
        Finally
            StopLogWriter(status, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' The Logger is scoped by Using, so the named log is disposed even when the loop throws. The
    ''' end line with the status is written in Finally, before that disposal.
    ''' </summary>
    Public Sub RunPrepocetObratuAZlavy(ADE As AplikaciaDataEcosun)
        Dim status As String = "OK"
        Using log = Logger.GetLogger(ADE, "PrepocetObratovejZlavy")


            LogPrikazovehoRiadka.Info("Podrobnosti sa zapisujú do funkčného logu PrepocetObratovejZlavy v priečinku LogFiles.")

            Try
                Dim UOW = New UnitOfWorkEcoSun(ADE)
                ' Loads every organization into a list first, so the loop works on a fixed set
                ' while the objects are being saved.
                Dim orgInfoList = (From o As tOrganizacia In New XPQuery(Of tOrganizacia)(UOW) Select o)?.ToList

                If orgInfoList IsNot Nothing Then
                    log.ReportInfo($"Začiatok prepočtu:{Now}")
                    For Each org As tOrganizacia In orgInfoList
                        ' Each organization is recalculated and committed on its own. An exception
                        ' part-way through leaves the earlier organizations saved and stops the
                        ' rest.
                        uPanelGridOrganizacia.UrobPrepocetObratovejZlavy(org, ADE, UOW)
                        org.SaveAndCommit()

                        log.ReportInfo($"Prepočítaná organizácia: {org.Nazov}, s obratom: {org.AktualnyObratPreZlavu} a obratovou zľavou: {org.AktualnaObratovaZlava}")
                    Next
                    log.ReportInfo($"Prepočítaných {orgInfoList.Count} organizácií")
                    ' The count is reported only after the loop has gone through all
                    ' organizations.
                    LogPrikazovehoRiadka.Info($"Počet prepočítaných organizácií: {orgInfoList.Count}.")
                Else
                    log.ReportInfo($"Žiadne organizácie na prepočet")
                End If

            Catch ex As Exception
                status = String.Format("ERR: {0}", ex.Message)
                GlobalDataError.WriteErrorLog(ex, "Prepočet obratu a zľavy", ADE)
            Finally
                log.ReportInfo($"Koniec prepočtu:{Now} " & status)
            End Try
        End Using
    End Sub

    Public Sub RunGenerovaniePrevodiek(ByVal ADE As AplikaciaDataEcosun)
        ' The Ellarel flag only selects which message is logged; option 36 is invoked in both
        ' cases.
        If ADE.SpolocneAppData.Ellarel Then
            LogPrikazovehoRiadka.Info("Podrobnosti o generovaní prevodiek ELLAREL sú vo funkčnom logu GenerovaniePrevodiek.")
        Else
            LogPrikazovehoRiadka.Preskocene("Generovanie prevodiek je dostupné iba pri aktívnej konfigurácii ELLAREL.")
        End If
        Dim MostikP = New MostikParams()
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(ADE.odkazAplikaciaWin, 36, MostikP)
    End Sub

    Public Sub RunHromadneOdosielanieMailov(ADE As AplikaciaDataEcosun)
        ' Needs odkazAplikaciaWin to be an AplikaciaWinEcoSun, because CType throws
        ' InvalidCastException otherwise. The bulk mail task is built with 0 as its first argument
        ' and run synchronously, only when Drarolin is on.
        If ADE.SpolocneAppData.Drarolin Then
            Dim EcoSunServises As IEcoSunServices = CType(ADE.odkazAplikaciaWin, AplikaciaWinEcoSun).ManageTimersEcoSun.EcoSunServices
            Dim aHromadnyMailTBC As New TBGHromadneOdosielanieMailov(0, ADE, EcoSunServises)
            LogPrikazovehoRiadka.Info("Podrobnosti sa zapisujú do funkčného logu HromadneMailyDrarolin.")
            aHromadnyMailTBC.Execute()
        Else
            LogPrikazovehoRiadka.Preskocene("Hromadné odosielanie je dostupné iba pri aktívnej konfigurácii Drarolin.")
        End If


    End Sub

    ''' <summary>
    ''' Emails the day's invoices that are not yet mailed, in one batch. The functional log gets the
    ''' standard header and footer. A detail log, hromadne_posielanie_fa_detail.log, receives each
    ''' line of the mailer's report through ZapisLog.
    ''' </summary>
    Public Sub RunHromadnePosielanieFA(ByVal ADE As AplikaciaDataEcosun)

        Dim aNazovLogRutiny As String = "Hromadné posielanie faktúr emailom"
        ServiceLogFile = "hromadne_posielanie_fa.txt"
        Dim status As String = "OK"
        Dim erroroveInfo As String = String.Empty
        Dim zaciatok As DateTime = Now
        Dim logCesta = IO.Path.Combine(ADE.Cesty.LogDir, "hromadne_posielanie_fa_detail.log")
        ' Setting the default path makes the ZapisLog calls below, which pass an empty path, write
        ' to the detail log.
        PrednastavenaCestaLogy = logCesta
        Try
            GetLogWriter(ADE, "", aNazovLogRutiny)

            ZapisLog($"{zaciatok} | ---START---")
            ' The mail service is started before any invoice is read, and MailyServer.Koniec stops
            ' it in Finally.
            MailyEcoSun.Start(ADE)

            ' The unit of work is disposed at End Using, including on Exit Sub and on exceptions.
            Using UOW As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(ADE)

                Dim dokladyFA = New XPQuery(Of tDokladVE)(UOW)

                'faktury typu FA (200) bez odoslaneho mailu s datumom dnes
                Dim FAs As List(Of tDokladVE) =
                    (From dok As tDokladVE In dokladyFA
                     Where dok.Tpoh = 200 AndAlso dok.FA AndAlso dok.DatumV.Date = Today AndAlso Not dok.MailFA
                     Order By dok.CisloFa
                     Select dok).ToList

                ' The found invoices are copied into an XPCollectionSun on the same unit of work,
                ' which is the form the sending routine is given.
                Dim vazbaFa As XPCollectionSun = New XPCollectionSun(UOW, GetType(tDokladVE), False)
                vazbaFa.AddRange(FAs)

                ZapisLog($"{Now} | nájdených faktúr na odoslanie: {FAs.Count}", "")
                LogPrikazovehoRiadka.Info($"Počet faktúr na odoslanie: {FAs.Count}. Detail je v hromadne_posielanie_fa_detail.log.")

                If FAs.Count = 0 Then
                    LogPrikazovehoRiadka.Preskocene("Na odoslanie sa nenašli žiadne faktúry.")
                    ' Exit Sub still runs the Finally block, so an empty day still logs KONIEC,
                    ' stops the mail server and closes the functional log with status OK.
                    Exit Sub
                End If

                ' The sender returns a text builder. Its report is split on CRLF with empty
                ' entries removed, so each non-empty report line becomes one detail-log line.
                Dim sBuilder = SpolFunES.OdosliFakturyEmailomBase(vazbaFa, ADE.odkazAplikaciaWin, Nothing, CType(903, eMailySposobOdoslania))
                Dim pole() As String = sBuilder.ToString.Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                For Each itm As String In pole
                    ZapisLog(itm, "")
                Next

            End Using

        Catch ex As Exception
            status = String.Format("ERR: {0}", ex.Message)
            GlobalDataError.WriteErrorLog(ex, aNazovLogRutiny, ADE)
            ' The stack trace goes only to the detail log; the functional log gets just the status
            ' line.
            ZapisLog($"{Now} | ERROR: {ex.Message}{vbCrLf}{ex.StackTrace}", "")
        Finally
            If erroroveInfo.IsNotEmpty Then
                ZapisLog($"{Now} | Iné chyby:{vbCrLf}{erroroveInfo.TrimEnd}", "")
            End If

            ZapisLog($"{Now} | ---KONIEC---", "")

            ' Runs on every path, so the mail server is stopped even after an exception.
            MailyServer.Koniec()
            StopLogWriter(status, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Sends order states and writes each callback message as an INFO line in the functional log.
    ''' GetAwaiter().GetResult() blocks on the asynchronous sender and rethrows the original
    ''' exception rather than an AggregateException, so the Catch sees that exception's own message.
    ''' </summary>
    Public Sub RunOdoslatStavyObjNaClickEshop(ByVal ADE As AplikaciaDataEcosun)
        Dim aNazovLogRutiny As String = "Odoslanie stavov objednávok na ClickEshop"
        ServiceLogFile = "Odosielanie_stavov_ClickEshop.txt"
        Dim status As String = "OK"

        GetLogWriter(ADE, "", aNazovLogRutiny)
        WriteLogWriter("START", $"Odosielanie stavov {Now:dd.MM.yyyy HH:mm:ss}")

        Try
            Using UOW As New UnitOfWorkEcoSun(ADE)
                Dim vysledok = SpolFunES.OdosliStavyObjNaClickEshopAsync(ADE, UOW, Sub(msg) WriteLogWriter("INFO", msg)).GetAwaiter().GetResult()
                ' Item1 is the success flag and Item2 the message. A False result sets status to
                ' plain "ERR", so StopLogWriter reports the failure even without an exception.
                If vysledok.Item1 Then
                    WriteLogWriter("OK", vysledok.Item2)
                Else
                    WriteLogWriter("ERR", vysledok.Item2)
                    LogPrikazovehoRiadka.Chyba("Odoslanie stavov objednávok na ClickEshop zlyhalo.")
                    status = "ERR"
                End If
            End Using
        Catch ex As Exception
            status = String.Format("ERR: {0}", ex.Message)
            WriteLogWriter("ERR", ex.Message)
            GlobalDataError.WriteErrorLog(ex, aNazovLogRutiny, ADE)
        Finally
            ' END is written before StopLogWriter, while the writer is still open.
            WriteLogWriter("END", $"Odosielanie stavov {Now:dd.MM.yyyy HH:mm:ss}")
            StopLogWriter(status, String.Empty)
        End Try


    End Sub

    ''' <summary>
    ''' Starts the notification processor in its time-interval mode. This method returns when
    ''' StartCasoveIntervaly returns.
    ''' </summary>
    Public Sub RunNotifikacieMelreZo(pADE As AplikaciaDataEcosun)

        Dim aSpracovac As New NotifikacieMelreZo(pADE)
        aSpracovac.StartCasoveIntervaly()
    End Sub

    Public Sub RunNotifikacieQuavazo(pADE As AplikaciaDataEcosun)

        Dim aSpracovac As New NotifikacieQuavazo(pADE)
        aSpracovac.Start()
    End Sub

    ''' <summary>
    ''' Revalues price level 2 of every catalog. The ids are read through one unit of work. Each
    ''' catalog is loaded and changed through a second unit of work, which is committed and replaced
    ''' in batches. The collected text goes to Precenenie_cenovej_hladiny_2_detail.log after the
    ''' functional log is closed.
    ''' </summary>
    Public Sub RunPrecenenieCenovychHladin2(ADE As AplikaciaDataEcosun)
        Dim sLogovanie As New IO.StringWriter

        Dim aNazovLogRutiny As String = "Precenenie cenových hladín 2"
        ServiceLogFile = "precen_cien_2.txt"

        GetLogWriter(ADE, "", aNazovLogRutiny)

        Dim status As String = "OK"

        sLogovanie.WriteLine($"{vbCrLf}{Now} | Spustenie precenenia cenovej hladiny 2 cez príkazový riadok.")

        Dim uow As UnitOfWorkEcoSun
        Dim zoznamKatID As IQueryable(Of Guid)

        Dim katalogTmp As tKatalog
        Dim uow2 As UnitOfWorkEcoSun

        Try
            uow = New UnitOfWorkEcoSun(ADE)
            Dim katalogy = New XPQuery(Of tKatalog)(uow)
            ' Only the Oid values are selected; the catalog objects themselves are loaded one by
            ' one through uow2.
            zoznamKatID = (From kat As tKatalog In katalogy Select kat.Oid)

            ' Count runs its own query, separate from the enumeration below.
            sLogovanie.WriteLine($"{Now} | Katalógov na precenenie: {zoznamKatID.Count}")
            uow2 = New UnitOfWorkEcoSun(ADE)
            Dim i As Integer = 0
            For Each katalogId As Guid In zoznamKatID
                katalogTmp = uow2.FindObjectByOid(Of tKatalog)(katalogId, False)
                'pre cenovu hladinu 2 sa precenujú len ceny v CZK
                katalogTmp.PrepocitajCenovuHladinuKurzom(2, 1, "czk", sLogovanie, Nothing)

                ' i is tested before it is incremented. The first commit therefore happens after
                ' 5001 catalogs (indices 0 to 5000), and each later one after a further 5000. The
                ' i <> 0 test keeps a commit from happening after the very first catalog.
                If i Mod 5000 = 0 AndAlso i <> 0 Then
                    uow2.CommitChanges()

                    ' A fresh unit of work drops the objects cached by the previous one, which
                    ' keeps memory bounded across large catalog sets. GC.Collect asks the runtime
                    ' to reclaim them before the loop continues.
                    uow2.Dispose()
                    uow2 = Nothing
                    System.GC.Collect()
                    uow2 = New UnitOfWorkEcoSun(ADE)
                End If
                i += 1
            Next
            ' Commits the last partial batch. With 12000 catalogs, the batches are 5001, then
            ' 5000, then the remaining 1999.
            uow2.CommitChanges()
            sLogovanie.WriteLine($"{Now} | Precenenie cenovej hladiny 2 úspešné.")
        Catch ex As Exception
            status = String.Format("ERR: {0}", ex.Message)
            GlobalDataError.WriteErrorLog(ex, aNazovLogRutiny, ADE)
            sLogovanie.WriteLine($"{Now} | Chyba pri precenení cenovej hladiny 2 cez príkazový riadok.")
        Finally

            StopLogWriter(status, String.Empty)
        End Try

        ' Written after the Try, so the collected text, including a failure line, is saved whether
        ' the revaluation succeeded or hit a handled exception.
        Subory.StrToFile(sLogovanie.ToString, IO.Path.Combine(ADE.Cesty.LogDir, "Precenenie_cenovej_hladiny_2_detail.log"), True)

    End Sub

    ''' <summary>
    ''' Odosielanie Faktur Elektronicky
    ''' </summary>
    Public Sub RunPodpisAPosliFA(ADE As AplikaciaDataEcosun, Optional testovanie As Boolean = False)
        ' Generates, signs and emails the invoices of one day. Each invoice gets an unsigned PDF,
        ' an external signing run, a wait for the signed PDF, and then mail to the organization's
        ' invoice addresses with attachments. A summary mail to DisigMailPreSumar closes the run.
        ' Two logs are kept: the functional log bracketed by GetLogWriter and StopLogWriter, and a
        ' detail log, podpis_a_posli_fa_detail.txt, fed through ZapisLog.
        Dim aNazovLogRutiny As String = "Podpisovanie a posielanie faktúr"
        Dim erroroveInfo As String = String.Empty
        ServiceLogFile = "podpis_a_posli_fa.txt"

        ' A failure to open the functional log does not stop the run. Its message starts
        ' erroroveInfo and is reported in the summary under other errors.
        erroroveInfo = GetLogWriterCatchError(ADE, "", aNazovLogRutiny)

        Dim status As String = "OK"
        Dim zaciatok As DateTime = Now
        Dim koniec As DateTime = Nothing
        Dim logCesta = System.IO.Path.Combine(ADE.Cesty.LogDir, "podpis_a_posli_fa_detail.txt")
        PrednastavenaCestaLogy = logCesta
        Dim chybaInfo As String = String.Empty
        Dim vynimkaInfo As String = String.Empty
        Dim neodoslaneInfo As String = String.Empty
        Dim sumarList As New List(Of (Long, String, String, Boolean))
        ' -999 marks that invoices were never counted. A summary showing -999 means the run ended
        ' before the query, for example on missing paths or a negative skip count.
        Dim FAsCount As Integer = -999
        Dim FAs As List(Of tDokladVE)

        Dim disigCesta As String = String.Empty
        Dim disigCestaPdfNepodpisane As String = String.Empty
        Dim disigCestaPdfPodpisane As String = String.Empty
        Dim disigNepodpisanePdf As String = String.Empty
        Dim disigPodpisanePdf As String = String.Empty
        ' Suffix added to the signed file name: invoice 1234 gives "Fa 1234_signed.pdf" in the
        ' signed folder.
        Dim postfix As String = "_signed"
        Dim odstranitNepodpisaneDisig As Boolean = False
        Dim odstranitPodpisaneDisig As Boolean = False
        Dim emailodoslatvlastnuFA As String = String.Empty
        Dim sablonaMailu As String = String.Empty
        Dim emailSumar As String = String.Empty
        Dim datumFaZaDen As String = String.Empty
        Dim pocetDniPosunutie As Integer = 0
        Dim preskocitPocetPrvychX As Integer = 0
        Dim vzDatum As Date = Date.Today
        Dim testovaniePodpisu As Boolean = False
        Dim testovaniePreskocOdstrOrg As Boolean = False
        Dim testovaniePreskocKrokPodpis As Boolean = False
        Dim testovanieMaxPocetFaktur As Boolean = False
        Dim adresarTempPorFaktura As String = String.Empty
        Try
            ZapisLog($"{zaciatok} | ---START---")

            Dim UOW As New UnitOfWorkEcoSun(ADE)
            Try

                ' Test mode shows four yes/no prompts, so testovanie must only be True in an
                ' interactive session. Without it, all four flags stay False.
                If testovanie Then
                    testovaniePodpisu = Info.Yn("vypnúť odosielanie mailov na cudzie organizácie?")
                    testovaniePreskocOdstrOrg = Info.Yn("spracovať len faktúry vystavené na vlastnú organizáciu?")
                    testovanieMaxPocetFaktur = Info.Yn("spracovať len prvé 3 nájdené faktúry namiesto všetkých?")
                    testovaniePreskocKrokPodpis = Info.Yn("preskočit podpisovanie a odosielať nepodpísané?")
                End If

                disigCesta = UOW.AplikaciaDataEcoSun.Nastavenia.Uzivatel.DisigCestaExe
                disigCestaPdfNepodpisane = UOW.AplikaciaDataEcoSun.Nastavenia.Uzivatel.DisigCestaPdfNepodpisane
                disigCestaPdfPodpisane = UOW.AplikaciaDataEcoSun.Nastavenia.Uzivatel.DisigCestaPdfPodpisane
                odstranitNepodpisaneDisig = UOW.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DisigOdstranitNepodpisane
                odstranitPodpisaneDisig = UOW.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DisigOdstranitPodpisane
                sablonaMailu = UOW.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DisigSablonaMailuNazov
                emailodoslatvlastnuFA = UOW.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DisigMailPreSkrytuKopiu
                emailSumar = UOW.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DisigMailPreSumar
                pocetDniPosunutie = UOW.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PocetDniPosunutie
                preskocitPocetPrvychX = UOW.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PreskocPrvychX

                ' Shifts the target day by the configured number of days: parameter -1 selects
                ' yesterday's invoices, and 0 selects today's.
                vzDatum = Today.AddDays(pocetDniPosunutie)
                datumFaZaDen = vzDatum.ToString("dd. MM. yyyy")

                ZapisLog($"{zaciatok} | faktury za den: parameter = {pocetDniPosunutie}; t.j. datum = {datumFaZaDen}; preskocit prvych: {preskocitPocetPrvychX}", "")

                MailyEcoSun.Start(ADE)

                ' All three paths are required. Each folder gets a trailing backslash so that file
                ' names can be appended directly.
                If Not String.IsNullOrEmpty(disigCesta) AndAlso Not String.IsNullOrEmpty(disigCestaPdfNepodpisane) AndAlso Not String.IsNullOrEmpty(disigCestaPdfPodpisane) Then
                    If Not disigCestaPdfNepodpisane.EndsWith("\") Then
                        disigCestaPdfNepodpisane &= "\"
                    End If
                    If Not disigCestaPdfPodpisane.EndsWith("\") Then
                        disigCestaPdfPodpisane &= "\"
                    End If

                Else
                    LogPrikazovehoRiadka.Chyba("V parametroch tlače chýba cesta k podpisovaciemu nástroju alebo priečinkom pre PDF.")
                    status = String.Format("{0} | ERROR - nie su vyplnene cesty v nastavenia\aplikacia\parametre tlace", Now)
                    ZapisLog(status)
                    ' Exit Sub inside the Try still runs both Finally blocks. The unit of work is
                    ' disposed, and the summary mail is sent with the error status and -999 as the
                    ' count.
                    Exit Sub
                End If
                ' Temporary attachment copies go into a temp folder under the unsigned-PDF folder,
                ' with one subfolder per invoice number.
                adresarTempPorFaktura = disigCestaPdfNepodpisane & "temp\"
                If Not IO.Directory.Exists(adresarTempPorFaktura) Then
                    IO.Directory.CreateDirectory(adresarTempPorFaktura)
                End If

                ' Only database attachment storage is accepted. Any other type ends the run with
                ' an error status before invoices are read.
                If UOW.AplikaciaDataEcoSun.NastaveniaFw.Global.PrilohyUloziskoTyp <> eUloziskoTyp.DB Then
                    LogPrikazovehoRiadka.Chyba("Podpisovanie nepodporuje nastavený typ úložiska príloh.")
                    status = String.Format("{0} | ERROR - nastavenia ukladania priloh boli zmenene", Now)
                    ZapisLog(status)
                    Exit Sub
                End If

                ' A negative skip count throws, and the outer Catch turns it into status "ERROR:
                ' message".
                If preskocitPocetPrvychX < 0 Then
                    Throw New Exception("Počet faktúr na preskočenie je menšie ako nula - nie je možné zo zoznamu faktúr na spracovanie vynechať záporný počet záznamov. Počet prvých x faktúr na preskočenie musí byť kladné alebo nulové.")
                End If

                Dim vsOrg As tOrganizacia = UOW.VlastnaOrganizacia

                'vyhlada sablony a mail predmet a telo
                Dim SablonaMailZaklad = (From s As tSablonaMail In New XPQuery(Of tSablonaMail)(UOW) Where s.Nazov = sablonaMailu).FirstOrDefault
                Dim FAType = GetType(tDokladVE)


                'faktury na spracovanie
                FAs = (From dok As tDokladVE In New XPQuery(Of tDokladVE)(UOW)
                       Where dok.Tpoh = 200 AndAlso dok.FA AndAlso dok.DatumV.Date = Today.AddDays(pocetDniPosunutie)
                       Order By dok.CisloFa
                       Select dok).Skip(preskocitPocetPrvychX).ToList

                If testovaniePreskocOdstrOrg Then
                    ' Test filter: keeps only invoices issued to the own organization, compared by
                    ' object reference within this unit of work.
                    FAs = FAs.Where(Function(d) d.Organizacia Is vsOrg).ToList
                End If

                If testovanieMaxPocetFaktur AndAlso FAs.Count > 3 Then
                    FAs = FAs.Take(3).ToList
                End If


                Dim vseobecnePrilohy As FileInfo() = Nothing
                '
                '   pripajanie vseobecnych priloh
                Dim Pripojs As New Action(Of String)(
                    Sub(cesta As String)
                        If Not String.IsNullOrEmpty(cesta) Then
                            Dim fi = New FileInfo(cesta)
                            If fi IsNot Nothing AndAlso fi.Exists Then
                                Add(vseobecnePrilohy, fi)
                                ZapisLog($"{Now} | najdena vseobecna priloha: {cesta}", "")
                            End If
                        End If
                    End Sub)
                Pripojs(UOW.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.Priloha1)
                Pripojs(UOW.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.Priloha2)
                Pripojs(UOW.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.Priloha3)

                'tu su zadefinovane doklady, ktore nepodpisuje disigom lebo ich prisposobuje 'rucnym' podpisom a maja uz v databaze ulozene pdf  - ktore sa prilozi ku podpisanemu pdf.
                'Format oddelenia je ;
                Dim vlastnePriadavanePrilohyNazvySuborov As String() = Nothing
                If Not String.IsNullOrEmpty(UOW.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.VlastnePrilohy) Then
                    ' Each configured entry is a file-name prefix. Invoice attachments whose names
                    ' start with any of them are written to temporary files below and attached.
                    vlastnePriadavanePrilohyNazvySuborov = UOW.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.VlastnePrilohy.Split({";"c})
                End If

                FAsCount = FAs.Count
                ZapisLog($"{Now} | najdenych FA: {FAsCount}", "")
                LogPrikazovehoRiadka.Info($"Počet faktúr na podpisovanie: {FAsCount}. Detail je v podpis_a_posli_fa_detail.txt.")

                ' Each invoice runs in its own Try, so a failure is recorded in erroroveInfo and
                ' the loop moves on. Such an invoice gets no entry in sumarList.
                For Each fa As tDokladVE In FAs
                    Try
                        ZapisLog($"{Now} | spracovavana fa: {fa.CisloFa} - {fa.OrganizaciaNazov}", "")

                        ' Invoices whose organization name contains the fixed text are recorded as
                        ' not sent, with no recipients, and skipped before any PDF is made.
                        If fa.OrganizaciaNazov.ToLower.Contains("fiškálna tlačiareň") Then
                            ZapisLog($"{Now} | fiškálna tlačiareň - preskočené ({fa.CisloFa} - {fa.OrganizaciaNazov})", "")
                            sumarList.Add((fa.CisloFa, String.Empty, fa.Organizacia?.Nazov, False))
                            Continue For
                        End If

                        Dim emailPrijemcov As String = ""

                        Dim odoslat As Boolean = True

                        ' A grid object is assembled only as print context for PDF generation: the
                        ' unit of work, the data, a new Win application object and the print type
                        ' name.
                        Dim maxerr = New Fw.Win.uPanelGrid()
                        maxerr.Uow = UOW
                        maxerr.oAplikaciaData = UOW.AplikaciaData
                        maxerr.oAplikaciaWin = New AplikaciaWinEcoSun(UOW.AplikaciaDataEcoSun, New SpolocneAppWinEcoSun(), Nothing)
                        maxerr.NahradnyTypPreTlacak = "uPanelGridVe"
                        If fa.Mena Is Nothing Then
                            maxerr.defVolbaTlacak = FakturaTlacakFV.PDFFaktura
                        Else
                            maxerr.defVolbaTlacak = FakturaTlacakFV.PDFFakturaSjednodBezomeni
                        End If

                        maxerr.PomObjectType = GetType(tDokladVE)

                        Dim PdfTlacitSa As Boolean = False


                        Dim PrefixFaktura = "Fa"


                        ZapisLog($"{Now} | generuje sa nepodpisane pdf", "")
                        ' Generation is awaited with GetResult. The PDF lands in the unsigned
                        ' folder under one of several possible names.
                        SpolFunES.AutomatGenerovaniePDF(fa, maxerr, True, True, disigCestaPdfNepodpisane, True, FakturaTlacakFV.PDFFaktura).GetAwaiter.GetResult()

                        disigNepodpisanePdf = String.Empty

                        ' Any of these five names is accepted as the generated file. For invoice
                        ' 1234 they include "Fa 1234.pdf" and "Faktura 1234.pdf".
                        Dim disigNepodpisanePdf_Pokusy() = {$"{disigCestaPdfNepodpisane}{PrefixFaktura} {fa.CisloFa}.pdf", $"{disigCestaPdfNepodpisane}Faktura {fa.CisloFa}.pdf", $"{disigCestaPdfNepodpisane}Faktura{fa.CisloFa}.pdf", $"{disigCestaPdfNepodpisane}Faktúra{fa.CisloFa}.pdf", $"{disigCestaPdfNepodpisane}Faktúra{fa.CisloFa}.pdf"}

                        ZapisLog($"{Now} | hladam {String.Join(" alebo ", disigNepodpisanePdf_Pokusy)}", "")
                        ' Checks all candidates, sleeps 5 seconds and checks again, until one
                        ' exists. The first existing candidate in list order wins.
                        While Not PdfTlacitSa

                            For Each nepodpisanyPdfKandidat In disigNepodpisanePdf_Pokusy
                                If New IO.FileInfo(nepodpisanyPdfKandidat).Exists Then
                                    disigNepodpisanePdf = nepodpisanyPdfKandidat
                                    PdfTlacitSa = True
                                    ZapisLog($"{Now} | pdf vygenerovane - " & disigNepodpisanePdf, "")
                                    Exit While
                                End If
                            Next

                            System.Threading.Thread.Sleep(5000)

                        End While

                        If testovaniePreskocKrokPodpis Then
                            disigPodpisanePdf = disigNepodpisanePdf

                        Else
                            disigPodpisanePdf = $"{disigCestaPdfPodpisane}{PrefixFaktura} {fa.CisloFa}{postfix}.pdf"

                            ' Runs the signer through cmd /c with the whole command wrapped in an
                            ' extra pair of quotes, as in /c ""exe" -s "in.pdf" "out.pdf"". This
                            ' keeps paths with spaces intact after cmd strips the outer quotes.
                            Dim cmd As String = $"/c """"{disigCesta}"" -s ""{disigNepodpisanePdf}"" ""{disigPodpisanePdf}"""""
                            ZapisLog($"{Now} | pdf odovzdane na podpisanie {cmd}", "")
                            ' Process.Start does not wait for the signer; the signed file is
                            ' detected by polling below.
                            Process.Start("cmd", cmd)
                        End If

                        Dim Orgovlastna As Boolean = True

                        ' With this test flag set, only invoices of the own organization go
                        ' through mailing and clean-up. The others keep their initial values and
                        ' are recorded without recipients.
                        If testovaniePodpisu Then
                            If fa.Organizacia Is vsOrg Then
                                Orgovlastna = True
                            Else
                                Orgovlastna = False
                            End If
                        End If

                        If Orgovlastna Then
                            ZapisLog($"{Now} | cakanie na podpisane pdf", "")

                            ' Polls for the signed file up to 35 times with 5-second pauses, about
                            ' 175 seconds per call. It returns the FileInfo with a flag telling
                            ' whether the file appeared. An IOException while building the
                            ' FileInfo is logged, and that attempt still counts.
                            Dim funcZdocasny = Function() As (pdff As FileInfo, bol As Boolean)

                                                   Dim pocitadlo As Integer = 0
                                                   Dim max As Integer = 35
                                                   Dim podpisanySubor As FileInfo = Nothing
                                                   Dim existuje As Boolean = False
                                                   While pocitadlo < max
                                                       Try
                                                           podpisanySubor = New FileInfo(disigPodpisanePdf)
                                                       Catch ex As IO.IOException
                                                           ZapisLog($"{Now} | {ex.Message}", "")
                                                       End Try
                                                       If podpisanySubor IsNot Nothing AndAlso podpisanySubor.Exists Then
                                                           existuje = True
                                                           Exit While
                                                       Else
                                                           Threading.Thread.Sleep(5000)
                                                       End If
                                                       pocitadlo += 1
                                                   End While

                                                   Return (podpisanySubor, existuje)
                                               End Function


                            Dim PodFile As FileInfo = funcZdocasny().pdff
                            Dim PdfPodpBolaVytvorene As Boolean = funcZdocasny().bol

                            ' A missing signed PDF is collected in neodoslaneInfo for the summary.
                            ' Sending is then skipped below, because odoslatFakturu also requires
                            ' the file.
                            If PdfPodpBolaVytvorene = False Then
                                neodoslaneInfo &= disigPodpisanePdf & vbCrLf
                                ZapisLog($"{Now} | ---PROBLEM- podpisane pdf nebolo najdene ({disigPodpisanePdf})", "")
                            Else
                                ZapisLog($"{Now} | podpisane pdf najdene", "")
                            End If
                            Dim attachesCollect As FileInfo() = Nothing
                            ' The signed PDF goes first, then the general attachments, then the
                            ' own attachments written from the database.
                            Add(attachesCollect, PodFile)

                            If vseobecnePrilohy IsNot Nothing Then
                                For Each vseobecnaPriloha In vseobecnePrilohy
                                    Add(attachesCollect, vseobecnaPriloha)
                                Next
                            End If

                            '
                            '    pripojenie priloh
                            Dim temporarFiles() As FileInfo = Nothing

                            Dim dfc = $"{adresarTempPorFaktura}{fa.CisloFa}\"
                            If Not IO.Directory.Exists(dfc) Then
                                IO.Directory.CreateDirectory(dfc)
                            End If

                            If vlastnePriadavanePrilohyNazvySuborov IsNot Nothing Then
                                For Each priloha As tPrilohaRocna In fa.Prilohy.[Cast](Of tPrilohaRocna).Where(Function(pri As tPrilohaRocna) vlastnePriadavanePrilohyNazvySuborov.Any(Function(prefix As String) pri.NazovSuboru.StartsWith(prefix)))
                                    Dim cestaVytvorenehoDocasnehoSuboru = $"{dfc}{priloha.NazovSuboru}"
                                    ZapisLog($"{Now} | vytvaram docasny subor prilohy z databazy: {cestaVytvorenehoDocasnehoSuboru}", "")
                                    ' The attachment data is written to the per-invoice temp
                                    ' folder so it can be attached as a file; the folder is
                                    ' deleted after mailing.
                                    Subory.StrToFile(priloha.Data, cestaVytvorenehoDocasnehoSuboru, False)

                                    Dim vtemporarFiles = New FileInfo(cestaVytvorenehoDocasnehoSuboru)
                                    Add(attachesCollect, vtemporarFiles)
                                    Add(temporarFiles, vtemporarFiles)
                                Next
                            End If

                            ' Mail goes out only when the organization has
                            ' PosielatFakturyElektronicky set and the signed PDF was found.
                            Dim odoslatFakturu As Boolean = (fa.Organizacia.PosielatFakturyElektronicky AndAlso PdfPodpBolaVytvorene)
                            ZapisLog($"{Now} | PosielatFakturyElektronicky={fa.Organizacia.PosielatFakturyElektronicky}", "")
                            If odoslatFakturu Then

                                Dim predmet As String = $"FA {fa.CisloFa}"
                                Dim predmetDef As String = $"Faktúra č. {fa.CisloFa}"
                                Dim formattela As eMailyFormatTela = eMailyFormatTela.Plain

                                ' With a template, the merge fills the subject and body for this
                                ' single invoice, and the RTF body is converted to HTML. Without
                                ' one, subject "FA n" and body "Faktúra č. n" are sent as plain
                                ' text.
                                If SablonaMailZaklad IsNot Nothing Then
                                    Dim vazbaFa As XPCollectionSun = New XPCollectionSun(UOW, FAType, False)
                                    vazbaFa.Add(fa)
                                    MailyMerge.DajTeloAPredmetSablony(ADE, vazbaFa, predmetDef, predmet, SablonaMailZaklad.CestaNazovSuboru, SablonaMailZaklad.CestaNazovSuboru, True, "Mail", True)
                                    predmetDef = predmetDef.Rtf2Html
                                    formattela = eMailyFormatTela.Html
                                End If

                                ' Distinct removes repeated addresses, so an address flagged twice
                                ' gets one mail.
                                Dim emailPrijemcovAtributy = (From kom As tKomunikacneCislo In fa.Organizacia.Maily Where kom.MailFaktury Select kom.Cislo).Distinct
                                ' If no address is flagged for invoices, the invoice is marked as
                                ' not sent, and the loop below has nothing to iterate.
                                If emailPrijemcovAtributy Is Nothing OrElse emailPrijemcovAtributy.Count = 0 Then
                                    ZapisLog($"{Now} | ziadne emailove adresy", "")
                                    ZapisLog($"{Now} | odoslane={False}", "")
                                    odoslat = False
                                End If

                                For Each emailAdresa As String In emailPrijemcovAtributy
                                    odoslatFakturu = True
                                    ZapisLog($"{Now} | email={emailAdresa}", "")

                                    If String.IsNullOrEmpty(emailAdresa) Then
                                        odoslatFakturu = False
                                    End If

                                    Dim odoslane As Boolean = False
                                    If odoslatFakturu Then
                                        Try
                                            odoslane = MailyEcoSun.PosliNaPozadi(emailAdresa, "", emailodoslatvlastnuFA, predmet, predmetDef, formattela, eMailySposobOdoslania.Mailom, attachesCollect).Uspech
                                        Catch ex As Exception
                                            Dim chybovaSprava = $"ERROR pri odosielaní FA {fa.CisloFa} - {ex.Message} {vbCrLf}"
                                            ZapisLog($"{Now} | {chybovaSprava} {ex.StackTrace}", "")
                                            chybaInfo &= $"{chybovaSprava} {vbCrLf} {vbCrLf}"

                                        End Try
                                    End If

                                    ' The invoice counts as sent only when every address
                                    ' succeeded. With two addresses where the second fails,
                                    ' odoslat ends False and emailPrijemcov reads
                                    ' "odoslane=<first>, neodoslane=<second>".
                                    odoslat = (odoslat AndAlso odoslane)
                                    ZapisLog($"{Now} | odoslane={odoslane}", "")

                                    Dim jeNeOdoslany = If(odoslane, "odoslane", "neodoslane")

                                    emailPrijemcov &= $"{jeNeOdoslany}={emailAdresa}, "
                                Next
                                ' Removes the trailing comma and space left by the last entry.
                                emailPrijemcov = emailPrijemcov.TrimEnd({","c, " "c})

                            Else
                                ZapisLog($"{Now} | pokusitSaOdoslat={False}", "")
                                odoslat = False
                            End If

                            '
                            '   mazanie disig pdf
                            If odstranitNepodpisaneDisig Then
                                Dim d As New FileInfo(disigNepodpisanePdf)
                                d.Delete()
                                ZapisLog($"{Now} | odstranene nepodpisane pdf {disigNepodpisanePdf}", "")
                            End If
                            If odstranitPodpisaneDisig Then
                                ' The polling function runs again before deletion, so the signed
                                ' file is deleted only if it exists at that point.
                                Dim d As FileInfo = funcZdocasny().pdff
                                Dim existoval As Boolean = funcZdocasny().bol
                                If existoval Then
                                    d.Delete()
                                    ZapisLog($"{Now} | odstranene podpisane pdf {disigPodpisanePdf}", "")
                                End If
                            End If

                            '
                            '   mazanie docasnych priloh
                            If IO.Directory.Exists(dfc) Then
                                IO.Directory.Delete(dfc, True)
                            End If

                        End If
                        ' Recorded after the Orgovlastna block, with the recipient text and the
                        ' final odoslat flag that the summary uses.
                        sumarList.Add((fa.CisloFa, emailPrijemcov, fa.Organizacia?.Nazov, odoslat))
                    Catch exbb As Exception
                        erroroveInfo &= $"Spracovanie FA {fa.CisloFa} zlyhalo. {vbCrLf}"
                        ZapisLog($"{Now} | ERROR pri FA {fa.CisloFa}: {exbb.Message} {exbb.StackTrace}", "")
                    End Try
                Next

                koniec = Now
                ZapisLog($"{koniec} | ---koniec--- (cast odosielania mailov zakaznikom)", "")

            Finally
                ' Disposed on every path out of the inner Try, including the early Exit Sub
                ' statements.
                UOW?.Dispose()
            End Try

        Catch ex As Exception
            status = String.Format("ERROR: {0}", ex.Message)
            GlobalDataError.WriteErrorLog(ex, aNazovLogRutiny, ADE)
            ZapisLog($"{Now} | Chyba pri podpisovaní a posielaní faktúr príkazový riadok: {ex.Message} {ex.StackTrace}", "")
            vynimkaInfo = ex.Message
        Finally
            Try
                ' Counts summary entries flagged as sent. Invoices that failed with an exception
                ' are absent from sumarList, so they appear in neither count nor list.
                Dim pocetOdoslanych As Integer = sumarList.AsEnumerable().Count(Function(v) v.Item4)
                LogPrikazovehoRiadka.Info(String.Format("Počet odoslaných faktúr: {0}.", pocetOdoslanych))
                If neodoslaneInfo.IsNotEmpty Then
                    LogPrikazovehoRiadka.Chyba("Pre časť faktúr sa nenašlo podpísané PDF.")
                End If

                If chybaInfo.IsNotEmpty OrElse erroroveInfo.IsNotEmpty Then
                    LogPrikazovehoRiadka.Chyba("Časť faktúr sa nepodarilo spracovať alebo odoslať. Detail je v podpis_a_posli_fa_detail.txt.")
                End If

                ' Lists unsent invoices sorted by number as "number - organization - recipients".
                ' When there are none, the summary shows "0".
                Dim sum As IEnumerable(Of String) = (From v In sumarList
                                                     Where v.Item4 = False
                                                     Order By v.Item1
                                                     Select $"{v.Item1} - {v.Item3} - {v.Item2}")

                Dim cisloteh As String = "0"

                If sum.Count > 0 Then
                    cisloteh = vbCrLf & String.Join(vbCrLf, sum)
                End If

                Dim listInfo As New List(Of String)
                listInfo.Add($"Status: {status}")
                listInfo.Add($"-----------------------------------------")

                listInfo.Add($"Začiatok: {zaciatok}")
                listInfo.Add($"Koniec: {koniec}")
                listInfo.Add($"Viac info: {logCesta}")
                listInfo.Add($"-----------------------------------------")
                If neodoslaneInfo.IsNotEmpty Then
                    listInfo.Add($"Nenájdené podpísané pdf na odoslanie: {vbCrLf}{neodoslaneInfo.TrimEnd}")
                    listInfo.Add($"-----------------------------------------")
                End If
                If chybaInfo.IsNotEmpty Then
                    listInfo.Add($"Chyby pri odosielaní mailu: {vbCrLf}{chybaInfo.TrimEnd}")
                    listInfo.Add($"-----------------------------------------")
                End If
                If erroroveInfo.IsNotEmpty Then
                    listInfo.Add($"Iné chyby: {vbCrLf}{erroroveInfo.TrimEnd}")
                    listInfo.Add($"-----------------------------------------")
                End If

                listInfo.Add($"Faktúry za deň: {datumFaZaDen} - parameter: {pocetDniPosunutie}")
                listInfo.Add($"Preskočených prvých {preskocitPocetPrvychX} nájdených faktúr")

                listInfo.Add($"-----------------------------------------")
                listInfo.Add($"Počet nájdených dokladov: {FAsCount}")
                listInfo.Add($"Počet odoslaných dokladov: {pocetOdoslanych}")
                listInfo.Add($"Neodoslané: {cisloteh}")


                Dim aPredmetSumarMailu As String = "Zhrnutie odosielania emailov za nové faktúry"
                Dim aTeloSumarMailu As String = String.Join(vbCrLf, listInfo)
                ZapisLog($"{Now} | sprava={vbCrLf}{aTeloSumarMailu}", "")
                ' The summary goes to DisigMailPreSumar with no attachments, and its result is
                ' only logged. Exceptions in this summary step are caught below and change the
                ' status.
                Dim Odoslane As Boolean = MailyEcoSun.PosliNaPozadi(emailSumar, "", "", aPredmetSumarMailu, aTeloSumarMailu, eMailyFormatTela.Plain, eMailySposobOdoslania.Mailom, New FileInfo() {}).Uspech
                ZapisLog($"{Now} | odoslanie zhrnutia: odoslane={Odoslane}; mail={emailSumar}", "")
            Catch ex As Exception
                status = String.Format("ERROR: {0}", ex.Message)
                GlobalDataError.WriteErrorLog(ex, aNazovLogRutiny, ADE)
                ZapisLog($"{Now} | [Odosielanie emailu sebe] Chyba pri podpisovaní a posielaní faktúr príkazový riadok: {ex.Message} {ex.StackTrace}", "")
            End Try


            ' Stops the mail server after the summary mail, on every path, before the detail log's
            ' closing marker and StopLogWriter.
            MailyServer.Koniec()

            ZapisLog($"{Now} | ---KONIEC--- {vbCrLf}------------------------------------------------------{vbCrLf}{vbCrLf}{vbCrLf}{vbCrLf}", "")
            StopLogWriter(status, String.Empty)
        End Try

    End Sub

    ''' <summary>
    ''' Appends the text plus CRLF to logyCesta when it is given, otherwise to
    ''' PrednastavenaCestaLogy. When both are empty, the text is dropped without error.
    ''' </summary>
    Private Sub ZapisLog(log As String, Optional ByVal logyCesta As String = "")
        log &= vbCrLf
        If logyCesta <> String.Empty Then
            Subory.StrToFile(log, logyCesta, True, "")
        Else
            If PrednastavenaCestaLogy <> String.Empty Then
                Subory.StrToFile(log, PrednastavenaCestaLogy, True, "")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Needs odkazAplikaciaWin to be an AplikaciaWinEcoSun. The first delivery check runs on the
    ''' calling thread. The second runs on a thread-pool task that Wait blocks on, so the method
    ''' returns only after both; an exception in the second is rethrown by Wait inside an
    ''' AggregateException.
    ''' </summary>
    Friend Sub RunAktStavovBalikov(aDE As AplikaciaDataEcosun)
        Dim EcoSunServises As IEcoSunServices = CType(aDE.odkazAplikaciaWin, AplikaciaWinEcoSun).ManageTimersEcoSun.EcoSunServices
        Dim kontrolaDpd As New TBGWKontrolaDoruceniaBalikaDPD(0, aDE, EcoSunServises)
        Dim kontrolaPacketa As New TBGWKontrolaDoruceniaBalikaPacketa(0, aDE, EcoSunServises)
        LogPrikazovehoRiadka.Info("Spúšťa sa kontrola DPD. Funkčný log: DpdLogSubor.")
        kontrolaDpd.Execute()
        LogPrikazovehoRiadka.Info("Spúšťa sa kontrola Packeta. Funkčný log: PacketaLogSubor.")
        Dim uloha As Task = Task.Run(Function() kontrolaPacketa.Execute())
        uloha.Wait()
    End Sub

    ''' <summary>
    ''' Passes the workstation code to Mostik option 40 through MostikParams.PomocnyObjekt. The next
    ''' five methods do the same with other option numbers.
    ''' </summary>
    Public Sub RunVeldeTroSkenovanie(pADE As AplikaciaDataEcosun, pKodPracoviska As String)
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(pADE.odkazAplikaciaWin, 40, New MostikParams With {.PomocnyObjekt = pKodPracoviska})
    End Sub

    Public Sub RunVeldeTroSkenovanieKrabice(pADE As AplikaciaDataEcosun, pKodPracoviska As String)
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(pADE.odkazAplikaciaWin, 51, New MostikParams With {.PomocnyObjekt = pKodPracoviska})
    End Sub

    Public Sub RunVeldeTroPrehladStrojKrabice(pADE As AplikaciaDataEcosun, pKodPracoviska As String)
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(pADE.odkazAplikaciaWin, 52, New MostikParams With {.PomocnyObjekt = pKodPracoviska})
    End Sub

    Public Sub RunVeldeTroPrehladStroj(pADE As AplikaciaDataEcosun, pKodPracoviska As String)
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(pADE.odkazAplikaciaWin, 41, New MostikParams With {.PomocnyObjekt = pKodPracoviska})
    End Sub

    Public Sub RunVeldeTroPrehladOddelenieKrabice(pADE As AplikaciaDataEcosun, pKodPracoviska As String)
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(pADE.odkazAplikaciaWin, 53, New MostikParams With {.PomocnyObjekt = pKodPracoviska})
    End Sub

    Public Sub RunVeldeTroPrehladOddelenie(pADE As AplikaciaDataEcosun, pKodPracoviska As String)
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(pADE.odkazAplikaciaWin, 42, New MostikParams With {.PomocnyObjekt = pKodPracoviska})
    End Sub

    ''' <summary>
    ''' Runs Mostik option 43 with empty MostikParams.
    ''' </summary>
    Public Sub RunDallevioSkSynchronizacia(pADE As AplikaciaDataEcosun)
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(pADE.odkazAplikaciaWin, 43, New MostikParams())
    End Sub

    ''' <summary>
    ''' Refreshes a BI overview, found by Cislo, through the Excel pivot function and mails the
    ''' resulting workbook to the valid addresses in pMailoveAdresy. Every step is written to
    ''' BI-aktualizacia.log.
    ''' </summary>
    Public Sub RunAktualizaciaBI(pADE As AplikaciaDataEcosun, pCisloBI As Integer, pMailoveAdresy As String())
        Dim aPrehlad As tBiPrehlad
        Dim aVyslednySubor As String = String.Empty
        Dim aSubor As FileInfo
        Dim aPlatneAdresy As String()

        Dim aLogov As New clsLogovac(pADE, "BI-aktualizacia")
        aLogov.RiadokPridaj(My.Resources.BiAutomatizaciaZaciatok)
        aLogov.RiadokPridaj(String.Format(My.Resources.BiAutomatizaciaUzivatel, pADE.AktualnyUzivatel.LoginMeno))

        Using UOW As New UnitOfWorkEcoSun(pADE)
            ' The ? placeholder in CriteriaOperator.Parse passes pCisloBI as a parameter value
            ' instead of text inside the criteria.
            aPrehlad = UOW.FindObject(Of tBiPrehlad)(CriteriaOperator.Parse($"{NameOf(tBiPrehlad.Cislo)} = ?", pCisloBI))
            If aPrehlad Is Nothing Then
                LogPrikazovehoRiadka.Chyba("Zadaný BI prehľad sa nenašiel.")
                aLogov.RiadokPridaj(String.Format(My.Resources.BiAutomatizaciaPrehladNeexistuje, pCisloBI))
                Exit Sub
            End If

            aLogov.RiadokPridaj(String.Format(My.Resources.BiAutomatizaciaSpustenieAktualizacie, aPrehlad.Popis))
            ' The helper is disposed before the result file is checked and mailed.
            Using aBiHelper As New BiHelperWin(aPrehlad, pADE.odkazAplikaciaWin, True)
                aBiHelper.SpustiExcelPivot(CType(1, eBiExcelFunkcia), True, aVyslednySubor)
            End Using
        End Using

        ' An empty aVyslednySubor after the helper returns counts as failure and ends the job.
        If aVyslednySubor.IsNotEmpty Then
            aLogov.RiadokPridaj(String.Format(My.Resources.BiAutomatizaciaExcelAktualizovany, aVyslednySubor))
        Else
            LogPrikazovehoRiadka.Chyba("Aktualizácia BI nevytvorila výsledný súbor Excel.")
            aLogov.RiadokPridaj(My.Resources.BiAutomatizaciaAktualizaciaZlyhala)
            Exit Sub
        End If

        ' With no addresses, the job ends after the refresh without writing the closing log line.
        If pMailoveAdresy.Count = 0 Then Exit Sub

        aSubor = New FileInfo(aVyslednySubor)
        If Not aSubor.Exists Then
            LogPrikazovehoRiadka.Chyba("Výsledný súbor Excel sa pred odoslaním nepodarilo nájsť.")
            aLogov.RiadokPridaj(String.Format(My.Resources.BiAutomatizaciaSuborNenajdeny, aVyslednySubor))
        Else
            ' Invalid addresses are filtered out; if none remain, nothing is sent.
            aPlatneAdresy = Retazce.VratLenSpravneEmaily(pMailoveAdresy)
            If aPlatneAdresy.Count = 0 Then
                LogPrikazovehoRiadka.Chyba("Pre odoslanie BI prehľadu sa nenašla platná e-mailová adresa.")
                aLogov.RiadokPridaj(My.Resources.BiAutomatizaciaNeplatneEmaily)
            Else
                MailyEcoSun.Start(pADE)
                If MailyEcoSun.Posli(aPlatneAdresy, String.Empty, String.Empty, $"BI: {IO.Path.GetFileNameWithoutExtension(aSubor.Name)}", My.Resources.BiAutomatizaciaMailPriloha, eMailyFormatTela.Plain, CType(903, eMailySposobOdoslania), {aSubor}) Then
                    aLogov.RiadokPridaj(String.Format(My.Resources.BiAutomatizaciaMailOdoslany, String.Join(", ", aPlatneAdresy)))
                Else
                    LogPrikazovehoRiadka.Chyba("Aktualizovaný BI prehľad sa nepodarilo odoslať e-mailom.")
                    aLogov.RiadokPridaj(My.Resources.BiAutomatizaciaMailZlyhal)
                End If
                aLogov.RiadokPridaj(My.Resources.BiAutomatizaciaKoniec)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exports a BI overview to a file in the format given by typSuboru. Under Option Compare Text,
    ''' "CSV" and "Xml" match too; any other value only logs an error.
    ''' </summary>
    Public Sub RunExportAUlozenieBI(pADE As AplikaciaDataEcosun, pCisloBI As Integer, typSuboru As String)
        Dim aPrehlad As tBiPrehlad

        Dim aLogov As New clsLogovac(pADE, "BI-Export a Uloženie")
        aLogov.RiadokPridaj(My.Resources.BiAutomatizaciaZaciatok)
        aLogov.RiadokPridaj(String.Format(My.Resources.BiAutomatizaciaUzivatel, pADE.AktualnyUzivatel.LoginMeno))

        Using UOW As New UnitOfWorkEcoSun(pADE)
            aPrehlad = UOW.FindObject(Of tBiPrehlad)(CriteriaOperator.Parse($"{NameOf(tBiPrehlad.Cislo)} = ?", pCisloBI))
            If aPrehlad Is Nothing Then
                LogPrikazovehoRiadka.Chyba("Zadaný BI prehľad sa nenašiel.")
                aLogov.RiadokPridaj(String.Format(My.Resources.BiAutomatizaciaPrehladNeexistuje, pCisloBI))
                Exit Sub
            End If

            aLogov.RiadokPridaj(String.Format(My.Resources.BiAutomatizaciaSpustenieExportu, aPrehlad.Popis))
            Using aBiHelper As New BiHelperWin(aPrehlad, pADE.odkazAplikaciaWin, True)
                If typSuboru = "csv" Then
                    aBiHelper.VytvorFile(BiHelperWin.eBiFormat.Csv, False)
                ElseIf typSuboru = "xml" Then
                    aBiHelper.VytvorFile(BiHelperWin.eBiFormat.Xml, False)
                Else
                    LogPrikazovehoRiadka.Chyba("Export BI podporuje formát csv alebo xml.")
                End If
            End Using
        End Using

        ' Written whether or not a format matched, but not when the overview was not found.
        aLogov.RiadokPridaj(My.Resources.BiAutomatizaciaKoniec)
    End Sub

    ''' <summary>
    ''' Loads bank statements for one bank through the bank API helper and can also pair payments.
    ''' It reports the result by exit code: 0 success, 1 exception, 4 bank not found, 5 error text
    ''' returned by the API.
    ''' </summary>
    Public Sub RunAPITBVypis(pADE As AplikaciaDataEcosun, pCisloBanky As String, pParovatUhrady As Boolean, pParovatLenAkZhoda As Boolean)
        Dim aLogov As New clsLogovac(pADE, "ApiTatrabanky_BV_CommandLine")
        aLogov.RiadokPridaj($"--- Začiatok načítania výpisov pre banku č. {pCisloBanky} ---")

        Dim aBankaOid As Guid
        Dim aDatumOd, aDatumDo As DateTime
        Dim aVysledok As (String, List(Of Guid))
        Dim aPocet As Integer
        Dim aBanka As tBanka

        Try
            ' The end of the range is fixed before the lookup, so one moment serves as the end for
            ' the whole load.
            aDatumDo = DateTime.Now
            Using UOW As New UnitOfWorkEcoSun(pADE)
                aBanka = UOW.FindObject(Of tBanka)(CriteriaOperator.Parse($"{NameOf(tBanka.Cislo)} = ?", pCisloBanky))
                If aBanka Is Nothing Then
                    LogPrikazovehoRiadka.Chyba("Banka so zadaným číslom sa v EcoSune nenašla.")
                    aLogov.RiadokPridaj($"Banka s číslom {pCisloBanky} neexistuje.")
                    Environment.ExitCode = 4
                    Exit Sub
                End If

                aBankaOid = aBanka.Oid
                aDatumOd = aBanka.APITB_DatumPoslednehoNacitania
                ' A bank that was never loaded has MinValue, and the range then collapses to from
                ' = to = now.
                If aDatumOd = DateTime.MinValue Then aDatumOd = aDatumDo
            End Using

            ' A non-empty Item1 is an error message. Item2 holds the Oids that are then paired and
            ' counted.
            aVysledok = ApiTatrabanka.DajBankovyVypis(pADE, aBankaOid, aDatumOd, aDatumDo, pParovatUhrady)
            If Not String.IsNullOrEmpty(aVysledok.Item1) Then
                LogPrikazovehoRiadka.Chyba("API Tatra banky nevrátilo úspešný výsledok načítania výpisov.")
                aLogov.RiadokPridaj($"Načítanie výpisov zlyhalo: {aVysledok.Item1}")
                Environment.ExitCode = 5
                Exit Sub
            End If

            If pParovatUhrady AndAlso aVysledok.Item2 IsNot Nothing Then
                ' A second unit of work loads the documents after the API call. Each pairing is
                ' committed on its own, so earlier pairings stay saved if a later one throws.
                Using UOW2 As New UnitOfWorkEcoSun(pADE)
                    For Each aDokladOid As Guid In aVysledok.Item2
                        Dim aDoklad As tBankovyDoklad = UOW2.GetObjectByKey(Of tBankovyDoklad)(aDokladOid)
                        If aDoklad Is Nothing Then
                            LogPrikazovehoRiadka.Upozornenie("Jeden z načítaných dokladov sa nepodarilo nájsť pre automatické párovanie.")
                            aLogov.RiadokPridaj($"Bankový doklad {aDokladOid} sa nepodarilo načítať pre automatické párovanie.")
                        Else
                            SpolFunES.AutomatickeParovaniePlatieb(pADE.odkazAplikaciaWin, aDoklad, pParovatLenAkZhoda, False)
                            UOW2.CommitChanges()
                        End If
                    Next
                End Using
            End If

            ' The count covers all returned documents, including any that could not be found for
            ' pairing.
            aPocet = If(aVysledok.Item2 Is Nothing, 0, aVysledok.Item2.Count)
            LogPrikazovehoRiadka.Info($"Počet spracovaných bankových dokladov: {aPocet}.")
            aLogov.RiadokPridaj($"Načítanie bolo dokončené. Počet spracovaných dokladov: {aPocet}.")
            Environment.ExitCode = 0
        Catch ex As Exception
            aLogov.RiadokPridaj($"Načítanie výpisov zlyhalo: {ex.Message}")
            GlobalDataError.WriteErrorLog(ex, NameOf(RunAPITBVypis), pADE)
            Environment.ExitCode = 1
        Finally
            aLogov.RiadokPridaj("--- Koniec ---")
        End Try
    End Sub

    ''' <summary>
    ''' Append-only line log. The file is &lt;name&gt;.log in the application log folder and is
    ''' announced once on the command-line log. Each line starts with the time in the general "G"
    ''' format; for example, "BI-aktualizacia" writes to BI-aktualizacia.log.
    ''' </summary>
    Private Class clsLogovac
        Private ReadOnly Subor As FileInfo

        Public Sub New(pADE As AplikaciaDataEcosun, pNazovSuboru As String)
            Subor = New FileInfo(IO.Path.Combine(pADE.Cesty.LogDir, $"{pNazovSuboru}.log"))
            LogPrikazovehoRiadka.Info($"Funkčný log: {Subor.Name} v adresári aplikačných logov.")
        End Sub

        Public Sub RiadokPridaj(pText As String)
            Subory.StrToFile($"{Now:G} - {pText}{vbCrLf}", Subor.FullName, True)
        End Sub

    End Class


    ''' <summary>
    ''' Returns a Task that completes after order processing finishes; when the global module flag
    ''' is off, it only logs a skip. A non-empty message in Item2 is logged as an error and saved as
    ''' a notification for the users in PouzivateliaPreVseobecneNotifikacie.
    ''' </summary>
    Public Async Function RunImportBASEObjD(ADE As AplikaciaDataEcosun) As Task

        If ADE.Nastavenia.Global.FenrevelModulyBaseLinker = True Then
            Using BaseLinkerHandler = New BaseLinker(ADE)
                BaseLinkerHandler.Log(NameOf(RunImportBASEObjD))
                ' Processing starts from the synchronisation date stored in the OASIS settings,
                ' and the helper is disposed at End Using.
                Dim vysledok = Await BaseLinkerHandler.ObjednavkySpracujAsync(ADE.Nastavenia.GlobalOasis.BaseLinkerObjSyncDatum, False)

                If vysledok.Item2.IsEmpty Then

                Else
                    LogPrikazovehoRiadka.Chyba("Import BaseLinker hlási chybu. Podrobnosti sú vo funkčnom logu BaseLinker a v notifikácii EcoSunu.")
                    Dim sprava = $"Správa z OBRAREL exportu objednávok vystavených: {vbCrLf}{vysledok.Item2}"
                    tUdalostZaznam.VytvorAUlozNotifikaciu(ADE, True, eUdalostZaznamuTyp.UpozorneniePredTerminom,
                                  eUdalostZaznamu.ExportObrarel, GetType(tDokladOVPFD).FullName, sprava,
                                  ADE.Nastavenia.Global.PouzivateliaPreVseobecneNotifikacie)
                End If
            End Using
        Else
            LogPrikazovehoRiadka.Preskocene("Modul BaseLinker je v globálnom nastavení vypnutý.")
        End If
    End Function

    ''' <summary>
    ''' Imports every .txt file in the configured folder, one at a time. An empty folder setting
    ''' throws with guidance, while an empty folder only logs a skip and imports nothing.
    ''' </summary>
    Public Sub RunImportEdiObj(ADE As AplikaciaDataEcosun)
        Dim piEdi = ADE.Nastavenia.GlobalOasis.Edi_cestaPreImport

        If piEdi.IsEmpty Then
            LogPrikazovehoRiadka.Chyba("Chýba priečinok pre import EDI objednávok v parametroch OASIS.")
            Dim msg As String = "Nie je vyplnený priečinok odkiaľ importovať objednávky. Nastavenia -> Oasis -> Špeciálne -> časť ""Doklady"" -> ""Edi - cesta pre import"""
            Throw New Exception(msg)
        End If

        ' With a three-letter extension pattern, Directory.GetFiles also matches longer extensions
        ' that begin with it. The files come back in no guaranteed order.
        Dim vsetkySuboryInspiristOBED As String() = Directory.GetFiles(piEdi, "*.txt")
        If vsetkySuboryInspiristOBED.Length = 0 Then
            LogPrikazovehoRiadka.Preskocene("Priečinok EDI neobsahuje žiadne súbory TXT.")
        End If
        LogPrikazovehoRiadka.Info($"Počet súborov pripravených na import EDI: {vsetkySuboryInspiristOBED.Length}.")
        Dim PrepEDI As New PrepojenieEDI(ADE)

        For Each soubura As String In vsetkySuboryInspiristOBED
            ' An exception from one file stops the loop, and the remaining files are not imported
            ' in this run.
            PrepEDI.ImportObjednavkaAleboDodakDosle(soubura)
        Next
    End Sub

    ''' <summary>
    ''' Looks up the document type by the configured code and imports issued orders from the
    ''' configured folder. FirstOrDefault yields Nothing when no type has that code, and Nothing is
    ''' then passed to the import. An error message in the result is logged and saved as a
    ''' notification.
    ''' </summary>
    Public Sub RunImportMrpObjV(ADE As AplikaciaDataEcosun)
        Dim piMrp = ADE.Nastavenia.GlobalOasis.Mrp_cestaPreImport
        Dim kodMrp = ADE.Nastavenia.GlobalOasis.Mrp_kodTypuObjVystavenejPreImport

        Dim vyhladatyp As XPQuery(Of tDokladTyp) = New XPQuery(Of tDokladTyp)(New UnitOfWorkEcoSun(ADE))

        Dim vybratyTypDokladu = vyhladatyp.FirstOrDefault(Function(t) t.Kod = kodMrp)

        Dim prepMrp As New PrepojenieMRP(ADE)

        Dim nacitane As PrepojenieMRP.PrepojenieMrpVysledok = prepMrp.ImportujObjednavkyVystavene(False, piMrp, vybratyTypDokladu)

        If nacitane.ChybaSprava.IsEmpty Then

        Else
            LogPrikazovehoRiadka.Chyba("Import MRP hlási chybu. Podrobnosti sú v importnom logu a v notifikácii EcoSunu.")
            Dim sprava = $"Správa z MRP importu objednávok vystavených: {vbCrLf}{nacitane.ChybaSprava}"
            tUdalostZaznam.VytvorAUlozNotifikaciu(ADE, True, eUdalostZaznamuTyp.UpozorneniePredTerminom,
                                  eUdalostZaznamu.ExportMrp, GetType(tDokladOVPFD).FullName, sprava,
                                  ADE.Nastavenia.Global.PouzivateliaPreVseobecneNotifikacie)
        End If
    End Sub

    ''' <summary>
    ''' Exports all issued orders marked "M" in OznacX. A non-empty export message becomes a
    ''' notification for the general notification users.
    ''' </summary>
    Public Sub RunExportObrarelObjV(ADE As AplikaciaDataEcosun)
        Using uow As New UnitOfWorkEcoSun(ADE)
            Dim vybraneObjV = From o As tDokladOVPFD In New XPQuery(Of tDokladOVPFD)(uow)
                              Where o.OznacX = "M"
                              Select o
            Dim vybraneObjVList As List(Of tDokladOVPFD) = vybraneObjV.ToList

            LogPrikazovehoRiadka.Info($"Počet objednávok označených na export OBRAREL: {vybraneObjVList.Count}.")

            Dim prepOBRAREL As New PrepojenieOBRAREL(ADE)
            Dim exported = prepOBRAREL.GenerovatObjednavkyVystavene(False, vybraneObjVList, True)

            If exported.Sprava.IsEmpty Then

            Else
                LogPrikazovehoRiadka.Chyba("Export OBRAREL hlási chybu. Podrobnosti sú v notifikácii EcoSunu.")
                Dim sprava = $"Správa z OBRAREL exportu objednávok vystavených: {vbCrLf}{exported.Sprava}"
                tUdalostZaznam.VytvorAUlozNotifikaciu(ADE, True, eUdalostZaznamuTyp.UpozorneniePredTerminom,
                                                      eUdalostZaznamu.ExportObrarel, GetType(tDokladOVPFD).FullName, sprava,
                                                      ADE.Nastavenia.Global.PouzivateliaPreVseobecneNotifikacie)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Sends birthday emails to customer-card holders using a named template. Each card is checked
    ''' for a person, a valid email and a birth date passing JeVyrocie(14), and the counts of sent
    ''' and failed mails are logged.
    ''' </summary>
    Public Sub RunZakaznickeKartyNarodeniny(pADE As AplikaciaDataEcosun, pSablona As String)
        Dim aPredmet As String = String.Empty
        Dim aTeloSpravy As String = String.Empty
        Dim aZeznamKStav, aZoznamKChyba As Integer
        Dim aSablona As tSablonaMail

        Dim aLogov = New clsLogovac(pADE, "ZákazníckeKarty-narodeniny")
        aLogov.RiadokPridaj("--- Začiatok ---")
        aLogov.RiadokPridaj($"Prihlásený používateľ: ""{pADE.AktualnyUzivatel.LoginMeno}"".")
        aLogov.RiadokPridaj($"Šablóna: ""{pSablona}"".")
        MailyEcoSun.Start(pADE)

        Using UOW = New UnitOfWorkEcoSun(pADE)
            aSablona = UOW.FindObject(Of tSablonaMail)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tSablonaMail.Nazov)} = ?", pSablona))
            If aSablona Is Nothing Then
                LogPrikazovehoRiadka.Chyba($"Zadaná šablóna na narodeninové e-maily sa nenašla.")
                aLogov.RiadokPridaj("Nenájdená šablóna!")
                Exit Sub
            End If

            ' Only Oids are loaded up front; each card is then fetched with FindObjectByOid inside
            ' the loop.
            Dim aKartyTmp As List(Of Guid) =
                (From kar As tZakaznickaKarta In New XPQuery(Of tZakaznickaKarta)(UOW) Where kar.Osoba IsNot Nothing Select kar.Oid).ToList

            For Each karId As Guid In aKartyTmp
                Dim aKar As tZakaznickaKarta = UOW.FindObjectByOid(Of tZakaznickaKarta)(karId, False)

                ' The ?. operator skips both a card that could not be fetched and a card without a
                ' person.
                If aKar?.Osoba Is Nothing Then Continue For

                If String.IsNullOrEmpty(aKar.Osoba.Mail?.Cislo) OrElse Not Retazce.EmailJeSpravny(aKar.Osoba.Mail.Cislo) Then Continue For
                If aKar.Osoba.DatumNarodenia.IsEmpty OrElse Not aKar.Osoba.DatumNarodenia.JeVyrocie(14) Then Continue For

                ' Cards whose merge yields an empty subject or body are skipped without being
                ' counted as failures.
                If Not RunZakaznickeKartyNarodeniny_PredmetTelo(aKar, aSablona, aPredmet, aTeloSpravy) Then Continue For

                If Not MailyEcoSun.Posli(New String() {aKar.Osoba.Mail.Cislo}, String.Empty, String.Empty, aPredmet, aTeloSpravy.Rtf2Html, eMailyFormatTela.Html, CType(903, eMailySposobOdoslania)) Then
                    aLogov.RiadokPridaj($"Odoslanie emailu na adresu ""{aKar.Osoba.Mail.Cislo}"" zlyhalo!")
                    aZoznamKChyba += 1
                Else
                    aLogov.RiadokPridaj($"Odoslanie emailu na adresu ""{aKar.Osoba.Mail.Cislo}"" bolo úspešné.")
                    aZeznamKStav += 1
                End If
            Next
        End Using

        LogPrikazovehoRiadka.Info($"Počet odoslaných narodeninových e-mailov: {aZeznamKStav}, počet zlyhaní: {aZoznamKChyba}.")

        If aZoznamKChyba > 0 Then
            LogPrikazovehoRiadka.Chyba("Časť narodeninových e-mailov sa nepodarilo odoslať.")
        End If

        aLogov.RiadokPridaj($"Počet odoslaných emailov: {aZeznamKStav}, počet zlyhaní: {aZoznamKChyba}.")
        aLogov.RiadokPridaj("--- Koniec ---")
    End Sub

    Private Function RunZakaznickeKartyNarodeniny_PredmetTelo(pZakaznickaKarta As tZakaznickaKarta, pSablona As tSablonaMail,
                                                              ByRef pPredmet As String, ByRef pTelo As String) As Boolean
        ' Both outputs are cleared first, so a previous card's subject and body cannot be reused
        ' when the merge leaves them untouched.
        pPredmet = String.Empty
        pTelo = String.Empty

        ' The merge takes a collection, so the single card is wrapped in an XPCollectionSun of its
        ' own type, on its own unit of work.
        Dim aVazba As New XPCollectionSun(pZakaznickaKarta.Uow, pZakaznickaKarta.GetType, False)
        aVazba.Add(pZakaznickaKarta)

        ' The body is the third argument and the subject the fourth, the same order the invoice
        ' signing job uses.
        MailyMerge.DajTeloAPredmetSablony(pZakaznickaKarta.AplikaciaDataEcoSun, aVazba, pTelo, pPredmet, pSablona.CestaNazovSuboru, pSablona.CestaNazovSuboru, True, "Mail", True)
        Return pTelo.IsNotEmpty AndAlso pPredmet.IsNotEmpty
    End Function

    ''' <summary>
    ''' Synchronises the cards of a remote environment for its default store, full or quick as
    ''' pUplnaNamiestoRychlej selects. A missing remote environment or default store is logged and
    ''' thrown as an exception, while a failed result is only logged.
    ''' </summary>
    Public Sub RunRemoteSyncKarty(pADE As AplikaciaDataEcosun, pUplnaNamiestoRychlej As Boolean)
        RemoteDataEcoSun.Log(pADE, $"Spustená {If(pUplnaNamiestoRychlej, "úplná", "rýchla")} synchronizácia kariet cez volanie .exe")
        Dim cisloSkladu = pADE.Nastavenia.PocitacShop.SkladPredvoleny

        If pADE.AktualneDatoveProstredie.RemoteProstredie Is Nothing Then
            LogPrikazovehoRiadka.Chyba("Pre Offline SHOP nie je priradené vzdialené prostredie.")
            Dim aChyba = "Toto dátové prostredie nie je vzdialená prevádzka"
            RemoteDataEcoSun.Log(pADE, aChyba)
            Throw New Exception(aChyba)
        End If

        If cisloSkladu.IsEmpty Then
            LogPrikazovehoRiadka.Chyba("Pre Offline SHOP nie je nastavený predvolený sklad.")
            Dim aChyba = "Prevádzka nemá priradený sklad (SHOP nastavenie)"
            RemoteDataEcoSun.Log(pADE, aChyba)
            Throw New Exception(aChyba)
        End If

        RemoteDataEcoSun.Log(pADE, $"Aktualizácia cez volanie .exe - spúšťam aktualizáciu skladu ""{cisloSkladu}""")
        ' Item1 is the success flag and Item2 the error or warning text.
        Dim vysledok = RemoteDataEcoSun.AktualizaciaSkladuWrapper(pADE, False, cisloSkladu, pUplnaNamiestoRychlej, Nothing, False, False)

        If vysledok.Item1 Then
            RemoteDataEcoSun.Log(pADE, $"OK - aktualizácia cez volanie .exe prešla v poriadku")
        Else
            LogPrikazovehoRiadka.Chyba("Synchronizácia kariet Offline SHOP vrátila chybu. Pozrite funkčný log synchronizácie.")
            RemoteDataEcoSun.Log(pADE, $"CHYBA - aktualizácia cez volanie .exe vrátila chybu/upozornenie: {vysledok.Item2}")
        End If

        RemoteDataEcoSun.Log(pADE, $"Aktualizácia cez volanie .exe sa dokončila - výsledok: {If(vysledok.Item1, "OK", "CHYBA")}")
    End Sub

    ''' <summary>
    ''' Delegates to MostikFenrevel. A False result or an exception sets exit code 1, and exceptions
    ''' go to the error log instead of propagating. The next four methods follow the same pattern.
    ''' </summary>
    Public Sub RunPosliMiMailAkMamPrijateEFaktury(pADE As AplikaciaDataEcosun)
        Try
            ' volanie kodu cez mostik
            If Not MostikyWinEcosun.Instance.MostikFenrevel.PosliMiMailAkMamPrijateEFaktury(pADE) Then
                LogPrikazovehoRiadka.Chyba($"Kontrola prijatých eFaktúr a notifikácia zlyhalo. Pozrite funkčný log LogFiles\eFaktura\Ecosun_*.txt.")
                Environment.ExitCode = 1
            End If
        Catch ex As Exception
            Environment.ExitCode = 1
            GlobalDataError.WriteErrorLog(ex, pADE)
        End Try
    End Sub

    Public Sub RunSpustiPrijatieEFaktur(pADE As AplikaciaDataEcosun)
        Try
            ' volanie kodu cez mostik
            If Not MostikyWinEcosun.Instance.MostikFenrevel.SpustiPrijatieEFaktur(pADE) Then
                LogPrikazovehoRiadka.Chyba($"Prijatie eFaktúr zlyhalo. Pozrite funkčný log LogFiles\eFaktura\Ecosun_*.txt.")
                Environment.ExitCode = 1
            End If
        Catch ex As Exception
            Environment.ExitCode = 1
            GlobalDataError.WriteErrorLog(ex, pADE)
        End Try
    End Sub

    Public Sub RunImportujEFakturyDoFaDoslych(pADE As AplikaciaDataEcosun)
        Try
            ' volanie kodu cez mostik
            If Not MostikyWinEcosun.Instance.MostikFenrevel.ImportujEFakturyDoFaDoslych(pADE) Then
                LogPrikazovehoRiadka.Chyba($"Import prijatých eFaktúr zlyhalo. Pozrite funkčný log LogFiles\eFaktura\Ecosun_*.txt.")
                Environment.ExitCode = 1
            End If
        Catch ex As Exception
            Environment.ExitCode = 1
            GlobalDataError.WriteErrorLog(ex, pADE)
        End Try
    End Sub

    Public Sub RunSpustiPrijatieAImportEFakturDoFaDoslych(pADE As AplikaciaDataEcosun)
        Try
            ' volanie kodu cez mostik
            If Not MostikyWinEcosun.Instance.MostikFenrevel.SpustiPrijatieAImportEFakturDoFaDoslych(pADE) Then
                LogPrikazovehoRiadka.Chyba($"Prijatie a import eFaktúr zlyhalo. Pozrite funkčný log LogFiles\eFaktura\Ecosun_*.txt.")
                Environment.ExitCode = 1
            End If
        Catch ex As Exception
            Environment.ExitCode = 1
            GlobalDataError.WriteErrorLog(ex, pADE)
        End Try
    End Sub
    Public Sub RunSpustiOdosielanieEFaktur(pADE As AplikaciaDataEcosun)
        Try
            ' volanie kodu cez mostik
            If Not MostikyWinEcosun.Instance.MostikFenrevel.SpustiOdosielanieEFaktur(pADE) Then
                LogPrikazovehoRiadka.Chyba($"Odosielanie eFaktúr zlyhalo. Pozrite funkčný log LogFiles\eFaktura\Ecosun_*.txt.")
                Environment.ExitCode = 1
            End If
        Catch ex As Exception
            Environment.ExitCode = 1
            GlobalDataError.WriteErrorLog(ex, pADE)
        End Try
    End Sub

End Class
