' Turns an operation code, usually taken from the command line, into one call on a RunService
' procedure and times that call. A caller builds the object from the service, the application data
' object and either a single code or a whole argument array. Start wraps VykonajFunkciu in log
' lines and a stopwatch. VykonajFunkciu picks the branch by the first argument, and some branches
' read later array elements as their own parameters. Bad arguments are logged through
' LogPrikazovehoRiadka, and only the bank-statement branch also sets the process exit code.
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

''' <summary>
''' Parameter za spustenie konkrétnej procedúry v balíku služieb
''' </summary>
Public Class RunServiceStartParam
    ''' <summary>
    ''' Target of every dispatched call; it is set once in New_Core and never replaced.
    ''' </summary>
    Dim Service As RunService
    ''' <summary>
    ''' Passed as the first argument to every RunService procedure the dispatcher calls.
    ''' </summary>
    Dim ADE As AplikaciaDataEcosun
    ''' <summary>
    ''' Operation code copied from Argumenty(0), or an empty string when the array is empty, so
    ''' VykonajFunkciu can call ToUpper without a null check.
    ''' </summary>
    Dim TypOperacie As String
    ''' <summary>
    ''' The full argument array, with the code itself at index 0. Branches that need more input read
    ''' index 1, 2 or 3 from here.
    ''' </summary>
    Dim Argumenty As String()
    ''' <summary>
    ''' A single code is wrapped into a one-element array. Branches that read Argumenty(1) or later
    ''' therefore either log an error or fail when the object is built this way.
    ''' </summary>
    Public Sub New(ByVal pService As RunService, ByVal pADE As AplikaciaDataEcosun, ByVal pTypOperacie As String)
        New_Core(pService, pADE, {pTypOperacie})
    End Sub

    ''' <summary>
    ''' Use this overload when the branch needs extra positional arguments after the code, for
    ''' example the workplace code for the BJ branches or the report number for ABI.
    ''' </summary>
    Public Sub New(pService As RunService, pADE As AplikaciaDataEcosun, pArgumenty() As String)
        New_Core(pService, pADE, pArgumenty)
    End Sub

    ''' <summary>
    ''' Shared by both constructors. An empty array gives TypOperacie = "", which falls to Case
    ''' Else. A Nothing array fails at the Length check.
    ''' </summary>
    Private Sub New_Core(pService As RunService, pADE As AplikaciaDataEcosun, pArgumenty() As String)
        Service = pService
        TypOperacie = If(pArgumenty.Length > 0, pArgumenty(0), String.Empty)
        ADE = pADE
        Argumenty = pArgumenty
    End Sub

    ''' <summary>
    ''' Runs the chosen procedure synchronously. If the dispatch throws, the exception leaves Start
    ''' and the closing duration line is not written.
    ''' </summary>
    Public Sub Start()
        Dim swSpustenie As Stopwatch = System.Diagnostics.Stopwatch.StartNew
        LogPrikazovehoRiadka.Info("Začiatok vykonávania funkcie.")
        VykonajFunkciu()
        LogPrikazovehoRiadka.Info($"Funkcia odovzdala riadenie. Trvanie vykonávania {swSpustenie.ElapsedMilliseconds} ms.")
    End Sub
    ''' <summary>
    ''' Zarastie volaní metód podľa odovzdaného parametra
    ''' </summary>
    Private Sub VykonajFunkciu()
        ' The code is upper-cased before matching, and Option Compare Text also makes the string
        ' Case tests ignore case. So "zal" and "Zal" both reach RunZALOHA. The first matching Case
        ' wins.
        Select Case TypOperacie.ToUpper
            Case "ZAL"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunZALOHA")
                Service.RunZALOHA(ADE)
            Case "FENREVEL2CRM"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunFENREVEL2CRM")
                Service.RunFENREVEL2CRM(ADE)
            Case "P1"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunPohladavkyObrat")
                Service.RunPohladavkyObrat(ADE)
            Case "MP"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "SendMailingMail")
                Service.SendMailingMail(ADE)
            ' CCD and CCM call the same summary-mail procedure and differ only in the period
            ' string passed, "DEN" or "MES".
            Case "CCD"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunCCSumarnyMail")
                Service.RunCCSumarnyMail(ADE, "DEN")
            Case "CCM"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunCCSumarnyMail")
                Service.RunCCSumarnyMail(ADE, "MES")
            Case "RALRAREX"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunRALRAREXImp")
                Service.RunRALRAREXImp(ADE)
            Case "OBVOFENCP"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunSendMailObvoFenCP")
                Service.RunSendMailObvoFenCP(ADE)
            Case "TRZBA24"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunNapocitaMesObraty24")
                Service.RunNapocitaMesObraty24(ADE)
            Case "GLS"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunBalikyGLSzMDB")
                Service.RunBalikyGLSzMDB(ADE)
            Case "SOFTIP"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunAldeRixImportSoftip")
                Service.RunAldeRixImportSoftip(ADE)
            Case "SOFTIPMSSQL"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunAldeRixImportSoftipMSSQL")
                Service.RunAldeRixImportSoftipMSSQL(ADE)
            Case "DOBROTAIN"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunDobrotaImport")
                Service.RunDobrotaImport(ADE)
            Case "DOBROTAOUT"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunDobrotaExport")
                Service.RunDobrotaExport(ADE)
            Case "ILSY"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunAlnovelImport")
                Service.RunAlnovelImport(ADE)
            Case "PREPSKL"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunPrepocetSkladovychKariet")
                Service.RunPrepocetSkladovychKariet(ADE)
            Case "PREPOBRATUAZLAVY"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunPrepocetObratuAZlavy")
                Service.RunPrepocetObratuAZlavy(ADE)
            Case "ABSECENY2"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunPrecenenieCenovychHladin2")
                Service.RunPrecenenieCenovychHladin2(ADE)
            ' Labels written as "-r…".Substring(2).ToUpper drop the two-character prefix, so this
            ' label is "PODPISAPOSLIFA". The code must arrive without "-r". The False argument
            ' separates this run from the test variant below.
            Case "-rPodpisAPosliFA".Substring(2).ToUpper
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunPodpisAPosliFA")
                Service.RunPodpisAPosliFA(ADE, False)
            ' The interpolation adds nothing here, and the label evaluates to
            ' "TESTPODPISAPOSLIFA". It calls the same procedure with True.
            Case $"{"-rTestPodpisAPosliFA".Substring(2).ToUpper}"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunPodpisAPosliFA")
                Service.RunPodpisAPosliFA(ADE, True)
            Case "HROMADNEPOSIELANIEFA"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunHromadnePosielanieFA")
                Service.RunHromadnePosielanieFA(ADE)
            Case "ODOSLATSTAVYOBJNACLICKESHOP"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunOdoslatStavyObjNaClickEshop")
                Service.RunOdoslatStavyObjNaClickEshop(ADE)
            Case "AKTSTAVOVBALIKOV"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunAktStavovBalikov")
                Service.RunAktStavovBalikov(ADE)
            Case "GENEROVANIEPREVODIEK"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunGenerovaniePrevodiek")
                Service.RunGenerovaniePrevodiek(ADE)
            Case "NOTIFMD"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunNotifikacieMelreZo")
                Service.RunNotifikacieMelreZo(ADE)
            Case "NOTIFKAR"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunNotifikacieQuavazo")
                Service.RunNotifikacieQuavazo(ADE)
            Case "HROMADNEMAILY"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunHromadneOdosielanieMailov")
                Service.RunHromadneOdosielanieMailov(ADE)
            ' Each BJ branch needs exactly two arguments, the code and a workplace code in
            ' Argumenty(1). Any other count only logs an error and leaves the exit code unchanged.
            Case "BJSCAN"
                If Argumenty.Length = 2 Then
                    LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunBangJooSkenovanie")
                    Service.RunVeldeTroSkenovanie(ADE, Argumenty(1))
                Else
                    LogPrikazovehoRiadka.Chyba("Funkcia BangJoo očakáva kód pracoviska.")
                End If
            Case "BJSCANBOXES"
                If Argumenty.Length = 2 Then
                    LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunBangJooSkenovanieKrabice")
                    Service.RunVeldeTroSkenovanieKrabice(ADE, Argumenty(1))
                Else
                    LogPrikazovehoRiadka.Chyba("Funkcia BangJoo očakáva kód pracoviska.")
                End If
            Case "BJPREHSTROJBOXES"
                If Argumenty.Length = 2 Then
                    LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunBangJooPrehladStrojKrabice")
                    Service.RunVeldeTroPrehladStrojKrabice(ADE, Argumenty(1))
                Else
                    LogPrikazovehoRiadka.Chyba("Funkcia BangJoo očakáva kód pracoviska.")
                End If
            Case "BJPREHSTROJ"
                If Argumenty.Length = 2 Then
                    LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunBangJooPrehladStroj")
                    Service.RunVeldeTroPrehladStroj(ADE, Argumenty(1))
                Else
                    LogPrikazovehoRiadka.Chyba("Funkcia BangJoo očakáva kód pracoviska.")
                End If
            Case "BJPREHODDBOXES"
                If Argumenty.Length = 2 Then
                    LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunBangJooPrehladOddelenieKrabice")
                    Service.RunVeldeTroPrehladOddelenieKrabice(ADE, Argumenty(1))
                Else
                    LogPrikazovehoRiadka.Chyba("Funkcia BangJoo očakáva kód pracoviska.")
                End If
            Case "BJPREHODD"
                If Argumenty.Length = 2 Then
                    LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunBangJooPrehladOddelenie")
                    Service.RunVeldeTroPrehladOddelenie(ADE, Argumenty(1))
                Else
                    LogPrikazovehoRiadka.Chyba("Funkcia BangJoo očakáva kód pracoviska.")
                End If
            Case "DALLEVIOSKSYNCHRONIZACIA"
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunDallevioSkSynchronizacia")
                Service.RunDallevioSkSynchronizacia(ADE)
            ' Expected layout: index 2 is the report number, and an optional index 3 holds a
            ' semicolon-separated list. Index 1 is not read here.
            Case "ABI"
                Dim BIPozad() As String = {}
                Dim BIPrehladID As Integer
                ' A value that IsNumeric rejects leaves BIPrehladID at its default 0. So "abc" and
                ' "0" both end in the error below.
                If IsNumeric(Argumenty(2)) Then
                    BIPrehladID = Convert.ToInt32(Argumenty(2))
                End If
                If BIPrehladID = 0 Then
                    LogPrikazovehoRiadka.Chyba("Číslo BI prehľadu nie je platné.")
                    ' Exit Select leaves only this branch. Start still logs the closing line, and
                    ' no exit code is set.
                    Exit Select
                End If
                If Argumenty.Count = 4 Then
                    ' The list is split only when exactly four arguments were given. Empty pieces
                    ' are dropped, so "A;;B;" becomes {"A","B"}. With three arguments an empty
                    ' array is passed.
                    BIPozad = Argumenty(3).Split({";"c}, StringSplitOptions.RemoveEmptyEntries)
                End If
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunAktualizaciaBI")
                Service.RunAktualizaciaBI(ADE, BIPrehladID, BIPozad)
            ' Uses the same report-number rule as ABI, but passes Argumenty(3) to the export as a
            ' single string instead of splitting it.
            Case "EUBI"
                Dim BIPozad() As String = {}
                Dim BIPrehladID As Integer
                If IsNumeric(Argumenty(2)) Then
                    BIPrehladID = Convert.ToInt32(Argumenty(2))
                End If
                If BIPrehladID = 0 Then
                    LogPrikazovehoRiadka.Chyba("Číslo BI prehľadu nie je platné.")
                    Exit Select
                End If
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunExportAUlozenieBI")
                Service.RunExportAUlozenieBI(ADE, BIPrehladID, Argumenty(3))
            Case "APITBVYPIS"
                ' This branch needs exactly four arguments: the code, a value passed on as
                ' Argumenty(1), and two Boolean flags.
                If Argumenty.Length <> 4 Then
                    LogPrikazovehoRiadka.Chyba("Obsluhe bankového výpisu chýbajú povinné argumenty.")
                    ' Exit code 2 tells the calling process that the arguments were rejected. Exit
                    ' Sub ends VykonajFunkciu, and Start still writes its closing log line.
                    Environment.ExitCode = 2
                    Exit Sub
                End If
                Dim CisloId As Boolean
                Dim AutoPovinnost As Boolean
                ' Boolean.TryParse accepts "True" or "False" in any letter case. Anything else,
                ' such as "1" or "yes", is rejected with exit code 2.
                If Not Boolean.TryParse(Argumenty(2), CisloId) OrElse Not Boolean.TryParse(Argumenty(3), AutoPovinnost) Then
                    LogPrikazovehoRiadka.Chyba("Obsluha bankového výpisu dostala neplatné príznaky automatického párovania.")
                    Environment.ExitCode = 2
                    Exit Sub
                End If
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunAPITBVypis")
                ' The second flag counts only when the first is True. "True","True" passes
                ' True,True, while "False","True" passes False,False.
                Service.RunAPITBVypis(ADE, Argumenty(1), CisloId, If(CisloId = False, False, AutoPovinnost))
            Case "-rImportEdiObj".Substring(2).ToUpper
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunImportEdiObj")
                Service.RunImportEdiObj(ADE)
            Case "-rImportMrpObjV".Substring(2).ToUpper
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunImportMrpObjV")
                Service.RunImportMrpObjV(ADE)
            Case "-rExportObrarelObjV".Substring(2).ToUpper
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunExportObrarelObjV")
                Service.RunExportObrarelObjV(ADE)
            Case "-rZAKKARNAR".Substring(2).ToUpper
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunZakaznickeKartyNarodeniny")
                ' Reads Argumenty(2) directly, so the caller must supply at least three arguments.
                ' Index 1 is not used.
                Service.RunZakaznickeKartyNarodeniny(ADE, Argumenty(2))
            Case "-rImportBASEObjD".Substring(2).ToUpper
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunImportBASEObjD")
                ' This procedure returns an awaitable. GetAwaiter.GetResult blocks until it
                ' completes, so Start measures the whole import, and a failure surfaces here as an
                ' exception.
                Service.RunImportBASEObjD(ADE).GetAwaiter.GetResult()
            Case "-rRemoteSyncKartyUplne".Substring(2).ToUpper
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunRemoteSyncKarty")
                ' The full and quick card-sync codes call the same procedure and differ only in
                ' the Boolean flag, True for full and False for quick.
                Service.RunRemoteSyncKarty(ADE, True)
            Case "-rRemoteSyncKartyRychle".Substring(2).ToUpper
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunRemoteSyncKarty")
                Service.RunRemoteSyncKarty(ADE, False)
            Case "-rPosliMiMailAkMamPrijateEFaktury".Substring(2).ToUpper
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunPosliMiMailAkMamPrijateEFaktury")
                Service.RunPosliMiMailAkMamPrijateEFaktury(ADE)
            Case "-rSpustiPrijatieEFaktur".Substring(2).ToUpper
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunSpustiPrijatieEFaktur")
                Service.RunSpustiPrijatieEFaktur(ADE)
            Case "-rImportujEFakturyDoFaDoslych".Substring(2).ToUpper
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunImportujEFakturyDoFaDoslych")
                Service.RunImportujEFakturyDoFaDoslych(ADE)
            Case "-rSpustiPrijatieAImportEFakturDoFaDoslych".Substring(2).ToUpper
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunSpustiPrijatieAImportEFakturDoFaDoslych")
                Service.RunSpustiPrijatieAImportEFakturDoFaDoslych(ADE)
            Case "-rSpustiOdosielanieEFaktur".Substring(2).ToUpper
                LogPrikazovehoRiadka.SpustenaMetoda("RunService", "RunSpustiOdosielanieEFaktur")
                Service.RunSpustiOdosielanieEFaktur(ADE)
            ' An unknown code, including the empty code from an empty argument array, is only
            ' logged. Environment.ExitCode is left unchanged.
            Case Else
                LogPrikazovehoRiadka.Chyba("Servisný dispečer nemá pre tento prepínač vykonávaciu vetvu.")
        End Select
    End Sub

End Class
